/*
 * Closes the QuickBooks connections named by the indexed connectionguid inputs, looking each one
 * up in the static connectionTable shared through QBBase. Guids that are not in the table are
 * skipped without error, and no output item is pushed.
 */
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class CloseConnections : QBBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            // With no connectionguid inputs the count is 0 and the loop does nothing.
            int count = ctx.GetInputCount("connectionguid");
            for (int i = 0; i < count; i++) {
                string guid = ctx.GetInput("connectionguid", i);
                if (QBBase.connectionTable.ContainsKey(guid)) {
                    EObjSearch search = (EObjSearch)QBBase.connectionTable.Get(guid);
                    // The guid is passed along with the stored object; given three guids of which
                    // one is unknown, this line runs twice.
                    CloseQBConnection(ctx, search, guid);
                }
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                        desc='Closes all specified connections in QuickBooks.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name='connectionguid#'    desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public CloseConnections() {
        }
    }
}
