/*
 * Deletes one credit card charge by id through an ECCCharge object: the id is passed to
 * SetCurrencyCode, the request is logged, and CheckRequest runs. The id and success outputs are
 * pushed as one item only after CheckRequest returns. Errors are not wrapped, so they reach the
 * caller as thrown, while the finally block still closes the connection.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteCreditCardCharge : CCChargeBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            ECCCharge charge = new ECCCharge();
            try {
                OpenQBConnection(ctx, charge);
                string id = ctx.GetInput("id");
                // Only null and the empty string are rejected; any other string is passed on as
                // the id.
                if (id == null || id.Equals("")) {
                    throw new ProviderException("Please enter the ID of the CCCharge you want to delete.");
                }
                charge.SetCurrencyCode(id);
                LogRequest(ctx, charge);
                // Logging happens before this call, so the request is logged even when it throws.
                charge.CheckRequest();
                // The output id is read again from the input, so it echoes what the caller sent.
                ctx.SetOutput("id", ctx.GetInput("id"));
                ctx.SetOutput("success", "true");
                ctx.PushItem();
            } finally {
                CloseQBConnection(ctx, charge);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Credit card charge from QuickBooks.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='CCCharge ID. CCCharge must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted CCCharge.' />");
            info.Append("<output name=success        desc='Boolean indicating that the CCCharge has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteCreditCardCharge() {
        }
    }
}
