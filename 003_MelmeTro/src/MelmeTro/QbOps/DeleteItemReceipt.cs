/*
 * Deletes one item receipt by id through an EItemReceipt object: the id is passed to SetFilter,
 * the request is logged, then Validate runs. The id and success outputs are pushed as one item
 * only after Validate returns. No catch wraps errors, so they reach the caller as thrown, while
 * the finally block still closes the connection.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteItemReceipt : ItemReceiptBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EItemReceipt receipt = new EItemReceipt();
            try {
                OpenQBConnection(ctx, receipt);
                string id = ctx.GetInput("id");
                // Only null and "" are rejected; the check follows the connection open, so the
                // finally still closes it.
                if (id == null || id.Equals("")) {
                    throw new ProviderException("Please enter the ID of the ItemReceipt you want to delete.");
                }
                receipt.SetFilter(id);
                LogRequest(ctx, receipt);
                // A throw here skips the outputs and propagates unchanged.
                receipt.Validate();
                // The output id is the caller's input read again, not a value returned from
                // QuickBooks.
                ctx.SetOutput("id", ctx.GetInput("id"));
                ctx.SetOutput("success", "true");
                ctx.PushItem();
            } finally {
                CloseQBConnection(ctx, receipt);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single ItemReceipt from QuickBooks.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='ItemReceipt ID. ItemReceipt must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted ItemReceipt.' />");
            info.Append("<output name=success        desc='Boolean indicating that the ItemReceipt has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteItemReceipt() {
        }
    }
}
