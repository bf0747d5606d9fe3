/*
 * Runs a Sales Receipt search with results paged across calls and describes its inputs. Exec
 * parses pagesize and maxresults, then either starts a search or resumes the one stored in
 * connectionTable under connectionguid when a rows@next token is given. A new search registers and
 * opens the connection, applies reference number, customer, deposit account and date filters
 * through SearchTx, and pushes each accepted receipt with the running count as its token. The
 * connection is closed once the count reaches max, GetResultCount() returns 0, or an exception is
 * caught, and that exception is rethrown as a ProviderException. Info lists the inputs and appends
 * OutSalesReceiptInfo.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// SearchTx, PushSalesReceipt, the connection helpers and connectionTable are used unqualified,
    /// so they come through SalesReceiptBase.
    /// </summary>
    public class SearchSalesReceipt : SalesReceiptBase, RSBOperation
    {

        private static string sOpName = "searchsalesreceipts";

        /// <summary>
        /// Perform the Search. 
        /// </summary>
        public void Exec(RSBContext ctx)
        {
            // Receipts pushed so far, also used as each item's next-page token and restored from
            // rows@next on a continuation.
            int searchCount = 0;
            // Get the rows@next input to see if this is a subsequent call.
            String Next = ctx.GetInput("rows@next");
            String connGUID = ctx.GetInput("connectionguid");
            Exception exceptionDuringSearch = null;

            // Serves a new search. A continuation call replaces it with the searcher stored for
            // connGUID.
            EObjSearch qbSearcher = new EObjSearch();

            // 0 means unlimited output. It is set only from maxresults while pageSize is positive.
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
                        // A value that GetAsLong rejects becomes a ProviderException, which the
                        // outer catch wraps again with the same message.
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

                // Below version 5.0 paging is dropped, so pagesize has no effect and no connection
                // is kept between calls by this path.
                if (qbXmlVersion < 5.0)
                {
                    pageSize = 0;
                }

                // We can return more results than our paging limit, but 
                // we must specify it to the QB Driver.
                if (pageSize > 0)
                {
                    if (!StringHelper.IsNullOrEmpty(maxResults))
                    {
                        max = (int)RSBUtils.GetAsLong(maxResults);
                    }

                    // Example: pagesize 25 and maxresults 100 sets a limit of 25 per page. With
                    // maxresults 10 no limit is set, and the loop ends at 10 receipts.
                    if (max <= 0 || max > pageSize)
                    {
                        qbSearcher.SetMaxResults(pageSize);
                    }
                }

                bool doSearch = true;

                // Resume only when a token, a guid and a live table entry for that guid are all
                // present.
                if (!StringHelper.IsNullOrEmpty(Next) && !StringHelper.IsNullOrEmpty(connGUID) && connectionTable.ContainsKey(connGUID))
                {
                    doSearch = false;
                }
                else
                {
                    if (!StringHelper.IsNullOrEmpty(Next))
                    {
                        // A token with no live connection cannot continue, for instance after the
                        // final page closed it.
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    }
                    if (!StringHelper.IsNullOrEmpty(connGUID) && connectionTable.ContainsKey(connGUID))
                    {
                        // A live guid sent without a token is refused rather than starting a
                        // second search under it. Both refusals become ProviderExceptions via the
                        // catch below.
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                    }
                }

                if (doSearch)
                {
                    // Add to connection table
                    connectionTable.Put(connGUID, qbSearcher);
                    // Registering first means a failure while opening still leaves an entry for
                    // the finally block to close.
                    OpenQBConnection(ctx, qbSearcher, connGUID);
                    // Set search type.
                    qbSearcher.SetStartIndex(7);
                    //----------
                    // Get your inputs
                    //----------
                    String resultnumber = ctx.GetInput("referencenumber");
                    String customername = ctx.GetInput("customername");
                    String customerid = ctx.GetInput("customerid");
                    // The deprecated aliases are read first and are replaced when starttxndate or
                    // endtxndate is non-empty.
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

                    String fromMod = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
                    String toMod = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));
                    // These read depositaccount and depositaccountid, the names listed in Info,
                    // and are passed to SearchTx as the deposit account name and id.
                    String depositaccount = ctx.GetInput("depositaccount");
                    String depositaccountid = ctx.GetInput("depositaccountid");

                    SearchTx(ctx, qbSearcher, resultnumber, customername, customerid, depositaccount, depositaccountid, fromTxn, toTxn, fromMod, toMod, maxResults);

                    // Applied after SearchTx, so this is the whole-word setting in place when the
                    // search runs.
                    qbSearcher.SetWholeWord(false);

                    //----------
                    // Do the Qb Search.
                    //----------
                    LogSearch(ctx, qbSearcher);

                    // The page limit is reapplied just before StopSearch, after SearchTx and
                    // LogSearch have run.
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
                    //Iterate through the qbSearcher to add all the Sales Receipts found 
                    //to the collection.
                    //---------- 
                    for (int i = 0; i < qbSearcher.GetSearchItemCount() && (max <= 0 || searchCount < max); i++)
                    {
                        // Each result gets its own ESalesReceipt: SetConfig with the fixed config
                        // string, then LoadFromAggregate with the result at index i.
                        ESalesReceipt sales = new ESalesReceipt();
                        sales.SetConfig("EnforceMaxLength=False");
						sales.LoadFromAggregate(qbSearcher.GetResultName(i));
                        ctx.Clear(null);
                        // If we are outputting line items and have some, or we output transactions, output an item
                        if (ctx.GetInput("outputitem").Equals("lineitem") && sales.LineCount() > 0 ||
                            ctx.GetInput("outputitem").Equals("transaction"))
                        {
                            searchCount++;
                            // The token is the running count, or empty for the receipt that
                            // reaches max or any read while GetResultCount() is 0. Example: max 2
                            // gives "1" then "".
                            if ((max != searchCount) && (qbSearcher.GetResultCount() != 0))
                            {
                                PushSalesReceipt(ctx, sales, searchCount + "");
                            }
                            else
                            {
                                PushSalesReceipt(ctx, sales, "");
                            }
                        }
                    }
                    // Otherwise the entry stays in connectionTable so the caller can resume with
                    // the last token.
                    if ((max == searchCount) || (qbSearcher.GetResultCount() == 0)) CloseQBConnection(ctx, qbSearcher, connGUID);
                }
                else
                {
                    // pageSize and max here come from this call's inputs, so pagesize and
                    // maxresults must be sent again on each page.
                    qbSearcher = (EObjSearch)QBBase.connectionTable.Get(connGUID);
                    // A non-positive pageSize, or a GetResultCount() of 0, closes the stored
                    // connection and produces no output.
                    if (pageSize > 0 && qbSearcher.GetResultCount() > 0)
                    {
                        if (max > 0 && searchCount >= max) CloseQBConnection(ctx, qbSearcher, connGUID); // Close unused connections!
                        else
                        {

                            String Row = ctx.GetInput("rows@next");
                            // int.Parse throws on a non-integer token, ending as a
                            // ProviderException. Example: token "25" with maxresults 100 resumes
                            // at 25, and this page's receipts get tokens from "26".
                            searchCount = int.Parse(Row);

                            // Reset before reading this page's items, while a first call reads
                            // directly after StopSearch.
                            qbSearcher.ResetSearch();

                            for (int i = 0; i < qbSearcher.GetSearchItemCount() && (max <= 0 || searchCount < max); i++)
                            {
                                ESalesReceipt sales = new ESalesReceipt();
                                sales.SetConfig("EnforceMaxLength=False");
								sales.LoadFromAggregate(qbSearcher.GetResultName(i));
                                ctx.Clear(null);
                                // If we are outputting line items and have some, or we output transactions, output an item
                                if (ctx.GetInput("outputitem").Equals("lineitem") && sales.LineCount() > 0 ||
                                    ctx.GetInput("outputitem").Equals("transaction"))
                                {
                                    searchCount++;
                                    if ((max != searchCount) && (qbSearcher.GetResultCount() != 0))
                                    {
                                        // calculate next token
                                        PushSalesReceipt(ctx, sales, searchCount + ""); 
                                    }
                                    else
                                    {
                                        PushSalesReceipt(ctx, sales, "");
                                    }

                                }
                            }
                            // The connection stays open only when the page ended below max with
                            // results still reported.
                            if ((max == searchCount) || (qbSearcher.GetResultCount() == 0)) CloseQBConnection(ctx, qbSearcher, connGUID);
                        }
                    }
                    else
                    {
                        // Removes the stored entry even though this call pushes nothing.
                        CloseQBConnection(ctx, qbSearcher, connGUID);
                    }
                }

            }
            catch (Exception ex)
            {
                // Catches every exception, including those thrown deliberately above, so one
                // cleanup path handles all of them.
                exceptionDuringSearch = ex;
            }
            finally
            {
                if (exceptionDuringSearch != null)
                {
                    //close the connection and remove it from the connection table
                    CloseQBConnection(ctx, qbSearcher);

                    // The caller always gets a ProviderException holding only the text from
                    // StringHelper.GetMessage.
                    throw new ProviderException(StringHelper.GetMessage(exceptionDuringSearch));
                }
            }
        }

        /// <summary>
        /// Returns information about the operation.
        /// </summary>
        /// <returns>Operation info.</returns>
        public String Info()
        {
            // Order matters: the opening rsb:info element, NS, QBBasic, the input elements,
            // OutSalesReceiptInfo, and the closing tag last so every element sits inside rsb:info.
            InfoBuilder opInfo = new InfoBuilder();
            //----------
            // Operation role types
            //----------
            opInfo.Append("<rsb:info                     desc='Searches Sales Receipts in QuickBooks by ref number, transaction dates, and/or customer name.'>");
            opInfo.Append(NS);
            opInfo.Append(QBBasic);
            //----------
            //Input parameters
            //----------
            opInfo.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            opInfo.Append("<input name='referencenumber'            desc='The Sales Receipt reference number.' />");
            opInfo.Append("<input name='customername'         desc='Customer name the Sales Receipt(s) are recorded under.'/>");
            opInfo.Append("<input name='customerid'           desc='Customer id the Sales Receipt(s) are recorded under.'/>");
            // Exec reads these two names, not the deposittoaccount names used by the
            // receive-payment search.
            opInfo.Append("<input name='depositaccount'       desc='Account the payment will be deposited to.'/>");
            opInfo.Append("<input name='depositaccountid'     desc='Account the payment will be deposited to.'/>");
            opInfo.Append("<input name='startdate'            desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
            opInfo.Append("<input name='enddate'              desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
            opInfo.Append("<input name='starttxndate'         desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
            opInfo.Append("<input name='endtxndate'           desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
            opInfo.Append("<input name='startmodifieddate'    desc='Earliest modified datetime to search for.'/>");
            opInfo.Append("<input name='endmodifieddate'      desc='Latest modified datetime to search for.'/>");
            opInfo.Append("<input name='maxresults'           desc='Maximum number of results to be returned from this search.'/>");
            opInfo.Append("<input name='includelineitems'     desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
            // Exec sets pageSize to 0 when qbxmlversion parses below 5.0, so on older versions the
            // results come in one query.
            opInfo.Append("<input name='pagesize'             desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            // Only these two values lead Exec to push items. For lineitem, receipts with no lines
            // are skipped.
            opInfo.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");
            // Must be the count string from an earlier item, since Exec reads it with int.Parse.
            opInfo.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            opInfo.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
            //----------
            // Output parameters
            //----------
            opInfo.Append(OutSalesReceiptInfo);

            opInfo.Append("</rsb:info>");
            return opInfo.ToString();
        }
    }
}
