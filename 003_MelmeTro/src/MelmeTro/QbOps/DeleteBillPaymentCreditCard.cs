/*
 * Deletes one bill payment by id through an EBillPayment object, passing 1 to WritePaymentCount
 * before the id is handled. Apart from that argument, which is 0 in DeleteBillPaymentCheck, the
 * steps match: ExecutePaymentOperationSix takes the id, the request is logged, and
 * ExecutePaymentOperationFive runs before the id and success outputs are pushed. All exceptions
 * are rethrown as ProviderException, and the finally block closes the connection.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteBillPaymentCreditCard : BillPaymentBase, RSBOperation {
        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                  desc='Deletes a single BillPayment from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='BillPayment ID. BillPayment must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted BillPayment.' />");
            info.Append("<output name=success        desc='Boolean indicating that the BillPayment has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public void Exec(RSBContext ctx) {
            EBillPayment payment = new EBillPayment();
            try {
                try {
                    OpenQBConnection(ctx, payment);
                    // Set before the id is checked, so it is applied even on a request that then
                    // fails for a missing id.
                    payment.WritePaymentCount(1);
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
                        payment.ExecutePaymentOperationSix(ctx.GetInput("id"));
                    } else {
                        throw new ProviderException("Please enter the ID of the BillPayment you want to delete.");
                    }
                    LogRequest(ctx, payment);
                    // The id and success outputs are written only when this call returns normally.
                    payment.ExecutePaymentOperationFive();
                    ctx.SetOutput("id", ctx.GetInput("id"));
                    ctx.SetOutput("success", "true");
                    ctx.PushItem();
                } catch (Exception ex) {
                    // Errors from any step above, including the missing-id ProviderException, are
                    // rethrown as a new ProviderException built from them.
                    throw new ProviderException(ex);
                }
            } finally {
                CloseQBConnection(ctx, payment);
            }
        }

        public DeleteBillPaymentCreditCard() {
        }
    }
}
