/*
 * Deletes one credit memo by id through an ECreditMemo object: SetTxnId takes the id, the request
 * is logged, and Delete runs before the id and success outputs are pushed as one item. The inner
 * catch rethrows every exception as a ProviderException, the missing-id one included, so that
 * error reaches the caller wrapped again. The outer finally closes the connection on every path.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteCreditMemo : CreditMemoBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            ECreditMemo creditMemo = new ECreditMemo();
            try {
                try {
                    OpenQBConnection(ctx, creditMemo);
                    // Validity is decided by StringHelper.IsNullOrEmpty; the id is read from the
                    // input anew at each use.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
                        creditMemo.SetTxnId(ctx.GetInput("id"));
                    } else {
                        throw new ProviderException("Please enter the ID of the Credit Memo you want to delete.");
                    }
                    LogRequest(ctx, creditMemo);
                    // Outputs follow only if Delete returns normally.
                    creditMemo.Delete();
                    ctx.SetOutput("id", ctx.GetInput("id"));
                    ctx.SetOutput("success", "true");
                    ctx.PushItem();
                } catch (Exception ex) {
                    // Also catches the ProviderException thrown for a missing id, so that error is
                    // wrapped a second time.
                    throw new ProviderException(ex);
                }
            } finally {
                CloseQBConnection(ctx, creditMemo);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                       desc='Deletes a single Credit Memo from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Credit Memo ID. Credit Memo must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Credit Memo.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Credit Memo has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteCreditMemo() {
        }
    }
}
