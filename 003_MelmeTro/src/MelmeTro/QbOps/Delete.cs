/*
 * Deletes any QuickBooks object by id through a generic EQBObject, after DoAction gets the first
 * chance to handle the request. SetContext stores the request context before the inherited ctx
 * member is used by OpenQBConnection, LogAction and the finally block. ProcessResponse reports the
 * success message on both paths, and the connection is closed even when the id check throws.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class Delete : QBAction, RSBOperation {
        public void Exec(RSBContext rsbContext) {
            // Must run first, because the later calls use the inherited ctx rather than the
            // rsbContext parameter.
            SetContext(rsbContext);
            EQBObject qbObject = new EQBObject();
            try {
                OpenQBConnection(ctx, qbObject);
                // When DoAction reports it handled the request, the id is neither read nor
                // required; the response is processed on both paths.
                if (!DoAction(qbObject)) {
                    string id = rsbContext.GetInput("id");
                    // Only null and the empty string are rejected; an id made of spaces is passed
                    // on to SetLinked.
                    if (id == null || id.Equals("")) {
                        throw new ProviderException("The id must be specified.");
                    }
                    // The id is handed to SetLinked and the action logged before Refresh runs, so
                    // the log entry exists even if Refresh throws.
                    qbObject.SetLinked(id);
                    LogAction(ctx, qbObject);
                    qbObject.Refresh();
                }
                ProcessResponse("Object deleted successfully.", qbObject);
            } finally {
                CloseQBConnection(ctx, qbObject);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                         desc='Generic delete, applicable to all objects in your Quickbooks account.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            // QBAction.INPUT is listed ahead of the id and rawxml inputs.
            info.Append(QBAction.INPUT);
            info.Append("<rsb:input name=id                desc='The id of the object to delete.'/>");
            info.Append("<rsb:input name=rawxml            desc='The raw xml to send to Quickbooks processor. If the rawxml is set, the other properties will be ignored and the output will be the unparsed response xml. ' />");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public Delete() {
        }
    }
}
