/*
 * Runs a paged search for credit memos and pushes each counted ECreditMemo to the RSB context as
 * one output item. A first call stores a new EObjSearch in QBBase.connectionTable under
 * connectionguid, opens the connection, and sets customer, accounts-receivable, reference-number
 * and date filters through SearchTx. A later call with rows@next and the same live guid resumes
 * that stored search. Each item's rows@next token is the running record count, and the final
 * record gets an empty token. Records that do not match outputitem are skipped without producing
 * any item.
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

namespace MelmeTro.QbOps {
	/// <summary>
	/// Declares only Exec, Info and one static string, so SearchTx, PushCreditMemo and the
	/// connection helpers are inherited through CreditMemoBase.
	/// </summary>
	public class SearchCreditMemo : CreditMemoBase, RSBOperation
	{
		private static string sOpName = "searchcreditmemos";

		/// <summary>
		/// One page per call; the connectionTable entry and the echoed rows@next token carry the
		/// search from one call to the next.
		/// </summary>
		public void Exec(RSBContext ctx) {
			
			// Total of counted records over all pages; reloaded from rows@next on a continuation
			// so numbering does not restart.
			int curRecord = 0;
            string nextToken = ctx.GetInput("rows@next");
            string connectionGuid = ctx.GetInput("connectionguid");
			// Set in the catch and acted on in finally, so the connection is closed before the
			// wrapped error leaves the method.
			Exception exc = null;
			
			// Replaced by the stored object when a search is resumed; kept only when a new search
			// starts.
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
                        // Any exception from the parse becomes this message, and the outer catch
                        // wraps it again.
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }

                double qbXMLVersionDbl = ToDouble(qbxmlversion);              
                // Versions below 5.0 turn paging off by forcing pageSize to 0.
                if (qbXMLVersionDbl < 5.0 ) {
                    pageSize = 0;
                }

                // maxresults is only parsed here, so with paging off maxResults stays 0 and the
                // loops do not cap the count; SearchTx still receives the raw text.
                if (pageSize > 0) {
                    if (!StringHelper.IsNullOrEmpty(maxResultsInput))
                    {
                        maxResults = (int)RSBUtils.GetAsLong(maxResultsInput);
                    }
                    // For example, pagesize 20 with maxresults 0 or 50 calls SetMaxResults(20),
                    // while maxresults 5 leaves the limit unset here.
                    if (( maxResults <= 0 ) || ( maxResults > pageSize )) {
                        search.SetMaxResults(pageSize);
                    }
                }

                bool isStartSearch = true;
                // Both a token and a guid present in connectionTable are needed to continue; a
                // guid not in the table with no token starts a new search.
                if ((!StringHelper.IsNullOrEmpty(nextToken)) && (!StringHelper.IsNullOrEmpty(connectionGuid))
                    && (QBBase.connectionTable.ContainsKey(connectionGuid))) {
                        isStartSearch = false;
                }
                else {
                    if (!StringHelper.IsNullOrEmpty(nextToken)) {
                        // No stored search exists for the token, so nothing can be resumed.
                        throw new RSBException("500","Unable to retrieve next page of results from a closed connection.");
                    } else if ((!StringHelper.IsNullOrEmpty(connectionGuid)) && (QBBase.connectionTable.ContainsKey(connectionGuid))) {
                        // Stops a new search from being Put over an open one under the same guid.
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                    }
                }

                if (isStartSearch) {
                    // Stored before opening, so the entry exists even if OpenQBConnection throws;
                    // later pages read this object back.
                    QBBase.connectionTable.Put(connectionGuid,search);
				    OpenQBConnection(ctx,search,connectionGuid);


                    // 5 here, against 11 and 10 in the CCCharge and CCCredit searches.
                    int xmlName = 5;
                    search.SetStartIndex(xmlName);

                    string referenceNumber = ctx.GetInput("referencenumber");
                    string customerName = ctx.GetInput("customername");
                    string customerId = ctx.GetInput("customerid");
                    string arAccountName = ctx.GetInput("accountsreceivable");
                    string arAccountId = ctx.GetInput("accountsreceivableid");
                    // startdate/enddate are deprecated aliases, read first and then replaced by
                    // starttxndate/endtxndate when those are non-empty.
                    string startTxnDate = NormalizeDate(ctx.GetInput("startdate"));
                    string endTxnDate = NormalizeDate(ctx.GetInput("enddate"));

                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate"))) {
                        startTxnDate = NormalizeDate(ctx.GetInput("starttxndate"));
                    }
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate"))) {
                        endTxnDate = NormalizeDate(ctx.GetInput("endtxndate"));
                    }
                    string startModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
                    string endModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));

                    // Customer and accounts-receivable values take the positions that the card
                    // searches use for payee and account. Unlike those searches, no wildcard or
                    // paid-status setting follows.
                    SearchTx(ctx, search, referenceNumber, customerName, customerId, arAccountName, arAccountId, startTxnDate,endTxnDate,startModifiedDate,endModifiedDate,maxResultsInput);

                    LogSearch(ctx,search);
                    // The page-size rule is applied again after SearchTx and LogSearch, so when it
                    // applies the page size is the final limit before StopSearch.
                    if (pageSize > 0) {
                        if (( maxResults <= 0 ) || ( maxResults > pageSize )) {
                            search.SetMaxResults(pageSize);
                        }
                    }

                    search.StopSearch();
                    // Stops once a positive maxResults is reached; with maxResults 0 every item is
                    // visited.
                    for (int i = 0; ((maxResults <= 0) || (curRecord < maxResults)) && (i < search.GetSearchItemCount()); ++i) {
                        // A fresh ECreditMemo per result: SetConfig receives
                        // EnforceMaxLength=False, and SetXMLData receives GetResultName(i).
                        nsoftware.InQB.ECreditMemo creditMemo = new nsoftware.InQB.ECreditMemo();
                        creditMemo.SetConfig("EnforceMaxLength=False");
                        creditMemo.SetXMLData(search.GetResultName(i));
                        ctx.Clear();

                        // lineitem requires GetCreditLineCount() above 0, linkedtxn requires
                        // GetLinkedTxnCount() above 0, and transaction accepts every memo. A memo
                        // that fails the test is skipped with no token-only item, so a page with
                        // no matches pushes nothing.
                        if ((ctx.GetInput("outputitem").Equals("lineitem") && creditMemo.GetCreditLineCount() > 0) ||
                        (ctx.GetInput("outputitem").Equals("linkedtxn") && creditMemo.GetLinkedTxnCount() > 0) ||
                        ctx.GetInput("outputitem").Equals("transaction"))
				        {

					        ++curRecord;
                            // The record that reaches a positive maxResults, or any record pushed
                            // while GetResultCount() is 0, carries an empty token. Others carry
                            // their count, so maxresults 2 gives tokens 1 and empty.
                            if ((maxResults == curRecord) || search.GetResultCount() == 0) {
                                PushCreditMemo(ctx, creditMemo, "");
                            } else {
                                PushCreditMemo(ctx, creditMemo, String.Concat(curRecord));
                            }
				        }
                     }
                     // A maxResults of 0 means no limit, so only a nonzero maxResults that has
                     // been reached closes the connection here.
                     if ((maxResults != 0 && maxResults == curRecord) || search.GetResultCount() == 0)
                     {
                         CloseQBConnection(ctx,search,connectionGuid);
                     }
                     
                }
                else {                        
                    // Resumes the EObjSearch stored by the start branch under this guid.
                    search = (nsoftware.InQB.EObjSearch)QBBase.connectionTable[connectionGuid];
                    // pageSize comes from this request, so a follow-up must again send a positive
                    // pagesize and qbxmlversion 5.0 or higher; otherwise the stored search is
                    // closed unread.
                    if (pageSize > 0 && search.GetResultCount() > 0) {
                        if (maxResults > 0 && curRecord >= maxResults) {
                             CloseQBConnection(ctx,search,connectionGuid);
                        } else {
                            string curRecordStr = ctx.GetInput("rows@next");
                            // Continues counting from the last token, so maxResults limits the
                            // total over all pages. With maxresults 30 and pagesize 20, the second
                            // call starts at 20, pushes up to 10 more and ends at 30. A
                            // non-numeric token throws here.
                            curRecord = int.Parse(curRecordStr);
                            // ResetSearch is called on the stored search before its items are read
                            // again in the loop below.
                            search.ResetSearch();
                            for (int i = 0; ((maxResults <= 0) || (curRecord < maxResults)) && (i < search.GetSearchItemCount()); ++i) {
                                nsoftware.InQB.ECreditMemo creditMemo = new nsoftware.InQB.ECreditMemo();
                                creditMemo.SetConfig("EnforceMaxLength=False");
                                creditMemo.SetXMLData(search.GetResultName(i));
                                ctx.Clear();

                                if ((ctx.GetInput("outputitem").Equals("lineitem") && creditMemo.GetCreditLineCount() > 0) ||
                                (ctx.GetInput("outputitem").Equals("linkedtxn") && creditMemo.GetLinkedTxnCount() > 0) ||
                            ctx.GetInput("outputitem").Equals("transaction"))
					            {

						            ++curRecord;
                                    if ((maxResults == curRecord) || search.GetResultCount() == 0) {
                                        PushCreditMemo(ctx, creditMemo, "");
                                    } else {
                                        PushCreditMemo(ctx, creditMemo, String.Concat(curRecord));
                                    }
					            }   
                            }
                            // Ends the search when the cumulative count equals maxResults or
                            // GetResultCount() reports 0; otherwise it stays registered for
                            // another page.
                            if ((maxResults == curRecord) || search.GetResultCount() == 0)
                            {
                                CloseQBConnection(ctx,search,connectionGuid);
                            }
                        }
                    }
                    else {
                        // Paging is off for this request or GetResultCount() reports 0, so the
                        // stored search is closed.
                        CloseQBConnection(ctx,search,connectionGuid);
                    }

                }
			}
			catch (Exception e)
			{
				// Every error in the try block is captured here, including the RSBException and
				// pagesize cases.
				exc = e;
			}
			finally
			{
				if (exc != null)
				{
					// Uses the close overload without the guid, on whatever search refers to at
					// the moment of failure.
					CloseQBConnection(ctx,search);
					// Callers see only a ProviderException with the original message; the original
					// type is lost.
					throw new ProviderException(StringHelper.GetMessage(exc));
				}
			}
		}

		/// <summary>
		/// Appends, in order, the rsb:info opening tag, NS and QBBasic, the input elements and
		/// OutCreditMemoInfo, then closes the tag.
		/// </summary>
		public string Info() {
			InfoBuilder sbInfo = new InfoBuilder();
			sbInfo.Append("<rsb:info                        desc='Searches Credit Memos in QuickBooks by ref number, transaction dates, and/or customer name.'>");
			sbInfo.Append(NS);
			sbInfo.Append(QBBasic);
			sbInfo.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
			sbInfo.Append("<input name='referencenumber'          desc='The Credit Memo reference number.' />");
			sbInfo.Append("<input name='customername'       desc='Customer name Credit Memo(s) are recorded under.'/>");
			sbInfo.Append("<input name='customerid'         desc='Customer id Credit Memo(s) are recorded under.'/>");
			sbInfo.Append("<input name='accountsreceivable'         desc='A reference to the name of the Accounts Receivable account where the money received from this transaction will go.' /> ");
			sbInfo.Append("<input name='accountsreceivableid'       desc='A reference to the name of the Accounts Receivable account where the money received from this transaction will go.' /> ");
			sbInfo.Append("<input name='startdate'          desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
			sbInfo.Append("<input name='enddate'            desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
			sbInfo.Append("<input name='starttxndate'       desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
			sbInfo.Append("<input name='endtxndate'         desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
			sbInfo.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
			sbInfo.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
			sbInfo.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
			sbInfo.Append("<input name='includelinkedtxns'  desc='Whether or not to include linked transactions in the response. Set to either true or false.' default='true'/>");
			sbInfo.Append("<input name='includelineitems'   desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
			sbInfo.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
			// The outputitem values listed here are the three that Exec compares against.
			sbInfo.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
			sbInfo.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            sbInfo.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");

			sbInfo.Append(OutCreditMemoInfo);
			sbInfo.Append("</rsb:info>");
			return sbInfo.ToString();
		}
	}
}
