/*
 * Updates an existing credit memo. Exec opens a connection for one ECreditMemo and hands it to
 * ApplyCreditMemoChanges. That method requires an id and passes it to mx, gathers header data and
 * then item data, logs, calls hh, applies custom fields and pushes the output. Exceptions from it
 * are wrapped in ProviderException by Exec, and the connection is closed in Exec's finally block.
 * Info describes the inputs, using QBBase.QBBasic and the credit memo fragments.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    ///The operation class will update CreditMemo in QuickBooks,the  <see cref="RSBContext"/>
    /// </summary>
    public class UpdateCreditMemo: CreditMemoBase, RSBOperation
    {
        #region RSBOperation Members

        public void Exec(RSBContext ctx)
        {
            ECreditMemo cMemo = new ECreditMemo();

            try
            {
                this.OpenQBConnection(ctx, cMemo);
                
                // ApplyCreditMemoChanges neither opens nor closes a connection, so it relies on
                // the connection opened just above.
                this.ApplyCreditMemoChanges(ctx,cMemo);
            }
            catch (Exception ex)
            {
                // Failures from ApplyCreditMemoChanges, including its missing-id
                // ProviderException, are wrapped here.
                throw new ProviderException(ex);
            }
            finally
            {               
                this.CloseQBConnection(ctx, cMemo);
            }
        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();
            
             info.Append("<rsb:info                 desc=\'Updates a Credit Memo from QuickBooks. Not supported " +
                      "when using QuickBooks Online Edition.\'>"); 
             info.Append(QBBase.NS); 
             info.Append(QBBase.QBBasic);
             info.Append("<input name=id            desc=\'The credit memo ID. The credit memo must exist in Quic" +
                     "kBooks.\' required=true/>");
             info.Append("<input name=customername  desc=\'New customer name this Credit Memo is to be recorded " +
                     "under.\'/>");
             info.Append("<input name=customerid    desc=\'New customer id this Credit Memo is to be recorded unde" +
                     "r.\'/>");
             info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or other 1-n c" +
                     "ollections that individual line items should be deleted from if they are abse" +
                     "nt in the update. Valid entries include: CreditMemoLineItems.\' />");
             info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherwise spec" +
                     "ified, each output item will be a transaction.\' default=\'transaction\' values=\'" +
                     "transaction,lineitem,linkedtxn\'/>");
             info.Append(this.GetInCreditMemoInfo()); 
             info.Append(QBBase.InCustomField); 
             info.Append(CreditMemoBase.OutCreditMemoInfo);
             info.Append("</rsb:info>"); 
            
            string result = info.ToString();
            return result;
        }
        /// <summary>
        /// Precondition: the caller must already have opened a connection for creditMemo, because
        /// this method only uses the object and leaves closing to the caller.
        /// </summary>
        internal void ApplyCreditMemoChanges(RSBContext ctx, ECreditMemo creditMemo)
        {
            // A missing id throws before any input is copied onto creditMemo.
            bool missingId = StringHelper.IsNullOrEmpty(ctx.GetInput("id"));
            if (!missingId)
            {
                creditMemo.mx(ctx.GetInput("id"));
            }
            else
            {
                throw new ProviderException("Please enter the ID of the Credit Memo you want to update.");
            }
              
            // Header data is gathered before item data, and both come after the id has been set.
            this.GetOtherData(ctx,creditMemo);

            this.GetItemData(ctx,creditMemo);

            this.LogRequest(ctx,creditMemo);

            // hh runs after logging and before custom fields, so if it throws, UpdateCustomFields
            // and PushCreditMemo are skipped.
            creditMemo.hh();

            this.UpdateCustomFields(ctx,creditMemo);

            this.PushCreditMemo(ctx,creditMemo);                
           
        }

        protected internal override int GetJobType()
        {
            int jobType = 1;
            return jobType;
        }

        #endregion
        private static string OperationName = "updatecreditmemo";
    }
}
