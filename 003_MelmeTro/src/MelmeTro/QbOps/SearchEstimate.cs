/*
 * Searches QuickBooks estimates in pages that can span several Exec calls. A first call with no
 * rows@next stores a fresh EObjSearch in QBBase.connectionTable under connectionguid and opens it.
 * It then applies the filters through SearchTx, runs StopSearch and pushes the matching estimates,
 * tagging each with the running count as a rows@next token while more results remain. A later call
 * that supplies that token and guid fetches the stored search, resumes the count and pushes the
 * next batch through ResetSearch. The connection is closed once the count equals the cap or no
 * results remain. Any failure also closes it and is rethrown as a ProviderException.
 */
using System;
using nsoftware.InQB;

using MelmeTro;
using QbXml.Transactions;

namespace MelmeTro.QbOps {
	public class SearchEstimate : MelmeTro.QbOps.EstimateBase, MelmeTro.MIRORELOperation{

		private static string sOpName = "searchestimates";

		public void Exec(MIRORELContext ctx) {
			int resultCount = 0;
			// rows@next and connectionguid decide whether this call starts a new search or
			// continues one held in QBBase.connectionTable.
			String next = ctx.GetInput("rows@next");
			String connectionGuid = ctx.GetInput("connectionguid");

			// Any failure is stored here instead of being thrown at once, so the finally block can
			// close the connection before rethrowing.
			System.Exception exception = null;
			EObjSearch eobjSearch = new EObjSearch();
			try {
				// Retrieve parameters and vars from context
				int maxResults = 0, pageSize = 0;
				String qbxmlVersion = ctx.GetInput("qbxmlversion");
				String maximumResults = ctx.GetInput("maxresults");
				String pageSizeVal = ctx.GetInput("pagesize");
				if(!StringHelper.IsNullOrEmpty(pageSizeVal)) {
					try {
						pageSize = (int) MIRORELUtils.GetAsLong(pageSizeVal);
					} catch(System.Exception) {
						throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
					}
				}
				// Paging needs qbxmlversion 5.0 or higher; a lower version sets pageSize to 0.
				// maxResults is parsed only when paging is on. Otherwise the local cap stays 0,
				// and maxresults reaches the search only as the raw string given to SearchTx.
				double dQbxmlversion = ToDouble(qbxmlVersion);
				if(dQbxmlversion < 5.0) pageSize = 0;
				if(pageSize > 0) {
					if(!StringHelper.IsNullOrEmpty(maximumResults)) {
						maxResults = (int) MIRORELUtils.GetAsLong(maximumResults);
					}
					// The page size is applied only when maxresults does not fit inside one page.
					// For example, maxresults 30 with pagesize 50 leaves it unset, while 120 with
					// 50 requests 50 per batch.
					if(!(maxResults > 0 && maxResults <= pageSize)) {
						eobjSearch.SetMaxResults(pageSize);
					}
				}

				bool bNew = true;
				// A continuation needs both rows@next and a connectionguid already in the table.
				// rows@next without a live connection, or a live guid without rows@next, is
				// rejected with a 500 error. A new search therefore needs a guid that is not yet
				// in the table.
				if(!StringHelper.IsNullOrEmpty(next) && !StringHelper.IsNullOrEmpty(connectionGuid) && QBBase.connectionTable.ContainsKey(connectionGuid)) {
					bNew = false;
				} else {
					if(!StringHelper.IsNullOrEmpty(next)) {
						throw new MIRORELException("500","Unable to retrieve next page of results from a closed connection.");
					}
					if(!StringHelper.IsNullOrEmpty(connectionGuid) && QBBase.connectionTable.ContainsKey(connectionGuid)) {
						throw new MIRORELException("500","Attempted to retrieve next page of results without a starting point.");
					}
				}

				// connect to QB and do the search
				if(bNew) {
					// Store the fresh connection in our persistent connection table
					QBBase.connectionTable.Put(connectionGuid, eobjSearch);
					// The search object is stored under the guid before the connection opens, so
					// later calls with the same guid reach this same object.
					OpenQBConnection(ctx,eobjSearch,connectionGuid);
					eobjSearch.SetStartIndex(13);
					String referenceNumber = ctx.GetInput("referencenumber");
					String customerName = ctx.GetInput("customername");
					String customerId = ctx.GetInput("customerid");

					string startDate = NormalizeDate(ctx.GetInput("startdate"));
					string endDate = NormalizeDate(ctx.GetInput("enddate"));

					// starttxndate and endtxndate replace startdate and enddate when they are
					// non-empty.
					if(!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate"))) {
						startDate = NormalizeDate(ctx.GetInput("starttxndate"));
					}
					if(!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate"))) {
						endDate = NormalizeDate(ctx.GetInput("endtxndate"));
					}

					String startModifiedDate = NormalizeDateTime(ctx,ctx.GetInput("startmodifieddate"));
					String endModifiedDate = NormalizeDateTime(ctx,ctx.GetInput("endmodifieddate"));

						SearchTx(ctx,eobjSearch,referenceNumber,customerName,
							customerId,"","",startDate,
							endDate,startModifiedDate,endModifiedDate,
							maximumResults);

						LogSearch(ctx,eobjSearch);

					// This repeats the earlier check after SearchTx, so the page size is the last
					// max-results value set before StopSearch runs.
					if(pageSize > 0) {
						if(!(maxResults > 0 && maxResults <= pageSize)) {
							eobjSearch.SetMaxResults(pageSize);
						}
					}

					// Actually perform the search
					eobjSearch.StopSearch();
					// Retrieve the results
					for(int i=0;i<eobjSearch.GetSearchItemCount();i++) {
						if( (maxResults > 0 && resultCount >= maxResults) ) {
							break;
						}
						EEstimate eEstimate = new EEstimate();
						eEstimate.ProcessIR("EnforceMaxLength=False");
						eEstimate.WriteNz(eobjSearch.GetResultName(i));
						ctx.Clear(null);
						// && binds tighter than ||, so an estimate counts when outputitem is
						// lineitem and it has items, linkedtxn and it has entries, or transaction.
						// The comparisons are case-sensitive, and any other outputitem pushes
						// nothing.
						if(ctx.GetInput("outputitem").Equals("lineitem") && eEstimate.ItemCount() > 0 || ctx.GetInput("outputitem").Equals("linkedtxn") && eEstimate.EntryCount() > 0 || ctx.GetInput("outputitem").Equals("transaction")) {
							resultCount ++;
							// While more results remain and the cap is not reached, the pushed
							// token is the running count, e.g. "50" after the 50th estimate; the
							// last item gets an empty token. With maxResults 0 the count never
							// equals it, so GetResultCount alone decides.
							if(maxResults != resultCount && eobjSearch.GetResultCount() != 0) {
								PushEstimate(ctx, eEstimate, resultCount + "");
							} else {
								PushEstimate(ctx, eEstimate, "");
							}
						}
					}
					// The connection stays open in the table only when more results remain and the
					// cap is not yet reached; otherwise it is closed now.
					if(!(maxResults != resultCount && eobjSearch.GetResultCount() != 0)) {
						CloseQBConnection(ctx,eobjSearch,connectionGuid);
					}
				} else {
					// Continuation path: the stored search object is reused. If this call omits
					// pagesize or no results remain, the connection is closed and nothing is
					// pushed.
					eobjSearch = (EObjSearch)QBBase.connectionTable.Get(connectionGuid);
					if(pageSize > 0 && eobjSearch.GetResultCount() > 0) {
						if(maxResults <= 0 || resultCount < maxResults) {
							String sResultCount = ctx.GetInput("rows@next");
							// The count restarts from the rows@next token, so tokens keep rising
							// across pages. A non-numeric token throws, and the handler below
							// wraps the error.
							resultCount = int.Parse(sResultCount);
							// ResetSearch fetches the next batch from the stored search, which is
							// then pushed under the same outputitem and token rules as the first
							// page.
							eobjSearch.ResetSearch();
							for(int i=0;i<eobjSearch.GetSearchItemCount();i++) {
								if( (maxResults > 0 && resultCount >= maxResults) ) {
									break;
							    }
								EEstimate eEstimate = new EEstimate();
								eEstimate.ProcessIR("EnforceMaxLength=False");
								eEstimate.WriteNz(eobjSearch.GetResultName(i));
								ctx.Clear(null);
								if(ctx.GetInput("outputitem").Equals("lineitem") && eEstimate.ItemCount() > 0 || ctx.GetInput("outputitem").Equals("linkedtxn") && eEstimate.EntryCount() > 0 || ctx.GetInput("outputitem").Equals("transaction")) {
									resultCount ++;
									if(maxResults != resultCount && eobjSearch.GetResultCount() != 0) {
										PushEstimate(ctx, eEstimate, resultCount + "");
									} else {
										PushEstimate(ctx, eEstimate, "");
									}
								}
							}
							if(!(maxResults != resultCount && eobjSearch.GetResultCount() != 0)) {
								CloseQBConnection(ctx,eobjSearch,connectionGuid);
							}
						} else {
							CloseQBConnection(ctx,eobjSearch,connectionGuid);
						}
					} else {
						CloseQBConnection(ctx,eobjSearch,connectionGuid);
					}
				}
			} catch(System.Exception x) {
				exception = x;
			} finally {
				// Any failure is wrapped here, after the connection is closed.
				if(exception != null) {
					// The connection is closed here with the overload that takes no guid, and the
					// error is rethrown with only its message text in a ProviderException.
					CloseQBConnection(ctx,eobjSearch);
					throw new ProviderException(StringHelper.GetMessage(exception));
				}
			}
		}

		/// <summary>
		/// Builds the descriptor XML, including the rows@next and connectionguid inputs used for
		/// paging.
		/// </summary>
		public String Info() {

			InfoBuilder sb = new InfoBuilder();

			sb.Append("<mirorel:info                   desc='Searches Estimates in QuickBooks by ref number, transaction dates, and/or customer name. Not supported when using QuickBooks Online Edition.'>");
			sb.Append(QBBase.NS);
			sb.Append(QBBase.QBBasic);
			sb.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
			sb.Append("<input name='referencenumber'          desc='The Estimate reference number.' />");
			sb.Append("<input name='customername'       desc='Customer name Estimate(s) are recorded under.'/>");
			sb.Append("<input name='customerid'         desc='Customer id Estimate(s) are recorded under.'/>");
			sb.Append("<input name='startdate'          desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
			sb.Append("<input name='enddate'            desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
			sb.Append("<input name='starttxndate'       desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
			sb.Append("<input name='endtxndate'         desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
			sb.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
			sb.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
			sb.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
			sb.Append("<input name='includelinkedtxns'  desc='Whether or not to include linked transactions in the response. Set to either true or false.' default='true'/>");
			sb.Append("<input name='includelineitems'   desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
			sb.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
			sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
			sb.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
			sb.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
			sb.Append(EstimateBase.OutEstimateInfo);
			sb.Append("</mirorel:info>");

			return sb.ToString();

		}

  	}
}
