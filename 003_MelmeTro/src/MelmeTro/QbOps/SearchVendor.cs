/*
 * Runs a vendor search against QuickBooks and pushes one output row per vendor. The search is
 * either a single exact-name lookup or a search that can be fetched in pages. On the first call of
 * a paged search, the EObjSearch is stored in connectionTable under the connectionguid input and
 * left open. Each later call sends that guid plus the rows@next token it received; the stored
 * search is then reset and counting resumes from the token. The search is closed when the row cap
 * is reached, when it reports no results left, or on any error. Info describes the inputs and
 * outputs that Exec uses.
 */
using System;
using System.Text;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class SearchVendor : VendorBase, RSBOperation
    {
        public void Exec(RSBContext ctx)
        {
            // Running count of rows pushed. On a continuation call it is reset from the rows@next
            // token, and its value is what gets written back as the next token.
            int numRowsFetched = 0;
            String nextRows = (String)ctx.GetInput("rows@next");

            String connGuid = ctx.GetInput(QBinput.connectionguid);
            Exception ex = null;

            // A new search is created on every call. On a full search this instance is the one
            // stored under the guid; on a continuation it is replaced by the stored search.
            nsoftware.InQB.EObjSearch search = new nsoftware.InQB.EObjSearch();

            // iMax holds the maxresults cap and iMaxResults the page size; both stay 0 when unset,
            // and 0 means no cap or no paging.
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
                        // A value that fails to parse is reported with this message. The
                        // ProviderException is itself caught by the outer catch and rethrown
                        // carrying its message.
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
                    // maxresults is parsed only when paging is on. Without a page size iMax stays
                    // 0 and the loop below never stops early on it, though sMax still reaches
                    // SearchEntities as text.
                    if (String.IsNullOrEmpty(sMax) == false)
                    {
                        iMax = (int)RSBUtils.GetAsLong(sMax);
                    }
                    // The page size is applied only when the cap does not already fit in one page.
                    // With pagesize 50, maxresults 20 leaves the search unpaged, while maxresults
                    // 100 or no maxresults sets pages of 50.
                    if (!(iMax > 0 && iMax <= iMaxResults))
                    {
                        search.SetMaxResults(iMaxResults);
                    }
                }


                // If the next@rows input isn't there or isn't valid, perform input validation. Otherwise skip it.
                bool performFullSearch = true;

                // A continuation needs all three: a token, a guid, and that guid still present in
                // connectionTable from an earlier call whose search has not been closed.
                if (!String.IsNullOrEmpty(nextRows) && !String.IsNullOrEmpty(connGuid) && connectionTable.ContainsKey(connGuid) == true)
                {
                    performFullSearch = false;
                }
                else
                {
                    if (!String.IsNullOrEmpty(nextRows))
                    {
                        // Reached when a token is sent but its guid is missing or no longer in the
                        // table, for example after the last page closed the search.
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    }
                    
                    if (!String.IsNullOrEmpty(connGuid) && connectionTable.ContainsKey(connGuid))
                    {
                        // nextRows is empty at this point, so this fires when a guid that is
                        // already in the table is sent without a token.
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                    }
                }

                //If the next@rows doesn't exist or isn't valid, run a full search.
                if(performFullSearch)
                {
                    nsoftware.InQB.EVendor ev = new nsoftware.InQB.EVendor();

                    string nameMatch = ctx.GetInput(QBinput.namematchtype);
                    // An EXACT match does one lookup by full name through its own EVendor object.
                    // It then returns without paging and without touching connectionTable.
                    if (nameMatch.Equals("EXACT"))
                    {
                        String name = ctx.GetInput(QBinput.name);

                        if (String.IsNullOrEmpty(name))
                            throw new ProviderException("Please enter the vendor's fullname to search for in QuickBooks.");
                        else
                        {
                            try
                            {
                                OpenQBConnection(ctx, ev);
                                ev.SetFullName(name);
                                PushVendor(ctx, ev);
                            }
                            catch (Exception e)
                            {
                                // A not-found result is swallowed, so the call ends with no rows
                                // instead of an error; every other failure is rethrown.
                                if (!NotFound(e))
                                    throw new ProviderException(e);
                            }
                            finally
                            {
                                // Closes the EVendor connection on every outcome of the lookup,
                                // including the swallowed not-found case.
                                CloseQBConnection(ctx, ev);
                            }
                        }

                        // Returning from inside the outer try leaves ex null, so the outer finally
                        // neither closes the search nor throws.
                        return;
                    }

                    // The search is registered under the guid before the connection opens. Later
                    // calls that carry this guid and a rows@next token look it up here.
                    connectionTable.Put(connGuid, search);

                    OpenQBConnection(ctx, search, connGuid);

                    search.SetStartIndex(1);

                    // startdate and enddate are only defaults. Non-empty startmodifieddate and
                    // endmodifieddate replace them, and both pairs are normalized the same way.
                    String startDate = NormalizeDateTime(ctx.GetInput(QBinput.startdate));
                    String endDate = NormalizeDateTime(ctx.GetInput(QBinput.enddate));

                    if (!String.IsNullOrEmpty(ctx.GetInput(QBinput.startmodifieddate)))
                        startDate = NormalizeDateTime(ctx.GetInput(QBinput.startmodifieddate));
                    if (!String.IsNullOrEmpty(ctx.GetInput(QBinput.endmodifieddate)))
                        endDate = NormalizeDateTime(ctx.GetInput(QBinput.endmodifieddate));

                    String minBalance = ctx.GetInput("minbalance");
                    String maxBalance = ctx.GetInput("maxbalance");

                    // The balance bounds are applied only when given: maxbalance is passed to
                    // SetFilterGroup and minbalance to SetFilterNote.
                    if (!String.IsNullOrEmpty(maxBalance))
                        search.SetFilterGroup(maxBalance);

                    if (!String.IsNullOrEmpty(minBalance))
                        search.SetFilterNote(minBalance);

                    // SearchEntities gets the chosen date range and the raw maxresults text.
                    // LogSearch runs after it, and the results are then read from search in the
                    // loop below.
                    SearchEntities(ctx, search, startDate, endDate, sMax);

                    LogSearch(ctx, search);

                    if (iMaxResults > 0)
                    {
                        if (!(iMax > 0 && iMax <= iMaxResults))
                        {
                            search.SetMaxResults(iMaxResults);
                        }
                    }
                    search.StopSearch();
                }
                else
                {

                    // The search stored by the earlier call under this guid replaces the one
                    // created at the top of Exec.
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
                        // The token is the row count reached by the previous call, so numbering
                        // continues from it; a first page of 50 rows sends rows@next=50. A token
                        // that is not an integer throws, and the outer catch reports it.
                        numRowsFetched = Int32.Parse(rowsNext);
                        search.ResetSearch();
                    }
                    else
                    {
                        // With paging off or no results left there is nothing more to fetch, so
                        // the stored search is closed and no rows are pushed.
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
                        // This break can be reached only when a maxresults cap was parsed, which
                        // happens only in paged mode.
                        break;
                    }
                    
                    // Each result's XML is loaded into a fresh EVendor with length enforcement
                    // off, so PushVendor reads the fields of that row alone.
                    nsoftware.InQB.EVendor ev = new nsoftware.InQB.EVendor(); 
                    ev.Config("EnforceMaxLength=False");
                    ev.SetXmlResponse(search.GetResultName(i));

                    // The context is cleared before each row, so whatever this row sets, rows@next
                    // included, is what PushVendor pushes.
                    ctx.Clear();
                    
                    numRowsFetched++;

                     //Only set the next@rows column if there are more rows remaining.
                    if (numRowsFetched != iMax && search.GetResultCount() != 0)
                    {
                        // The token is the running count. With iMax 0, rows carry rows@next as
                        // long as the search reports results left. With maxresults 3, the third
                        // row omits it.
                        ctx.SetOutput("rows@next", "" + numRowsFetched);
                    }

                    PushVendor(ctx, ev);
                }

                //Close the connection if all rows have been retrieved.
                if (numRowsFetched == iMax || search.GetResultCount() == 0)
                {
                    // With no cap iMax is 0, so this closes the search when it reports no results
                    // left, or when no row at all was fetched.
                    CloseQBConnection(ctx, search, connGuid);
                }

            }
            catch (Exception e)
            {
                // The exception is held so the finally block can close the search and rethrow it
                // as a ProviderException carrying only its message.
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
        /// Builds the operation's description as an XML fragment. It holds the shared NS and
        /// QBBasic pieces, one input element per option, and the shared vendor output description.
        /// </summary>
        public String Info()
        {
            StringBuilder info = new StringBuilder();

            info.Append("<rsb:info                desc='Searches Vendors in QuickBooks by name.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append("<input name='name'                desc='Vendor name. This can be entered in the following formats: namestartswith*, *nameendswith, or just namecontains.'/>");
            info.Append("<input name='namematchtype'       desc='Type of match to perform on name.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            info.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
            info.Append("<input name='activestatus'       desc='Whether or not the vendor is active in the company file.' values='ALL, ACTIVE, INACTIVE, NA' default='ACTIVE' />");
            info.Append("<input name='isactive'            desc='Alternative method of specifying the active status. Insert true, t, 1, false, f, or 0.'/>");
            info.Append("<input name='startdate'          desc='An alias for startmodifieddate. This input is deprecated and will be removed in the next version.'/>");
            info.Append("<input name='enddate'            desc='An alias for endmodifieddate. This input is deprecated and will be removed in the next version.'/>");
            info.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
            info.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
            info.Append("<input name='minbalance'         desc='A minimum balance which returned records should have. Limits the search to records with balances greater than or equal to MinBalance.'/>");
            info.Append("<input name='maxbalance'         desc='A maximum balance which returned records should have. Limits the search to records with balances less than or equal to MaxBalance.'/>");
            info.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            info.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            info.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
            info.Append(OutVendorInfo);
            info.Append("</rsb:info>");
            return info.ToString();
        }



    }

}
