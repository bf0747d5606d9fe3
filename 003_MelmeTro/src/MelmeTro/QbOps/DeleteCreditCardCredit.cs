/*
 * Deletes one credit card credit by id through an ECCCredit object: the id is passed to
 * SetCardNote, the request is logged, then Refresh runs. The id and success outputs are pushed as
 * one item only after Refresh returns. Exceptions are not wrapped, and the finally block closes
 * the connection whether or not the delete worked.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteCreditCardCredit : CCCreditBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            ECCCredit credit = new ECCCredit();
            try {
                OpenQBConnection(ctx, credit);
                string id = ctx.GetInput("id");
                // Only null and "" are rejected, and the check runs after the connection opens, so
                // the finally still closes it.
                if (id == null || id.Equals("")) {
                    throw new ProviderException("Please enter the ID of the CCCredit you want to delete.");
                }
                credit.SetCardNote(id);
                LogRequest(ctx, credit);
                // A throw here skips the outputs and propagates unchanged.
                credit.Refresh();
                ctx.SetOutput("id", ctx.GetInput("id"));
                // success is always the literal string "true"; failures are reported only by
                // exceptions, never by this value.
                ctx.SetOutput("success", "true");
                ctx.PushItem();
            } finally {
                CloseQBConnection(ctx, credit);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Credit card credit from QuickBooks.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='CCCredit ID. CCCredit must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted CCCredit.' />");
            info.Append("<output name=success        desc='Boolean indicating that the CCCredit has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteCreditCardCredit() {
        }
    }
}
