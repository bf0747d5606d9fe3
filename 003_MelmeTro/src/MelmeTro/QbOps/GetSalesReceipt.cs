/*
 * Retrieves one sales receipt from QuickBooks by id and pushes it out through PushSalesReceipt.
 * Exec opens the connection and requires a non-empty id. With an id present it logs the request,
 * passes the id to tJ and pushes the same object. Not-found errors are swallowed, others are
 * wrapped in ProviderException, and finally closes the connection on every path.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;
 

namespace MelmeTro.QbOps
{
    public class GetSalesReceipt : SalesReceiptBase, RSBOperation
    {
        private static String OperationName = "getsalesreceipt";

        public void Exec(RSBContext ctx)
        {
            ESalesReceipt cred = new ESalesReceipt();
            try
            {
                OpenQBConnection(ctx, cred);

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    LogRequest(ctx, cred);
                    // The id is handed to the same cred object that PushSalesReceipt receives
                    // next.
                    cred.tJ(ctx.GetInput("id"));

                    PushSalesReceipt(ctx, cred);
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Sales Receipt you want to retrieve.");
                }
            }
            catch (Exception e)
            {
                // The missing-id exception above is caught here as well and rewrapped unless
                // NotFound accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                CloseQBConnection(ctx, cred);
            }
        }

        public string Info()
        {
            // The outputitem input offers transaction and lineitem, with transaction as the
            // default, before OutSalesReceiptInfo.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info                   desc='Gets a single Sales Receipt in QuickBooks by ID.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id              desc='Sales Receipt ID.' required=true/>");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");

            sb.Append(OutSalesReceiptInfo);

            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}
