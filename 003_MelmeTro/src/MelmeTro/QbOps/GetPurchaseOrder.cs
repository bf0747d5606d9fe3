/*
 * Retrieves one purchase order from QuickBooks by id and pushes it to the output. Exec opens the
 * connection, calls SetIsClosed(true) and then requires a non-empty id. With an id present it logs
 * the request, passes the id to SetLinkedNote and calls PushPurchaseOrder. Not-found errors are
 * swallowed, other errors are wrapped in ProviderException, and finally closes the connection.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;
 

namespace MelmeTro.QbOps
{
    public class GetPurchaseOrder : PurchaseOrderBase, RSBOperation
    {
        private static String OperationName = "getpo";

        public void Exec(RSBContext ctx)
        {
            EPurchaseOrder po = new EPurchaseOrder();
            try
            {
                OpenQBConnection(ctx, po);
                // Set before the id check, so it applies even to requests that are then rejected.
                po.SetIsClosed(true);

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    LogRequest(ctx, po);
                    po.SetLinkedNote(ctx.GetInput("id"));

                    PushPurchaseOrder(ctx, po);
                }
                else
                {
                    throw new ProviderException("Please enter either referencenumber or ID of the Purchase Order you want to delete.");
                }
            }
            catch (Exception e)
            {
                // The missing-id exception thrown above is caught here too and rewrapped unless
                // NotFound accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                CloseQBConnection(ctx, po);
            }
        }

        public string Info()
        {
            // The outputitem input offers transaction, lineitem and linkedtxn, with transaction as
            // the default, before OutPOInfo is appended.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info                   desc='Gets a single Purchase Order in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id              desc='Purchase Order ID.' required=true/>");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");

            sb.Append(OutPOInfo);

            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}
