/*
 * Retrieves one journal entry from QuickBooks by id and pushes it out through PushJournalEntry.
 * Exec opens the connection. When the id input is non-empty, it logs the request, passes the id to
 * SetEntryFilter and pushes. Errors that NotFound accepts are swallowed and others are wrapped in
 * ProviderException. The connection is closed in finally.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class GetJournalEntry : JournalEntryBase, RSBOperation
    {
        private static String OperationName = "getjournalentry";

        public void Exec(RSBContext ctx)
        {
            EJournalEntry je = new EJournalEntry();
            try
            {
                OpenQBConnection(ctx, je);

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    LogRequest(ctx, je);
                    je.SetEntryFilter(ctx.GetInput("id"));

                    PushJournalEntry(ctx, je);
                }
            }
            catch (Exception e)
            {
                // Only errors that NotFound does not accept reach the caller, each wrapped in a
                // new ProviderException.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                // Runs whether the lookup succeeded, was skipped or threw.
                CloseQBConnection(ctx, je);
            }
        }

        public string Info()
        {
            // The description joins NS, QBBasic, the id and outputitem inputs and
            // OutJournalEntryInfo, in that order.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info                   desc='Gets a single Journal Entry in QuickBooks by ID.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id              desc='Journal Entry ID.' required=true/>");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");

            sb.Append(OutJournalEntryInfo);

            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}
