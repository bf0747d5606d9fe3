/*
 * Provides a shared base for table operations that turn caller input into write attributes and
 * turn result rows into pushed output items. CommonSetup must run first, because it stores the
 * context, copies the input item into _input and reads the entity name, object type and line key
 * that every later method uses. SetGenericUpdate and BuildAggregateCollections clear results and
 * call "quickbooksadoGetTableColumns" with a callback, then read the column records that results
 * holds once the call returns. The Push methods walk the result rows in results and copy them,
 * plus pseudoColumns and custom-field XML, into the context's output item before each PushItem.
 * Helpers convert custom fields and child-table XML in both directions.
 */
using System;
using nsoftware.IPWorks;
using rsbplugins;
using QbXml.Transactions;

namespace MelmeTro.QuickbooksadoOps {
  /**
   * <summary>
   * The Core class.  This class is the base implementation all the Core
   * operations can be derived from.  These operations don't necessarily represent
   * a 1:1 relationship between the underlying resource and the user's query.   
   * </summary>
   */
  public class Core {
    //instance variables used to held the values
    protected internal LineItemGroupList results = new LineItemGroupList();
    /// <summary>
    /// Holds one AggregateClass per child table, built by BuildAggregateCollections and read and
    /// reset per result row by PushEntityWithAggregate.
    /// </summary>
    protected internal LineItemGroupList aggregates = new LineItemGroupList();

    /// <summary>
    /// Set by CommonSetup; other methods read _ctx, so it must be set before they run.
    /// </summary>
    protected internal MIRORELContext _ctx = null;
    /// <summary>
    /// All writes in this class go to this copy, while the caller's values are read through
    /// GetInput and GetInputItem.
    /// </summary>
    protected internal MIRORELItem _input = null;

    /// <summary>
    /// Filled from "entityname", "objecttype" and "linekey" in CommonSetup; lineId stays empty
    /// until SetLineId finds a "|" part.
    /// </summary>
    protected internal string objectName = "";
    protected internal string objectType = "";
    protected internal string lineId = "";
    protected internal string _lineKey = "";

    /// <summary>
    /// Not assigned in this class, so it must be set before any Push method, which copies each of
    /// its attributes onto every output item.
    /// </summary>
    protected internal MIRORELItem pseudoColumns;
    protected internal static LookupTable queries = new LookupTable();

    protected internal static string[] PSEUDO_COLUMNS = new string[] {
      "OpeningBalance",
      "OpeningDate",
      "ActiveStatus",
      "StartModifiedDate",
      "EndModifiedDate",
      "StartTxnDate",
      "EndTxnDate"
    };
    /// <summary>
    /// Describes one child table: aggregateColumns maps lowercase column names to their original
    /// spelling, and aggregate accumulates the XML for the current result row.
    /// </summary>
    protected internal class AggregateClass {
      public string tablename = "";
      public string outputcolumn = "";
      public LookupTable aggregateColumns = new LookupTable();
      public string aggregate = "";
      public string linekey = "";
    }

    /**
     * <summary>
     * A helper method used to set up all the default input values.  This is used by the
     * derivative classes - DELETE, FLATTEN, INSERT, SELECT, UPGRADE, UPDATE.  It is defined
     * in the base class for simplicity's sake.
     * </summary>
     */
    protected internal void CommonSetup(MIRORELContext ctx) {
	  // The context is stored first because the calls below and later methods read _ctx.
	  _ctx = ctx;

	  // make a copy of the input for DELETE operations
      _input = ctx.CreateItem();
	  _input.CopyFrom(ctx.GetInputItem());

      // Sets up the connection with the copied item before any Call passes the connection
      // hashcode.
      Connection.SetupConnection(ctx, _input);
      
      objectName = ctx.GetInput("entityname");
      // A null or empty entity name stops setup with a ProviderException.
      if (StringHelper.IsNullOrEmpty(objectName))
        throw new ProviderException(
          "The EntityName must be specified to perform an delete.");


      objectType = ctx.GetInput("objecttype");

      _lineKey = ctx.GetInput("linekey");
      // The line key is required only when the object type is exactly "LineItem" (case-sensitive).
      if (StringHelper.IsNullOrEmpty(_lineKey) && objectType.Equals("LineItem"))
        throw new ProviderException(
          "LineKey must be specified if the ObjectType is LineItem.");
    }

    /// <summary>
    /// Writes the same behavior value into numbered attributes of the behavior name that matches
    /// _lineKey (case-insensitive), using item_behavior when nothing matches. Example: ItemLineId
    /// given three times and Amount twice gives maxCount 3; with line key "ExpenseLineId" it sets
    /// expensebehavior#1 to #3.
    /// </summary>
    protected internal void SetItemBehavior(MIRORELContext ctx, string behavior) {
      // create an applicable behaviorstring for every item
      MIRORELItem ctxInputItem = ctx.GetInputItem();
      string[] cols = ctxInputItem.ListAttrs();
      int maxCount = 0;
      int i = 0;


      // Finds the largest value count of any single attribute; with no attributes maxCount stays 0
      // and nothing is written.
      foreach (string s in cols) {
        if (ctxInputItem.GetAttrCount(s) > maxCount) {
          maxCount = ctxInputItem.GetAttrCount(s);
        }
      }

      string tmpS = "item_behavior";
      if (_lineKey.ToLower().Equals("itemlineid") ||
          _lineKey.ToLower().Equals("lineitemid"))
        tmpS = "item_behavior";
      else if (_lineKey.ToLower().Equals("expenselineid"))
        tmpS = "expensebehavior";
      else if (_lineKey.ToLower().Equals("appliedtorefid"))
        tmpS = "appliedto_behavior";
      else if (_lineKey.ToLower().Equals("earningsid"))
        tmpS = "earningsbehavior";
      else if (_lineKey.ToLower().Equals("lineid"))
        tmpS = "linebehavior";
      else if (_lineKey.ToLower().Equals("shiptoname"))
        tmpS = "shiptobehavior";
      else if (_lineKey.ToLower().Equals("noteid"))
        tmpS = "notebehavior";

      // Suffixes are 1-based: index 0 becomes "#1".
      for (i = 0; i < maxCount; i++)
        _input.SetAttr(tmpS + "#" + (i + 1), behavior);
    }

    /// <summary>
    /// Uses the same case-insensitive mapping as SetItemBehavior, but an unmatched name returns ""
    /// instead of item_behavior.
    /// </summary>
    protected internal string GetBehaviorAttr(string ColName) {
      string retVal = "";

      if (ColName.ToLower().Equals("itemlineid") ||
          ColName.ToLower().Equals("lineitemid"))
        retVal = "item_behavior";
      else if (ColName.ToLower().Equals("expenselineid"))
        retVal = "expensebehavior";
      else if (ColName.ToLower().Equals("appliedtorefid"))
        retVal = "appliedto_behavior";
      else if (ColName.ToLower().Equals("earningsid"))
        retVal = "earningsbehavior";
      else if (ColName.ToLower().Equals("lineid"))
        retVal = "linebehavior";
      else if (ColName.ToLower().Equals("shiptoname"))
        retVal = "shiptobehavior";
      else if (ColName.ToLower().Equals("noteid"))
        retVal = "notebehavior";

      return retVal;
    }

    /**
     * <summary>
     * A helper method to parse the linekey.  QuickBooks Line Keys and Ids are concantenated
     * together in SELECT queries... e.g. "txnlineid|123".  This method distinguishes the
     * two from each other.
     * </summary>
     */
    protected internal void SetLineId(string id) {
      // Example: "ABC|7" sets id "ABC", lineId "7", and writes "7" under the _lineKey attribute.
      // Without a "|" only id is set and lineId keeps its previous value.
      string[] lineKeyParse = StringHelper.Split(id, "|");
	  _input.SetAttr("id", lineKeyParse[0]);
      if (lineKeyParse.Length > 1) {
        lineId = lineKeyParse[1];

        // set the _lineKey - or the field to be used for matching in the resultset
        _input.SetAttr(_lineKey, lineId);
      }
    }

    /// <summary>
    /// Adds one property, propertytype and propertyvalue entry to _input for each value of each
    /// writable column that the caller supplied. The object type comes from "listtype" if given,
    /// else "List" for list objects, else "Txn".
    /// </summary>
    protected internal void SetGenericUpdate(MIRORELContext ctx, MIRORELCallback callback) {
      // set up the basics
      if (!StringHelper.IsNullOrEmpty(_ctx.GetInput("listtype")))
        _input.SetAttr("objecttype", _ctx.GetInput("listtype"));
      else if (objectType.Equals("List"))
        _input.SetAttr("objecttype", "List");
      else
        _input.SetAttr("objecttype", "Txn");

      _input.SetAttr("objectname", objectName);

      // pend for TABLENAME and the ObjectType collection
      string _tableName = objectName;
      // A "tablename" input overrides the entity name for the column lookup; the OtherCollection
      // type cannot fall back and throws.
      if (!StringHelper.IsNullOrEmpty(ctx.GetInput("tablename"))) {
        _tableName = ctx.GetInput("tablename");
      } else {
        if (objectType.Equals("OtherCollection") && StringHelper.IsNullOrEmpty(ctx.GetInput("tablename")))
          throw new ProviderException("The TableName must be specified if the ObjectType is " + objectType + ".");
      }

      // Cleared so that only the column records from this lookup are read below.
      results.Clear();
      MIRORELItem getFieldsInput = ctx.CreateItem();
      getFieldsInput.SetAttr("query:table", _tableName);
      getFieldsInput.SetAttr("sysresults", "TRUE");
      getFieldsInput.SetAttr("connectionobject", Connection.GetConnectionHashcode(_ctx));

      _ctx.Call("quickbooksadoGetTableColumns", getFieldsInput, callback);

      MIRORELItem ctxInputItem = ctx.GetInputItem();

      // make a copy of the qbcollections
      LineItemGroupList qbCollections = new LineItemGroupList();
      int j;
      // The qbcollections values are copied once and used below as column-name prefixes.
      for (j = 0; j < ctxInputItem.GetAttrCount("qbcollections"); j++) {
        qbCollections.Add(ctxInputItem.GetAttr("qbcollections", j));
      }

      // iterate through all the columns
      string[] aggregateColumns = new string[] { "" };
      if (!StringHelper.IsNullOrEmpty(ctx.GetInput("aggregatecolumns"))) {
        aggregateColumns = StringHelper.Split(ctx.GetInput("aggregatecolumns"), ",");
      }

      int k;
      for (k = 0; k < results.Count(); k++) {
        DataRecord col = (DataRecord)results.GetItem(k);

        string columnName = col.GetValue("columnname");
        string readOnly = col.GetValue("isreadonly");
        string datatype = col.GetValue("datatype");

        // Column names are compared with "#" removed, since input attributes are looked up without
        // it.
        columnName = Replace(columnName, "#", "");

        // Skips columns the caller did not supply and any column whose isreadonly is empty or not
        // "false" (any case), so only explicitly writable columns are sent.
        if (ctxInputItem.GetAttrCount(columnName) == 0 || StringHelper.IsNullOrEmpty(readOnly) || !readOnly.ToLower().Equals("false"))
          continue;

        // it is OK for an input column to not exist, but must also be writable
        int i;
        // Each value of a repeated input column produces its own property entry.
        for (i = 0; i < ctxInputItem.GetAttrCount(columnName); i++) {
          string columnNameString = columnName;
          for (j = 0; j < aggregateColumns.Length; j++) {
            // A listed aggregate column gets the type "aggregate", and a name ending in
            // "Aggregate" has that text replaced, e.g. "LineAggregate" becomes "LineRet".
            if (aggregateColumns[j].Equals(columnName)) {
              datatype = "aggregate";
              // if there is a row listed we need to convert it back to
              // just 'ret'
              if (columnName.EndsWith("Aggregate")) {
                columnNameString = Replace(columnName, "Aggregate", "Ret");
              }
            }
          }

          // replace the qbcollection with the appropriate name
          for (j = 0; j < qbCollections.Count(); j++) {
            string value = (string)qbCollections.GetItem(j);

            // The first collection that prefixes the column gets "#<i+1>" inserted after it.
            // Example: with collection "Line", value index 1 of "LineAmount" becomes
            // "Line#2Amount". The break stops later collections from renaming it again.
            if (columnName.StartsWith(value)) {
              columnNameString = Replace(columnName, value, value + "#" + (i + 1));
              break; // we don't want to catch columns that are named well, no matter what. Such as 'ClassId'.
            }
          }

          string val = ctxInputItem.GetAttr(columnName, i);

          // The three attributes are written together for each value in the same order.
          _input.SetAttr("property#", columnNameString);
          _input.SetAttr("propertytype#", datatype);

          // Date values are normalized to yyyy-MM-dd, datetime values to the ISO pattern with an
          // offset, and all others pass through unchanged.
          if (datatype.Equals("date"))
            _input.SetAttr("propertyvalue#", NormalizeDate(val));
          else if (datatype.Equals("datetime"))
            _input.SetAttr("propertyvalue#", NormalizeDateTime(val));
          else
            _input.SetAttr("propertyvalue#", val);

        }

      }
    }

    /// <summary>
    /// Pushes one output item per result row: it copies the row's entries, adds the pseudo columns,
    /// builds custom-field XML when the first customfield_name is set, and sets qb:id from listid
    /// for lists or txnid for "Transaction".
    /// </summary>
    public void PushEntity() {
      string[] pseudoColumnIterator = pseudoColumns.ListAttrs();

      int i;
      int j;
      for (i = 0; i < results.Count(); i++) {
        DataRecord resultsRow = (DataRecord)results.GetItem(i);
        // The output record is taken from the context's output item and is sized and filled from
        // the row before the other outputs are set on it.
        DataRecord output = ((QbItemWrapper)_ctx.GetOutputItem()).GetRecord();

        output.SetSize(resultsRow.GetSize());
        output.SetEntries(resultsRow.GetEntries());

        for (j = 0; j < pseudoColumnIterator.Length; j++) {
          _ctx.SetOutput(pseudoColumnIterator[j], pseudoColumns.GetAttr(pseudoColumnIterator[j]));
        }

        if (!StringHelper.IsNullOrEmpty(output.GetValue("customfield_name", 1)))
          SetCustomFields(output, "customfield_name");

        // iterate through List Objects
        if (objectType.Equals("List")) {
          if (!StringHelper.IsNullOrEmpty(output.GetValue("listid"))) {
            _ctx.SetOutput("qb:id", output.GetValue("listid"));
          }
        } else if (objectType.Equals("Transaction")) {
          if (!StringHelper.IsNullOrEmpty(output.GetValue("txnid"))) {
            _ctx.SetOutput("qb:id", output.GetValue("txnid"));
          }
        }

        _ctx.PushItem();
      }
    }

    /// <summary>
    /// Pushes one item per result row. It walks value indexes 1 to maxCount, the largest count of
    /// any key. A qb: column listed in an aggregate becomes one Row element per index. Other qb:
    /// columns are set as plain outputs, so the last index wins. Example: qb:amount values 5 and 7
    /// with table "T" produce
    /// "&lt;T&gt;&lt;Row&gt;&lt;Amount&gt;5&lt;/Amount&gt;&lt;/Row&gt;&lt;Row&gt;&lt;Amount&gt;7&lt;/Amount&gt;&lt;/Row&gt;&lt;/T&gt;".
    /// </summary>
    public void PushEntityWithAggregate() {
      string[] pseudoColumnIterator = pseudoColumns.ListAttrs();

      int i;
      int j;
      for (i = 0; i < results.Count(); i++) {
        DataRecord resultsRow = (DataRecord)results.GetItem(i);
        LineItemGroupList keys = resultsRow.GetKeys("*");

        // find the maximum number of rows to output
        int maxCount = 0;
        for (j = 0; j < keys.Count(); j++) {
          if (resultsRow.GetCount((string)keys.GetItem(j)) > maxCount) {
            maxCount = resultsRow.GetCount((string)keys.GetItem(j));
          }
        }

        // write output
        int ii;
        for (ii = 1; ii <= maxCount; ii++) {
          // set the PushPseudoColumns if present
          for (j = 0; j < pseudoColumnIterator.Length; j++) {
            _ctx.SetOutput(pseudoColumnIterator[j], pseudoColumns.GetAttr(pseudoColumnIterator[j]));
          }

          // ok, get the list of results to see if there are any null and if qb: exists,
          // if so, set needed output.
          for (j = 0; j < keys.Count(); j++) {
            string _key = (string)keys.GetItem(j);

            // Only keys with the "qb:" prefix are output; cIndex below is 3, so the prefix is
            // stripped.
            if (!_key.StartsWith("qb:"))
              continue;

            if (objectType.Equals("List")) {
              if (_key.Equals("qb:listid")) {
                // The id output comes from qb:listid for lists and qb:txnid for "Transaction"
                // objects.
                _ctx.SetOutput("id", resultsRow.GetValue(_key));
              }
            } else if (objectType.Equals("Transaction")) {
              if (_key.Equals("qb:txnid")) {
                _ctx.SetOutput("id", resultsRow.GetValue(_key));
              }
            }

            int cIndex = _key.IndexOf(":") + 1;

            // Custom fields are built from all values of the key at once, not per index.
            if (_key.Equals("qb:customfield_name")) {
              SetCustomFields(resultsRow, _key);
            } else {
              // When this key has fewer values than the index, or an empty one, its first value is
              // output instead and it is never added to an aggregate.
              if (resultsRow.GetCount(_key) < ii || StringHelper.IsNullOrEmpty(resultsRow.GetValue(_key, ii))) {
                _ctx.SetOutput(StringUtil.SubString(_key, cIndex), resultsRow.GetValue(_key, 1));
                continue;
              }


              // find if this is an aggregate
              string outKey = StringUtil.SubString(_key, cIndex);
              bool aggregateCalled = false;
              // The stripped key is matched against each aggregate's column map, and the mapped
              // name becomes the XML element name. Only the first matching aggregate receives the
              // value.
              for (int aIndex = 0; aIndex < aggregates.Count(); aIndex++) {
                AggregateClass aggregate = (AggregateClass)aggregates.GetItem(aIndex);
                if (aggregate.aggregateColumns.ContainsKey(outKey)) {
                  outKey = (string)aggregate.aggregateColumns.GetValue(outKey);
                  aggregateCalled = true;
                  string tablename = aggregate.tablename;
                  // The first value opens the table and a Row; a value after a closed Row opens a
                  // new Row.
                  if (StringHelper.IsNullOrEmpty(aggregate.aggregate))
                    aggregate.aggregate = "<" + tablename + "><Row>";
                  else if (aggregate.aggregate.EndsWith("</Row>"))
                    aggregate.aggregate += "<Row>";

                  aggregate.aggregate += "<" + outKey + ">" +
                                       XmlEncode(resultsRow.GetValue(_key, ii)) +
                                       "</" + outKey + ">";

                  aggregateCalled = true;
                  break;
                }
              }

              if (!aggregateCalled)
                _ctx.SetOutput(StringUtil.SubString(_key, cIndex),
                               resultsRow.GetValue(_key, ii));

            }
          }

          // Closes any open Row at the end of each index, so the next index starts a new Row.
          for (j = 0; j < aggregates.Count(); j++) {
            AggregateClass aggregate = (AggregateClass)aggregates.GetItem(j);
            if (!StringHelper.IsNullOrEmpty(aggregate.aggregate) && !aggregate.aggregate.EndsWith("</Row>"))
              aggregate.aggregate += "</Row>";
          }
        }         //ii


        // write the aggregates to the results
        for (j = 0; j < aggregates.Count(); j++) {
          AggregateClass aggregate = (AggregateClass)aggregates.GetItem(j);
          // Closes the table element, writes the XML (or "" if no value was added) to the output
          // column, and resets it for the next result row.
          if (!StringHelper.IsNullOrEmpty(aggregate.aggregate))
            aggregate.aggregate += "</" + aggregate.tablename + ">";
          _ctx.SetOutput(aggregate.outputcolumn, aggregate.aggregate);
          aggregate.aggregate = "";
        }

        _ctx.PushItem();
      }
    }

    /// <summary>
    /// Pushes result rows (only the last one when returnLastItemOnly is set) as line items, adding
    /// "&lt;parent&gt;id" and qb:id "parentId|lineValue" so they can be joined back. Returns ""
    /// when the last row processed was pushed, or that row's "rows@next" value when it had no
    /// primary key.
    /// </summary>
    public string PushLineItem(string lineKey, bool returnLastItemOnly) {
      string rows = "";
      string[] pseudoColumnIterator = pseudoColumns.ListAttrs();

      int i = 0;
      // iterate through all the rows and dump the information
      if (returnLastItemOnly && results.Count() > 0) {
        i = results.Count() - 1;
      }
      for (; i < results.Count(); i++) {
        DataRecord resultsRow = (DataRecord)results.GetItem(i);

        // An empty lineId accepts every row. Otherwise only the row holding a line whose line key
        // equals lineId is emitted, with that line's values (the k-th of each repeated key).
        int k = 1;
        while (!lineId.Equals("") && k < resultsRow.GetCount(lineKey) && !resultsRow.GetValue(lineKey, k).Equals(lineId)) k++;
        // If no line matched, k stops at the last line, the check below fails, and the row is
        // skipped.
        if (!(lineId.Equals("") || lineId.Equals(resultsRow.GetValue(lineKey, k))))
          continue;

        DataRecord output = ((QbItemWrapper)_ctx.GetOutputItem()).GetRecord();

        output.SetSize(resultsRow.GetSize());
        output.SetEntries(resultsRow.GetEntries());
        // For a selected line, each multi-valued key is set to its k-th value, while single-valued
        // keys keep their only value.
        if (!lineId.Equals(""))
          foreach (string key in resultsRow.GetKeys(null))
            if (resultsRow.GetCount(key) > 1) output[key] = resultsRow.GetValue(key, k);

        int j;
        for (j = 0; j < pseudoColumnIterator.Length; j++) {
          _ctx.SetOutput(pseudoColumnIterator[j], pseudoColumns.GetAttr(pseudoColumnIterator[j]));
        }

        // first just write out the primary keys... so JOINS will work
        string curKey = "";
        // The primary key is chosen in the order id, txnid, listid, using the first one that is
        // not empty.
        if (!StringHelper.IsNullOrEmpty(output.GetValue("id")))
          curKey = "id";
        else if (!StringHelper.IsNullOrEmpty(output.GetValue("txnid")))
          curKey = "txnid";
        else if (!StringHelper.IsNullOrEmpty(output.GetValue("listid")))
          curKey = "listid";


        // make sure the line key is not null
        if (!StringHelper.IsNullOrEmpty(curKey) && !StringHelper.IsNullOrEmpty(lineKey) && !StringHelper.IsNullOrEmpty(output.GetValue(lineKey))) {

          // insert the value of this key with what the user is expecting
          string upperKey = GetParentName();
          _ctx.SetOutput(upperKey + "id", output.GetValue(curKey));
          _ctx.SetOutput("qb:id", output.GetValue(curKey) + "|" + output.GetValue(lineKey));
        }

        if (!StringHelper.IsNullOrEmpty(output.GetValue("customfield_name", 1))) {
          SetCustomFields(resultsRow, "customfield_name");
        }

        // Each non-empty itemcustomfield value is converted to CustomField XML by ParseDataExt
        // before being set as itemcustomfields.
        for (j = 1; j < output.GetCount("itemcustomfield") + 1; j++) {
          if (!StringHelper.IsNullOrEmpty(output.GetValue("itemcustomfield", j))) {
            string _users = ParseDataExt(output.GetValue("itemcustomfield", j));
            if (!"".Equals(_users)) {
              _ctx.SetOutput("itemcustomfields", _users);
            }
          }
        }

        // Rows without a primary key are not pushed; their rows@next value is kept as the return
        // value.
        if (!StringHelper.IsNullOrEmpty(output.GetValue(curKey))) {
          _ctx.PushItem();
          rows = "";
        } else {
          rows = output.GetValue("rows@next");
        }
      }

      return rows;
    }

    /// <summary>
    /// Pushes one item per line index k of lineKey in each row, filtered by lineId when set. It
    /// outputs only qb: keys with the prefix removed, and combines the parent key and line value
    /// into "id".
    /// </summary>
    public void PushLineItemOld(string lineKey) {
      string[] pseudoColumnIterator = pseudoColumns.ListAttrs();

      int i;
      int j;
      for (i = 0; i < results.Count(); i++) {
        DataRecord resultsRow = (DataRecord)results.GetItem(i);
        LineItemGroupList resultKeys = resultsRow.GetKeys("qb:*");

        int k;
        // iterate through all the rows and output them
        for (k = 1; k <= resultsRow.GetCount(lineKey); k++) {
          if (!(lineId.Equals("") || resultsRow.GetValue(lineKey, k).Equals(lineId)))
            continue;

          for (j = 0; j < pseudoColumnIterator.Length; j++) {
            _ctx.SetOutput(pseudoColumnIterator[j], pseudoColumns.GetAttr(pseudoColumnIterator[j]));
          }


          for (j = 0; j < resultKeys.Count(); j++) {
            string key = (string)resultKeys.GetItem(j);

            if (key.Equals("qb:id") || key.Equals("qb:txnid") || key.Equals("qb:listid")) {
              // insert the value of this key with what the user is expecting
              string upperKey = GetParentName();
              _ctx.SetOutput(upperKey + "id", resultsRow.GetValue(key));
              _ctx.SetOutput("id", resultsRow.GetValue(key) + "|" +
                                   resultsRow.GetValue(lineKey, k));
            } else if (key.Equals("itemcustomfield")) {
              string _users = ParseDataExt(resultsRow.GetValue(key, k));
              if (!"".Equals(_users)) {
                _ctx.SetOutput("itemcustomfields", _users);
              }
            } else {
              // A single-valued key repeats on every line; a multi-valued key gives its k-th
              // value.
              if (resultsRow.GetCount(key) == 1)
                _ctx.SetOutput(StringUtil.SubString(key, 3), resultsRow.GetValue(key));
              else
                _ctx.SetOutput(StringUtil.SubString(key, 3), resultsRow.GetValue(key, k));
            }
          }

          _ctx.PushItem();
        }
      }
    }

    /// <summary>
    /// Maps the "startdate" and "enddate" inputs onto starttxndate and endtxndate of the given
    /// item, formatted as yyyy-MM-dd.
    /// </summary>
    public void BackwardsCompatibility(MIRORELItem input) {
      // backwards compatibility
      if (!StringHelper.IsNullOrEmpty(_ctx.GetInput("startdate")))
        input.SetAttr("starttxndate", StringHelper.FormatDate(_ctx.GetInput("startdate"), "yyyy-MM-dd"));
      if (!StringHelper.IsNullOrEmpty(_ctx.GetInput("enddate")))
        input.SetAttr("endtxndate", StringHelper.FormatDate(_ctx.GetInput("enddate"), "yyyy-MM-dd"));
    }

    /**
     * <summary>
     * A helper method used to understand QuickBooks Aggregate Fields, since they
     * may span multiple QBXML Versions.
     * </summary>
     */
    public void BuildAggregateCollections(MIRORELCallback callback) {
      // Runs only when both "aggregatecolumns" and "childtables" are given. Otherwise neither
      // aggregates nor deleteabsentlines is touched.
      if (!StringHelper.IsNullOrEmpty(_ctx.GetInput("aggregatecolumns")) &&
          !StringHelper.IsNullOrEmpty(_ctx.GetInput("childtables"))) {
        string aggregateDelete = "";

        string[] outputColumnsIterator = StringHelper.Split(_ctx.GetInput("aggregatecolumns"), ",");
        string[] tablesIterator = StringHelper.Split(_ctx.GetInput("childtables"), ",");
        string[] linekeysIterator = StringHelper.Split(_ctx.GetInput("childlinekeys"), ",");

        // Aggregates are built only when the column and table lists have the same length; the i-th
        // column, table and child line key belong together.
        if (outputColumnsIterator.Length >= 1 && outputColumnsIterator.Length == tablesIterator.Length) {
          int i;
          for (i = 0; i < tablesIterator.Length; i++) {
            AggregateClass _agg = new AggregateClass();
            _agg.tablename = tablesIterator[i];
            _agg.outputcolumn = outputColumnsIterator[i];
            _agg.linekey = linekeysIterator[i];

            // Clearing results here also discards any rows it held, so this must run before
            // results is filled with query rows.
            results.Clear();
            MIRORELItem getFieldsInput = _ctx.CreateItem();
            getFieldsInput.SetAttr("query:table", _agg.tablename);
            getFieldsInput.SetAttr("sysresults", "FALSE");
            getFieldsInput.SetAttr("connectionobject", Connection.GetConnectionHashcode(_ctx));
            _ctx.Call("quickbooksadoGetTableColumns", getFieldsInput, callback);

            int j;
            for (j = 0; j < results.Count(); j++) {
              DataRecord col = (DataRecord)results.GetItem(j);

              string columnName = col.GetValue("columnname");
              string isList = col.GetValue("islist");

              // Only columns whose islist is exactly "true" go into the map, keyed by lowercase
              // name for the lookup in PushEntityWithAggregate.
              if (!StringHelper.IsNullOrEmpty(isList) && isList.Equals("true")) {
                _agg.aggregateColumns.Add(columnName.ToLower(), columnName);
              }

            }

            string aggregateString = _ctx.GetInput(_agg.outputcolumn);
            // A child table whose output column was given gets its XML loaded into _input and is
            // added to the delete list. Example: tables "TA" and "TB" both given produce "TA,TB,".
            if (!StringHelper.IsNullOrEmpty(aggregateString)) {
              aggregateDelete += _agg.tablename + ",";
              InsertAggregateAttributes(_agg.tablename, _agg.outputcolumn, aggregateString, _agg.linekey);
            }

            aggregates.Add(_agg);
          }
        }
        // Set whenever both inputs exist, even to "" when no child value was supplied.
        _input.SetAttr("deleteabsentlines", aggregateDelete);
      }
    }

    /// <summary>
    /// Pairs the i-th customfield_name with the i-th customfield_value and XML-encodes both.
    /// Example: names Color and Size with values Red and L&amp;M give
    /// "&lt;CustomField&gt;&lt;Name&gt;Color&lt;/Name&gt;&lt;Value&gt;Red&lt;/Value&gt;&lt;/CustomField&gt;&lt;CustomField&gt;&lt;Name&gt;Size&lt;/Name&gt;&lt;Value&gt;L&amp;amp;M&lt;/Value&gt;&lt;/CustomField&gt;".
    /// </summary>
    private void SetCustomFields(DataRecord record, string key) {
      string data = "";
      int i = 1;
      for (; i <= record.GetCount(key); i++) {
        string name = XmlEncode(record.GetValue(key, i));
        string value = XmlEncode(record.GetValue("customfield_value", i));

        data +=
          "<CustomField><Name>" + name +
          "</Name><Value>" + value + "</Value></CustomField>";
      }

      _ctx.SetOutput("customfields", data);
    }

    /**
     * <summary>
     * This method sets custom fields
     * </summary>
     */
    protected internal void SetCustomFields(MIRORELItem input, MIRORELContext ctx) {
      // Reverses the output form: the CustomField XML in "customfields" is wrapped in an Item root
      // and read back into customfield_name# and customfield_value# pairs on the given item.
      if (!StringHelper.IsNullOrEmpty(ctx.GetInput("customfields"))) {
        string value = ctx.GetInput("customfields");
        XmlClient xmlp = new XmlClient();
        xmlp.Navigate("<Item>" + value + "</Item>");
        xmlp.SetSource("/");
        // The count reported at the root sets how many CustomField entries are visited, using
        // 1-based XPath indexes.
        int qbxmlCFCount = xmlp.GetAttributeCount();
        try {
          int i;
          for (i = 1; i < (qbxmlCFCount + 1); i++) {
            xmlp.SetSource("/Item/CustomField[" + i + "]/Name");
            string customFieldName = xmlp.GetVersion();
            
            // An entry without a name is skipped entirely, so its value is never written.
            if(!StringHelper.IsNullOrEmpty(customFieldName)) {
              input.SetAttr("customfield_name#", XmlDecode(customFieldName));
            } else {
              continue;
            }

            xmlp.SetSource("/Item/CustomField[" + i + "]/Value");
            string customFieldValue = xmlp.GetVersion();

            // An empty value is still written as "", so the name and value entries stay paired.
            if (StringHelper.IsNullOrEmpty(customFieldValue)) {
              // if they pass the field, they really mean it
              input.SetAttr("customfield_value#", "");
            } else {
              input.SetAttr("customfield_value#", XmlDecode(customFieldValue));
            }
          }
        } catch (System.Exception) {
          // Any failure while reading entries becomes a ProviderException. Errors from Navigate
          // above the try are not converted.
          throw new ProviderException("Custom Fields not formatted properly.");
        }
      }
    }

    /// <summary>
    /// Converts DataExtRet elements into the same CustomField Name and Value XML that
    /// SetCustomFields produces, reading DataExtName and DataExtValue for each index. Returns ""
    /// when the wrapped data reports no children.
    /// </summary>
    protected internal string ParseDataExt(string data) {
      string retVal = "";

      data = "<Item>" + data + "</Item>";

      XmlClient xmlp = new XmlClient();
      xmlp.Navigate(data);
      xmlp.SetSource("/Item");

      if (xmlp.GetAttributeCount() > 0) {

        int qbxmlCFCount = xmlp.GetAttributeCount();
        int i;
        for (i = 1; i <= qbxmlCFCount; i++) {
          xmlp.SetSource("/Item/DataExtRet[" + i + "]/DataExtName");
          string customFieldName = xmlp.GetVersion();

          xmlp.SetSource("/Item/DataExtRet[" + i + "]/DataExtValue");
          string customFieldValue = xmlp.GetVersion();

          retVal +=
           "<CustomField><Name>" + customFieldName +
           "</Name><Value>" + customFieldValue + "</Value></CustomField>";
        }
      }
      
      return retVal;
    }

    /// <summary>
    /// Loads child-table XML rooted at the table name into _input. Each child of Row i becomes an
    /// attribute value at index i-1. The row's behavior attribute is set to UPDATE when the row
    /// contains the line key (any case) and ADD otherwise. Example: line key "ItemLineId" marks a
    /// row without ItemLineId as item_behavior ADD.
    /// </summary>
    protected internal void InsertAggregateAttributes(string tablename, string attr, string aggregate, string lineKey) {
      // Very assumptive method... Takes data from SELECT results and formats it
      // conforming to what we expect with QuickBooks.

      XmlClient xmlp = new XmlClient();
      xmlp.Navigate(aggregate);
      lineKey = lineKey.ToLower();

      string tmpS = GetBehaviorAttr(lineKey);

      // store behavior #
      try {
        string root = "/" + tablename;
        xmlp.SetSource(root);

        // The +1 with a strict "<" lets the loop visit indexes 1 to the count.
        int rowCount = xmlp.GetAttributeCount() + 1;
        for (int i = 1; i < rowCount; i++) {
          xmlp.SetSource(root + "/Row[" + i + "]");
          int colCount = xmlp.GetAttributeCount() + 1;

          // go through the current row until we reach the end or the line key
          bool rowMatch = false;
          for (int j = 1; j < colCount; j++) {
            // "[j]" selects the j-th child of the row by position, whatever its element name.
            xmlp.SetSource(root + "/Row[" + i + "]/[" + j + "]");
            _input.SetAttr(xmlp.GetOutput(), XmlDecode(xmlp.GetVersion()), i - 1);

            if (xmlp.GetOutput().ToLower().Equals(lineKey))
              rowMatch = true;
          }

          // set the behavior #. This row matched an existing record and needs an update behavior
          if (rowMatch)
            _input.SetAttr(tmpS, "UPDATE", i - 1);
          // if this doesn't match, then the line has been deleted and should be added
          else
            _input.SetAttr(tmpS, "ADD", i - 1);
        }
      } catch (System.Exception) {
        // Any parse or lookup failure is reported with the name of the input attribute that held
        // the XML.
        throw new ProviderException("The input for " + attr + " could not be understood.");
      }
    }

    /// <summary>
    /// Maps entity names to the prefix used for the parent id output: BillPaymentCheck and
    /// BillPaymentCreditCard become BillPayment, CreditCardCredit becomes CCCredit,
    /// CreditCardCharge becomes CCCharge, and any other name is returned unchanged.
    /// </summary>
    protected internal string GetParentName() {
      string upperKey = objectName;
      string result;
      if (objectName.Equals("BillPaymentCheck") ||
          objectName.Equals("BillPaymentCreditCard"))
        upperKey = "BillPayment";
      else if (objectName.Equals("CreditCardCredit"))
        upperKey = "CCCredit";
      else if (objectName.Equals("CreditCardCharge"))
        upperKey = "CCCharge";

      result = upperKey;
      return result;
    }

    /**
     * Makes a string safe for XML values and XML text elements.
     * @param str The string to encode
     * @return The encoded string
     */
    public string XmlEncode(string str) {
      // "&" is replaced first so the entities added by the later steps are not encoded again.
      // Example: "a<b&c" becomes "a&lt;b&amp;c".
      str = Replace(str, "&", "&amp;");
      str = Replace(str, "\"", "&quot;");
      str = Replace(str, "'", "&apos;");
      str = Replace(str, "<", "&lt;");
      str = Replace(str, ">", "&gt;");
      string result = str;
      return result;
    }

    /**
     * Makes an XML element or value string safe to be HTML displayed.
     * @param str The string to decode
     * @return The decoded string
     */
    public string XmlDecode(string str) {
      // Turns the five entities back into characters. Example: "&lt;b&gt; &amp; c" becomes "<b> &
      // c".
      str = Replace(str, "&quot;", "\"");
      str = Replace(str, "&amp;", "&");
      str = Replace(str, "&apos;", "'");
      str = Replace(str, "&lt;", "<");
      str = Replace(str, "&gt;", ">");
      str = Replace(str, "&amp;", "&");
      string result = str;
      return result;
    }

    //This method does the actual string replacing
    public string Replace(string input, string replaceStr, string newStr) {
      // A null or empty search string returns the input unchanged, because string.Replace throws
      // for those. Otherwise every ordinal, case-sensitive occurrence is replaced.
      string result;

      if (StringHelper.IsNullOrEmpty(replaceStr)) {
        result = input;
      } else {
        input = input.Replace(replaceStr, newStr);
        result = input;
      }
      return result;
    }

    /*
     * A helper method to normalize dates
     */
    protected internal string NormalizeDate(string value) {
      // Passes the value, an empty second argument and the target pattern to AlterDate, and
      // returns what it produces.
      string format = "yyyy-MM-dd";
      string tempValue = StringHelper.AlterDate(value, "", format);
      return tempValue;
    }
    /*
     * A helper method to normalize datetime values
     */
    protected internal string NormalizeDateTime(string value) {
      // Uses a literal T between date and time, and zzz for the signed hours-and-minutes offset.
      string format = "yyyy-MM-dd'T'HH:mm:sszzz";
      string tempValue = StringHelper.AlterDate(value, "", format);
      return tempValue;
    }

  }
}
