/*
 * Updates an existing journal entry. Exec opens a connection for one EJournalEntry, requires an id
 * and passes it to SetEntryFilter. It then copies header data and then line data, logs, calls
 * Save, applies custom fields and pushes the output. Every exception is wrapped in
 * ProviderException, and the connection is closed in a finally block. Info describes the id and
 * outputitem inputs with the journal entry and custom-field fragments.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    ///The operation class will update JournalEntry in QuickBooks,the  <see cref="RSBContext"/>
    /// </summary>
    public class UpdateJournalEntry : JournalEntryBase, RSBOperation
    {
        #region IRSBOperation Members

        public void Exec(RSBContext ctx)
        {
            EJournalEntry entry = new EJournalEntry();

            try
            {
                this.OpenQBConnection(ctx, entry);

                // f is true when the id is missing, which stops the operation before any data is
                // copied.
                bool f = StringHelper.IsNullOrEmpty(ctx.GetInput("id"));
                if (!f)
                {
                    entry.SetEntryFilter(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Journal Entry you want to update.");
                }
                
                // Header data is gathered before line data, and both come after the id is set.
                this.GetOtherData(ctx,entry);

                this.GetLineData(ctx,entry);

                this.LogRequest(ctx,entry);

                // Save runs after logging, so a failure here skips UpdateCustomFields and
                // PushJournalEntry.
                entry.Save();

                this.UpdateCustomFields(ctx, entry);

                this.PushJournalEntry(ctx, entry);
            }
            catch (Exception ex)
            {
                // The missing-id ProviderException is wrapped here as well.
                throw new ProviderException(ex);
            }
            finally
            {  
                // This runs on success and on failure, including when opening the connection
                // failed.
                this.CloseQBConnection(ctx, entry);
            }

        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();

             info.Append("<rsb:info                     desc=\'Updates a Journal Entry in QuickBooks.\'>");
             info.Append(QBBase.NS);
             info.Append(QBBase.QBBasic);
             info.Append("<input name=id                desc=\'The journal entry ID. The journal entry must ex" +
                     "ist in QuickBooks.\' required=true/>");
             info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherwise" +
                     " specified, each output item will be a transaction.\' default=\'transaction\' values" +
                     "=\'transaction,lineitem\'/>");
             info.Append(this.GetInJournalEntryInfo()); 
             info.Append(QBBase.InCustomField); 
             info.Append(JournalEntryBase.OutJournalEntryInfo);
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
        private static string OperationName = "updatejournalentry";
    }
}
