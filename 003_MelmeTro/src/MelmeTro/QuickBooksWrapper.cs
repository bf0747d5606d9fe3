using System;
using System.Collections.Generic;
using System.Security;
using QbXml.Transactions;

using System.Reflection.Emit;

using System.Runtime.InteropServices;


namespace MelmeTro {
  namespace QuickbooksadoOps {

    /// <summary>
    /// Search picks a callback name from objecttype and whether an id was given, fills _input with
    /// filters, calls it once (line items repeat it per page) and pushes the rows that FireItem
    /// collected.
    /// </summary>
    public class Search : Core, RSBOperation, RSBCallback {
      public void Exec(RSBContext ctx) {
        CommonSetup(ctx);
        string cb = "";
        // A non-empty id turns the lookup into a get of that one record; without an id the search
        // variant runs instead.
        if (objectType.Equals("KnownList") || objectType.Equals("KnownTransaction")) {//These types are simple to work with. Only use qbGet if an id exists
          if (StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
            cb = "qbSearch" + objectName;
          } else {
            cb = "qbGet" + objectName;
          }
        } else if (objectType.Equals("List") || objectType.Equals("Transaction")) {//These types require a little handling.
          if (StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
            cb = "qbSearchEntities";
          } else {
            cb = "qbGet";
          }

          // The callback reads objecttype as Txn or List, so the caller's value is swapped here
          // rather than passed through.
          if (objectType.Equals("Transaction")) {//For transactions, set the objecttype to Txn. For lists, set it to List.
            _input.SetAttr("objecttype", "Txn");
          } else {
            _input.SetAttr("objecttype", "List");
          }

          _input.SetAttr("specialquerytype", objectName);//Set the special query type to the specified entity name.
          _input.SetAttr("objectname", objectName);//Set the objectname to the specified entity name for validation

          //QuickBooks requires that the query type be specified for non-KnownTransaction and non-KnownList objecttypes.
          if (StringHelper.IsNullOrEmpty(_ctx.GetInput("querytype"))) {//Make sure the specified query type isn't empty for objecttype List or Transaction.
            throw new ProviderException("A querytype must be specified if the objecttype is " + objectType + ".");
          }
          _input.SetAttr("querytype", _ctx.GetInput("querytype"));
        } else if (objectType.Equals("LineItem")) {//LineItems require very specific information.
          cb = "qbSearch" + objectName;
          // The prefix is read before the id checks because the parent id input, for example a
          // prefix plus "id", is the fallback source of the record id.
          string parentPrefix = GetParentName();
          //If an id is specified, this is probably an initial get operation.
          if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
            cb = "qbGet" + objectName;
            // An id such as "ABC-1|7" gives info[0] = "ABC-1" for the record and info[1] = "7" for
            // the line; an id with no bar leaves lineId unset.
            string[] info = StringHelper.Split(ctx.GetInput("id"), "|");//The id for a lineitem in QBXML is entityid|lineid. Split it
            _input.SetAttr("id", info[0]);//Set the id.

            if (info.Length > 1) {//If there is an appropriate lineid, set it. Otherwise, we'll query them all.
              lineId = info[1];
            }
          } else if (!StringHelper.IsNullOrEmpty(ctx.GetInput(parentPrefix + "id"))) {//If the id is not specified, use the parent's id.
            cb = "qbGet" + objectName;
            _input.SetAttr("id", ctx.GetInput(parentPrefix + "id"));
          }
        } else if (objectType.Equals("OtherCollection")) {//OtherColleciton objecttypes must be handled very carefully.
          cb = "qbSearchEntities";

          _input.SetAttr("specialquerytype", objectName);//Set the special query type to the specified entity name.
          _input.SetAttr("objectname", objectName);//Set the objectname to the specified entity name for validation

          //QuickBooks requires that the query type be specified for non-KnownTransaction and non-KnownList objecttypes.
          if (StringHelper.IsNullOrEmpty(_ctx.GetInput("querytype"))) {//Make sure the specified query type isn't empty.
            throw new ProviderException("A querytype must be specified if the objecttype is " + objectType + ".");
          }
          _input.SetAttr("querytype", _ctx.GetInput("querytype")); 
          // For OtherCollection the objecttype is taken from the listtype input, unlike List and
          // Transaction, where it is fixed.
          _input.SetAttr("objecttype", _ctx.GetInput("listtype"));

          string parentPrefix = GetParentName();
          //If an id is specified, look for the main transaction that this is querying. Send rawxml. We can't create a predictable querying mechanism under other circumstances.
          if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
            cb = "qbGet";
            string[] info = StringHelper.Split(ctx.GetInput("id"), "|");//The id for a lineitem in QBXML is entityid|lineid. Split it
            _input.SetAttr("id", info[0]);//Set the id.

            if (info.Length > 1) {//If there is an appropriate lineid, set it. Otherwise, we'll query them all.
              lineId = info[1];
            }
            
            // The qbXML version comes from the connection so the raw request matches what that
            // connection reports.
            string qbxmlVersion = Connection.GetQBXMLVersion(ctx);
            // The id is escaped with SecurityElement.Escape so characters like & or < in it can't
            // break the raw XML; objectName is put into the element names as it is.
            string rawXml = "<?xml version=\"1.0\" ?><?qbxml version=\"" + qbxmlVersion + "\"?><QBXML><QBXMLMsgsRq onError=\"stopOnError\"><" + objectName + "QueryRq><TxnID>" + SecurityElement.Escape(info[0]) + "</TxnID><IncludeLineItems>true</IncludeLineItems></" + objectName + "QueryRq></QBXMLMsgsRq></QBXML>";
            _input.SetAttr("rawxml", rawXml);
          } else if (!StringHelper.IsNullOrEmpty(ctx.GetInput(parentPrefix + "id"))) {//If the id is not specified, use the parent's id.
            cb = "qbGet";
            _input.SetAttr("id", ctx.GetInput(parentPrefix + "id"));
          }
        }

        //PaidStatus Specified
        _input.SetAttr("PaidStatus", "ALL");
        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("ispaid"))) {
          string ispaid = ctx.GetInput("ispaid").ToLower();
          // Only 1, t and true (any case, after ToLower) mean paid, and only 0, f and false mean
          // unpaid; other values keep ALL.
          if (ispaid.Equals("1") || ispaid.Equals("t") || ispaid.Equals("true")) {
            _input.SetAttr("PaidStatus", "PAID");
          } else if (ispaid.Equals("0") || ispaid.Equals("f") || ispaid.Equals("false")) {
            _input.SetAttr("PaidStatus", "UNPAID");
          }
        }

        //IsActive Specified
        _input.SetAttr("ActiveStatus", "ALL");
        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("isactive"))) {
          string isactive = ctx.GetInput("isactive").ToLower();
          if (isactive.Equals("1") || isactive.Equals("t") || isactive.Equals("true")) {
            _input.SetAttr("ActiveStatus", "ACTIVE");
          } else if (isactive.Equals("0") || isactive.Equals("f") || isactive.Equals("false")) {
            _input.SetAttr("ActiveStatus", "INACTIVE");
          }
        }

        QbSessionScope u = ((QbRequestContext)ctx).GetSession();
        // The "_query" record holds the pseudo column values for this query; each filter below is
        // copied only when its value is non-empty.
        DataRecord pseudoCols = u.GetRecord("_query");

        //Handling the querying capabilities that require xml to be conditionally generated.
        pseudoCols.GetValue("QBValidateQuery");

        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBStartModifiedDate"))) {
          _input.SetAttr("startmodifieddate", pseudoCols.GetValue("QBStartModifiedDate"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBEndModifiedDate"))) {
          _input.SetAttr("endmodifieddate", pseudoCols.GetValue("QBEndModifiedDate"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBStartTxnDate"))) {
          _input.SetAttr("starttxndate", pseudoCols.GetValue("QBStartTxnDate"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBEndTxnDate"))) {
          _input.SetAttr("endtxndate", pseudoCols.GetValue("QBEndTxnDate"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBNameMatchType"))) {
          _input.SetAttr("namematchtype", pseudoCols.GetValue("QBNameMatchType"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBReferenceNumberMatchType"))) {
          _input.SetAttr("referencenumbermatchtype", pseudoCols.GetValue("QBReferenceNumberMatchType"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBReferenceNumber"))) {
          _input.SetAttr("referencenumber", pseudoCols.GetValue("QBReferenceNumber"));
        }
        // When both bounds are given, only the maximum balance is sent and the minimum is dropped.
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBMaxBalance"))) {
          _input.SetAttr("maxbalance", pseudoCols.GetValue("QBMaxBalance"));
        } else if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBMinBalance"))) {
          _input.SetAttr("minbalance", pseudoCols.GetValue("QBMinBalance"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBName"))) {
          _input.SetAttr("name", pseudoCols.GetValue("QBName"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBEntity"))) {
          _input.SetAttr("entity", pseudoCols.GetValue("QBEntity"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBItem"))) {
          _input.SetAttr("item", pseudoCols.GetValue("QBItem"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBAccount"))) {
          _input.SetAttr("account", pseudoCols.GetValue("QBAccount"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBClass"))) {
          _input.SetAttr("class", pseudoCols.GetValue("QBClass"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBEntityMatchType"))) {
          _input.SetAttr("entitytype", pseudoCols.GetValue("QBEntityMatchType"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBAccountMatchType"))) {
          _input.SetAttr("accounttype", pseudoCols.GetValue("QBAccountMatchType"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBClassMatchType"))) {
          _input.SetAttr("classtype", pseudoCols.GetValue("QBClassMatchType"));
        }
        if (!StringHelper.IsNullOrEmpty(pseudoCols.GetValue("QBItemMatchType"))) {
          _input.SetAttr("itemtype", pseudoCols.GetValue("QBItemMatchType"));
        }

        // This check runs after all the filter setup above, so an unknown objecttype still reads
        // the session record before it fails.
        if (StringHelper.IsNullOrEmpty(cb)) {
          throw new ProviderException("The ObjectType must be KnownList, KnownTransaction, LineItem, List, or Transaction.");
        }

        BackwardsCompatibility(_input);
        pseudoColumns = _ctx.CreateItem();
        // Pseudo columns are loaded only when the pseudocolumns input contains a '*'.
        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("pseudocolumns")) && ctx.GetInput("pseudocolumns").IndexOf('*') != -1) {
          Connection.GetPseudoColumns(pseudoColumns, _ctx);
        }
        BuildAggregateCollections(this);
        DataRecord connection = u.GetRecord("_connection");

        // The first connection hash seen for a query hash is kept; later calls with the same query
        // hash don't replace it.
        if (!queries.ContainsKey(pseudoCols.GetValue("_hashcode"))) {
          queries.Add(pseudoCols.GetValue("_hashcode"), connection.GetValue("_hashcode"));
        }

        _input.SetAttr("connectionguid", pseudoCols.GetValue("_hashcode"));

        // FireItem appends to results, so it is cleared before each call to keep rows from an
        // earlier call out of this one.
        results.Clear();
        ctx.Call(cb, _input, this);

        // The line key gets a "qb:" prefix and is lowercased after the call; for example
        // "InvoiceLine" becomes "qb:invoiceline".
        if (!StringHelper.IsNullOrEmpty(_lineKey)) {
          _lineKey = "qb:" + _lineKey.ToLower();
        }

        if (objectType.Equals("List") || objectType.Equals("Transaction") ||
          objectType.Equals("KnownList") || objectType.Equals("KnownTransaction")) {//These types are simple to work with.
          if (aggregates.GetCount() < 1) {
            PushEntity();
          } else {
            PushEntityWithAggregate();
          }
        } else if (objectType.Equals("LineItem")) {//LineItems require very specific information.
          // PushLineItem returns the marker for the next page; each loop sets it as rows@next,
          // clears results and calls again until the marker is empty.
          string nextrowSet = PushLineItem(_lineKey, false);
          while (!StringHelper.IsNullOrEmpty(nextrowSet)) {
            _input.SetAttr("rows@next", nextrowSet);
            results.Clear();
            ctx.Call(cb, _input, this);
            nextrowSet = PushLineItem(_lineKey, false);
          }
        } else if (objectType.Equals("OtherCollection")) {//OtherColleciton objecttypes must be handled very carefully.
          PushLineItemOld(_lineKey);//Push LineItems in the old fashion to add support for more complex Line ids.
        }
      }

      public string Info() {
        InfoBuilder info = new InfoBuilder();
        // This text is returned by Info to describe the operation's inputs and outputs; it is not
        // sent to QuickBooks.
        info.Append("<rsb:info                     desc='Searches for an entity in QuickBooks given an objecttype, entityname, and .'>");
        info.Append("<input name='entityname'      desc='The name of the entity being searched for.' required='true' />");
        info.Append("<input name='objecttype'      desc='The type of object. For instance, KnownTransaction, KnownList, LineItem, List, Transaction, OtherCollection.' value='KnownList, KnownTransaction, LineItem, List, Transaction, OtherCollection, IPPTransaction, IPPEntity' required='true' />");
        info.Append("<input name='id'              desc='The id of the object if performing a get operation.' />");
        info.Append("<input name='linekey'         desc='The lineitem key if the objecttype requires it.' />");
        info.Append("<input name='querytype'       desc='The type of query to use. Required if the objecttype is List or Transaction.' />");
        info.Append("<input name='conn'            desc='The connection property.' />");
        info.Append("<input name='*'               desc='Inputs may vary for various operations.' />");

        info.Append("<output name='id'             desc='Id of the returned entity.' />");
        info.Append("<output name='*'              desc='Entities may be returned with many values.' />");
        info.Append("</rsb:info>");

        return info.ToString();
      }

      /// <summary>
      /// Called by ctx.Call once for each returned item; it only collects rows, and the Push
      /// methods use them after the call returns.
      /// </summary>
      public void FireItem(RSBItem item) {
        DataRecord row = ((QbItemWrapper)item).GetRecord();
        results.Add(row);
      }
    }
    /// <summary>
    /// TestConnection sets up only the connection inputs, without CommonSetup, and runs the
    /// connection test callback.
    /// </summary>
    public class TestConnection : Core, RSBOperation {
      public void Exec(RSBContext ctx) {
        _input = ctx.CreateItem();
        Connection.SetupConnection(ctx, _input);
        string connTest = "qbTestQBConnection";

        ctx.Call(connTest, _input);
      }

      public string Info() {
        InfoBuilder info = new InfoBuilder();
        info.Append("<rsb:info                     desc='Test the connection to see if we can communicate with QuickBooks.'>");
        info.Append("<output name='success'        desc='Whether the test was successful or not.' />");
        info.Append("</rsb:info>");

        return info.ToString();
      }
    }
    /// <summary>
    /// Update requires an id, builds the update inputs for the objecttype, runs one call and pushes
    /// the rows that FireItem collected.
    /// </summary>
    public class Update : Core, RSBOperation, RSBCallback {
      public void Exec(RSBContext ctx) {
        // This check comes before CommonSetup, so a missing id fails before any setup is done.
        if (StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
          throw new ProviderException("The Id must be specified to perform an insert.");
        }
        CommonSetup(ctx);
        string fName = "";
        if (objectType.Equals("KnownList") || objectType.Equals("KnownTransaction")) {//These types are simple to work with.
          fName = "qbUpdate" + objectName;
          _input.SetAttr("id", ctx.GetInput("id"));
        } else if (objectType.Equals("List") || objectType.Equals("Transaction") || objectType.Equals("OtherCollection")) {//Lists and Transactions need different handling
          // OtherCollection ids are read as record|line, the same as line items, before the
          // generic update setup.
          if (objectType.Equals("OtherCollection")) {//Assume an 'id' for any OtherCollection updates to have lineinfo.
            SetLineId(ctx.GetInput("id"));
          }
          fName = "qbUpdate";
          SetGenericUpdate(ctx, this);
        } else if (objectType.Equals("LineItem")) {//LineItems do too.
          fName = "qbUpdate" + objectName;
          SetLineId(ctx.GetInput("id"));
          SetItemBehavior(ctx, "UPDATE");
        }

        // An unknown objecttype leaves fName empty and fails here, before any callback is called.
        if (StringHelper.IsNullOrEmpty(fName)) {
          throw new ProviderException("The ObjectType must be KnownList, KnownTransaction, LineItem, List, or Transaction.");
        }

        pseudoColumns = _ctx.CreateItem();
        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("pseudocolumns")) && ctx.GetInput("pseudocolumns").IndexOf('*') != -1) {
          Connection.GetPseudoColumns(pseudoColumns, _ctx);
        }

        BuildAggregateCollections(this);
        // Custom fields are added after aggregate collections are built and before the call, so
        // they go out with this request.
        SetCustomFields(_input, ctx);

        results.Clear();
        ctx.Call(fName, _input, this);

        if (!StringHelper.IsNullOrEmpty(_lineKey)) {
          _lineKey = "qb:" + _lineKey.ToLower();
        }

        if (objectType.Equals("List") || objectType.Equals("Transaction") || objectType.Equals("KnownList") || objectType.Equals("KnownTransaction")) {//These types are simple to work with.
          if (aggregates.GetCount() < 1) {
            PushEntity();
          } else {
            PushEntityWithAggregate();
          }
        } else if (objectType.Equals("LineItem")) {//LineItems require very specific information.
          // Unlike Search, the page marker returned here is ignored, so only one call is made.
          PushLineItem(_lineKey, true);
        } else if (objectType.Equals("OtherCollection")) {//OtherColleciton objecttypes must be handled very carefully.
          PushLineItemOld(_lineKey);//Push LineItems in the old fashion to add support for more complex Line ids.
        }
      }

      public string Info() {
        InfoBuilder info = new InfoBuilder();
        info.Append("<rsb:info                     desc='Searches for an entity in QuickBooks given an objecttype, entityname, and .'>");
        info.Append("<input name='entityname'      desc='The name of the entity being searched for.' required='true' />");
        info.Append("<input name='id'              desc='The id of the object if performing a get operation.' required='true' />");
        info.Append("<input name='objecttype'      desc='The type of object. For instance, KnownTransaction, KnownList, LineItem, List, Transaction, OtherCollection.' value='KnownList, KnownTransaction, LineItem, List, Transaction, OtherCollection' required='true' />");
        info.Append("<input name='linekey'         desc='The lineitem key if the objecttype requires it.' />");
        info.Append("<input name='conn'            desc='The connection property.' />");
        info.Append("<input name='tablename'       desc='Optional input in case the tablename is different from the entityname.' />");
        info.Append("<input name='*'               desc='Inputs may vary for various operations.' />");

        info.Append("<output name='id'             desc='Id of the returned entity.' />");
        info.Append("<output name='*'              desc='Entities may be returned with many values.' />");
        info.Append("</rsb:info>");

        return info.ToString();
      }

      public void FireItem(RSBItem item) {
        DataRecord row = ((QbItemWrapper)item).GetRecord();
        results.Add(row);
      }
    }
  }
}
