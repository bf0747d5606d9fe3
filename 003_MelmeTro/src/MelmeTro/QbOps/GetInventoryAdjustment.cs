/*
 * Retrieves one inventory adjustment from QuickBooks by id and pushes it to the output. Exec opens
 * the connection on the adjustment object and rejects a null or empty id. Otherwise it logs the
 * request, passes the id to SetPostingDate and calls PushInventoryAdjustment with the same object.
 * Not-found errors are swallowed, other errors are wrapped in ProviderException, and finally
 * closes the connection.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class GetInventoryAdjustment : InventoryAdjustmentBase, RSBOperation
    {
        public void Exec(RSBContext ctx)
        {
            EAdjustInventory ia = new EAdjustInventory();

            try
            {
                OpenQBConnection(ctx, ia);

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    LogRequest(ctx, ia);
                    // The id is set on ia before the same object is handed to
                    // PushInventoryAdjustment.
                    ia.SetPostingDate(ctx.GetInput("id"));

                    PushInventoryAdjustment(ctx, ia);
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the InventoryAdjustment you want to retrieve.");
                }
            }
            catch (Exception e)
            {
                // This also catches the missing-id ProviderException from above, which is
                // rewrapped unless NotFound accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                CloseQBConnection(ctx, ia);
            }
        }

        public string Info()
        {
            // Builds the help text from NS, QBBasic, the two input tags and
            // OutInventoryAdjustment, in that order.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info             desc='Gets a single inventory adjustment in QuickBooks by ID.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id           desc='The id of the inventory adjustment.' required=true/>");
            sb.Append("<input name='outputitem' desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");

            sb.Append(OutInventoryAdjustment);
            
            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}
