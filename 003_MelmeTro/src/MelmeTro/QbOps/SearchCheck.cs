/*
 * Searches QuickBooks checks through an EObjSearch object and pushes one output row per matching
 * check, with optional paging across several calls. Exec first reads the paging inputs, then
 * decides whether this call starts a new search or continues one that an earlier call stored in
 * connectionTable under the caller's connectionguid. A new search opens the connection, applies
 * the filters through SearchTx and walks the results. Rows are written through PushCheck, each
 * carrying a token (the running count) that the caller sends back as rows@next to get the next
 * page. The connection is closed when the limit is reached, when GetResultCount reports zero, or
 * when any exception occurs.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// Relies on inherited members that it does not declare here, such as connectionTable,
    /// OpenQBConnection, SearchTx, PushCheck and CloseQBConnection.
    /// </summary>
    public class SearchCheck : CheckBase, RSBOperation
    {
        #region RSBOperation Members
        /// <summary>
        /// Every exception, including the validation errors thrown below, is captured in err and
        /// rethrown from finally as a ProviderException, after the connection has been closed.
        /// </summary>
        public void Exec(RSBContext ctx)
        {
            // Counts the rows emitted so far; on a continuation call it is reloaded from the
            // rows@next token, so numbering carries on across pages.
            int currCount = 0;
            string nextResultToken = ctx.GetInput("rows@next");
            string connectionGuid = ctx.GetInput("connectionguid");
            Exception err = null;
            // A new search object is built on every call, but on a continuation it is replaced by
            // the one stored in connectionTable.
            nsoftware.InQB.EObjSearch checkSearch = new nsoftware.InQB.EObjSearch();
            // maxResults stays 0 unless paging is on, so the local cap applies only when paging;
            // SearchTx still receives the raw maxresults string in either case.
            int maxResults = 0, pageSize = 0;
            try
            {
                //Variables pertaining to query paging
                string qbxmlVersion = ctx.GetInput("qbxmlversion");
                string maxResultsString = ctx.GetInput("maxresults");
                string pageSizeString = ctx.GetInput("pagesize");
                // A blank pagesize leaves pageSize at 0, which means a single unpaged query.
                if (!StringHelper.IsNullOrWhiteSpace(pageSizeString))
                {
                    try
                    {
                        pageSize = (int)RSBUtils.GetAsLong(pageSizeString);
                    }
                    catch (Exception e)
                    {
                        // This message is itself caught by the outer catch and wrapped in a second
                        // ProviderException.
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }
                // A version such as 4.1 falls below 5, and paging is then turned off whatever
                // pagesize says.
                double qbXMLVersionInt = ToDouble(qbxmlVersion);
                //page size not available with versions <5.0
                if (qbXMLVersionInt < 5)
                {
                    pageSize = 0;
                }
                //Function level paging logic:
                //If pagesize <= 0, max results are returned and you get them all.  Woo.
                if (pageSize > 0)
                {
                    //If pagesize > 0, check for maxresults:
                    if (!StringHelper.IsNullOrWhiteSpace(maxResultsString))
                    {
                        // Example: pagesize 10 with maxresults 25 gives 25 > 10, so
                        // SetMaxResults(10) is applied; maxresults 5 skips it, and the loop alone
                        // stops after 5 rows.
                        maxResults = (int)RSBUtils.GetAsLong(maxResultsString);
                    }

                    //If no maxresults was set or they're the same or new results >= maxresults, then set the page size.
                    if (maxResults <= 0 || maxResults > pageSize)
                    {
                        checkSearch.SetMaxResults(pageSize); //Sets the number of results per request.                       
                    }
                } //If pagesize <= 0, then you just want all your results.

                // True means a fresh query; false means continue a stored one.
                bool doSearch = true;

                //Determine whether we're being called to see the next page of results or starting anew.
                if (!StringHelper.IsNullOrWhiteSpace(nextResultToken) && !StringHelper.IsNullOrWhiteSpace(connectionGuid)
                        && connectionTable.ContainsKey(connectionGuid))
                {
                    // Continuing needs all three: a token, a guid, and a live entry for that guid
                    // in the table.
                    doSearch = false;
                }
                else
                {
                    // A token whose connection is no longer in the table cannot be resumed.
                    if (!StringHelper.IsNullOrWhiteSpace(nextResultToken))
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    // A guid that is already in use, sent without a token, is rejected instead of
                    // starting a second search under the same key.
                    if (!StringHelper.IsNullOrWhiteSpace(connectionGuid) && connectionTable.ContainsKey(connectionGuid))
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                }


                // The search is stored before the connection is opened, so later calls with this
                // guid can find it.
                if (doSearch)
                {
                    //The first time through, we save this connection
                    //so we can continue to search the recordset later.
                    connectionTable.Put(connectionGuid, checkSearch);

                    //1. Open QB Connection
                    OpenQBConnection(ctx, checkSearch, connectionGuid);

                    //2. Search for checks
                    //OOB: CCheckQuery
                    checkSearch.SetStartIndex(9);

                    //optional parameters
                    string refNumber = ctx.GetInput("referencenumber");
                    // Empty filter inputs are passed on to SearchTx as they are.
                    string payee = ctx.GetInput("payee");
                    string payeeId = ctx.GetInput("payeeid");
                    string acct = ctx.GetInput("account");
                    string acctId = ctx.GetInput("accountid");
                    // The older startdate/enddate inputs are read first, and the txndate inputs
                    // below override them when they are not blank.
                    string sDate = NormalizeDate(ctx.GetInput("startdate"));
                    string eDate = NormalizeDate(ctx.GetInput("enddate"));
                    if (!StringHelper.IsNullOrWhiteSpace(ctx.GetInput("starttxndate")))
                        sDate = NormalizeDate(ctx.GetInput("starttxndate"));
                    if (!StringHelper.IsNullOrWhiteSpace(ctx.GetInput("endtxndate")))
                        eDate = NormalizeDate(ctx.GetInput("endtxndate"));
                    // Modified-date bounds are normalised with the context, unlike the plain
                    // transaction dates.
                    string modFromDate = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
                    string modToDate = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));
                    // The account and payee filters go to SearchTx both as names and as ids.
                    SearchTx(ctx, checkSearch, refNumber, payee, payeeId, acct, acctId, sDate, eDate, modFromDate, modToDate, maxResultsString);
                    // Called after SearchTx, so this is the last whole-word setting applied before
                    // the search runs.
                    checkSearch.SetWholeWord(false);

                    //3. Log search request
                    LogSearch(ctx, checkSearch);

                    // Repeats the page-size rule from above after the filters are in place, using
                    // the same condition.
                    if (pageSize > 0)
                    {
                        if (maxResults <= 0 || maxResults > pageSize)
                        {
                            checkSearch.SetMaxResults(pageSize);
                        }
                    }

                    // StopSearch is called here on the first page, while continuation calls use
                    // ResetSearch.
                    checkSearch.StopSearch();//Flags the start of the results loop.

                    //5. For each check matching search query ...
                    for (int curr = 0; curr < checkSearch.GetSearchItemCount(); curr++)
                    {
                        // A maxResults of 0 means no cap; otherwise the loop stops once that many
                        // rows have been counted.
                        if (maxResults > 0 && currCount >= maxResults)
                        {
                            break;
                        }

                        //Get the DOM representation for this check
                        nsoftware.InQB.ECheck currCheck = new nsoftware.InQB.ECheck();
                        // Each result gets its own ECheck, loaded from the result name at index
                        // curr.
                        currCheck.GetConfigValue("EnforceMaxLength=False");
                        currCheck.SetSenderPostalCode(checkSearch.GetResultName(curr)); //Set check DOM to the current item data.
                                                                 //Map the selected values to output table.
                        ctx.Clear(null);
                        // outputitem picks which checks count: lineitem needs GetEntryCount > 0,
                        // expenseitem needs GetRecordCount > 0, and transaction takes every check.
                        if ((ctx.GetInput("outputitem").Equals("lineitem") && currCheck.GetEntryCount() > 0)
                            || (ctx.GetInput("outputitem").Equals("expenseitem") && currCheck.GetRecordCount() > 0)
                            || ctx.GetInput("outputitem").Equals("transaction"))
                        {
                            // Only checks that match outputitem raise the count.
                            currCount++;
                            // Example with maxResults 3: the rows get tokens "1", "2", then "" on
                            // the third, and the empty token also appears whenever GetResultCount
                            // is zero.
                            if ((maxResults != currCount) && checkSearch.GetResultCount() != 0) //Not fetching a specific page
                            {
                                PushCheck(ctx, currCheck, "" + currCount);
                            }
                            else
                            {
                                PushCheck(ctx, currCheck, "");
                            }

                        }
                        else if (checkSearch.GetResultCount() > 0)
                        {
                            // A skipped check still pushes a row that holds only rows@next,
                            // because ctx was just cleared, so the caller keeps a point to resume
                            // from.
                            ctx.SetOutput("rows@next", "" + currCount);
                            ctx.PushItem();
                        }
                    }//end of Enumeration foreach

                    //before breaking, disconnect if needed
                    if ((maxResults == currCount && maxResults != 0) || checkSearch.GetResultCount() == 0)
                    {
                        // Closing is skipped while more pages may follow, which leaves the stored
                        // search in place for the next call.
                        CloseQBConnection(ctx, checkSearch, connectionGuid);
                    }
                }
                else //Push next resultset.
                {
                    // Uses the stored search object rather than the new one made at the top of the
                    // method.
                    checkSearch = (nsoftware.InQB.EObjSearch)connectionTable.Get(connectionGuid);
                    // Continuing makes sense only when paging is on and results remain; otherwise
                    // the else branch closes the connection.
                    if (pageSize > 0 && checkSearch.GetResultCount() > 0)
                    {
                        //if we are restricting to a page, done when limit reached
                        if (maxResults > 0 && currCount >= maxResults)
                        {
                            // currCount is still 0 at this point.
                            CloseQBConnection(ctx, checkSearch, connectionGuid);
                        }
                        else
                        {
                            // The token is the count that the previous page emitted, for example
                            // "10", so this page numbers from 11; a token that is not a number
                            // throws, and the outer catch closes the connection.
                            currCount = int.Parse(ctx.GetInput("rows@next"));

                            // ResetSearch is used here, instead of StopSearch as on the first
                            // page, before the next page of results is walked.
                            checkSearch.ResetSearch(); //Flags the start of the results loop.

                            //For each check matching search query ...
                            for (int curr = 0; curr < checkSearch.GetSearchItemCount(); curr++)
                            {
                                // The same cap rule as on the first page, now checked against the
                                // resumed count.
                                if (maxResults > 0 && currCount >= maxResults)
                                {
                                    break;
                                }
                                //Get the DOM representation for this check
                                nsoftware.InQB.ECheck currCheck = new nsoftware.InQB.ECheck();
                                currCheck.GetConfigValue("EnforceMaxLength=False");
                                currCheck.SetSenderPostalCode(checkSearch.GetResultName(curr)); //Set check DOM to the current item data.
                                                                         //Map the selected values to output table.
                                ctx.Clear(null);
                                // The same outputitem filter as on the first page.
                                if ((ctx.GetInput("outputitem").Equals("lineitem") && currCheck.GetEntryCount() > 0)
                                    || (ctx.GetInput("outputitem").Equals("expenseitem") && currCheck.GetRecordCount() > 0)
                                    || ctx.GetInput("outputitem").Equals("transaction"))
                                {
                                    currCount++;
                                    if ((maxResults != currCount) && checkSearch.GetResultCount() != 0) //Not fetching a specific page
                                    {
                                        PushCheck(ctx, currCheck, "" + currCount);
                                    }
                                    else
                                    {
                                        PushCheck(ctx, currCheck, "");
                                    }

                                }
                                else if (checkSearch.GetResultCount() > 0)
                                {
                                    // As on the first page, a skipped check yields a row that
                                    // carries only the resume token.
                                    ctx.SetOutput("rows@next", "" + currCount);
                                    ctx.PushItem();
                                }
                            }//end of Enumeration foreach

                            //before breaking, disconnect if needed
                            if ((maxResults == currCount && maxResults != 0) || checkSearch.GetResultCount() == 0)
                            {
                                // The same close rule as on the first page: the cap was reached,
                                // or GetResultCount reports zero.
                                CloseQBConnection(ctx, checkSearch, connectionGuid);
                            }
                        }
                    }
                    else
                    {
                        // Reached when paging is off or when GetResultCount reports zero, so the
                        // stored search is closed.
                        CloseQBConnection(ctx, checkSearch, connectionGuid);
                    }
                }//end of Push checkSearch else

            }
            catch (Exception e)
            {
                // Stored, not rethrown, so that finally can clean up before the error is raised.
                err = e;
            }
            finally
            {
                if (err != null)
                {
                    // This overload is called without the guid.
                    CloseQBConnection(ctx, checkSearch);
                    // Whatever the original exception type was, callers always receive a
                    // ProviderException that carries its message.
                    throw new ProviderException(StringHelper.GetMessage(err));
                }
            }
        }
        #endregion

        /// <summary>
        /// Builds the descriptor text that lists the operation's inputs and outputs; the input
        /// names here are the keys that Exec reads.
        /// </summary>
        public string Info()
        {
            InfoBuilder strBld = new InfoBuilder();
            strBld.Append("<rsb:info " +
                        " desc='Searches Checks in QuickBooks by ref number, transaction dates, account name, and/or payee name.'>");
            strBld.Append(NS);
            strBld.Append(QBBasic);
            // The reference-number formats described here are applied through SearchTx.
            strBld.Append("<input name='referencenumber'          desc='Full or partial Check reference number. This can be entered in the following formats: refstartswith*, *refendswith, or just refcontains.' />");
            strBld.Append("<input name='payee'              desc='The payee of the check.'/>");
            strBld.Append("<input name='payeeid'            desc='The payee of the check.'/>");
            strBld.Append("<input name='account'            desc='The name of the account funds are being drawn from.' /> ");
            strBld.Append("<input name='accountid'          desc='The name of the account funds are being drawn from.' /> ");
            strBld.Append("<input name='startdate'          desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
            strBld.Append("<input name='enddate'            desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
            strBld.Append("<input name='starttxndate'       desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
            strBld.Append("<input name='endtxndate'         desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
            strBld.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
            strBld.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
            strBld.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
            strBld.Append("<input name='includelineitems'   desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
            strBld.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            // These values match the three outputitem branches tested in Exec.
            strBld.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem'/>");
            // Filled from the rows@next output that an earlier call emitted.
            strBld.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            strBld.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
            // The check, expense-line and item-line output sections are appended in that order
            // after the inputs.
            strBld.Append(OutCheckInfo);
            strBld.Append(OutExpenseLineInfo);
            strBld.Append(OutItemLineInfo);
            strBld.Append("</rsb:info>");
            return strBld.ToString();
        }
    }
}
