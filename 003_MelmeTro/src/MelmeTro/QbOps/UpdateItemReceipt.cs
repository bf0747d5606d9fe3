/*
 * Updates an existing item receipt. Exec opens a connection for one EItemReceipt, rejects a null
 * or empty id and passes it to SetFilter. It then copies inputs, logs, calls Save, applies custom
 * fields and pushes the output. There is no catch block, so exceptions propagate unchanged while
 * the finally block closes the connection. Info describes inputs for the receipt, expense lines
 * and item lines, and outputs that also cover linked transactions.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// <para>The operation class will update ItemReceipt in QuickBooks financial software.</para>
    /// </summary>
    public class UpdateItemReceipt: ItemReceiptBase, RSBOperation
    {
        #region IRSBOperation Members

        public void Exec(RSBContext ctx)
        {
           
            EItemReceipt receipt = new EItemReceipt();
            try
            {
                this.OpenQBConnection(ctx, receipt);

                string receiptId = ctx.GetInput("id");
                // Only null and the exact empty string fail this test, so whitespace-only ids
                // pass.
                bool hasId = receiptId != null && !receiptId.Equals("");
                if (!hasId)
                {
                    throw new ProviderException("You must specify the id of the ItemReceipt to update.");
                }
                // SetFilter receives the id before GetData copies any other input onto receipt.
                receipt.SetFilter(receiptId);
                this.GetData(ctx,receipt);
                this.LogRequest(ctx,receipt);
                // If Save throws, custom fields and the push are skipped, and the exception leaves
                // Exec as thrown.
                receipt.Save();
                this.UpdateCustomFields(ctx,receipt);
                this.PushItemReceipt(ctx,receipt);
            }
            finally
            {
                // This is the only cleanup on failure, because there is no catch clause.
                this.CloseQBConnection(ctx,receipt);
            }
        }

        public string Info()
        {
        
                InfoBuilder info = new InfoBuilder(); 
                info.Append("<rsb:info                   desc=\'Updates a ItemReceipt in QuickBooks.\'>");
                info.Append(QBBase.NS);
                info.Append(QBBase.QBBasic);
                info.Append("<input name=id              desc=\'The ItemReceipt ID. The ItemReceipt must exist " +
                        "in QuickBooks.\' required=true/>");
                info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherw" +
                        "ise specified, each output item will be a transaction.\' default=\'transaction\' v" +
                        "alues=\'transaction,lineitem,expenseitem,linkedtxn\'/>");
                info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or ot" +
                        "her 1-n collections that individual line items should be deleted from if they" +
                        " are absent in the update. Valid entries include: ItemReceiptLineItems, ItemR" +
                        "eceiptExpenseItems.\' />");
                // Input fragments follow a receipt, custom field, expense line, item line order,
                // and the outputs repeat that order after the receipt info.
                info.Append(this.GetInItemReceiptInfo());
                 info.Append(QBBase.InCustomField); 
                 info.Append(this.GetInExpenseLineInfo()); 
                 info.Append(this.GetInItemLineInfo());
                 info.Append(ItemReceiptBase.OutItemReceiptInfo);
                 info.Append(ItemReceiptBase.OutExpenseLineInfo);
                 info.Append(ItemReceiptBase.OutItemLineInfo);
                 // This linked-transaction output corresponds to the linkedtxn value allowed for
                 // outputitem.
                 info.Append(ItemReceiptBase.OutLinkedTxnInfo);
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
    }
}
