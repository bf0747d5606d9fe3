/*
 * Runs a paged search of time-tracking records and describes the operation's inputs. Exec either
 * starts a new search or resumes an earlier one. A new search registers its search object in the
 * shared QBBase.connectionTable under the connectionguid input. A resumed search is looked up
 * there when rows@next is supplied. Each result becomes a row through PushTimeTracking, and
 * rows@next receives the running count so the caller can ask for the next page. The connection is
 * closed once the maxresults rows are emitted, once the search reports no results left, or when
 * any step fails.
 */
using System;
using System.Data.Common;
using System.Transactions;
using QbXml.Transactions;

using MelmeTro.QbOps; 
namespace MelmeTro.QbOps { 
public class SearchTimeTracking : TimeTrackingBase, MIRORELOperation { 
 private static String OperationName = "searchtimetrackings";
public void Exec(MIRORELContext ctx) {
    // Counts rows emitted; on a resumed search it continues from the count carried in rows@next.
    int cantRetrieved = 0;
    string nextOut = ctx.GetInput("rows@next");
    string connID = ctx.GetInput("connectionguid");
    Exception opException=null;
    nsoftware.InQB.EObjSearch objSearch = new nsoftware.InQB.EObjSearch();
        try{
        int maxResults = 0;
        int pageSize = 0;
        string v = ctx.GetInput("qbxmlversion");
        string maxResultsStr = ctx.GetInput("maxresults");
        string pageSizeStr = ctx.GetInput("pagesize");

        // An empty pagesize stays 0; a value GetAsLong cannot read becomes a ProviderException
        // with a fixed message.
        if(!(StringHelper.IsNullOrEmpty(pageSizeStr))) {
           try {
           pageSize = (int)MIRORELUtils.GetAsLong(pageSizeStr);
           } catch (Exception e) {
            throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
           }
        }

        double version = ToDouble(v);
        // Paging needs qbxmlversion 5 or higher, so lower versions force pageSize to 0. maxResults
        // is only parsed inside the pageSize check below, so it then stays 0 and the row cap in
        // the loops is off.
        if(version < 5) {
           pageSize = 0;
        }

        if(pageSize > 0) {
           if (!(StringHelper.IsNullOrEmpty(maxResultsStr))) {
              maxResults = (int) MIRORELUtils.GetAsLong(maxResultsStr);
           }

           // The search is capped at pageSize unless maxresults is positive and fits in one page.
           // Example: pagesize 50 with maxresults 200 gives SetMaxResults(50); with maxresults 20
           // nothing is set and the loop stops at 20 rows.
           if(!(maxResults > 0 && maxResults <= pageSize)) {
              objSearch.SetMaxResults(pageSize);
           }
        }

        bool newSearch = true;
        // A search resumes only when rows@next and connectionguid are both given and the guid is
        // already registered. Otherwise rows@next alone is refused as a closed connection. A
        // registered guid without rows@next is refused because there is no count to resume from. A
        // new search therefore needs an empty or unregistered guid.
        if (!(StringHelper.IsNullOrEmpty(nextOut) || StringHelper.IsNullOrEmpty(connID) || !QBBase.connectionTable.ContainsKey((Object)connID))) {
            newSearch = false;
        } else {
            if (!StringHelper.IsNullOrEmpty(nextOut)) {
                throw new MIRORELException("500", "Unable to retrieve next page of results from a closed connection.");
            }
            if (!(StringHelper.IsNullOrEmpty(connID) || !QBBase.connectionTable.ContainsKey((Object)connID))) {
                throw new MIRORELException("500", "Attempted to retrieve next page of results without a starting point.");
            }
        }

        if (newSearch) {
		    // Registered before the search runs so a later call with the same guid finds this
		    // object.
		    QBBase.connectionTable.Put(connID, objSearch);
            OpenQBConnection(ctx,objSearch, connID); 
		    nsoftware.InQB.ETimeTracking info=new nsoftware.InQB.ETimeTracking();

		    objSearch.SetStartIndex(15);
            String employee = ctx.GetInput("employee");
            String employeeid = ctx.GetInput("employeeid");
            // The deprecated startdate and enddate inputs are read first and are overridden by
            // starttxndate and endtxndate when those are set.
            String startDate=NormalizeDate(ctx.GetInput("startdate"));
            String endDate=NormalizeDate(ctx.GetInput("enddate"));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate"))) 
                   startDate = NormalizeDate(ctx.GetInput("starttxndate"));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate"))) 
                   endDate = NormalizeDate(ctx.GetInput("endtxndate"));
            String startMod = NormalizeDateTime(ctx,ctx.GetInput("startmodifieddate"));
            String endMod = NormalizeDateTime(ctx,ctx.GetInput("endmodifieddate"));

            SearchTx(ctx, objSearch, null, employee, employeeid, "", "", startDate,endDate,
                    startMod,endMod, maxResultsStr);

               LogSearch(ctx, objSearch);
			if (pageSize > 0) {
                if(!(maxResults > 0 && maxResults <= pageSize)) {
                    objSearch.SetMaxResults(pageSize);
                }
            }

		objSearch.StopSearch();
		for (int i = 0; i < objSearch.GetSearchItemCount(); i++) {
			// Stops once maxResults rows are emitted; with maxResults 0 the item count is the only
			// bound.
			if(maxResults > 0 && cantRetrieved >= maxResults) {
				break;
            }

			info=new nsoftware.InQB.ETimeTracking();
                    info.Config("EnforceMaxLength=False");
			info.SetBatchData(objSearch.GetResultName(i));
			ctx.Clear(null);
			cantRetrieved ++;

            // rows@next carries the running count, e.g. 3 after the third row, so the next call
            // resumes from there. It is not written on the row that reaches maxResults or when the
            // search reports no results left.
            if (maxResults != cantRetrieved && objSearch.GetResultCount() != 0) {
				ctx.SetOutput("rows@next", ""+ cantRetrieved);
			}

			PushTimeTracking(ctx,info);
		}

		// Reaching the cap or running out of results releases the connection; otherwise the object
		// stays in connectionTable for the next page.
		if(maxResults == cantRetrieved || objSearch.GetResultCount() == 0) {
			CloseQBConnection(ctx,objSearch, connID);
		}
        }else {
         objSearch = (nsoftware.InQB.EObjSearch)QBBase.connectionTable.Get(connID);
          if (pageSize > 0 && objSearch.GetResultCount() > 0) {
              if (maxResults > 0 && cantRetrieved >= maxResults) {
                    CloseQBConnection(ctx, objSearch, connID);

              }else {

              string next = ctx.GetInput("rows@next");
              // The count comes back from the caller's rows@next; a non-numeric token throws here
              // and ends in the catch below.
              cantRetrieved = Int32.Parse(next);
              objSearch.ResetSearch();
              for(int i = 0; i < objSearch.GetSearchItemCount(); i++) {
              if (maxResults > 0 && cantRetrieved >= maxResults) {
                  break;
              }
              nsoftware.InQB.ETimeTracking rec = new nsoftware.InQB.ETimeTracking();
              rec.Config("EnforceMaxLength=False");
              rec.SetBatchData(objSearch.GetResultName(i));
              ctx.Clear(null);
              cantRetrieved++;
              if (maxResults != cantRetrieved && objSearch.GetResultCount() != 0) {
                  ctx.SetOutput("rows@next", ""+ cantRetrieved);
              }

              PushTimeTracking(ctx, rec);
              }

               if(maxResults == cantRetrieved || objSearch.GetResultCount() == 0) {
               CloseQBConnection(ctx, objSearch, connID);
              }
              }
          }else {
                // When paging is off or the stored search has no results left, a resume request
                // only closes the connection and emits no rows.
                CloseQBConnection(ctx, objSearch, connID);
          }
        }
       }catch (Exception e) {
          opException=e;
       } finally {
           // Any failure closes the connection through the two-argument overload and is rethrown
           // as a ProviderException carrying the original message.
           if (opException != null) {
               CloseQBConnection(ctx,objSearch);
               throw new ProviderException(StringHelper.GetMessage(opException));
           }
       }
}
 
 /// <summary>
 /// Combines the shared QBBase.NS and QBBasic fragments, this operation's inputs and the shared
 /// time-tracking outputs from TimeTrackingBase.
 /// </summary>
 public String Info() {
InfoBuilder o=new InfoBuilder();

o.Append("<mirorel:info                   desc='Searches TimeTracking in QuickBooks by name.'>");
o.Append(QBBase.NS);
o.Append(QBBase.QBBasic);
o.Append("<input name='maxresults'          desc='The maximum number of results returned by this search.' />");
o.Append("<input name='employee'            desc='The employee name the transaction is recorded under.'/>");
o.Append("<input name='employeeid'          desc='The employee id the transaction is recorded under.'/>");
o.Append("<input name='startdate'           desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
o.Append("<input name='enddate'             desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
o.Append("<input name='starttxndate'        desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
o.Append("<input name='endtxndate'          desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
o.Append("<input name='startmodifieddate'   desc='Earliest modified datetime to search for.'/>");
o.Append("<input name='endmodifieddate'     desc='Latest modified datetime to search for.'/>");
o.Append("<input name='pagesize'            desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
o.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
o.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");

o.Append(TimeTrackingBase.OutTimeInfo);
o.Append("</mirorel:info>" );
 String y = o.ToString();
 return y;}
}
}
