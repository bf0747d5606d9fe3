using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps {
    /// <summary>
    /// This class searches bill payments paid by credit card. Its paging and connection handling
    /// match the check variant, and only the start index passed to SetStartIndex differs.
    /// </summary>
    public class SearchBillPaymentCreditCard : BillPaymentBase, RSBOperation {
        #region RSBOperation Members
        /// <summary>
        /// Describes the inputs and outputs. The deprecated date aliases are overridden by
        /// starttxndate and endtxndate when those are non-blank.
        /// </summary>
        public string Info() {
            InfoBuilder strBld = new InfoBuilder();
            strBld.Append("<rsb:info " +
                " desc='Searches BillPayment in QuickBooks by ref number, payment status, transaction dates.'>");
            strBld.Append(NS);
            strBld.Append(QBBasic);
            strBld.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            strBld.Append("<input name='referencenumber'            desc='The BillPayment reference number.' />");
            strBld.Append("<input name='payeename'            desc='Payee name BillPayment(s) are recorded under.'/>");
            strBld.Append("<input name='payeeid'              desc='Payee name BillPayment(s) are recorded under.'/>");
            strBld.Append("<input name='accountspayable'      desc='Reference to the Accounts Payable account.'/>");
            strBld.Append("<input name='accountspayableid'    desc='Reference to the Accounts Payable account.'/>");
            strBld.Append("<input name='startdate'            desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
            strBld.Append("<input name='enddate'              desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
            strBld.Append("<input name='starttxndate'         desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
            strBld.Append("<input name='endtxndate'           desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
            strBld.Append("<input name='startmodifieddate'    desc='Earliest modified datetime to search for.'/>");
            strBld.Append("<input name='endmodifieddate'      desc='Latest modified datetime to search for.'/>");
            strBld.Append("<input name='maxresults'           desc='Maximum number of results to be returned from this search.'/>");
            strBld.Append("<input name='includelinkedtxns'    desc='Whether or not to include linked transactions in the response. Set to either true or false.' default='true'/>");
            strBld.Append("<input name='pagesize'             desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            strBld.Append("<input name='outputitem'           desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,applyto'/>");
            strBld.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            strBld.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
            strBld.Append(OutBillPaymentInfo);
            strBld.Append("</rsb:info>");
            return strBld.ToString();
        }

        /// <summary>
        /// This is the same continuation protocol as the check variant. rows@next carries the
        /// running count, and connectionguid keys the stored search.
        /// </summary>
        public void Exec(RSBContext ctx) {
            int currCount = 0;
            string nextResultToken = ctx.GetInput("rows@next");
            string connectionGuid = ctx.GetInput("connectionguid");
            Exception err = null;
            nsoftware.InQB.EObjSearch bpSearch = new nsoftware.InQB.EObjSearch();
            int maxResults = 0, pageSize = 0;
            try {
                //Variables pertaining to query paging
                string qbxmlVersion = ctx.GetInput("qbxmlversion");
                string maxResultsString = ctx.GetInput("maxresults");
                string pageSizeString = ctx.GetInput("pagesize");
                if (!StringHelper.IsNullOrWhiteSpace(pageSizeString)) {
                    try {
                        // The parsed value is cast to int, so an out-of-range pagesize wraps
                        // instead of being rejected.
                        pageSize = (int)MelmeTro.RSBUtils.GetAsLong(pageSizeString);
                    } catch (Exception e) {
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }
                // A qbxmlversion below 5 disables paging by forcing pagesize to 0.
                double qbXMLVersionInt = ToDouble(qbxmlVersion);
                //page size not available with versions <5.0
                if (qbXMLVersionInt < 5) {
                    pageSize = 0;
                }
                //Function level paging logic:

                //If pagesize <= 0, max results are returned and you get them all. Woo.
                if (pageSize > 0) {
                    //If pagesize > 0, check for maxresults:
                    if (!StringHelper.IsNullOrWhiteSpace(maxResultsString)) {
                        maxResults = (int)MelmeTro.RSBUtils.GetAsLong(maxResultsString);
                    }

                    //If no maxresults was set or they're the same or new results >= maxresults, then set the page size.
                    if (maxResults <= 0 || maxResults > pageSize) {
                        // This cap is set only when maxresults is unset or larger than the page
                        // size. Otherwise the loop's count check limits the output.
                        bpSearch.SetMaxResults(pageSize); //Sets the number of results per request.                       
                    }

                } //If pagesize <= 0, then you just want all your results.

                bool doSearch = true;

                //Determine whether we're being called to see the next page of results or starting anew.
                if (!StringHelper.IsNullOrWhiteSpace(nextResultToken) && !StringHelper.IsNullOrWhiteSpace(connectionGuid)
                        && connectionTable.ContainsKey(connectionGuid)) {
                    // Continuing needs a token, a guid, and a stored search all at once. Partial
                    // combinations are rejected below.
                    doSearch = false;
                } else {
                    if (!StringHelper.IsNullOrWhiteSpace(nextResultToken))
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    // A known guid with no token is rejected, so a live search is not overwritten.
                    if (!StringHelper.IsNullOrWhiteSpace(connectionGuid) && connectionTable.ContainsKey(connectionGuid))
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                }


                if (doSearch) {
                    //The first time through, we save this connection
                    //so we can continue to search the recordset later.
                    connectionTable.Put(connectionGuid, bpSearch);

                    //1. Open QB Connection
                    OpenQBConnection(ctx, bpSearch, connectionGuid);

                    //2. Search for Bill Payments
                    //OOB: CBillPaymentQuery 
                    bpSearch.SetStartIndex(41);

                    //optional parameters
                    string accountsPayable = ctx.GetInput("accountspayable");
                    string accountsPayableId = ctx.GetInput("accountspayableid");
                    string payeeName = ctx.GetInput("payeename");
                    string payeeId = ctx.GetInput("payeeid");
                    string refNumber = ctx.GetInput("referencenumber");
                    string sDate = NormalizeDate(ctx.GetInput("startdate"));
                    string eDate = NormalizeDate(ctx.GetInput("enddate"));
                    if (!StringHelper.IsNullOrWhiteSpace(ctx.GetInput("starttxndate")))
                        sDate = NormalizeDate(ctx.GetInput("starttxndate"));
                    if (!StringHelper.IsNullOrWhiteSpace(ctx.GetInput("endtxndate")))
                        eDate = NormalizeDate(ctx.GetInput("endtxndate"));

                    string modFromDate = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
                    string modToDate = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));

                    // The raw maxresults string is passed here even when paging is off.
                    SearchTx(ctx, bpSearch, refNumber, payeeName, payeeId, accountsPayable, accountsPayableId, sDate, eDate, modFromDate, modToDate, maxResultsString);

                    //3. Log search request
                    LogSearch(ctx, bpSearch);

                    //4. Set iterator size
                    if (pageSize > 0) {
                        if (maxResults <= 0 || maxResults > pageSize) {
                            bpSearch.SetMaxResults(pageSize);
                        }
                    }

                    bpSearch.StopSearch();//Flags the start of the results loop.

                    //5. For each BillPayment matching search query ...
                    for (int curr = 0; curr < bpSearch.GetSearchItemCount(); curr++) {
                        //if we are restricting to a page, done when limit reached
                        if (maxResults > 0 && currCount >= maxResults) {
                            break;
                        }

                        //Get the DOM representation for this BillPayment.                
                        nsoftware.InQB.EBillPayment currBillPayment = new nsoftware.InQB.EBillPayment();
                        currBillPayment.ProcessPaymentText("EnforceMaxLength=False");
                        currBillPayment.ExecutePaymentOperationOne(bpSearch.GetResultName(curr)); //Set BillPayment DOM to the current item data.

                        //5d. Map the selected values to output table.
                        ctx.Clear(null);
                        // With applyto, payments that have no applied lines are neither counted
                        // nor emitted.
                        if (ctx.GetInput("outputitem").Equals("applyto") && currBillPayment.GetPaymentListCount() > 0
                            || ctx.GetInput("outputitem").Equals("transaction")) {
                            currCount++;
                            // An empty token on a row tells the caller the search is finished,
                            // either because the limit was reached or because no results remain.
                            if (maxResults != currCount && bpSearch.GetResultCount() != 0) {
                                PushBillPayment(ctx, currBillPayment, "BillPayment " + (curr + 1), currCount.ToString());
                            } else {
                                PushBillPayment(ctx, currBillPayment, "BillPayment " + (curr + 1), "");
                            }
                        }
                    } //5. For each BillPayment matching search query ...

                    //before breaking, disconnect if needed
                    if (maxResults == currCount || bpSearch.GetResultCount() == 0) {
                        CloseQBConnection(ctx, bpSearch, connectionGuid);
                    }
                } else //Return the next results in the result set.
                  {
                    // Work continues on the stored search object. The cap set on the fresh
                    // instance above is not carried over to it.
                    bpSearch = (nsoftware.InQB.EObjSearch)connectionTable.Get(connectionGuid);
                    if (pageSize > 0 && bpSearch.GetResultCount() > 0) //Only valid if we're paging
                    {
                        //if we are restricting to a page, done when limit reached
                        if (maxResults > 0 && currCount >= maxResults) {
                            CloseQBConnection(ctx, bpSearch, connectionGuid);
                        } else {
                            // A non-numeric token makes int.Parse throw. The catch block then
                            // closes the connection and rewraps the error.
                            currCount = int.Parse(ctx.GetInput("rows@next"));

                            bpSearch.ResetSearch(); //Flags the start of the results loop.

                            //For each BillPayment matching search query ...
                            for (int curr = 0; curr < bpSearch.GetSearchItemCount(); curr++) {
                                //if we are restricting to a page, done when limit reached
                                if (maxResults > 0 && currCount >= maxResults) {
                                    break;
                                }

                                //Get the DOM representation for this BillPayment.                
                                nsoftware.InQB.EBillPayment currBillPayment = new nsoftware.InQB.EBillPayment();
                                currBillPayment.ProcessPaymentText("EnforceMaxLength=False");
                                currBillPayment.ExecutePaymentOperationOne(bpSearch.GetResultName(curr)); //Set BillPayment DOM to the current item data.

                                //5d. Map the selected values to output table.
                                ctx.Clear(null);
                                if (ctx.GetInput("outputitem").Equals("applyto") && currBillPayment.GetPaymentListCount() > 0
                                    || ctx.GetInput("outputitem").Equals("transaction")) {
                                    currCount++;
                                    if (maxResults != currCount && bpSearch.GetResultCount() != 0) //Not fetching a specific page
                                    {
                                        PushBillPayment(ctx, currBillPayment, "BillPayment " + (curr + 1), currCount.ToString());
                                    } else {
                                        PushBillPayment(ctx, currBillPayment, "BillPayment " + (curr + 1), "");
                                    }
                                }

                            } //5. For each BillPayment matching search query ...

                            //before breaking, disconnect if needed
                            if (maxResults == currCount || bpSearch.GetResultCount() == 0) {
                                CloseQBConnection(ctx, bpSearch, connectionGuid);
                            }
                        }
                    } else //We only have one page of results and we've exhausted our query.
                      {
                        // When the conditions are not met, the stored search is closed and no rows
                        // are returned.
                        CloseQBConnection(ctx, bpSearch, connectionGuid);
                    }
                } //5. Else for doSearch, we're entering this section because we want to return the next iteration of results.
            } catch (Exception e) {
                err = e;
            } finally {
                if (err != null) {
                    // On any error the connection is closed without the guid before the error is
                    // rethrown as a ProviderException.
                    CloseQBConnection(ctx, bpSearch);
                    throw new ProviderException(StringHelper.GetMessage(err));
                }
            }
        }
        #endregion
    }
}
