/*
 * Deletes one bill by id through an EBill object. The id goes to ExecuteOperationFour, the request
 * is logged, and ExecuteOperationThree runs; only if that returns are the id and success outputs
 * pushed as one item. No catch wraps errors, so they reach the caller unchanged while the finally
 * block still closes the connection.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteBill : BillBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EBill bill = new EBill();
            try {
                OpenQBConnection(ctx, bill);
                string id = ctx.GetInput("id");
                // Only null and "" are rejected; the check runs after the connection opens, so the
                // finally still closes it.
                if (id == null || id.Equals("")) {
                    throw new ProviderException("Please enter the ID of the Bill you want to delete.");
                }
                bill.ExecuteOperationFour(id);
                LogRequest(ctx, bill);
                bill.ExecuteOperationThree();
                // The output id is read again from the input, so it echoes exactly what the caller
                // sent.
                ctx.SetOutput("id", ctx.GetInput("id"));
                ctx.SetOutput("success", "true");
                ctx.PushItem();
            } finally {
                CloseQBConnection(ctx, bill);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Bill from QuickBooks.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Bill ID. Bill must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Bill.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Bill has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteBill() {
        }
    }
}
