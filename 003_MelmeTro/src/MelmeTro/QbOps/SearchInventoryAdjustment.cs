/*
 * Runs a QuickBooks search for inventory adjustments and pushes each match as an output row on the
 * context, one page per call when paging is on. Exec first works out the page size and result cap.
 * It then uses the rows@next token and connectionguid to tell a first call from a continuation. A
 * first call builds the query, stores the search object in the shared QBBase.connectionTable under
 * the guid, and reads the first page. A continuation takes the stored object and resumes counting
 * from the token, closing the connection once the cap is met or no results remain.
 */
using System;
using System.Text;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps 
{
  /// <summary>
  /// An operation with two entry points: Exec runs the search and Info describes its inputs and
  /// outputs. SearchTx, PushInventoryAdjustment and the connection helpers are inherited, not
  /// defined here.
  /// </summary>
  public class SearchInventoryAdjustment : InventoryAdjustmentBase, MIRORELOperation
  {
    /// <summary>
    /// All input is read from ctx and all output is pushed onto it. Any exception raised inside,
    /// including bad input, ends in a ProviderException after the search connection is closed.
    /// </summary>
    public void Exec(MIRORELContext ctx)
    {
      // Rows emitted so far. On a continuation it is reloaded from rows@next, so the same number
      // doubles as the next token.
      int count = 0;
      String token = ctx.GetInput("rows@next");
      String connectionId = ctx.GetInput("connectionguid");
      // Holds a failure so the finally block can close the connection before rethrowing.
      Exception e = null;

      // A new search object is made on every call. On a continuation it is replaced by the one
      // stored under the guid, so settings applied to it before that point are left on the
      // discarded object.
      EObjSearch pConn = new EObjSearch();
      try 
      {
        // Both stay 0 unless set below. A pageSize of 0 means a single unpaged query, and a
        // maxResults of 0 means no cap in the loops.
        int maxResults = 0, pageSize = 0;
        String sMr = ctx.GetInput("maxresults");

        String pageSizeString = ctx.GetInput("pagesize");
        if (!StringHelper.IsNullOrEmpty(pageSizeString))
        {
          try 
          {
            // A non-numeric page size is reported with a fixed message instead of the parser's.
            pageSize = (int)MIRORELUtils.GetAsLong(pageSizeString);
          }
          catch (Exception ex) 
          {
            throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer."); 
          }
        }
      
        // Paging needs qbxml 5.0 or later, so pagesize 50 with version 4.1 falls back to one
        // unpaged query.
        double qbxmlVersion = ToDouble(ctx.GetInput("qbxmlversion"));
        if (qbxmlVersion < 5.0)
          pageSize = 0; // just in case user specified the pagesize for an higher version of qbxml
        // Page size must be greater than 0 and smaller than the max results (if specified)
        if (pageSize > 0) 
        {
          // parse max results
          if (!StringHelper.IsNullOrEmpty(sMr)) 
          {
            // maxresults is parsed only when paging is on. Otherwise maxResults stays 0 and the
            // cap is known only through the raw string handed to SearchTx.
            maxResults = (int)MIRORELUtils.GetAsLong(sMr);
          }
          // check page size
          if (maxResults <= 0 || pageSize < maxResults) 
          {
            // The page cap is set only when it is smaller than the overall cap. Pagesize 10 with
            // maxresults 25 caps requests at 10, while pagesize 30 with maxresults 25 leaves it
            // unset.
            pConn.SetMaxResults(pageSize);
          }
        }

        // A continuation needs a token, a guid and a stored search for that guid. A token with no
        // live search, or a live search with no token, is rejected instead of silently starting
        // over.
        bool firstcall = true;
        // new connection, initial query
        if (StringHelper.IsNullOrEmpty(token) || StringHelper.IsNullOrEmpty(connectionId) || !QBBase.connectionTable.ContainsKey(connectionId))
        {
          if (!StringHelper.IsNullOrEmpty(token))
          {
            throw new MIRORELException("500", "Unable to retrieve next page of results from a closed connection."); 
          }
          if (!StringHelper.IsNullOrEmpty(connectionId) && QBBase.connectionTable.ContainsKey(connectionId))
          {
            throw new MIRORELException("500", "Attempted to retrieve next page of results without a starting point.");           
          }
        }
        else 
        {
          // reentrant
          firstcall = false;
        }

        if (firstcall) 
        {
          // Registers the search under the guid before opening it, so a later call with the same
          // guid finds it.
          QBBase.connectionTable[connectionId] = pConn;

          OpenQBConnection(ctx, pConn, connectionId);

          pConn.SetStartIndex(21);

          // gather the query arguments
          String referenceNumber = ctx.GetInput("referencenumber");
          String customerFullName = ctx.GetInput("customername");
          String customerId = ctx.GetInput("customerid");
          String accountFullName = ctx.GetInput("account");
          String accountId = ctx.GetInput("accountid");
          // startdate and enddate are aliases; starttxndate and endtxndate replace them when they
          // are non-empty.
          String startDate = NormalizeDate(ctx.GetInput("startdate"));
          String endDate = NormalizeDate(ctx.GetInput("enddate"));
          if (!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate")))
          {
            startDate = NormalizeDate(ctx.GetInput("starttxndate"));
          }
          if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate")))
          {
            endDate = NormalizeDate(ctx.GetInput("endtxndate"));
          }
          // Modified-date bounds are normalized as date-times with the context, unlike the
          // transaction dates.
          String startModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
          String endModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));

          // Applies the gathered filters to the search object. sMr goes in as the raw string
          // whether or not it was parsed above.
          SearchTx(ctx, pConn, referenceNumber, customerFullName, customerId, accountFullName, accountId, startDate, endDate, startModifiedDate, endModifiedDate, sMr);

          // Maps paidstatus case-insensitively to a filter depth: all gives 1, paid gives 2,
          // unpaid gives 3, and anything else gives 0.
          String paidstatusArg = ctx.GetInput("paidstatus").ToLower();
          if (paidstatusArg.Equals("all")) 
          {
            pConn.SetFilterDepth(1);
          }
          else if (paidstatusArg.Equals("paid")) 
          {
            pConn.SetFilterDepth(2);
          }
          else if (paidstatusArg.Equals("unpaid")) 
          {
            pConn.SetFilterDepth(3);
          }
          else 
          {
            pConn.SetFilterDepth(0);
          }

          // alternative inputs to set whether or not the transaction is paid:
          if (!StringHelper.IsNullOrEmpty(ctx.GetInput("ispaid")))
          {
            // A recognized ispaid value overrides paidstatus. Matching is case-sensitive, so
            // "True" matches neither list and leaves the paidstatus choice in place.
            String ispaidinput = ctx.GetInput("ispaid");
            if (ispaidinput.Equals("true") || ispaidinput.Equals("t") || ispaidinput.Equals("1")) 
            {
              pConn.SetFilterDepth(2); // only return paid transactions
            }
            else if (ispaidinput.Equals("false") ||  ispaidinput.Equals("f") || ispaidinput.Equals("0")) 
            {
              pConn.SetFilterDepth(3); // only return unpaid transactions
            }
          }
          LogSearch(ctx, pConn);

          // The page cap is applied again after the query arguments, by the same rule as before.
          if (pageSize > 0) 
          {
            if (maxResults <= 0 || pageSize < maxResults) 
            {
              pConn.SetMaxResults(pageSize);
            }
          }

          pConn.StopSearch();
          int index = 0; 
          // Walks every result held by the search object. A result that doesn't qualify still
          // advances index but not count.
          while (index < pConn.GetSearchItemCount())
          {
            // Stops at the cap. maxResults can only be non-zero here when paging is on.
            if (maxResults > 0 && count >= maxResults) break;

            EAdjustInventory pTransaction = new EAdjustInventory();
            pTransaction.ExecuteCommand("EnforceMaxLength=False");
            // Loads the adjustment named by this result before its lines can be counted.
            pTransaction.SetOwner(pConn.GetResultName(index));
            
            ctx.Clear(null); 

            // With outputitem lineitem, adjustments without lines are skipped. With transaction
            // every result is emitted, and any other value emits nothing.
            if ((ctx.GetInput("outputitem").Equals("lineitem") && pTransaction.GetLineCount() > 0) || 
                ctx.GetInput("outputitem").Equals("transaction")) 
            {
              ++count;             
              // If this is the last record, we're not paging, or we've
              // reached the end of a page ==> clear the token
              if ((maxResults == count) || (pConn.GetResultCount() == 0)) 
              {
                // An empty token tells the caller nothing more is to come. Otherwise the token is
                // the running count, so the third row emitted carries 3.
                PushInventoryAdjustment(ctx, pTransaction, "");             
              }
              else 
              {
                PushInventoryAdjustment(ctx, pTransaction, ""+count);
              }
            }
            index++;
          }
          // at the end, if !paging or last call, close QBconnection
          if ((maxResults == count) || (pConn.GetResultCount() == 0)) 
          { 
            // The stored search stays open between pages and closes only here. With no cap and no
            // rows emitted, 0 == 0 also closes it.
            CloseQBConnection(ctx, pConn, connectionId);
          }
        }
        else 
        {
          // reentrant
          pConn = (EObjSearch) QBBase.connectionTable[connectionId];

          // if !paging or last call, close QBconnection
          if (pageSize <= 0 || !(pConn.GetResultCount() > 0)) 
          {
            // A continuation with paging off, or with nothing left on the stored search, only
            // closes it and emits no rows.
            CloseQBConnection(ctx, pConn, connectionId);
          }
          else 
          {
            if (maxResults > 0 && count >= maxResults) 
            {
              CloseQBConnection(ctx, pConn, connectionId);
            }
            else 
            {
              // get current position from rows@next
              String sCnt = ctx.GetInput("rows@next");
              // Resumes from the count the previous page put in its last token. A non-numeric
              // token throws here and takes the shared error path.
              count = int.Parse(sCnt);
              pConn.ResetSearch();
              int index = 0; 
              // Same per-item rules as the first page. Because count continues from the token,
              // token values keep rising across pages.
              while (index < pConn.GetSearchItemCount())
              {
                if (maxResults > 0 && count >= maxResults) break;
                
                EAdjustInventory pTransaction = new EAdjustInventory();
                pTransaction.ExecuteCommand("EnforceMaxLength=False");
                pTransaction.SetOwner(pConn.GetResultName(index));
                ctx.Clear(null); 

                if ((ctx.GetInput("outputitem").Equals("lineitem") && pTransaction.GetLineCount() > 0) ||
                   ctx.GetInput("outputitem").Equals("transaction")) 
                {
                  ++count;             
                  // If this is the last record, we're not paging, or we've
                  // reached the end of a page ==> clear the token
                  if ((maxResults == count) || (pConn.GetResultCount() == 0)) 
                  {
                    PushInventoryAdjustment(ctx, pTransaction, "");             
                  }
                  else 
                  {
                    PushInventoryAdjustment(ctx, pTransaction, ""+count);
                  }
                }
                index++;
              }
              // at the end, if !paging or last call, close QBconnection
              if ((maxResults == count) || (pConn.GetResultCount() == 0)) 
              { 
                // Same closing rule as the first page, applied to the stored search.
                CloseQBConnection(ctx, pConn, connectionId);
              }
            }
          }
        }
      }
      catch (Exception ex) 
      {
        // Kept instead of rethrown at once, so the finally block can close first.
        e = ex;
      }
      finally 
      {
        if (e != null)
        {
          // Closes with the overload that takes no guid.
          CloseQBConnection(ctx, pConn);
          // Every failure reaches the caller as a ProviderException carrying only the original
          // message text.
          throw new ProviderException(StringHelper.GetMessage(e));
        }
      }
    }

    /// <summary>
    /// Builds the descriptor string: a mirorel:info element wrapping the NS and QBBasic fragments,
    /// one input element per parameter, and the adjustment output description.
    /// </summary>
    public String Info()
    {
      StringBuilder info = new StringBuilder();
      info.Append("<mirorel:info                        "+
       "desc='Searches InventoryAdjustments in QuickBooks "+
       "by ref number, payment status, transaction dates, and/or customer name.'>");

      info.Append(NS);
      info.Append(QBBasic);

      info.Append("<input name='referencenumber'    " +
                  "desc='Full or partial inventory adjustments reference "+
                  "number. This can be entered in the following formats: "+
                  "refstartswith*, *refendswith, *refcontains*, or refrange:range.' />");
      info.Append("<input name='customername'       "+
                  "desc='Customer name inventory adjustment(s) are recorded "+
                  "under.'/>");
      info.Append("<input name='customerid'         "+
                  "desc='Customer id inventory adjustment(s) are recorded "+
                  "under.'/>");
      info.Append("<input name='account'            "+
                  "desc='Account name referencing the accounts recievable "+
                  "account.'/>");
      info.Append("<input name='accountid'          "+
                  "desc='Account id referencing the accounts recievable "+
                  "account.'/>");
      info.Append("<input name='startdate'          "+
                  "desc='An alias for starttxndate. This input is deprecated "+
                  "and will be removed in the next version.'/>");
      info.Append("<input name='enddate'            "+
                  "desc='An alias for endtxndate. This input is deprecated "+
                  "and will be removed in the next version.'/>");
      info.Append("<input name='starttxndate'       "+
                  "desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
      info.Append("<input name='endtxndate'         "+
                  "desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
      info.Append("<input name='startmodifieddate'  "+
                  "desc='Earliest modified datetime to search for.'/>");
      info.Append("<input name='endmodifieddate'    "+
                  "desc='Latest modified datetime to search for.'/>");
      info.Append("<input name='paidstatus'         "+
                  "desc='Limits the search to paid or unpaid transactions "+
                  "only. Possible values to be entered: All, Paid, "+
                  "Unpaid.' default = 'All'/>");
      info.Append("<input name='ispaid'              "+
                  "desc='Alternative method of specifying the paid status. "+
                  "Insert true, t, 1, false, f, or 0.'/>"); 
      info.Append("<input name='maxresults'         "+
                  "desc='Maximum number of results to be returned from this "+
                  "search.'/>");
      info.Append("<input name='includelinkedtxns'  "+
                  "desc='Whether or not to include linked transactions in "+
                  "the response. Set to either true or false.' default='true'/>");
      info.Append("<input name='includelineitems'   "+
                  "desc='Whether or not to include line items in "+
                  "the response. Set to either true or false.' default='true'/>");
      // The 5.0 requirement stated here matches the version check in Exec that resets pagesize to
      // 0.
      info.Append("<input name='pagesize'           "+
                  "desc='Page size used for retrieving results in multiple pages. Defaults to 0, "+
                  "which means results will be retrieved in one query. "+
                  "This requires QBXML Version 5.0 or higher to be used.' default='0'/>");         
      info.Append("<input name='outputitem'         "+
                  "desc='The type of item to output. Unless otherwise "+
                  "specified, each output item will be a transaction.' "+
                  "default='transaction' "+
                  "values='transaction,lineitem'/>");
      // Exec treats a request that carries both rows@next and connectionguid as a continuation.
      info.Append("<input name='rows@next'          "+
                  "desc='Token identifying the next set of results.'/>");
      info.Append("<input name='connectionguid'     "+
                  "desc='A unique guid used to identify an individual connection to "+
                  "QuickBooks.'/>");
      // The output description comes from the base and is shared with other adjustment operations.
      info.Append(OutInventoryAdjustment);
      info.Append("</mirorel:info>");
      return info.ToString();
    }
  }
}
