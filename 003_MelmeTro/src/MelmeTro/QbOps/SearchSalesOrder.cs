/*
 * Runs a Sales Order search with results paged across calls and describes its inputs. Exec keeps
 * one EObjSearch per connectionguid in the shared connectionTable. A first call opens the
 * connection, applies the reference number, customer and date filters through SearchTx, and pushes
 * each accepted order with a running count as its next-page token. A later call sending that count
 * as rows@next with the same guid reuses the stored searcher and continues from the count.
 * Reaching max, a GetResultCount() of 0, or any caught exception closes the connection, and
 * exceptions are rethrown as ProviderException. Info returns the rsb:info markup for the inputs
 * and the OutSalesOrderInfo output block.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// The connection helpers, SearchTx, PushSalesOrder, the date normalizers and connectionTable
    /// are used unqualified, so they are inherited through SalesOrderBase.
    /// </summary>
    public class SearchSalesOrder : SalesOrderBase, RSBOperation
    {
        private static string sOpName = "searchsalesorders";

        /// <summary>
        /// Perform the Search. 
        /// </summary>
        public void Exec(RSBContext ctx)
        {
            // Number of orders pushed so far, and the token attached to each pushed item. On a
            // continuation it is reloaded from rows@next.
            int searchCount = 0;
            // Get the rows@next input to see if this is a subsequent call.
            String Next = ctx.GetInput("rows@next");
            String connGUID = ctx.GetInput("connectionguid");
            // Set by the catch so finally can close the connection and rethrow only on failure.
            Exception exceptionDuringSearch = null;

            // Used as-is for a new search. On a continuation it is replaced by the searcher stored
            // under connGUID.
            EObjSearch qbSearcher = new EObjSearch();
            // 0 means no limit on pushed orders. It becomes non-zero only when paging is on and
            // maxresults is supplied.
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
                        // The long from GetAsLong is cast to int. A bad value throws a
                        // ProviderException, which is then caught below and wrapped again.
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

                // Example: qbxmlversion "4.0" with pagesize 20 ends with pageSize 0, so there is
                // no page limit and no continuation.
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

                    // The per-page limit is set only when maxresults is absent, non-positive or
                    // larger than a page. Otherwise the item loop's max check ends the output.
                    if (max <= 0 || max > pageSize)
                    {
                        qbSearcher.SetMaxResults(pageSize);
                    }
                }

                bool doSearch = true;

                // Resuming is chosen only when a token, a guid, and a live table entry for that
                // guid are all present.
                if (!StringHelper.IsNullOrEmpty(Next) && !StringHelper.IsNullOrEmpty(connGUID) && connectionTable.ContainsKey(connGUID))
                {
                    doSearch = false;
                }
                else
                {
                    if (!StringHelper.IsNullOrEmpty(Next))
                    {
                        // Reached when a token arrives without a live connection, such as after
                        // the final page closed it.
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    }
                    if (!StringHelper.IsNullOrEmpty(connGUID) && connectionTable.ContainsKey(connGUID))
                    {
                        // Reached when the guid still has a live search but no token was sent.
                        // Like the check above, it is rethrown as a ProviderException by the catch
                        // and finally.
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                    }
                }

                if (doSearch)
                {
                    // add to connection table
                    connectionTable.Put(connGUID, qbSearcher);
                    // The entry is added before opening, so a failure in OpenQBConnection still
                    // has an entry for the finally block to close.
                    OpenQBConnection(ctx, qbSearcher, connGUID);
                    // Set the search type
                    qbSearcher.SetStartIndex(14);
                    //----------
                    // Get your inputs
                    //----------
                    String resultnumber = ctx.GetInput("referencenumber");
                    String customername = ctx.GetInput("customername");
                    String customerid = ctx.GetInput("customerid");
                    // Deprecated startdate and enddate are read first, and non-empty starttxndate
                    // or endtxndate values below replace them.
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

                    // These go through NormalizeDateTime with ctx, not NormalizeDate like the
                    // transaction dates.
                    String fromMod = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
                    String toMod = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));

                    // Sales orders have no deposit account filter, so empty strings fill those two
                    // SearchTx arguments. Unlike the other two searches, no SetWholeWord call
                    // follows.
                    SearchTx(ctx, qbSearcher, resultnumber, customername, customerid, "", "", fromTxn, toTxn, fromMod, toMod, maxResults);
                    //----------
                    // Do the Qb Search.
                    //----------
                    LogSearch(ctx, qbSearcher);

                    // The page limit is set once more here, after SearchTx and LogSearch and right
                    // before StopSearch.
                    if (pageSize > 0)
                    {
                        if (max <= 0 || max > pageSize)
                        {
                            qbSearcher.SetMaxResults(pageSize);
                        }
                    }

                    // The loop below reads results only after this call.
                    qbSearcher.StopSearch();
                                   
                    //----------
                    //Iterate through the qbSearcher to add all the SalesOrders found 
                    //to the collection.
                    //---------- 
                    for (int i = 0; i < qbSearcher.GetSearchItemCount() && (max <= 0 || searchCount < max); i++)
                    {
                        // A new ESalesOrder per result: LookupCode with the fixed config string,
                        // then SetRegionCode with the result at index i.
                        ESalesOrder sales = new ESalesOrder();
                        sales.LookupCode("EnforceMaxLength=False");
						sales.SetRegionCode(qbSearcher.GetResultName(i));
                        ctx.Clear(null);

                        // With && binding tighter than ||, an order passes when outputitem is
                        // lineitem and it has items, when it is linkedtxn and GetChargeCount() is
                        // positive, or when it is transaction. Orders that fail are skipped
                        // without counting.
                        if (ctx.GetInput("outputitem").Equals("lineitem") && sales.GetItemCount() > 0 ||
                            ctx.GetInput("outputitem").Equals("linkedtxn") && sales.GetChargeCount() > 0 ||
                            ctx.GetInput("outputitem").Equals("transaction"))
                        {
                            searchCount++;
                            // The token is empty on the order that makes searchCount equal max, or
                            // when GetResultCount() is 0. That empty token marks the last item.
                            // Example: max 2 yields tokens "1" then "".
                            if ((max != searchCount) && (qbSearcher.GetResultCount() != 0))
                            {
                                // PushSalesOrder takes no item name, unlike the receive-payment
                                // search, only the token.
                                PushSalesOrder(ctx, sales, searchCount + "");
                            }
                            else
                            {
                                PushSalesOrder(ctx, sales, "");
                            }
                        }
                    }
                    // When neither condition holds, the searcher stays registered so the caller
                    // can resume with the last token.
                    if ((max == searchCount) || (qbSearcher.GetResultCount() == 0)) CloseQBConnection(ctx, qbSearcher, connGUID);
                }
                else
                {
                    // Fetched by guid. Paging values are this call's, so pagesize must be sent
                    // again or the branch below just closes.
                    qbSearcher = (EObjSearch)QBBase.connectionTable.Get(connGUID);
                    // No positive pageSize, or no results left, means the stored connection is
                    // closed without output.
                    if (pageSize > 0 && qbSearcher.GetResultCount() > 0)
                    {
                        if (max > 0 && searchCount >= max) CloseQBConnection(ctx, qbSearcher, connGUID); // Close unused connections!
                        else
                        {
                            String Row = ctx.GetInput("rows@next");
                            // A non-integer token makes int.Parse throw, which ends as a
                            // ProviderException. Example: token "20" with maxresults 50 lets this
                            // page push up to 30 more orders, tokens starting at "21".
                            searchCount = int.Parse(Row);

                            // The reset happens before reading this page's items, whereas the
                            // first call reads straight after StopSearch.
                            qbSearcher.ResetSearch();

                            for (int i = 0; i < qbSearcher.GetSearchItemCount() && (max <= 0 || searchCount < max); i++)
                            {
                                ESalesOrder sales = new ESalesOrder();
                                sales.LookupCode("EnforceMaxLength=False");
								sales.SetRegionCode(qbSearcher.GetResultName(i));
                                ctx.Clear(null);

                                if (ctx.GetInput("outputitem").Equals("lineitem") && sales.GetItemCount() > 0 ||
                                    ctx.GetInput("outputitem").Equals("linkedtxn") && sales.GetChargeCount() > 0 ||
                                    ctx.GetInput("outputitem").Equals("transaction"))
                                {
                                    searchCount++;
                                    if ((max != searchCount) && (qbSearcher.GetResultCount() != 0))
                                    {
                                        PushSalesOrder(ctx, sales, searchCount + "");
                                    }
                                    else
                                    {
                                        PushSalesOrder(ctx, sales, "");
                                    }
                                }
                            }
                            // The page stays open for another call when it ends below max and
                            // results remain.
                            if ((max == searchCount) || (qbSearcher.GetResultCount() == 0)) CloseQBConnection(ctx, qbSearcher, connGUID);
                        }
                    }
                    else
                    {
                        // Closes an entry that would otherwise stay in connectionTable with
                        // nothing left to page.
                        CloseQBConnection(ctx, qbSearcher, connGUID);
                    }
                }
            }
            catch (Exception ex)
            {
                // Catches everything, including the RSBException and ProviderException thrown
                // earlier in this method.
                exceptionDuringSearch = ex;
            }
            finally
            {
                if (exceptionDuringSearch != null)
                {
                    //close the connection and remove it from the connection table
                    CloseQBConnection(ctx, qbSearcher);

                    // Only the message survives. The caller always sees a ProviderException,
                    // whatever was thrown.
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
            // Appends, in order, the opening rsb:info element, NS, QBBasic, each input element,
            // OutSalesOrderInfo, and the closing tag that must come last.
            InfoBuilder opInfo = new InfoBuilder();
            //----------
            // Operation role types
            //----------
            opInfo.Append("<rsb:info                   desc='Searches Sales Orders in QuickBooks by ref number, transaction dates, and/or customer name. Not supported when using QuickBooks Online Edition.'>");
            opInfo.Append(NS);
            opInfo.Append(QBBasic);
            //----------
            //Input parameters
            //----------
            opInfo.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            opInfo.Append("<input name='referencenumber'           desc='The Sales Orders reference number.' />");
            opInfo.Append("<input name='customername'        desc='Customer name Sales Orders are recorded under.'/>");
            opInfo.Append("<input name='customerid'          desc='Customer name Sales Orders are recorded under.'/>");
            opInfo.Append("<input name='startdate'           desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
            opInfo.Append("<input name='enddate'             desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
            opInfo.Append("<input name='starttxndate'        desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
            opInfo.Append("<input name='endtxndate'          desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
            opInfo.Append("<input name='startmodifieddate'   desc='Earliest modified datetime to search for.'/>");
            opInfo.Append("<input name='endmodifieddate'     desc='Latest modified datetime to search for.'/>");
            opInfo.Append("<input name='maxresults'          desc='Maximum number of results to be returned from this search.'/>");
            opInfo.Append("<input name='includelinkedtxns'   desc='Whether or not to include linked transactions in the response. Set to either true or false.' default='true'/>");
            opInfo.Append("<input name='includelineitems'    desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
            // When qbxmlversion parses below 5.0, Exec sets pageSize to 0, so a positive value
            // here gives a single query.
            opInfo.Append("<input name='pagesize'            desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            // Exec pushes items only for these three values, each with its own test. Any other
            // outputitem pushes nothing.
            opInfo.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
            // Must be a count string from an earlier item, since Exec reads it back with
            // int.Parse.
            opInfo.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            opInfo.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
            //----------
            // Output parameters
            //----------
            opInfo.Append(OutSalesOrderInfo);
            opInfo.Append("</rsb:info>");
            return opInfo.ToString();
        }
    }
}
