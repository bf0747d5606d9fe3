/*
 * Runs a paged search for CCCharge records and pushes each counted record to the RSB context as
 * one output item. Exec either starts a new search or resumes one. A new search registers a fresh
 * EObjSearch in the shared QBBase.connectionTable under the caller's connectionguid, opens the
 * connection, and applies filters through SearchTx and the paid-status settings. A search is
 * resumed when both rows@next and a connectionguid still in that table are supplied. Each pushed
 * item carries a rows@next token holding the running record count, and an empty token marks the
 * last record. The search is closed when maxresults is reached, when GetResultCount reports zero,
 * or on any error.
 */
using System;

using System.Web;
using System.Web.Util;
using System.Web.Hosting;
using System.Web.Configuration;
using System.Web.UI;
using System.Web.Management;
using System.Web.Profile;
using Microsoft.VisualBasic;
using System.Management;
using Microsoft.Win32;
using System.Windows.Forms;

using System.Linq;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class SearchCreditCardCharge : CCChargeBase, RSBOperation
    {
		/// <summary>
		/// One call serves one page. Between calls, state lives only in connectionTable and in the
		/// rows@next token the caller sends back, so a follow-up call needs both the token and the
		/// same connectionguid.
		/// </summary>
		public void Exec(RSBContext ctx)
        {
            
            // Running count of counted records across the whole search. On a continuation call it
            // is reloaded from rows@next before the loop, so numbering carries on instead of
            // restarting at 1.
            int curRecord = 0;
            string nextToken = ctx.GetInput("rows@next");
            string connectionGuid = ctx.GetInput("connectionguid");
			// Held here instead of rethrown from the catch, so the finally block can close the
			// connection before raising the wrapped error.
			Exception exc = null;
			
			// Created on every call but kept only when a new search starts; a continuation
			// replaces this reference with the object stored under connectionguid.
			nsoftware.InQB.EObjSearch search = new nsoftware.InQB.EObjSearch();

			try
			{
			    int maxResults = 0;
                int pageSize = 0;

                string qbxmlversion = ctx.GetInput("qbxmlversion");

                string maxResultsInput = ctx.GetInput("maxresults");

                string pageSizeStr = ctx.GetInput("pagesize");
                if (!StringHelper.IsNullOrEmpty(pageSizeStr))
                {
                    try
                    {
                        pageSize = (int)RSBUtils.GetAsLong(pageSizeStr);
                    }
                    catch (Exception e)
                    {
                        // Any exception from the parse is replaced by this message; the outer
                        // catch then closes the connection and wraps the message again.
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }

                double qbXMLVersionDbl = ToDouble(qbxmlversion);
                // Paging needs qbxmlversion 5.0 or higher: with a version of 4.0, pageSize is
                // forced to 0 whatever pagesize says, and the whole result comes back in one call.
                if (qbXMLVersionDbl < 5.0)
                {
                    pageSize = 0;
                }

                // maxresults is parsed only when paging is on. With pageSize 0, maxResults stays
                // 0, so the loops below apply no cap of their own and only SearchTx sees the raw
                // maxresults string.
                if (pageSize > 0)
                {
                    if (!StringHelper.IsNullOrEmpty(maxResultsInput))
                    {
                        maxResults = (int)RSBUtils.GetAsLong(maxResultsInput);
                    }
                    // The limit becomes the page size unless maxresults is a positive number no
                    // larger than it. For example, pageSize 50 with maxresults 200 or 0 calls
                    // SetMaxResults(50), while maxresults 20 leaves the limit alone.
                    if ((maxResults <= 0) || (maxResults > pageSize))
                    {
                        search.SetMaxResults(pageSize);
                    }
                }

                bool isStartSearch = true;
                // A call continues an earlier search only with a rows@next token plus a
                // connectionguid still in connectionTable. A guid missing from the table, sent
                // without a token, starts a fresh search under that guid.
                if ((!StringHelper.IsNullOrEmpty(nextToken)) && (!StringHelper.IsNullOrEmpty(connectionGuid))
                    && (QBBase.connectionTable.ContainsKey(connectionGuid)))
                {
                    isStartSearch = false;
                }
                else
                {
                    if (!StringHelper.IsNullOrEmpty(nextToken))
                    {
                        // A token without a live table entry means there is no stored search to
                        // resume.
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    }
                    else if ((!StringHelper.IsNullOrEmpty(connectionGuid)) && (QBBase.connectionTable.ContainsKey(connectionGuid)))
                    {
                        // Without this check, the start branch would Put a new search over the
                        // open one registered under the same guid.
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                    }
                }

                if (isStartSearch)
                {
                    // Stored before the connection is opened, so the entry exists even if
                    // OpenQBConnection throws. This stored object is what a later rows@next call
                    // retrieves.
                    QBBase.connectionTable.Put(connectionGuid, search);
                    OpenQBConnection(ctx, search, connectionGuid);

                    // The value given to SetStartIndex differs between these search operations: 11
                    // here, 10 in the CCCredit search and 5 in the credit memo search.
                    int xmlName = 11;
                    search.SetStartIndex(xmlName);

                    string referenceNumber = ctx.GetInput("referencenumber");
                    string payeeName = ctx.GetInput("payeename");
                    string payeeId = ctx.GetInput("payeeid");
                    string accountName = ctx.GetInput("accountname");
                    string accountId = ctx.GetInput("accountid");
              
      
                    // The deprecated startdate/enddate are read first and are then replaced by
                    // starttxndate/endtxndate whenever those are non-empty, so the newer names win
                    // when both are given.
                    string startTxnDate = NormalizeDate(ctx.GetInput("startdate"));
                    string endTxnDate = NormalizeDate(ctx.GetInput("enddate"));

                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate")))
                    {
                        startTxnDate = NormalizeDate(ctx.GetInput("starttxndate"));
                    }
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate")))
                    {
                        endTxnDate = NormalizeDate(ctx.GetInput("endtxndate"));
                    }

                    string startModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
                    string endModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));

      


                    // Every filter value, including empty ones and the unparsed maxresults string,
                    // goes to SearchTx. It runs after SetStartIndex and before the wildcard and
                    // paid-status settings below.
                    SearchTx(ctx, search, referenceNumber, payeeName, payeeId, accountName, accountId, startTxnDate, endTxnDate, startModifiedDate, endModifiedDate, maxResultsInput);

                    search.SetWholeWord(false);

                    // paidstatus is lowercased, so PAID and paid both match. Any other value,
                    // including an empty one, leaves filter depth 0.
                    string paidStatusInput = ctx.GetInput("paidstatus").ToLower();            
                    search.SetFilterDepth(0);
                    // Mapping: all gives 1, paid gives 2, unpaid gives 3.
                    if (paidStatusInput.Equals("all"))
                    {

                        search.SetFilterDepth(1);
                    }
                    else if (paidStatusInput.Equals("paid"))
                    {

                        search.SetFilterDepth(2);
                    }
                    else if (paidStatusInput.Equals("unpaid"))
                    {

                        search.SetFilterDepth(3);
                    }
                    else
                    {
                        search.SetFilterDepth(0);
                    }

                    // When ispaid is given it overrides paidstatus: true, t or 1 selects depth 2
                    // like paid, and false, f or 0 selects depth 3 like unpaid. The comparison is
                    // case-sensitive, so True matches neither and paidstatus stays in effect.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("ispaid")))
                    {
                        string paidInput = ctx.GetInput("ispaid"); 
                        if (paidInput.Equals("true") || paidInput.Equals("t") || paidInput.Equals("1")) {

                            search.SetFilterDepth(2);
                        }
                        else if (paidInput.Equals("false") || paidInput.Equals("f") || paidInput.Equals("0"))
                        {

                            search.SetFilterDepth(3);
                        }
                    }


                    LogSearch(ctx, search);
                    // The page-size rule is applied again after SearchTx and logging, so when it
                    // applies the page size is the last limit set before StopSearch.
                    if (pageSize > 0)
                    {
                        if ((maxResults <= 0) || (maxResults > pageSize))
                        {
                            search.SetMaxResults(pageSize);
                        }
                    }


                    // StopSearch is the last call on the search before the loop reads
                    // GetSearchItemCount and GetResultName from it.
                    search.StopSearch();
                    // Walks every returned item unless a positive maxResults is reached first;
                    // maxResults 0 means no cap in this loop.
                    for (int i = 0; ((maxResults <= 0) || (curRecord < maxResults)) && (i < search.GetSearchItemCount()); ++i)
                    {
                        // Each result gets a fresh ECCCharge. ComputeCheckDigit receives the
                        // EnforceMaxLength=False string, and SetTrailerText receives the value of
                        // GetResultName(i).
                        nsoftware.InQB.ECCCharge cccharge = new nsoftware.InQB.ECCCharge();
                        cccharge.ComputeCheckDigit("EnforceMaxLength=False");
                        cccharge.SetTrailerText(search.GetResultName(i));
                        ctx.Clear();

                        // outputitem decides which records are counted: lineitem needs
                        // GetRecordCount() above 0, expenseitem needs GetItemCount() above 0, and
                        // transaction takes every record. Any other value never matches.
                        if ((ctx.GetInput("outputitem").Equals("lineitem") && cccharge.GetRecordCount() > 0) ||
                        (ctx.GetInput("outputitem").Equals("expenseitem") && cccharge.GetItemCount() > 0) ||
                        ctx.GetInput("outputitem").Equals("transaction"))
                        {

                            ++curRecord;
                            // The record that reaches a positive maxResults, or any record pushed
                            // while GetResultCount() is 0, gets an empty token marking the end.
                            // Other records get the running count, so maxresults 3 yields tokens
                            // 1, 2 and empty.
                            if ((maxResults == curRecord) || search.GetResultCount() == 0)
                            {
                                PushCCCharge(ctx, cccharge, "");
                            }
                            else
                            {
                                PushCCCharge(ctx, cccharge, String.Concat(curRecord));
                            }
                        }
                        else if (search.GetResultCount() > 0)
                        {
                            // A record that is not counted still produces an item carrying only
                            // the current count as rows@next while results remain, so the caller
                            // keeps a resume point even on a page where nothing matched.
                            ctx.SetOutput("rows@next", String.Concat(curRecord));
                            ctx.PushItem();
                        }

                    }
                    // The maxResults != 0 guard matters when no cap is set and nothing was
                    // counted: curRecord 0 would otherwise equal maxResults 0 and close an
                    // unfinished search. If neither condition holds, the search stays registered
                    // for the next rows@next call.
                    if ((maxResults == curRecord && maxResults != 0) || search.GetResultCount() == 0)
                    {
                        CloseQBConnection(ctx, search, connectionGuid);
                    }

                }
                else
                {
                    // Picks up the object stored when the search began; the start branches in this
                    // document store EObjSearch instances under the guid.
                    search = (nsoftware.InQB.EObjSearch)QBBase.connectionTable[connectionGuid];
                    // pageSize comes from this request's own pagesize and qbxmlversion, so a
                    // follow-up call must again send pagesize above 0 with version 5.0 or higher,
                    // or the else branch simply closes the stored search.
                    if (pageSize > 0 && search.GetResultCount() > 0)
                    {
                        if (maxResults > 0 && curRecord >= maxResults)
                        {
                            CloseQBConnection(ctx, search, connectionGuid);
                        }
                        else
                        {
                            string curRecordStr = ctx.GetInput("rows@next");
                            // The token is the count from the previous page's last item, so
                            // maxResults caps the total across pages. For example, maxresults 25
                            // with pagesize 10 resumes from token 20, pushes records 21 to 25 and
                            // ends. A non-numeric token makes int.Parse throw, which the catch
                            // below handles.
                            curRecord = int.Parse(curRecordStr);
                            // ResetSearch is called on the stored search before its items are read
                            // again; the loop that follows repeats the first-page logic.
                            search.ResetSearch();
                            for (int i = 0; ((maxResults <= 0) || (curRecord < maxResults)) && (i < search.GetSearchItemCount()); ++i)
                            {
                                nsoftware.InQB.ECCCharge cccharge = new nsoftware.InQB.ECCCharge();
                                cccharge.ComputeCheckDigit("EnforceMaxLength=False");
                                cccharge.SetTrailerText(search.GetResultName(i));
                                ctx.Clear();

                                if ((ctx.GetInput("outputitem").Equals("lineitem") && cccharge.GetRecordCount() > 0) ||
                                (ctx.GetInput("outputitem").Equals("expenseitem") && cccharge.GetItemCount() > 0) ||
                                ctx.GetInput("outputitem").Equals("transaction"))
                                {

                                    ++curRecord;
                                    if ((maxResults == curRecord) || search.GetResultCount() == 0)
                                    {
                                        PushCCCharge(ctx, cccharge, "");
                                    }
                                    else
                                    {
                                        PushCCCharge(ctx, cccharge, String.Concat(curRecord));
                                    }
                                }
                                else if (search.GetResultCount() > 0)
                                {
                                    ctx.SetOutput("rows@next", String.Concat(curRecord));
                                    ctx.PushItem();
                                }

                            }
                            if ((maxResults == curRecord && maxResults != 0) || search.GetResultCount() == 0)
                            {
                                CloseQBConnection(ctx, search, connectionGuid);
                            }
                        }
                    }
                    else
                    {
                        // Reached when paging is off for this request or GetResultCount() reports
                        // 0; nothing more is read and the stored search is closed.
                        CloseQBConnection(ctx, search, connectionGuid);
                    }

                }
					
			}
			catch (Exception e)
			{
				// Every failure above ends here, including the RSBException and pagesize messages.
				exc = e;
			}
			finally
			{
				if (exc != null)
				{
					// Uses the overload without the guid, on whichever object search refers to at
					// that point: the stored one if the failure came after it was fetched.
					CloseQBConnection(ctx, search);
				    // The original exception type is dropped; callers see a ProviderException
				    // carrying only its message.
				    throw new ProviderException(StringHelper.GetMessage(exc));
				}
			}
		}

        /// <summary>
        /// Builds the operation description in append order: the rsb:info opening tag, the NS and
        /// QBBasic fragments, one input element per parameter, then OutCCChargeInfo and the closing
        /// tag.
        /// </summary>
        public string Info()
        {
            InfoBuilder sbInfo = new InfoBuilder();
            sbInfo.Append("<rsb:info                        desc='Searches CCCharges in QuickBooks by ref number, transaction dates, paid status, account name, and/or payee name.'>");
            sbInfo.Append(NS);
            sbInfo.Append(QBBasic);

            sbInfo.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            sbInfo.Append("<input name='referencenumber'    desc='The CCCharge reference number.' />");
            sbInfo.Append("<input name='payeename'          desc='Reference to entity from whom merchandise was purchased.'/>");
            sbInfo.Append("<input name='payeeid'            desc='Reference to entity from whom merchandise was purchased.'/>");

            sbInfo.Append("<input name='accountname'        desc='Reference to the Account name.'/>");
            sbInfo.Append("<input name='accountid'          desc='Reference to the Account id.'/>");

            sbInfo.Append("<input name='startdate'          desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
            sbInfo.Append("<input name='enddate'            desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
            sbInfo.Append("<input name='starttxndate'       desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
            sbInfo.Append("<input name='endtxndate'         desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
            sbInfo.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
            sbInfo.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
            sbInfo.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
            sbInfo.Append("<input name='paidstatus'         desc='Limits the search to paid or unpaid transactions only. Possible values to be entered: ALL, PAID, UNPAID.' default = 'ALL'/>");
            sbInfo.Append("<input name='ispaid'              desc='Alternative method of specifying the paid status. Insert true, t, 1, false, f, or 0.'/>");
            sbInfo.Append("<input name='includelineitems'   desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");

            // This text matches Exec's rule that a qbxmlversion below 5.0 forces pageSize to 0.
            sbInfo.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");

            sbInfo.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem'/>");


            // rows@next and connectionguid are the two values a caller returns from one page to
            // request the next.
            sbInfo.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            sbInfo.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");

            sbInfo.Append(OutCCChargeInfo);
            sbInfo.Append("</rsb:info>");
            return sbInfo.ToString();
        }
    }
}
