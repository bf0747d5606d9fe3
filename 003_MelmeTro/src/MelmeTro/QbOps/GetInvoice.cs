/*
 * Retrieves one invoice from QuickBooks by id and pushes it out through PushInvoice. Exec opens
 * the connection, calls SetIsDraft(true) and then requires a non-empty id. With an id present it
 * logs the request, passes the id to ApplyTemplate and pushes. Not-found errors are swallowed and
 * other errors are wrapped in ProviderException. The connection is closed in finally.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;
 
namespace MelmeTro.QbOps
{
    public class GetInvoice : InvoiceBase, RSBOperation
    {
        private static String OperationName = "getinvoice";

        public void Exec(RSBContext ctx)
        {
            EInvoice inv = new EInvoice();
            try
            {
                OpenQBConnection(ctx, inv);
                // SetIsDraft(true) runs right after the connection opens and before the id is
                // checked, so it is applied even when the id check then throws.
                inv.SetIsDraft(true);

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    LogRequest(ctx, inv);
                    inv.ApplyTemplate(ctx.GetInput("id"));

                    PushInvoice(ctx, inv);
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Invoice you want to retrieve.");
                }
            }
            catch (Exception e)
            {
                // The missing-id exception above also lands here and is rewrapped unless NotFound
                // accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                CloseQBConnection(ctx, inv);
            }
        }

        public string Info()
        {
            InfoBuilder sb = new InfoBuilder();
            // The shared fragments NS and QBBasic come first, then the id and outputitem inputs,
            // then OutInvoiceInfo.
            sb.Append("<rsb:info             desc='Gets a single Invoice in QuickBooks by ID.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id        desc='Invoice ID.' required=true/>");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");

            sb.Append(OutInvoiceInfo);

            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}
