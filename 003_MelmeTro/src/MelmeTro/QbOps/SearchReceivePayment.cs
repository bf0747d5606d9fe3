/*
 * Runs a ReceivePayment search and describes it. Info returns rsb:info markup listing the accepted
 * inputs and output fields. Exec filters, runs the search and pushes one output item per accepted
 * result. Paging spans calls: the first call stores its EObjSearch in connectionTable under the
 * connectionguid input, and each pushed item carries a running count as its next-page token. A
 * later call that sends that token as rows@next with the same guid reuses the stored searcher and
 * resumes the count. The connection is closed when the count reaches max, when GetResultCount()
 * returns 0, or when any exception is caught, which is rethrown as a ProviderException.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// OpenQBConnection, SearchTx, NormalizeDate, LogSearch, PushReceivePayment, CloseQBConnection
    /// and connectionTable are used unqualified, so they come from the ReceivePaymentBase chain and
    /// are shared with the other search operations.
    /// </summary>
    public class SearchReceivePayment : ReceivePaymentBase, RSBOperation
    {
        /// <summary>
        /// Returns information about the operation.
        /// </summary>
        /// <returns>Operation info.</returns>
        public String Info()
        {
            InfoBuilder opInfo = new InfoBuilder();
            //----------
            // Operation role types
            //----------
            opInfo.Append("<rsb:info                          desc='Searches ReceivePayments in QuickBooks by ref number, payment status, transaction dates, and/or customer name.'>");
            opInfo.Append(NS);
            opInfo.Append(QBBasic);
            
            //----------
            //Input parameters
            //----------
            opInfo.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            opInfo.Append("<input name='referencenumber'            desc='The ReceivePayments reference number.' />");
            opInfo.Append("<input name='customername'         desc='Customer name receivepayment(s) are recorded under.'/>");
            opInfo.Append("<input name='customerid'           desc='Customer id receivepayment(s) are recorded under.'/>");
            opInfo.Append("<input name='deposittoaccountname'        desc='Account to deposit funds to.' /> ");
            opInfo.Append("<input name='deposittoaccountid'          desc='Account to deposit funds to.' /> ");
            // Exec reads startdate and then lets a non-empty starttxndate replace it, so the newer
            // name wins when both are sent.
            opInfo.Append("<input name='startdate'            desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
            opInfo.Append("<input name='enddate'              desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
            opInfo.Append("<input name='starttxndate'         desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
            opInfo.Append("<input name='endtxndate'           desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
            opInfo.Append("<input name='startmodifieddate'    desc='Earliest modified datetime to search for.'/>");
            opInfo.Append("<input name='endmodifieddate'      desc='Latest modified datetime to search for.'/>");
            opInfo.Append("<input name='maxresults'           desc='Maximum number of results to be returned from this search.'/>");
            opInfo.Append("<input name='includelineitems'     desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
            // Exec forces pageSize to 0 when qbxmlversion parses below 5.0, so on older versions a
            // positive pagesize gives a single query.
            opInfo.Append("<input name='pagesize'             desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            // These two values, with the line-count test for applyto, are the only outputitem
            // values Exec pushes items for; any other value pushes nothing.
            opInfo.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,applyto'/>");
            // The token is the count string pushed with an earlier item, which Exec reads back
            // with int.Parse.
            opInfo.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            opInfo.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");

            //----------
            // Output parameters
            //----------
            opInfo.Append(OutRecPaymentInfo);
            opInfo.Append("</rsb:info>");
            return opInfo.ToString();
        }

        /// <summary>
        /// Perform the Search. 
        /// </summary>
        public void Exec(RSBContext ctx)
        {
            // Counts pushed items and doubles as the next-page token. A continuation call reloads
            // it from rows@next, so numbering carries on across pages.
            int searchCount = 0;
            // Get the rows@next input to see if this is a subsequent call.
            String Next = ctx.GetInput("rows@next");
            String connGUID = ctx.GetInput("connectionguid");
            // Holds any failure from the try block so the finally block can close the connection
            // before the error is rethrown.
            Exception exceptionDuringSearch = null;

            // A new searcher is made on every call. A first call registers it in connectionTable,
            // and a continuation call swaps it for the stored one.
            EObjSearch qbSearcher = new EObjSearch();
            // Stays 0, meaning no cap on pushed items, unless pageSize is positive and maxresults
            // is non-empty.
            int max = 0;
            int pageSize = 0;

            try
            {
                //----------
                // Get your inputs
                //----------
                String qbVersion = ctx.GetInput("qbxmlversion");
                String maxResults = ctx.GetInput("maxresults");
                String pageSizeStr = ctx.GetInput("pagesize");

                if (!StringHelper.IsNullOrEmpty(pageSizeStr))
                {
                    try
                    {
                        // A parse failure becomes a ProviderException, which the outer catch
                        // catches and wraps again with the same message.
                        pageSize = (int)RSBUtils.GetAsLong(pageSizeStr);
                    }
                    catch (Exception ex)
                    {
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }

                // If the QB XML Version is < 5.0, it will error if we send
                // iterator info down. This is only useful for QB 2006+.
                double qbXmlVersion = ToDouble(qbVersion);

                if (qbXmlVersion < 5.0)
                {
                    pageSize = 0;
                }

                // We can return more results than our paging limit, but 
                // we must specify it to the QB Driver.
                if (pageSize > 0)
                {
                    // maxresults is turned into max only when paging is on. Otherwise it reaches
                    // the search only as the string passed to SearchTx.
                    if (!StringHelper.IsNullOrEmpty(maxResults))
                    {
                        max = (int)RSBUtils.GetAsLong(maxResults);
                    }

                    // Example: with pagesize 10 and maxresults 25 or none, the searcher is limited
                    // to 10 per page. With maxresults 3 no limit is set here, and the item loop
                    // stops after 3 pushes.
                    if (max <= 0 || max > pageSize)
                    {
                        qbSearcher.SetMaxResults(pageSize);
                    }
                }

                bool doSearch = true;

                // Resuming needs all three: a rows@next token, a connectionguid, and that guid
                // still present in connectionTable.
                if (!StringHelper.IsNullOrEmpty(Next) && !StringHelper.IsNullOrEmpty(connGUID) && connectionTable.ContainsKey(connGUID))
                {
                    doSearch = false;
                }
                else
                {
                    if (!StringHelper.IsNullOrEmpty(Next))
                    {
                        // A token whose connection was already closed, for example after the last
                        // page, cannot be resumed. This RSBException is caught below and reaches
                        // the caller as a ProviderException.
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    }
                    // A guid that still holds a live search is refused for a fresh search unless
                    // rows@next is also sent.
                    if (!StringHelper.IsNullOrEmpty(connGUID) && connectionTable.ContainsKey(connGUID))
                    {
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                    }
                }

                if (doSearch)
                {
                    //add to connection table
                    connectionTable.Put(connGUID, qbSearcher);
                    // The searcher is registered before the connection opens, so an error while
                    // opening still leaves an entry for the finally block's CloseQBConnection
                    // call.
                    OpenQBConnection(ctx, qbSearcher, connGUID);

                    // Set search type.
                    qbSearcher.SetStartIndex(16);
                    //----------
                    // Get your inputs
                    //----------
                    String resultnumber = ctx.GetInput("referencenumber");
                    String customername = ctx.GetInput("customername");
                    String customerid = ctx.GetInput("customerid");
                    String depositaccountname = ctx.GetInput("deposittoaccountname");
                    String depositaccountid = ctx.GetInput("deposittoaccountid");

                    // The deprecated aliases are read first so starttxndate and endtxndate, when
                    // non-empty, overwrite them.
                    String fromTxn = NormalizeDate(ctx.GetInput("startdate"));
                    String toTxn = NormalizeDate(ctx.GetInput("enddate"));

                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate")))
                    {
                        fromTxn = NormalizeDate(ctx.GetInput("starttxndate"));
                    }

                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate")))
                    {
                        toTxn = NormalizeDate(ctx.GetInput("endtxndate"));
                    }

                    // Modified datetimes are normalized with ctx, unlike the transaction dates
                    // above.
                    String fromMod = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
                    String toMod = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));

                    // All filters, the deposit account name and id, and the raw maxResults string
                    // go to SearchTx, which sets up qbSearcher before the search runs.
                    SearchTx(ctx, qbSearcher, resultnumber, customername, customerid, depositaccountname, depositaccountid, fromTxn, toTxn, fromMod, toMod, maxResults);
                    
                    // Set after SearchTx, so this false is the last whole-word setting made before
                    // the search.
                    qbSearcher.SetWholeWord(false);

                    //----------
                    // Do the Qb Search.
                    //----------
                    LogSearch(ctx, qbSearcher);

                    // The page limit is applied again after SearchTx and LogSearch, so it is the
                    // last limit set before StopSearch.
                    if (pageSize > 0)
                    {
                        if (max <= 0 || max > pageSize)
                        {
                            qbSearcher.SetMaxResults(pageSize);
                        }
                    }

                    // Results are read from qbSearcher only after this call.
                    qbSearcher.StopSearch();
                                  
                    //----------
                    //Iterate through the qbSearcher to add all the ReceivePayments found 
                    //to the collection.
                    //---------- 
                    for (int i = 0; i < qbSearcher.GetSearchItemCount() && (max <= 0 || searchCount < max); i++)
                {
                    // Each result at index i is loaded into its own EReceivePayment by calling
                    // ResolveName with the fixed config string and then SetPaidOn.
                    EReceivePayment receivepayments = new EReceivePayment();
                    receivepayments.ResolveName("EnforceMaxLength=False");
					receivepayments.SetPaidOn(qbSearcher.GetResultName(i));
                    ctx.Clear(null);

                    // If we are outputting apply-to lines and have some, or we output transactions, output an item
                    if (ctx.GetInput("outputitem").Equals("applyto") && (receivepayments.GetLineCount() > 0) || ctx.GetInput("outputitem").Equals("transaction"))
                    {
                        // Since && binds tighter than ||, the test reads (applyto and at least one
                        // line) or transaction. A payment with no lines under applyto is skipped
                        // and does not raise searchCount.
                        searchCount++;
                        // Every item gets the count so far as its token, except the one that
                        // reaches max or any item read while GetResultCount() is 0, which gets an
                        // empty token. Example: max 3 gives "1", "2", then "".
                        if ((max != searchCount) && (qbSearcher.GetResultCount() != 0))
                        {
                            // The item name uses i + 1, the position on this page, so names
                            // restart at "ReceivePayment 1" on each continuation call.
                            PushReceivePayment(ctx, receivepayments, "ReceivePayment " + (i + 1) + "", searchCount + "");
                        }
                        else
                        {
                            PushReceivePayment(ctx, receivepayments, "ReceivePayment " + (i + 1) + "", "");
                        }
                    }
                }
                    // If neither holds, the searcher stays in connectionTable for a later call
                    // that sends the last token as rows@next.
                    if ((max == searchCount) || (qbSearcher.GetResultCount() == 0)) CloseQBConnection(ctx, qbSearcher, connGUID);
                }
                else
                {
                    // pageSize and max come from this call's inputs, not the first call's, so
                    // pagesize and maxresults must be sent again to keep paging.
                    qbSearcher = (EObjSearch)QBBase.connectionTable.Get(connGUID);
                    // Without a positive pageSize, or when GetResultCount() is 0, the stored
                    // connection is closed and nothing is pushed.
                    if (pageSize > 0 && qbSearcher.GetResultCount() > 0)
                    {
                        if (max > 0 && searchCount >= max) CloseQBConnection(ctx, qbSearcher, connGUID); // Close unused connections!
                        else
                        {
                            String Row = ctx.GetInput("rows@next");
                            // int.Parse throws on a non-numeric token, and that surfaces as a
                            // ProviderException. Example: rows@next "10" with maxresults 25
                            // resumes at 10, so items pushed here get tokens from "11" until 25 is
                            // reached or the page ends.
                            searchCount = int.Parse(Row);

                            // A continuation calls ResetSearch before reading items, while a first
                            // call reads them right after StopSearch.
                            qbSearcher.ResetSearch();

                            for (int i = 0; i < qbSearcher.GetSearchItemCount() && (max <= 0 || searchCount < max); i++)
                            {
                                EReceivePayment receivepayments = new EReceivePayment();
                                receivepayments.ResolveName("EnforceMaxLength=False");
 								receivepayments.SetPaidOn(qbSearcher.GetResultName(i));
                                ctx.Clear(null);

                                // If we are outputting apply-to lines and have some, or we output transactions, output an item
                                if (ctx.GetInput("outputitem").Equals("applyto") && (receivepayments.GetLineCount() > 0) || ctx.GetInput("outputitem").Equals("transaction"))
                                {
                                    searchCount++;
                                    if ((max != searchCount) && (qbSearcher.GetResultCount() != 0))
                                    {
                                        // calculate next token
                                        PushReceivePayment(ctx, receivepayments, "ReceivePayment " + (i + 1) + "", searchCount + ""); 
                                    }
                                    else
                                    {
                                        PushReceivePayment(ctx, receivepayments, "ReceivePayment " + (i + 1) + "", "");
                                    }
                                }
                            }
                            // The same closing rule as the first page applies, so a page that
                            // stops short of max with results remaining keeps the connection open.
                            if ((max == searchCount) || (qbSearcher.GetResultCount() == 0)) CloseQBConnection(ctx, qbSearcher, connGUID);
                        }
                    }
                    else
                    {
                        // Frees the table entry even though this call produces no output.
                        CloseQBConnection(ctx, qbSearcher, connGUID);
                    }
                }
            }
            catch (Exception ex)
            {
                // Every exception is caught here, including the RSBExceptions and
                // ProviderException thrown above, so one cleanup path in finally covers all
                // failures.
                exceptionDuringSearch = ex;
            }
            finally
            {
                if (exceptionDuringSearch != null)
                {
                    //close the connection and remove it from the connection table
                    CloseQBConnection(ctx, qbSearcher);

                    // The caught exception's type is dropped, and only the text from
                    // StringHelper.GetMessage reaches the caller.
                    throw new ProviderException(StringHelper.GetMessage(exceptionDuringSearch));
                }
            }
        }
    }
}
