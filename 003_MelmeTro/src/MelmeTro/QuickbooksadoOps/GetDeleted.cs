/*
 * Reports rows deleted from QuickBooks for one object, optionally limited to a modified-date
 * window taken from the session's query record. Exec picks a deleted-entity or a
 * deleted-transaction search from the object type and runs it with this class as callback.
 * FireItem stores a copy of each returned item in the shared results list. Exec then emits one
 * output row per result, carrying only the deleted row's id.
 */
#region using

using System;
using System.Xml.XPath;

using QbXml.Transactions;


#endregion // using

namespace MelmeTro.QuickbooksadoOps {
    public class GetDeleted : Core, MIRORELOperation, MIRORELCallback {
        public void Exec(MIRORELContext ctx) {
            CommonSetup(ctx);

            string operationName = "";
            // Date bounds come from the session's "_query" record and are copied into the input
            // only when non-empty, so a missing bound leaves the search open on that side.
            QbSessionScope _qctx = ((QbRequestContext)ctx).GetSession();
            DataRecord query = _qctx.GetRecord("_query");
            if ( !StringHelper.IsNullOrEmpty(query.GetValue("QBStartModifiedDate")) ) {
                _input.SetAttr("startmodifieddate", query.GetValue("QBStartModifiedDate"));
            }
            if ( !StringHelper.IsNullOrEmpty(query.GetValue("QBEndModifiedDate")) ) {
                _input.SetAttr("endmodifieddate", query.GetValue("QBEndModifiedDate"));
            }

            // List types map to the entity search and transaction types to the transaction search.
            // LineItem and OtherCollection follow the listtype input: only the exact value "List"
            // selects entities, and null or any other value falls back to transactions.
            if ( objectType.Equals("KnownList") || objectType.Equals("List") ) {
                operationName = "qbSearchDeletedEntities";
            } else if ( objectType.Equals("KnownTransaction") || objectType.Equals("Transaction") ) {
                operationName = "qbSearchDeletedTransactions";
            } else if ( objectType.Equals("LineItem") || objectType.Equals("OtherCollection") ) {
                string listType = ctx.GetInput("listtype");
                if ( listType != null && listType.Equals("List") ) {
                    operationName = "qbSearchDeletedEntities";
                } else {
                    operationName = "qbSearchDeletedTransactions";
                }
            }
            // Any other object type leaves the operation name empty and stops here with an error.
            if ( StringHelper.IsNullOrEmpty(operationName) ) {
                throw new ProviderException("The ObjectType must be KnownList, KnownTransaction, LineItem, List, or Transaction.");
            }

            // The same object name goes into both querytype and txntype, so the input is filled
            // for whichever search runs.
            _input.SetAttr("querytype", objectName);
            _input.SetAttr("txntype", objectName);

            results.Clear();
            ctx.Call(operationName, _input, this);

            for ( int i = 0 ; i < results.Count() ; i++ ) {
                MIRORELItem result = (MIRORELItem)results.GetItem(i);
                string id = "";
                // The id is qb:listid for entity results and qb:txnid for transaction results. If
                // the attribute is empty, the row is still pushed with an empty id.
                if ( operationName.Equals("qbSearchDeletedEntities") ) {
                    // KnownList
                    if ( !StringHelper.IsNullOrEmpty(result.GetAttr("qb:listid")) ) {
						id = result.GetAttr("qb:listid");
					}
                } else if ( operationName.Equals("qbSearchDeletedTransactions") ) {
                    // KnownTransaction
                    if ( !StringHelper.IsNullOrEmpty(result.GetAttr("qb:txnid")) ) {
					    id = result.GetAttr("qb:txnid");
				    }
                }
                // Line items name their id after the parent: if GetParentName returned "invoice",
                // deleteby would be "invoiceid" and the id would be written under "invoiceid".
                // OtherCollection still uses plain id.
                if ( objectType.Equals("LineItem") ) {
                    string parentName = GetParentName();
                    ctx.SetOutput("deleteby", parentName + "id");
                    ctx.SetOutput(parentName + "id", id);
                } else {
                    ctx.SetOutput("id", id);
                }
                ctx.PushItem();
            }
        }

        public string Info() {
            InfoBuilder builder = new InfoBuilder();
            builder.Append("<mirorel:info                            desc='Gets the deleted rows from the specified table in QuickBooks.'>");
            builder.Append("<input name='entityname'      desc='The name of the entity being searched for.' required='true' />");
            builder.Append("<input name='objecttype'      desc='The type of object. For instance, KnownTransaction, KnownList, LineItem, List, Transaction, OtherCollection.' value='KnownList, KnownTransaction, LineItem, List, Transaction, OtherCollection' required='true' />");
            builder.Append("<input name='listtype'        desc='The type of list. For instance, Txn or List.' value='Txn, List' />");
            builder.Append("<input name='conn'            desc='The connection property.' />");
            builder.Append("<input name='*'               desc='Inputs may vary for various operations.' />");
            builder.Append("<output name='*'              desc='Entities may be returned with many values.' />");
            builder.Append("</mirorel:info>");

            return builder.ToString();
        }

        public void FireItem(MIRORELItem item) {
            MIRORELItem rs = _ctx.CreateItem();
            rs.CopyFrom(item);
            results.Add(rs);
        }
    }
}
