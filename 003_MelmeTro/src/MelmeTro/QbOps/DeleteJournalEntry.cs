/*
 * Deletes one journal entry by id through an EJournalEntry object: the id is passed to
 * SetEntryFilter, the request is logged, and Validate runs before the id and success outputs are
 * pushed as one item. The inner catch rethrows every exception as a ProviderException, including
 * the one for a missing id, which therefore arrives wrapped twice. The outer finally closes the
 * connection on every path.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteJournalEntry : JournalEntryBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EJournalEntry journalEntry = new EJournalEntry();
            try {
                try {
                    OpenQBConnection(ctx, journalEntry);
                    // StringHelper.IsNullOrEmpty decides whether the id is usable before
                    // SetEntryFilter receives it.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
                        journalEntry.SetEntryFilter(ctx.GetInput("id"));
                    } else {
                        throw new ProviderException("Please enter the ID of the Journal Entry you want to delete.");
                    }
                    LogRequest(ctx, journalEntry);
                    // Logging has already happened, so a failed Validate still leaves a log entry
                    // and no output item.
                    journalEntry.Validate();
                    ctx.SetOutput("id", ctx.GetInput("id"));
                    ctx.SetOutput("success", "true");
                    // Exactly one item holding id and success is pushed per call.
                    ctx.PushItem();
                } catch (Exception ex) {
                    // Any exception from the steps above, ProviderException included, is rethrown
                    // as a new ProviderException built from it.
                    throw new ProviderException(ex);
                }
            } finally {
                CloseQBConnection(ctx, journalEntry);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Journal Entry from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Journal Entry ID. Journal Entry must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Journal Entry.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Journal Entry has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteJournalEntry() {
        }
    }
}
