/*
 * Updates an existing item. Exec opens a connection for one EItem, requires an id and passes it to
 * ApplyTemplate. It passes newname to SetCategory when present, copies the other inputs, logs,
 * calls SaveItem, applies custom fields and pushes the output. Every exception is wrapped in
 * ProviderException, and the connection is closed in a finally block. Info describes the id,
 * newname, account, type and account inputs along with the item and custom-field fragments.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// The operation class will update Item in QuickBooks financial software,the <see cref="RSBContext"/>.
    /// </summary>
    public class UpdateItem: ItemBase, RSBOperation
    {
        #region IRSBOperation Members
        /// <summary>
        /// The method used to update an item in the QuickBooks financial software.
        /// </summary>
        /// <param name="ctx">
        /// an object represents the environment that the RSB engine executes in.
        /// </param>
        public void Exec(RSBContext ctx)
        {
            EItem item = new EItem();

            try
            {
                this.OpenQBConnection(ctx, item);

                // The id goes through IsNullOrEmpty, so an empty id is rejected before anything is
                // copied.
                bool f = StringHelper.IsNullOrEmpty(ctx.GetInput("id"));
                if (!f)
                {
                    item.ApplyTemplate(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Item you want to update.");
                }

                // newname is only tested for null, unlike id, so an empty string still reaches
                // SetCategory. For example, newname="" calls SetCategory(""), while an absent
                // newname skips the call.
                f = ctx.GetInput("newname") != null;
                if (f)
                {
                    item.SetCategory(ctx.GetInput("newname"));
                }

                // The id and the optional new name are set before GetData copies the remaining
                // inputs.
                this.GetData(ctx,item);

                this.LogRequest(ctx,item);

                // If SaveItem throws, custom fields are not applied and nothing is pushed.
                item.SaveItem();

                this.UpdateCustomFields(ctx,item);

                this.PushItem(ctx,item);

                
            }
            catch (Exception ex)
            {
                // Wraps every failure, including the missing-id ProviderException.
                throw new ProviderException(ex);
            }
            finally
            {               
                this.CloseQBConnection(ctx, item);
            }
        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();            
            
                info.Append("<rsb:info                      desc=\'Updates an Item in QuickBooks.\'>");
                info.Append(QBBase.NS);
                info.Append(QBBase.QBBasic);
                info.Append("<input name=id                 desc=\'The item ID. The item must exist in QuickBooks" +
                            " Item list.\' required=true/>");
                info.Append("<input name=newname            desc=\'The new item new name if you want to change this" +
                            " as well.\'/>");
                info.Append("<input name=account            desc=\'Account name this item is associated with.\'/>");
                info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherwise" +
                            " specified, each output item will be an entity.\' default=\'entity\' values=\'entity" +
                            ",lineitem,salestaxitem\'/>");
                // The item input fragment is a static ItemBase field, and the type, cogsaccount
                // and assetaccount inputs are appended after the custom-field fragment.
                info.Append(ItemBase.InItemInfo); 
                 info.Append(QBBase.InCustomField); 
                 info.Append("<input name=type               desc=\'Item type to update.\' />");
                 info.Append("<input name=cogsaccount        desc=\'Cost of Goods Sold account for this item.\' />");
                 info.Append("<input name=assetaccount       desc=\'Inventory asset account for this item (if th" +
                            "is is an inventory item).\'/>");
                info.Append(ItemBase.OutItemInfo);
                 info.Append("</rsb:info>");
         
            string result = info.ToString();
            return result;
        }

        /// <summary>
        /// Returns the constant 1, like the other update operations.
        /// </summary>
        protected internal override int GetJobType()
        {
            int jobType = 1;
            return jobType;
        }

        #endregion
        private static string OperationName = "updateitem";
    }
}
