/*
 * Deletes one check by id through an ECheck object: the id is passed to SetLicenseKey, the request
 * is logged, then ResetSession runs. Only when ResetSession returns are the id and success outputs
 * pushed as one item. Exceptions are not wrapped, and the finally block closes the connection on
 * every path.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteCheck : CheckBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            ECheck check = new ECheck();
            try {
                OpenQBConnection(ctx, check);
                string id = ctx.GetInput("id");
                // Only null and "" are rejected; the check comes after the connection opens, so
                // the finally still closes it.
                if (id == null || id.Equals("")) {
                    throw new ProviderException("Please enter the ID of the Check you want to delete.");
                }
                check.SetLicenseKey(id);
                LogRequest(ctx, check);
                // A throw here skips the outputs and propagates unchanged to the caller.
                check.ResetSession();
                // The output id is the caller's input read again, not a value returned from
                // QuickBooks.
                ctx.SetOutput("id", ctx.GetInput("id"));
                ctx.SetOutput("success", "true");
                ctx.PushItem();
            } finally {
                CloseQBConnection(ctx, check);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Check from QuickBooks.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Check ID. Check must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Check.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Check has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteCheck() {
        }
    }
}
