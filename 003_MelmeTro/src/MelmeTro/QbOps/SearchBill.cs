/*
 * Runs a paged bill search that can span several calls. A first call stores a new EObjSearch in
 * the shared connectionTable under connectionguid, opens its connection, applies the inputs as
 * filters, and pushes one item per matching result. A later call that passes both rows@next and a
 * connectionguid still in the table reuses the stored search and continues counting from
 * rows@next. The connection stays open between pages. It is closed once maxresults is reached or
 * GetResultCount returns 0. Any exception closes the connection and is rethrown as a
 * ProviderException carrying the original message.
 */
using System;
using System.Text;

using nsoftware.InQB;

using System.Data.RSSBus;
using QbXml.Transactions;

namespace MelmeTro.QbOps {
  public class SearchBill : BillBase, RSBOperation {
    public void Exec(RSBContext ctx) {
      // Counts the items pushed so far. On a continuation it is reloaded from rows@next, so
      // numbering carries across pages.
      int rows = 0;
      String sNext = ctx.GetInput("rows@next");
      String connectionId = ctx.GetInput("connectionguid");
      // Holds any caught exception so the finally block can close and rethrow. Without an error,
      // the finally does nothing, which leaves the connection open for the next page.
      System.Exception ctxErr = null;

      EObjSearch search = new EObjSearch();

      try {
        int maxResults = 0;
        int pageSize = 0;
        string version = ctx.GetInput("qbxmlversion");
        string maxResultsStr = ctx.GetInput("maxresults");
        string pageSizeStr = ctx.GetInput("pagesize");

        if (!StringHelper.IsNullOrEmpty(pageSizeStr)) {
          try {
            pageSize = (Int32)RSBUtils.GetAsLong(pageSizeStr);
          }
          catch (System.Exception err) {
            // This ProviderException is caught by the outer handler and rethrown with its message.
            throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer."); 
          }
        }
        
        double ver = ToDouble(version);

        // A qbxmlversion below 5 forces paging off, as the pagesize description in Info requires.
        if (ver < 5) {
          pageSize = 0;
        }

        if (pageSize > 0) {
          // maxResults is parsed only when paging is on; with pageSize 0 it stays 0, so the local
          // row cap is off and only the raw string reaches SearchTx.
          if (!StringHelper.IsNullOrEmpty(maxResultsStr)) {
            maxResults = (Int32)RSBUtils.GetAsLong(maxResultsStr);
          }

          // Sets the page limit only when maxresults does not already fit in one page. For
          // example, with pageSize 10, maxresults 5 skips this call, while maxresults 0 or 25 sets
          // 10.
          if (!(maxResults > 0 && (maxResults <= pageSize))) {
            search.SetMaxResults(pageSize);
          }
        }

        bool newSearch = true;

        // A new search starts when rows@next is empty, connectionguid is empty, or the guid has no
        // stored search. Two combinations are rejected: a rows@next value with no live connection,
        // and a live connection with no rows@next.
        if (StringHelper.IsNullOrEmpty(sNext) || StringHelper.IsNullOrEmpty(connectionId) || !connectionTable.ContainsKey(connectionId)) {
          newSearch = true;

          if (!StringHelper.IsNullOrEmpty(sNext)) {
            throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
          }
          else if (!StringHelper.IsNullOrEmpty(connectionId) && connectionTable.ContainsKey(connectionId)) {
            throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
          }
        } else {
          newSearch = false;
        }

        if (newSearch) {
          // Storing the search under connectionId lets a later call with the same guid retrieve
          // it.
          connectionTable.Put(connectionId, search);
          OpenQBConnection(ctx, search, connectionId);
          search.SetStartIndex(3);

          string refNumStr = ctx.GetInput("referencenumber");
          String vendor = ctx.GetInput("vendorname");
          String vendorid = ctx.GetInput("vendorid");
          String accPay = ctx.GetInput("accountspayable");
          String accPayId = ctx.GetInput("accountspayableid");

          // The deprecated startdate/enddate aliases are overridden by non-empty
          // starttxndate/endtxndate values.
          String startDate = NormalizeDate(ctx.GetInput("startdate"));
          String endDate = NormalizeDate(ctx.GetInput("enddate"));

          if (!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate"))){
            startDate = NormalizeDate(ctx.GetInput("starttxndate"));
          }

          if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate"))){
            endDate = NormalizeDate(ctx.GetInput("endtxndate"));
          }

          String startModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
          String endModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));

          SearchTx(ctx, search, refNumStr, vendor, vendorid, accPay, accPayId, startDate, endDate, startModifiedDate, endModifiedDate, maxResultsStr);

          // The value is lower-cased, so the match is case-insensitive. The mapping is all→1,
          // paid→2, unpaid→3, and anything else→0.
          String paidStatus = ctx.GetInput("paidstatus").ToLower();
          search.SetFilterDepth(0);

          if (paidStatus.Equals("all")) {
            search.SetFilterDepth(1);
          }
          else if (paidStatus.Equals("paid")) {
            search.SetFilterDepth(2);
          }
          else if (paidStatus.Equals("unpaid")) {
            search.SetFilterDepth(3);
          }
          else {
            search.SetFilterDepth(0);
          }

          // A recognized ispaid value overrides paidstatus, with true/t/1→2 and false/f/0→3; any
          // other value keeps the paidstatus depth.
          if (!StringHelper.IsNullOrEmpty(ctx.GetInput("ispaid"))){
            String temp = ctx.GetInput("ispaid");

            if (temp.Equals("true") || temp.Equals("t") || temp.Equals("1")){
              search.SetFilterDepth(2);
            }
            else if (temp.Equals("false") || temp.Equals("f") || temp.Equals("0")){
              search.SetFilterDepth(3);
            }
          }

          LogSearch(ctx, search);

          if (pageSize > 0){
            if (!(maxResults > 0 && (maxResults <= pageSize))) {
              search.SetMaxResults(pageSize);
            }
          }

          search.StopSearch();

          for (int i = 0; i < search.GetSearchItemCount(); i++) {
            if (maxResults > 0 && rows >= maxResults)
              break;

            EBill bill = new EBill();

            bill.ProcessText("EnforceMaxLength=False");
            
            bill.WriteGammaText(search.GetResultName(i));

            ctx.Clear(null);

            // outputitem decides which bills count as rows. A transaction always counts, while the
            // other three need a non-empty list of the matching kind; a bill that fails the test
            // is not counted.
            if (ctx.GetInput("outputitem").Equals("lineitem") && bill.GetSecondListCount() > 0
              || ctx.GetInput("outputitem").Equals("expenseitem") && bill.GetListItemCount() > 0
              || ctx.GetInput("outputitem").Equals("linkedtxn") && bill.GetThirdListCount() > 0
              || ctx.GetInput("outputitem").Equals("transaction")) {
              rows++;

              // The last row before the cap, or a row pushed when no results remain, gets an empty
              // third argument; other rows get their row number. For example, with maxResults 3,
              // the arguments are "1", "2", then "".
              if (maxResults == rows || search.GetResultCount() == 0) {
                PushBill(ctx, bill, "");
              } else {
                PushBill(ctx, bill, rows.ToString());
              }
            } else {
              // A bill skipped by the outputitem test still emits an item carrying rows@next while
              // results remain, so the caller can request the next page.
              if (search.GetResultCount() > 0) {
                ctx.SetOutput("rows@next", rows.ToString());
                ctx.PushItem();
              }
            }
          }

          // Closes when a non-zero cap has been reached or no results remain; otherwise the search
          // stays open in connectionTable for the next call.
          if ((maxResults == rows && maxResults != 0) || search.GetResultCount() == 0) {
            CloseQBConnection(ctx, search, connectionId);
          }
        } else {
          // On a continuation, the stored search is reused rather than the fresh one created
          // above.
          search = (EObjSearch) connectionTable.Get(connectionId);
          if (pageSize > 0 && search.GetResultCount() > 0){
            if (maxResults > 0 && rows >= maxResults) {
              CloseQBConnection(ctx, search, connectionId);
            } else {
              string rows_next = ctx.GetInput("rows@next");
              // A non-numeric rows@next throws here and is reported through the outer catch.
              rows = int.Parse(rows_next);
            
              search.ResetSearch();

              for (int i = 0; i < search.GetSearchItemCount(); i++) {
                if (maxResults > 0 && rows >= maxResults)
                  break;

                EBill bill = new EBill();

                bill.ProcessText("EnforceMaxLength=False");
                
                bill.WriteGammaText(search.GetResultName(i));

                ctx.Clear(null);

                if (ctx.GetInput("outputitem").Equals("lineitem") && bill.GetSecondListCount() > 0
                  || ctx.GetInput("outputitem").Equals("expenseitem") && bill.GetListItemCount() > 0
                  || ctx.GetInput("outputitem").Equals("linkedtxn") && bill.GetThirdListCount() > 0
                  || ctx.GetInput("outputitem").Equals("transaction")) {
                  rows++;

                  if (maxResults == rows || search.GetResultCount() == 0) {
                    PushBill(ctx, bill, "");
                  } else {
                    PushBill(ctx, bill, rows.ToString());
                  }
                } else {
                  if (search.GetResultCount() > 0) {
                    ctx.SetOutput("rows@next", rows.ToString());
                    ctx.PushItem();
                  }
                }
              }

              if ((maxResults == rows && maxResults != 0) || search.GetResultCount() == 0) {
                CloseQBConnection(ctx, search, connectionId);
              }
            }
          } else {
            // With paging off or no results remaining, the stored connection is closed and nothing
            // is pushed.
            CloseQBConnection(ctx, search, connectionId);
          }
        }
      }
      catch (System.Exception ex) {
        ctxErr = ex;
      }
      finally {
        // This block acts only on the error path; normal returns leave connection handling to the
        // branches above.
        if (ctxErr is System.Exception) {
            CloseQBConnection(ctx, search);
            throw new ProviderException(StringHelper.GetMessage(ctxErr));
        }
      }
    }

  /// <summary>
  /// Builds the operation descriptor from fixed XML fragments, followed by the bill, expense line,
  /// item line and linked transaction output descriptions.
  /// </summary>
  public string Info() {
      StringBuilder strInfo = new StringBuilder();

      strInfo.Append("<rsb:info                        desc='Searches Bills in QuickBooks by ref number, transaction dates, paid status, account name, and/or customer name.'>");
      strInfo.Append(QBBase.NS);
      strInfo.Append(QBBase.QBBasic);
      strInfo.Append("<input name='referencenumber'          desc='Full or partial Bill reference number. This can be entered in the following formats: refstartswith*, *refendswith, or just refcontains.' />");
      strInfo.Append("<input name='vendorname'         desc='Vendor name Bill are recorded under.'/>");
      strInfo.Append("<input name='vendorid'           desc='Vendor id Bills are recorded under.'/>");
      strInfo.Append("<input name='accountspayable'    desc='Reference to the Accounts Payable account.'/>");
      strInfo.Append("<input name='accountspayableid'  desc='Reference to the Accounts Payable account.'/>");
      strInfo.Append("<input name='startdate'          desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
      strInfo.Append("<input name='enddate'            desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
      strInfo.Append("<input name='starttxndate'       desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
      strInfo.Append("<input name='endtxndate'         desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
      strInfo.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
      strInfo.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
      strInfo.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
      strInfo.Append("<input name='paidstatus'         desc='Limits the search to paid or unpaid transactions only. Possible values to be entered: ALL, PAID, UNPAID.' default = 'ALL'/>");
      strInfo.Append("<input name='ispaid'              desc='Alternative method of specifying the paid status. Insert true, t, 1, false, f, or 0.'/>");
      strInfo.Append("<input name='includelinkedtxns'  desc='Whether or not to include linked transactions in the response. Set to either true or false.' default='true'/>");
      strInfo.Append("<input name='includelineitems'   desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
      strInfo.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
      strInfo.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem,linkedtxn'/>");
      strInfo.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
      strInfo.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
      strInfo.Append(OutBillInfo);
      strInfo.Append(OutExpenseLineInfo);
      strInfo.Append(OutItemLineInfo);
      strInfo.Append(OutLinkedTxnInfo);
      strInfo.Append("</rsb:info>");

      return strInfo.ToString();
    }
  }
}
