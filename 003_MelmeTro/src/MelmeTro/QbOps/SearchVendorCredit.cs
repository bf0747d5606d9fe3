/*
 * Searches vendor credits in QuickBooks, filtered by reference number, vendor, payables account,
 * transaction and modified dates, and paid status. It pushes one output row per matching credit,
 * or per credit that has the requested kind of sub-item. Paging follows the same scheme as the
 * vendor search. The first call stores the EObjSearch in connectionTable under the connectionguid
 * input and leaves it open. Later calls send the guid with the rows@next token, which lets them
 * reuse the stored search and resume the row count. The search is closed when the cap is hit, when
 * no results remain, or on error.
 */
using System;
using System.Text;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class SearchVendorCredit : VendorCreditBase, RSBOperation
    {
        public void Exec(RSBContext ctx)
        {
            // Running row count. It is restored from rows@next on a continuation call and handed
            // to PushVendorCredit as the next token.
            int numRowsFetched = 0;
            String nextRows = (String)ctx.GetInput("rows@next");

            String connGuid = ctx.GetInput(QBinput.connectionguid);
            Exception ex = null;

            // A new search is created for each call. It is the one stored on a full search and is
            // replaced by the stored one on a continuation.
            nsoftware.InQB.EObjSearch search = new nsoftware.InQB.EObjSearch();

            // iMax is the maxresults cap and iMaxResults the page size; 0 in either means no cap
            // or no paging.
            int iMax = 0;
            int iMaxResults = 0;

            try
            {
                string qbXml = ctx.GetInput("qbxmlversion");
                string sMax = ctx.GetInput("maxresults");
                string pageSize = ctx.GetInput("pagesize");
                
                if (!String.IsNullOrEmpty(pageSize))
                {
                    try
                    {
                        // A value that fails to parse gets this message, and the outer catch
                        // rethrows it as a ProviderException.
                        iMaxResults = (int)RSBUtils.GetAsLong(pageSize);
                    }
                    catch (Exception e)
                    {
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }

                double qbxmlVersion = ToDouble(qbXml);

                // If the QuickBooks version is lower than 5.0, we can't ask it for multiple pages of results.
                // If we did, it would return all the results (disregarding the paging parameter).
                if (qbxmlVersion < 5.0)
                {
                    iMaxResults = 0;
                }
                
                if (iMaxResults > 0)
                {
                    // maxresults is parsed only in paged mode, so without a page size iMax stays 0
                    // and the loop never stops early on it; sMax is still handed to SearchTx.
                    if (String.IsNullOrEmpty(sMax) == false)
                    {
                        iMax = (int)RSBUtils.GetAsLong(sMax);
                    }
                    // For example, pagesize 50 with maxresults 20 fits in one page and leaves the
                    // search unpaged, while maxresults 100 or none sets pages of 50.
                    if (!(iMax > 0 && iMax <= iMaxResults))
                    {
                        search.SetMaxResults(iMaxResults);
                    }
                }


                // If the next@rows input isn't there or isn't valid, perform input validation. Otherwise skip it.
                bool performFullSearch = true;

                // A continuation requires a token, a guid, and that guid still held in
                // connectionTable from an earlier call whose search is still open.
                if (!String.IsNullOrEmpty(nextRows) && !String.IsNullOrEmpty(connGuid) && connectionTable.ContainsKey(connGuid) == true)
                {
                    performFullSearch = false;
                }
                else
                {
                    if (!String.IsNullOrEmpty(nextRows))
                    {
                        // A token was sent, but its guid is missing or no longer in the table, as
                        // after the final page closed the search.
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    }
                    
                    if (!String.IsNullOrEmpty(connGuid) && connectionTable.ContainsKey(connGuid))
                    {
                        // nextRows is empty here, so this rejects a guid that is still in the
                        // table but was sent without a token.
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                    }
                }

                //If the next@rows doesn't exist or isn't valid, run a full search.
                if(performFullSearch)
                {
                    // The search is stored before the connection opens so that a later call with
                    // this guid and a rows@next token can resume it.
                    connectionTable.Put(connGuid, search);

                    OpenQBConnection(ctx, search, connGuid);

                    search.SetStartIndex(6);

                    String refNum = ctx.GetInput(QBinput.referencenumber);
                    String vendorName = ctx.GetInput(QBinput.vendorname);
                    String vendorId = ctx.GetInput(QBinput.vendorid);
                    String ap = ctx.GetInput(QBinput.accountspayable);
                    String apId = ctx.GetInput(QBinput.accountspayableid);
                              
                    // startdate and enddate act as defaults for the transaction dates. Non-empty
                    // starttxndate and endtxndate override them.
                    String startTxnDate = NormalizeDate(ctx.GetInput(QBinput.startdate));
                    String endTxnDate = NormalizeDate(ctx.GetInput(QBinput.enddate));

                    if (!String.IsNullOrEmpty(ctx.GetInput(QBinput.starttxndate)))
                        startTxnDate = NormalizeDate(ctx.GetInput(QBinput.starttxndate));
                    if (!String.IsNullOrEmpty(ctx.GetInput(QBinput.endtxndate)))
                        endTxnDate = NormalizeDate(ctx.GetInput(QBinput.endtxndate));

                    // The modified-date bounds are normalized as date-times through the
                    // context-aware overload, unlike the transaction dates, which use
                    // NormalizeDate.
                    String startModDate = NormalizeDateTime(ctx, ctx.GetInput(QBinput.startmodifieddate));
                    String endModDate = NormalizeDateTime(ctx, ctx.GetInput(QBinput.endmodifieddate));

                    // SearchTx applies the reference, vendor, account and date filters and
                    // receives the raw maxresults text.
                    SearchTx(ctx, search, refNum, vendorName, vendorId, ap, apId, startTxnDate, endTxnDate, startModDate, endModDate, sMax);

                    // The input is lowercased, so the match ignores case. ALL maps to 1, PAID to 2
                    // and UNPAID to 3, and any other value falls through to 0.
                    String paidStatus = ctx.GetInput(QBinput.paidstatus).ToLower();

                    if (paidStatus.Equals("all"))
                        search.SetFilterDepth(1);
                    else if (paidStatus.Equals("paid"))
                        search.SetFilterDepth(2);
                    else if (paidStatus.Equals("unpaid"))
                        search.SetFilterDepth(3);
                    else
                        search.SetFilterDepth(0);

                    LogSearch(ctx, search);

                    if (iMaxResults > 0)
                    {
                        if (!(iMax > 0 && iMax <= iMaxResults))
                        {
                            search.SetMaxResults(iMaxResults);
                        }
                    }
                    // The query ends here, and its results are read from search in the loop below.
                    search.StopSearch();
                }
                else
                {

                    // The search left open by the earlier call replaces the one created at the top
                    // of Exec.
                    search = (nsoftware.InQB.EObjSearch)connectionTable[connGuid];

                    //Perform this check because if there are 0 rows returned from a search, the if loop will break and we should continue to handle it otherwise.
                    if (iMaxResults > 0 && search.GetResultCount() > 0)
                    {
                        // If we've reached the max results set by the user, close and return.
                        if (iMax > 0 && numRowsFetched >= iMax)
                        {
                            CloseQBConnection(ctx, search, connGuid);
                            return;
                        }
                        
                        string rowsNext = ctx.GetInput("rows@next");
                        // Row numbering resumes from the token, which is the count the previous
                        // call reached. A non-integer token throws and is reported by the outer
                        // catch.
                        numRowsFetched = Int32.Parse(rowsNext);
                        search.ResetSearch();
                    }
                    else
                    {
                        // With paging off or no results remaining, the stored search is closed and
                        // nothing is pushed.
                        CloseQBConnection(ctx, search, connGuid);
                        return;
                    }
                }
                
                //Go through the results, add each result separately.
                for (int i = 0; i < search.GetSearchItemCount(); i++)
                {
                    //If MaxResults is defined and is less than the value currently added, stop processing results.
                    if (iMax > 0 && numRowsFetched >= iMax)
                    {
                        // This break is reachable only when a maxresults cap was parsed, which
                        // happens only in paged mode.
                        break;
                    }
                    
                    // Each result's XML is loaded into its own EVendorCredit with length
                    // enforcement off.
                    nsoftware.InQB.EVendorCredit vc = new nsoftware.InQB.EVendorCredit();
                    vc.Config("EnforceMaxLength=False");
                    vc.SetXmlResponse(search.GetResultName(i));

                    // Cleared before each result so that the outputs set for this result are the
                    // ones pushed.
                    ctx.Clear();

                    // A credit counts as a row only if the chosen outputitem has content: line
                    // items, expense items or linked transactions must be present, while
                    // transaction always counts. Any other outputitem value counts nothing.
                    if ((ctx.GetInput("outputitem").Equals("lineitem") && vc.GetLineItemCount() > 0) ||
                        (ctx.GetInput("outputitem").Equals("expenseitem") && vc.GetItemCount() > 0) ||
                        (ctx.GetInput("outputitem").Equals("linkedtxn") && vc.GetLinkedTxnCount() > 0) ||
                        ctx.GetInput("outputitem").Equals("transaction"))
                    {
                        numRowsFetched++;

                        //Only set the next@rows column if there are more rows remaining.
                        if (numRowsFetched != iMax && search.GetResultCount() != 0)
                        {
                            // The running count becomes the next token only while the cap is not
                            // yet reached and results remain.
                            PushVendorCredit(ctx, vc, "" + numRowsFetched);
                        }
                        else
                        {
                            // An empty token marks the last row, either because the cap was
                            // reached or because the search reports no results left.
                            PushVendorCredit(ctx, vc, "");
                        }
                    }
                    else if (search.GetResultCount() > 0)
                    {
                        // A credit with none of the requested items pushes a row holding only
                        // rows@next, as long as results remain, so the caller still gets a token
                        // even when this page yields no counted rows.
                        ctx.SetOutput("rows@next", "" + numRowsFetched);
                        ctx.PushItem();
                    }
                }

                //Close the connection if all rows have been retrieved.
                if ((numRowsFetched == iMax && iMax != 0) || search.GetResultCount() == 0)
                {
                    CloseQBConnection(ctx, search, connGuid);
                }

            }
            catch (Exception e)
            {
                // Held so the finally block can close the search and rethrow the error as a
                // ProviderException with its message.
                ex = e;
            }
            finally
            {
                if (ex != null)
                {
                    CloseQBConnection(ctx, search);
                    throw new ProviderException(StringHelper.GetMessage(ex));
                }
            }
        }

        

        /// <summary>
        /// Builds the XML description of the inputs and outputs, adding the shared credit, expense
        /// line, item line and linked-transaction output fragments.
        /// </summary>
        public String Info()
        {
            StringBuilder info = new StringBuilder();

            info.Append("<rsb:info                   desc='Searches VendorCredit in QuickBooks by ref number, transaction dates, paid status, account name, and/or customer name.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            info.Append("<input name='referencenumber'            desc='The VendorCredit reference number.' />");
            info.Append("<input name='vendorname'           desc='Vendor name of VendorCredit are recorded under.'/>");
            info.Append("<input name='vendorid'             desc='Vendor id of VendorCredit are recorded under.'/>");
            info.Append("<input name='startdate'            desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
            info.Append("<input name='enddate'              desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
            info.Append("<input name='starttxndate'         desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
            info.Append("<input name='endtxndate'           desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
            info.Append("<input name='startmodifieddate'    desc='Earliest modified datetime to search for.'/>");
            info.Append("<input name='endmodifieddate'      desc='Latest modified datetime to search for.'/>");
            info.Append("<input name='maxresults'           desc='Maximum number of results to be returned from this search.'/>");
            info.Append("<input name='paidstatus'           desc='Limits the search to paid or unpaid transactions only. Possible values to be entered: ALL, PAID, UNPAID.' default = 'ALL'/>");
            info.Append("<input name='accountspayable'              desc='The Accounts Payable account where the money received from the transaction will go.' />");
            info.Append("<input name='accountspayableid'            desc='The Accounts Payable account where the money received from the transaction will go.' />");
            info.Append("<input name='includelinkedtxns'    desc='Whether or not to include linked transactions in the response. Set to either true or false.' default='true'/>");
            info.Append("<input name='includelineitems'     desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
            info.Append("<input name='pagesize'             desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            info.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem,linkedtxn'/>");
            info.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            info.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
            info.Append(OutVendorCreditInfo);
            info.Append(OutExpenseLineInfo);
            info.Append(OutItemLineInfo);
            info.Append(OutLinkedTxnInfo);
            info.Append("</rsb:info>");
            return info.ToString();
        }



    }

}
