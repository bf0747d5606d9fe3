/*
 * Runs a paged search for CCCredit records and pushes each counted record to the RSB context as
 * one output item. On a fresh call, Exec registers a new EObjSearch in the shared
 * QBBase.connectionTable under connectionguid, opens the connection, and sets criteria through
 * SearchTx plus the paid-status settings. When rows@next arrives with a guid still in the table,
 * Exec resumes the stored search. Items carry the running record count as their rows@next token,
 * with an empty token on the final record. The search is closed once maxresults is reached, when
 * GetResultCount reports zero, or on any error.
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
    /// <summary>
    /// Only Exec and Info are declared here, so SearchTx, PushCCCredit, OpenQBConnection,
    /// CloseQBConnection, NormalizeDate and the other unqualified helpers are inherited through
    /// CCCreditBase.
    /// </summary>
    public class SearchCreditCardCredit : CCCreditBase, RSBOperation
    {
		/// <summary>
		/// Each call returns one page. Continuity between calls depends on the connectionTable
		/// entry and the rows@next token the caller echoes back with the same connectionguid.
		/// </summary>
		public void Exec(RSBContext ctx)
        {
            
            // Counts counted records over the whole search. A continuation reloads it from
            // rows@next, so record numbers continue from the previous page.
            int curRecord = 0;
            string nextToken = ctx.GetInput("rows@next");
            string connectionGuid = ctx.GetInput("connectionguid");
			// Kept instead of rethrown at once, so the finally block can close the connection
			// before the wrapped error is raised.
			Exception exc = null;
			
			// Used only when a new search starts; on a continuation the stored search under
			// connectionguid replaces it.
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
                        // Whatever the parse throws is replaced by this message, which the outer
                        // catch wraps again after closing the connection.
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }

                double qbXMLVersionDbl = ToDouble(qbxmlversion);
                // A qbxmlversion below 5.0, such as 4.0, forces pageSize to 0, so every result is
                // read in a single call.
                if (qbXMLVersionDbl < 5.0)
                {
                    pageSize = 0;
                }

                // maxresults is parsed only while paging is on. Otherwise maxResults stays 0, the
                // loops below apply no cap, and only SearchTx receives the raw maxresults text.
                if (pageSize > 0)
                {
                    if (!StringHelper.IsNullOrEmpty(maxResultsInput))
                    {
                        maxResults = (int)RSBUtils.GetAsLong(maxResultsInput);
                    }
                    // The page size becomes the limit unless maxresults is positive and no larger
                    // than it. For example, pagesize 25 with maxresults 100 calls
                    // SetMaxResults(25); with maxresults 10 the limit is left unset here.
                    if ((maxResults <= 0) || (maxResults > pageSize))
                    {
                        search.SetMaxResults(pageSize);
                    }
                }

                bool isStartSearch = true;
                // Continuation needs both a token and a connectionguid still present in
                // connectionTable. A guid absent from the table, sent without a token, starts a
                // new search under that guid.
                if ((!StringHelper.IsNullOrEmpty(nextToken)) && (!StringHelper.IsNullOrEmpty(connectionGuid))
                    && (QBBase.connectionTable.ContainsKey(connectionGuid)))
                {
                    isStartSearch = false;
                }
                else
                {
                    if (!StringHelper.IsNullOrEmpty(nextToken))
                    {
                        // With a token but no table entry, no stored search exists to continue.
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    }
                    else if ((!StringHelper.IsNullOrEmpty(connectionGuid)) && (QBBase.connectionTable.ContainsKey(connectionGuid)))
                    {
                        // Rejecting this case stops the start branch from replacing an open search
                        // stored under the same guid.
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                    }
                }

                if (isStartSearch)
                {
                    // Put runs before the connection is opened, so the entry is present even if
                    // OpenQBConnection throws. Later pages fetch this same object.
                    QBBase.connectionTable.Put(connectionGuid, search);
                    OpenQBConnection(ctx, search, connectionGuid);

                    // 10 here; the CCCharge search passes 11 and the credit memo search 5.
                    int xmlName = 10;
                    search.SetStartIndex(xmlName);

                    string referenceNumber = ctx.GetInput("referencenumber");
                    string payeeName = ctx.GetInput("payeename");
                    string payeeId = ctx.GetInput("payeeid");
                    string accountName = ctx.GetInput("accountname");
                    string accountId = ctx.GetInput("accountid");
              
      
                    // startdate/enddate are read first as deprecated aliases and are then replaced
                    // by starttxndate/endtxndate when those are non-empty.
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

      


                    // SearchTx receives all filters, empty ones included, plus the unparsed
                    // maxresults string. It runs after SetStartIndex and before SetWholeWord and
                    // the paid-status depth.
                    SearchTx(ctx, search, referenceNumber, payeeName, payeeId, accountName, accountId, startTxnDate, endTxnDate, startModifiedDate, endModifiedDate, maxResultsInput);

                    search.SetWholeWord(false);

                    // Lowercased before comparing, so UNPAID and unpaid are treated alike.
                    // Unrecognised or empty values keep depth 0.
                    string paidStatusInput = ctx.GetInput("paidstatus").ToLower();            
                    search.SetFilterDepth(0);
                    // all sets 1, paid sets 2, unpaid sets 3.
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

                    // A non-empty ispaid wins over paidstatus: true, t or 1 gives depth 2, and
                    // false, f or 0 gives depth 3. Matching is case-sensitive, so an input such as
                    // TRUE changes nothing.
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
                    // Reapplying the rule after SearchTx and LogSearch makes the page size, when
                    // the rule applies, the last limit set before StopSearch.
                    if (pageSize > 0)
                    {
                        if ((maxResults <= 0) || (maxResults > pageSize))
                        {
                            search.SetMaxResults(pageSize);
                        }
                    }


                    // StopSearch is the final call before GetSearchItemCount and GetResultName are
                    // read in the loop.
                    search.StopSearch();
                    // Stops early only when a positive maxResults is reached; with maxResults 0
                    // every returned item is visited.
                    for (int i = 0; ((maxResults <= 0) || (curRecord < maxResults)) && (i < search.GetSearchItemCount()); ++i)
                    {
                        // A fresh ECCCredit per result: TranslateCode is given the
                        // EnforceMaxLength=False string, and SetCardAddress the value of
                        // GetResultName(i).
                        nsoftware.InQB.ECCCredit cccredit = new nsoftware.InQB.ECCCredit();
                        cccredit.TranslateCode("EnforceMaxLength=False");
                        cccredit.SetCardAddress(search.GetResultName(i));
                        ctx.Clear();

                        // Which records count depends on outputitem: lineitem requires
                        // GetRecordCount() above 0, expenseitem requires GetEntryCount() above 0,
                        // and transaction accepts all. Other values never match.
                        if ((ctx.GetInput("outputitem").Equals("lineitem") && cccredit.GetRecordCount() > 0) ||
                        (ctx.GetInput("outputitem").Equals("expenseitem") && cccredit.GetEntryCount() > 0) ||
                        ctx.GetInput("outputitem").Equals("transaction")) 
                        {

                            ++curRecord;
                            // An empty token goes on the record that reaches a positive
                            // maxResults, or on any record pushed while GetResultCount() is 0.
                            // Other records carry their count, so maxresults 2 gives tokens 1 and
                            // empty.
                            if ((maxResults == curRecord) || search.GetResultCount() == 0)
                            {
                                PushCCCredit(ctx, cccredit, "");
                            }
                            else
                            {
                                PushCCCredit(ctx, cccredit, String.Concat(curRecord));
                            }
                        }
                        else if (search.GetResultCount() > 0)
                        {
                            // For a record that is not counted, an item holding only the current
                            // count as rows@next is pushed while results remain, so the caller
                            // still has a token to resume with.
                            ctx.SetOutput("rows@next", String.Concat(curRecord));
                            ctx.PushItem();
                        }

                    }
                    // Without the maxResults != 0 part, a search with no cap and no counted
                    // records would close, because curRecord 0 equals maxResults 0. When neither
                    // condition holds, the search remains registered for the next page.
                    if ((maxResults == curRecord && maxResults != 0) || search.GetResultCount() == 0)
                    {
                        CloseQBConnection(ctx, search, connectionGuid);
                    }

                }
                else
                {
                    // Fetches the search stored at the start; the start branches here store
                    // EObjSearch instances in the table.
                    search = (nsoftware.InQB.EObjSearch)QBBase.connectionTable[connectionGuid];
                    // pagesize and qbxmlversion are read from this request, so follow-up calls
                    // must repeat a positive pagesize and version 5.0 or higher; otherwise the
                    // search is closed without reading.
                    if (pageSize > 0 && search.GetResultCount() > 0)
                    {
                        if (maxResults > 0 && curRecord >= maxResults)
                        {
                            CloseQBConnection(ctx, search, connectionGuid);
                        }
                        else
                        {
                            string curRecordStr = ctx.GetInput("rows@next");
                            // Resumes numbering from the previous page's last token, so maxResults
                            // limits the total. With maxresults 15 and pagesize 10, the second
                            // call starts at token 10, pushes records 11 to 15 and closes. A
                            // non-numeric token throws here and is handled by the catch below.
                            curRecord = int.Parse(curRecordStr);
                            // ResetSearch is called on the stored search before its items are read
                            // again with the same loop as the first page.
                            search.ResetSearch();
                            for (int i = 0; ((maxResults <= 0) || (curRecord < maxResults)) && (i < search.GetSearchItemCount()); ++i)
                            {
                                nsoftware.InQB.ECCCredit cccredit = new nsoftware.InQB.ECCCredit();
                                cccredit.TranslateCode("EnforceMaxLength=False");
                                cccredit.SetCardAddress(search.GetResultName(i));
                                ctx.Clear();

                                if ((ctx.GetInput("outputitem").Equals("lineitem") && cccredit.GetRecordCount() > 0) ||
                                (ctx.GetInput("outputitem").Equals("expenseitem") && cccredit.GetEntryCount() > 0) ||
                                ctx.GetInput("outputitem").Equals("transaction"))
                                {

                                    ++curRecord;
                                    if ((maxResults == curRecord) || search.GetResultCount() == 0)
                                    {
                                        PushCCCredit(ctx, cccredit, "");
                                    }
                                    else
                                    {
                                        PushCCCredit(ctx, cccredit, String.Concat(curRecord));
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
                        // Runs when paging is off for this request or GetResultCount() reports 0;
                        // the stored search is closed without reading further.
                        CloseQBConnection(ctx, search, connectionGuid);
                    }

                }
					
			}
			catch (Exception e)
			{
				// All errors from the try block land here, including the RSBException and pagesize
				// cases.
				exc = e;
			}
			finally
			{
				if (exc != null)
				{
					// Closes through the overload without the guid, using whatever search
					// currently refers to, which is the stored object once it has been fetched.
					CloseQBConnection(ctx, search);
				    // Only the message survives; the caller receives a ProviderException
				    // regardless of the original type.
				    throw new ProviderException(StringHelper.GetMessage(exc));
				}
			}
		}

        /// <summary>
        /// Assembles the description in append order: the opening rsb:info tag, NS and QBBasic, the
        /// input elements, then OutCCCreditInfo and the closing tag.
        /// </summary>
        public string Info()
        {
            InfoBuilder sbInfo = new InfoBuilder();
            sbInfo.Append("<rsb:info                        desc='Searches CCCredits in QuickBooks by ref number, transaction dates, paid status, account name, and/or payee name.'>");
            sbInfo.Append(NS);
            sbInfo.Append(QBBasic);

            sbInfo.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            sbInfo.Append("<input name='referencenumber'    desc='The CCCredit reference number.' />");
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

            // This wording matches Exec, where a qbxmlversion below 5.0 resets pageSize to 0.
            sbInfo.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");

            sbInfo.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem'/>");


            // The caller sends these two values back unchanged to get the next page.
            sbInfo.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            sbInfo.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");

            sbInfo.Append(OutCCCreditInfo);
            sbInfo.Append("</rsb:info>");
            return sbInfo.ToString();
        }
    }
}
