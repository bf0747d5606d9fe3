/*
 * Deletes one account by id through an EAccount object and reports the id with success set to
 * true. The inner catch turns every exception into a ProviderException, including the one thrown
 * here for a missing id, so that error reaches the caller wrapped a second time. The outer finally
 * closes the connection whether the delete worked or not.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteAccount : AccountBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EAccount account = new EAccount();
            try {
                try {
                    OpenQBConnection(ctx, account);
                    // Validity is decided by StringHelper.IsNullOrEmpty; the id is read from the
                    // input again at each use.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
                        account.SetStatus(ctx.GetInput("id"));
                    } else {
                        throw new ProviderException("Please enter the ID of the Account you want to delete.");
                    }
                    LogRequest(ctx, account);
                    // Outputs are set only after Synchronize returns, so a throw there leaves no
                    // success item.
                    account.Synchronize();
                    ctx.SetOutput("id", ctx.GetInput("id"));
                    ctx.SetOutput("success", "true");
                    // Exactly one item holding id and success is pushed per call.
                    ctx.PushItem();
                } catch (Exception ex) {
                    // This also catches ProviderException, so errors raised inside the inner try
                    // are wrapped again; the finally still runs afterwards.
                    throw new ProviderException(ex);
                }
            } finally {
                CloseQBConnection(ctx, account);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                     desc='Deletes a single Account from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Account ID. Account must exist in the QuickBooks Account list.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Account.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Account has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteAccount() {
        }
    }
}
