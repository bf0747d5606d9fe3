/*
 * Deletes one invoice by id through an EInvoice object: the id is passed to ApplyTemplate, the
 * request is logged, then ValidateSchema runs. The id and success outputs are pushed as one item
 * only after ValidateSchema returns. The inner catch rethrows every exception as a
 * ProviderException, including the missing-id one, and the outer finally closes the connection on
 * every path.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteInvoice : InvoiceBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EInvoice invoice = new EInvoice();
            try {
                try {
                    OpenQBConnection(ctx, invoice);
                    // Validity is decided by StringHelper.IsNullOrEmpty before ApplyTemplate
                    // receives the id.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
                        invoice.ApplyTemplate(ctx.GetInput("id"));
                    } else {
                        throw new ProviderException("Please enter the ID of the Invoice you want to delete.");
                    }
                    LogRequest(ctx, invoice);
                    // A throw here skips the outputs and goes to the catch below.
                    invoice.ValidateSchema();
                    ctx.SetOutput("id", ctx.GetInput("id"));
                    ctx.SetOutput("success", "true");
                    ctx.PushItem();
                } catch (Exception ex) {
                    // Also catches the ProviderException thrown for a missing id, so that error is
                    // wrapped a second time.
                    throw new ProviderException(ex);
                }
            } finally {
                CloseQBConnection(ctx, invoice);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Invoice from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Invoice ID. Invoice must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Invoice.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Invoice has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteInvoice() {
        }
    }
}
