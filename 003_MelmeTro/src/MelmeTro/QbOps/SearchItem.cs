/*
 * Searches QuickBooks items and emits each match as a context row, either as one direct lookup or
 * as a paged search. With namematchtype EXACT, Exec fetches a single item by name, pushes it,
 * closes, and returns without touching the connection table. Otherwise it follows the same paging
 * protocol as the other search operations. A first call registers its search object in
 * QBBase.connectionTable under connectionguid and reads a page; later calls carrying rows@next
 * resume from the stored object. Each row's token is the running count, and the stored search is
 * closed when the cap is met, results run out, or an error occurs.
 */
using System;
using System.Text;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps 
{
  /// <summary>
  /// Operation with Exec and Info entry points. Entity search setup, PushItem and the connection
  /// helpers are inherited.
  /// </summary>
  public class SearchItem : ItemBase, MIRORELOperation
  {
    static String sOpName = "searchitems";

    public void Exec(MIRORELContext ctx)
    {
      // Rows emitted so far; restored from rows@next on continuations and written back out as each
      // row's token.
      int count = 0;
      String token = ctx.GetInput("rows@next");
      String connectionId = ctx.GetInput("connectionguid");
      // Captured by the catch so the finally block can close before rethrowing.
      Exception e = null;

      // A new object every call. Continuations replace it with the stored one, so a cap set on
      // this one then goes unused.
      EObjSearch pConn = new EObjSearch();
      try 
      {
        // A value of 0 means no paging for pageSize and no cap for maxResults.
        int maxResults = 0, pageSize = 0;
        String sMr = ctx.GetInput("maxresults");
        
        String sPs = ctx.GetInput("pagesize");
        if (!StringHelper.IsNullOrEmpty(sPs))
        {
          try 
          {
            // A parse failure is reported with a fixed PageSize message.
            pageSize = (int)MIRORELUtils.GetAsLong(sPs);
          }
          catch (Exception ex) 
          {
            throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer."); 
          }
        }
      
        // Paging needs qbxml 5.0 or later; on 4.0, pagesize 25 becomes 0 and the search runs in
        // one query.
        double qbxmlVersion = ToDouble(ctx.GetInput("qbxmlversion"));
        if (qbxmlVersion < 5.0)
          pageSize = 0; // just in case user specified the pagesize for an higher version of qbxml
        
        // Page size must be greater than 0 and smaller than the max results (if specified)
        if (pageSize > 0) 
        {
          // parse max results
          if (!StringHelper.IsNullOrEmpty(sMr)) 
          {
            // Parsed only while paging. Otherwise maxResults stays 0 and only the raw sMr reaches
            // SearchEntities.
            maxResults = (int)MIRORELUtils.GetAsLong(sMr);
          }
          // check page size
          if (maxResults <= 0 || pageSize < maxResults) 
          {
            // The page cap is set only below the overall cap. Pagesize 10 with maxresults 40 sets
            // 10; pagesize 50 with maxresults 40 sets none.
            pConn.SetMaxResults(pageSize);
          }
        }

        // Continuation requires a token, a guid and a stored search. A token with no live search,
        // or a live search with no token, is rejected.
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
          String nameMatchType = ctx.GetInput("namematchtype");

          EItem pItem = new EItem();
          
          // The EXACT match is case-sensitive, so "exact" falls through to the paged search.
          if (nameMatchType.Equals("EXACT"))
          {
            // The direct lookup needs a name; without one the request fails through the outer
            // error path.
            String name = ctx.GetInput("name");
            if (StringHelper.IsNullOrEmpty(name))
              throw new ProviderException("Please enter the item's fullname to search for in QuickBooks.");

            try
            {
              OpenQBConnection(ctx, pItem);
              LogRequest(ctx, pItem);
              // Loads the item by name on its own object, separate from the paged search.
              pItem.ApplyDefaults(name);
              PushItem(ctx, pItem);
            }
            catch (Exception ex)
            {
              // A not-found error yields no rows instead of failing; any other error is rethrown
              // wrapped.
              if (!NotFound(ex))
                throw new ProviderException(ex);
            }
            finally 
            {
              // The single-item object is always closed here, whether the lookup succeeded, found
              // nothing or failed.
              CloseQBConnection(ctx, pItem);
            }
            // Returns before any paging, so nothing is registered under the guid.
            return;
          }
          else
          { 

            // Registered before opening so later page requests with this guid can find it.
            QBBase.connectionTable[connectionId] = pConn;
            OpenQBConnection(ctx, pConn, connectionId);

            pConn.SetStartIndex(18);
            // gather the query arguments
            String startDate = NormalizeDateTime(ctx, ctx.GetInput("startdate"));
            String endDate = NormalizeDateTime(ctx, ctx.GetInput("enddate"));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("startmodifieddate")))
            {
              startDate = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endmodifieddate")))
            {
              endDate = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));
            }
            // Applies the date bounds and the raw maxresults string to the search object.
            SearchEntities(ctx, pConn, startDate, endDate, sMr);
            // ITEMS SPECIFIC - set the item type filter
            String itemTypeArg = ctx.GetInput("type").ToLower();
            if (itemTypeArg.Equals("all")) 
            {
              pConn.SetFilterWidth(0);
            }
            else if (itemTypeArg.Equals("discount")) 
            {
              pConn.SetFilterWidth(5);
            }
            else if (itemTypeArg.Equals("group")) 
            {
              pConn.SetFilterWidth(10);
            }
            else if (itemTypeArg.Equals("inventory")) 
            {
              pConn.SetFilterWidth(2);
            }
            else if (itemTypeArg.Equals("inventoryassembly")) 
            {
              pConn.SetFilterWidth(9);
            }
            else if (itemTypeArg.Equals("noninventory")) 
            {
              pConn.SetFilterWidth(3);
            }
            else if (itemTypeArg.Equals("othercharge")) 
            {
              pConn.SetFilterWidth(8);
            }
            else if (itemTypeArg.Equals("payment")) 
            {
              pConn.SetFilterWidth(4);
            }
            else if (itemTypeArg.Equals("salestax")) 
            {
              pConn.SetFilterWidth(6);
            }
            else if (itemTypeArg.Equals("salestaxgroup")) 
            {
              pConn.SetFilterWidth(11);
            }
            else if (itemTypeArg.Equals("service")) 
            {
              pConn.SetFilterWidth(1);
            }
            else if (itemTypeArg.Equals("subtotal")) 
            {
              pConn.SetFilterWidth(7);
            }
            // The search is logged once the filters are in place.
            LogSearch(ctx, pConn);

            // Reapplies the page cap after query setup, using the same rule.
            if (pageSize > 0) 
            {
              if (maxResults <= 0 || pageSize < maxResults) 
              {
                pConn.SetMaxResults(pageSize);
              }
            }

            pConn.StopSearch();
            int index = 0; 
            // Walks every result on the search object; results that aren't emitted advance index
            // only.
            while (index < pConn.GetSearchItemCount())
            {
              // The cap only limits the loop when paging set maxResults.
              if (maxResults > 0 && count >= maxResults) break;

              EItem pTransaction = new EItem();
              pTransaction.ConvertText("EnforceMaxLength=False");
              // Loads the item named by this result so its line count can be tested.
              pTransaction.SetNote(pConn.GetResultName(index));
              
              ctx.Clear(null); 

              // entity emits every item, and lineitem emits only items with lines. Any other
              // outputitem value emits nothing.
              if ((ctx.GetInput("outputitem").Equals("lineitem") && pTransaction.GetLineCount() > 0) || 
                  ctx.GetInput("outputitem").Equals("entity")) 
              {
                ++count;             
                // If this is the last record, we're not paging, or we've
                // reached the end of a page ==> clear the token
                if ((maxResults == count) || (pConn.GetResultCount() == 0)) 
                {
                  // An empty token ends paging for the caller; otherwise the token is count, so
                  // the second row carries 2.
                  PushItem(ctx, pTransaction, "");             
                }
                else 
                {
                  PushItem(ctx, pTransaction, ""+count);
                }
              }
              else if (pConn.GetResultCount() > 0 && ctx.GetInput("outputitem").Equals("lineitem"))
              {
                // There's no LI list for an item, but we should still send back the token so that caller can move to the next 'page' of results.
                ctx.SetOutput("rows@next", "" + count);
                // Even a skipped item yields a row holding only the token while results remain, so
                // the caller can still request the next page.
                ctx.PushItem();
              }
              index++;
            }
            // at the end, if !paging or last call, close QBconnection
            if ((maxResults == count && maxResults != 0) || (pConn.GetResultCount() == 0)) 
            { 
              // Unlike the transaction searches, a cap of 0 never matches here. With no cap and no
              // rows emitted, the search stays open unless results have run out.
              CloseQBConnection(ctx, pConn, connectionId);
            }
          }
        }
        else 
        {
          // reentrant
          pConn = (EObjSearch) QBBase.connectionTable[connectionId];

          // if !paging or last call, close QBconnection
          if (pageSize <= 0 || !(pConn.GetResultCount() > 0)) 
          {
            // With paging off or nothing left, a continuation only closes the stored search.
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
              // The resume point is the previous page's last token; a non-integer token throws
              // into the shared error path.
              count = int.Parse(sCnt);
              pConn.ResetSearch();
              int index = 0; 
              // Same per-item rules as the first page, including token-only rows, with count
              // continuing from the token.
              while (index < pConn.GetSearchItemCount())
              {
                if (maxResults > 0 && count >= maxResults) break;
                
                EItem pTransaction = new EItem();
                pTransaction.ConvertText("EnforceMaxLength=False");
                pTransaction.SetNote(pConn.GetResultName(index));
                ctx.Clear(null); 

                if ((ctx.GetInput("outputitem").Equals("lineitem") && pTransaction.GetLineCount() > 0) || 
                    ctx.GetInput("outputitem").Equals("entity")) 
                {
                  ++count;             
                  // If this is the last record, we're not paging, or we've
                  // reached the end of a page ==> clear the token
                  if ((maxResults == count) || (pConn.GetResultCount() == 0)) 
                  {
                    PushItem(ctx, pTransaction, "");             
                  }
                  else 
                  {
                    PushItem(ctx, pTransaction, ""+count);
                  }
                }
                else if ((ctx.GetInput("outputitem").Equals("lineitem")) && (pConn.GetResultCount() > 0))
                {
                  // There's no LI list for an item, but we should still send back the token so that caller can move to the next 'page' of results.
                  ctx.SetOutput("rows@next", "" + count);
                  ctx.PushItem();
                }
                index++;
              }
              // at the end, if !paging or last call, close QBconnection
              if ((maxResults == count && maxResults != 0) || (pConn.GetResultCount() == 0)) 
              { 
                // Same close rule as the first page, with the cap-of-0 exclusion.
                CloseQBConnection(ctx, pConn, connectionId);
              }
            }
          }
        }
      }
      catch (Exception ex) 
      {
        // Held so the finally block closes the search before the caller sees the error.
        e = ex;
      }
      finally 
      {
        if (e != null)
        {
          // Closes the paged search with the overload that takes no guid; the EXACT path closes
          // its own object instead.
          CloseQBConnection(ctx, pConn);
          // Any failure surfaces as a ProviderException carrying only the message.
          throw new ProviderException(StringHelper.GetMessage(e));
        }
      }
    }

    /// <summary>
    /// Returns the descriptor markup: mirorel:info around the NS and QBBasic fragments, one input
    /// element per parameter, and the item output description.
    /// </summary>
    public String Info()
    {
      StringBuilder info = new StringBuilder();
      info.Append("<mirorel:info              "+
       "desc='Searches Items in QuickBooks "+
       "by name and/or type.'>");

      info.Append(NS);
      info.Append(QBBasic);

      info.Append("<input name='name'               desc='Full or partial item name.' />");
      info.Append("<input name='type'               desc='Item type to search for.' "+
                  "required=true default='ALL'/>");
      info.Append("<input name='activestatus'       desc='Whether or not the item is active in the company file.' "+
                  "values='ALL, ACTIVE, INACTIVE, NA' default='ACTIVE' />");
      info.Append("<input name='isactive'            desc='Alternative method of specifying the active status. "+
                  "Insert true, t, 1, false, f, or 0.'/>");
                  
      info.Append("<input name='startdate'          desc='An alias for startmodifieddate. This input is deprecated and will be removed in the next version.'/>");
      info.Append("<input name='enddate'            desc='An alias for endmodifieddate. This input is deprecated and will be removed in the next version.'/>");  
      info.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
      info.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");    
      info.Append("<input name='maxresults'         desc='The maximum number of results to return.' />");    
      // Only the literal EXACT is tested in Exec; every other value, including the CONTAINS
      // default, goes through the paged search.
      info.Append("<input name='namematchtype'      desc='Type of match to perform on name.' "+
                  "values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
      // The 5.0 note matches the version check in Exec that turns paging off.
      info.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, "+
                  "which means results will be retrieved in one query. "+
                  "This requires QBXML Version 5.0 or higher to be used.' default='0'/>"); 
      info.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise "+
                  "specified, each output item will be an entity.' default='entity' "+
                  "values='entity,lineitem'/>");
      // A request carrying both rows@next and connectionguid is treated by Exec as a continuation.
      info.Append("<input name='rows@next'          "+
                  "desc='Token identifying the next set of results.'/>");
      info.Append("<input name='connectionguid'     "+
                  "desc='A unique guid used to identify an individual connection to "+
                  "QuickBooks.'/>");
      
      // The output description comes from the item base class.
      info.Append(OutItemInfo);
      info.Append("</mirorel:info>");
      return info.ToString();                            
    }
  }
}
