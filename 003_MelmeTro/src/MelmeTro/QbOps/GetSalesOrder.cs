/*
 * Retrieves one sales order from QuickBooks by id and pushes it to the output through
 * PushSalesOrder. Exec opens the connection, calls SetIsTaxable(true) and then requires a
 * non-empty id. With an id present it logs the request, passes the id to SetRemarks and pushes.
 * Errors accepted by NotFound are swallowed, others are wrapped in ProviderException, and the
 * connection is closed in finally.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;
 

namespace MelmeTro.QbOps
{
    public class GetSalesOrder : SalesOrderBase, RSBOperation
    {
        private static String OperationName = "getsalesorder";

        public void Exec(RSBContext ctx)
        {
            ESalesOrder so = new ESalesOrder();
            try
            {
                OpenQBConnection(ctx, so);
                // Runs before the id check, so the flag is set even when the request is then
                // rejected.
                so.SetIsTaxable(true);

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    LogRequest(ctx, so);
                    so.SetRemarks(ctx.GetInput("id"));

                    PushSalesOrder(ctx, so);
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Sales Order you want to retrieve.");
                }
            }
            catch (Exception e)
            {
                // The missing-id ProviderException also lands here and is rewrapped unless
                // NotFound accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                CloseQBConnection(ctx, so);
            }
        }

        public string Info()
        {
            // The description joins NS, QBBasic, the id and outputitem inputs and
            // OutSalesOrderInfo, in that order.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info             desc='Gets a single Sales Order in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id        desc='Sales Order ID.' required=true/>");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");

            sb.Append(OutSalesOrderInfo);

            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}
