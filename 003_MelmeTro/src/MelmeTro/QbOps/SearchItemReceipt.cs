/*
 * Runs a search for item receipts in pages and emits each matching receipt as an output row; Info
 * describes the operation's inputs. Exec takes one of two paths. With rows@next and a guid already
 * in connectionTable, it resumes the EObjSearch stored under that guid. Otherwise it stores a new
 * EObjSearch under the guid, opens the connection, applies the filters through SearchTx and reads
 * the results. The QuickBooks connection stays open between calls until maxresults is reached or
 * no results remain. Any exception also closes it and is rethrown as a ProviderException.
 */
using System;
using System.Linq;
using MelmeTro;
using QbXml.Transactions;

using nsoftware.InQB;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// Exec and Info are the RSBOperation members. connectionTable, the connection open/close
	/// calls, SearchTx, LogSearch and PushItemReceipt are not declared here, so they come from
	/// ItemReceiptBase or a type above it.
	/// </summary>
	public class SearchItemReceipt: ItemReceiptBase, RSBOperation
	{
		private static String sOpName = "searchitemreceipt";
		public void Exec(RSBContext ctx)
		{
			// Counts only the rows actually emitted. On a resumed call it is reseeded from
			// rows@next, so the numbering carries on across pages.
			int counter = 0;
			String next = ctx.GetInput("rows@next");
			String guid = ctx.GetInput("connectionguid");
			// The catch below stores the exception here instead of letting it escape. The finally
			// block then closes the connection and rethrows, so every failure reaches the caller
			// as a ProviderException.
			Exception thrown = null;
			EObjSearch items = new EObjSearch();
			try
			{
				int pageSize = 0;
				int maxResultVal = 0;
				String qbVersion = ctx.GetInput("qbxmlversion");
				String maxResult = ctx.GetInput("maxresults");
				String sPageSize=ctx.GetInput("pagesize");
				// An empty pagesize leaves pageSize at 0, which means one unpaged query. A value
				// that cannot be read as an integer is replaced by the fixed message below.
				if (!StringHelper.IsNullOrEmpty(sPageSize))
					try
					{
						pageSize= (int)RSBUtils.GetAsLong(sPageSize);
					} 
					catch (Exception er) {
						throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
					}
				double dQbVersion = this.ToDouble(qbVersion);
				// Paging needs qbXML 5.0 or later. For example, qbxmlversion 4.1 with pagesize 50
				// gives 4.1 < 5.0, so pageSize becomes 0.
				if (dQbVersion < 5.0)
					pageSize = 0;
				// maxresults is only parsed when paging is on. Otherwise maxResultVal stays 0,
				// which turns off every row-cap check below.
				if (pageSize > 0 )
				{
					if (!StringHelper.IsNullOrEmpty(maxResult)) 
						maxResultVal = (int) RSBUtils.GetAsLong(maxResult);
					// The page size becomes the search limit unless maxresults is positive and no
					// larger than the page size. For example, with pagesize 50, maxresults 20
					// leaves the limit unset, while maxresults 80 or an absent value sets it to
					// 50.
					if (!(maxResultVal > 0 && maxResultVal <= pageSize))
						items.SetMaxResults(pageSize);
				}
				bool performSearch = true;
				// Resume only when both rows@next and a known guid are given. A token without a
				// stored search and a known guid without a token both fail. Every other case
				// starts a new search.
				if (!StringHelper.IsNullOrEmpty(next) && !StringHelper.IsNullOrEmpty(guid) && connectionTable.ContainsKey(guid))
					performSearch = false;
				else if (!StringHelper.IsNullOrEmpty(next))
					throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
				else if (!StringHelper.IsNullOrEmpty(guid) && connectionTable.ContainsKey(guid))
				    throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
				
				if (performSearch)
				{
					// The search is stored before the connection opens, so a later call carrying
					// this guid can find and resume it.
					connectionTable.Put(guid, items);
					OpenQBConnection(ctx, items, guid);
				
					items.SetStartIndex(39);
					//ReferenceNumber search input/field
					String refNum = ctx.GetInput("referencenumber");

					//Vendor search input/field
					String vendor = ctx.GetInput("vendorname");
				
				//VendorId search input/field
					String vendorId = ctx.GetInput("vendorid");

					//AccountsPayable search input/field
					String ap = ctx.GetInput("accountspayable");
					String apId = ctx.GetInput("accountspayableid");

					//TxnDate search input (Start & End dates)
					String startDate = NormalizeDate(ctx.GetInput("startdate"));
					String endDate = NormalizeDate(ctx.GetInput("enddate"));
					// Non-empty starttxndate and endtxndate override the startdate and enddate
					// values read just above.
					if (!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate")))
						startDate = NormalizeDate(ctx.GetInput("starttxndate"));
					if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate")))
						endDate = NormalizeDate(ctx.GetInput("endtxndate"));

					//TimeModified search input (DateTimes)
					String modifyDateFromRaw = ctx.GetInput("startmodifieddate");
					String modifyDateToRaw = ctx.GetInput("endmodifieddate");
					String modifyDateFrom = NormalizeDateTime(ctx, modifyDateFromRaw);
					String modifyDateTo = NormalizeDateTime(ctx, modifyDateToRaw);

					SearchTx(ctx, items, refNum, vendor, vendorId, ap, apId, startDate, endDate, modifyDateFrom, modifyDateTo, maxResult);

					LogSearch(ctx, items);
					// The page-size rule runs again after SearchTx and LogSearch, so it is the
					// last limit set before StopSearch and before the results are read.
					if (pageSize > 0)
					{
						if (!(maxResultVal > 0 && maxResultVal <= pageSize))
							items.SetMaxResults(pageSize);
					}
					items.StopSearch();
					int n = 0;
					while (n < items.GetSearchItemCount())
					{
						// Stops as soon as a positive maxresults has been emitted, even if search
						// items remain.
						if (maxResultVal > 0 && counter >= maxResultVal)
							break;
						EItemReceipt item = new EItemReceipt();
						item.Lookup("EnforceMaxLength=False");
						// Each result name goes into a new receipt through SetCustomField, after
						// Lookup has been called on it.
						item.SetCustomField(items.GetResultName(n));
                        ctx.Clear(null);
						// transaction emits every receipt. lineitem, expenseitem and linkedtxn
						// emit a receipt only when its split, line or tax-line count is above
						// zero. A receipt that fails the test is not counted.
						if ((ctx.GetInput("outputitem").Equals("lineitem") && item.GetSplitCount() > 0) 
						    || (ctx.GetInput("outputitem").Equals("expenseitem") && item.GetLineCount() > 0)
						    || (ctx.GetInput("outputitem").Equals("linkedtxn") && item.GetTaxLineCount() > 0)
						    || ctx.GetInput("outputitem").Equals("transaction"))
						{
							counter++;
							// The running count is passed as the row's token, but the last row
							// gets an empty string instead. The last row is the one that reaches
							// maxresults or is pushed once the search reports no results left. For
							// example, with maxresults 3 the tokens are "1", "2" and then "".
							if (maxResultVal != counter && items.GetResultCount() != 0)
								PushItemReceipt(ctx, item, Convert.ToString(counter));
							else
								PushItemReceipt(ctx, item, "");
						} 
						else if (items.GetResultCount() > 0)
						{
							// When a receipt is skipped but results remain, an item carrying only
							// rows@next with the current count is still pushed.
							ctx.SetOutput("rows@next", Convert.ToString(counter));
							ctx.PushItem();
						}
						n++;
					}
					// When neither condition holds, the connection and the stored search stay open
					// for the next rows@next call.
					if ((maxResultVal == counter && maxResultVal != 0) || items.GetResultCount() == 0)
					{
						CloseQBConnection(ctx, items, guid);
					}
				}
				else
				{
					items = (EObjSearch) connectionTable.Get(guid);
					// If paging is off or no results remain, the else branch closes the connection
					// without emitting anything.
					if (pageSize > 0 && items.GetResultCount() > 0)
					{
						if (maxResultVal > 0 && counter >= maxResultVal)
							CloseQBConnection(ctx, items, guid);
						else
						{
						
							String startIterator = ctx.GetInput("rows@next");
							// A token that is not a number throws here. That exception ends in the
							// finally block, which closes the connection.
							counter = int.Parse(startIterator);
							items.ResetSearch();
							int n = 0;
							while(n < items.GetSearchItemCount())
							{
								if (maxResultVal > 0 && counter >= maxResultVal)
									break;
								EItemReceipt item = new EItemReceipt();
								item.Lookup("EnforceMaxLength=False");
								item.SetCustomField(items.GetResultName(n));
                                ctx.Clear(null);
								if ((ctx.GetInput("outputitem").Equals("lineitem") && item.GetSplitCount() > 0) 
								    || (ctx.GetInput("outputitem").Equals("expenseitem") && item.GetLineCount() > 0)
								    || (ctx.GetInput("outputitem").Equals("linkedtxn") && item.GetTaxLineCount() > 0)
								    || ctx.GetInput("outputitem").Equals("transaction"))
								{
									counter++;
									if (maxResultVal != counter && items.GetResultCount() != 0)
										PushItemReceipt(ctx, item, Convert.ToString(counter));
									else
										PushItemReceipt(ctx, item, "");
								} 
								else if (items.GetResultCount() > 0) 
								{
									ctx.SetOutput("rows@next", Convert.ToString(counter));
									ctx.PushItem();
								}
								n++;
							}
							// Same closing rule as the first page, so the last page releases the
							// stored search.
							if ((maxResultVal == counter && maxResultVal != 0) || items.GetResultCount() == 0)
							{
								CloseQBConnection(ctx, items, guid);
							}
						}
					}
					else
					{
						CloseQBConnection(ctx, items, guid);
					}
				}
			}
			catch(Exception ex)
			{
				thrown = ex;
			}
			finally {
				if (thrown != null)
				{
					// This two-argument overload takes no guid.
					this.CloseQBConnection(ctx, items);
					throw new ProviderException(StringHelper.GetMessage(thrown));
				}
			}
		}

		/// <summary>
		/// Builds the operation's description as XML. The NS and QBBasic fragments come first, then
		/// each search input with its allowed values and defaults, then the receipt output fields
		/// from OutItemReceiptInfo.
		/// </summary>
		public String Info ()
		{
			InfoBuilder result = new InfoBuilder();
			result.Append("<rsb:info                        desc='Searches Item Receipts in QuickBooks by ref number, transaction dates, and/or vendor name.'>");
			result.Append(@NS);
			result.Append(@QBBasic);
			result.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
			result.Append("<input name='referencenumber'          desc='The item receipt reference number.' />");
			result.Append("<input name='vendorname'         desc='Vendor name item receipt(s) are recorded under.'/>");
			result.Append("<input name='vendorid'           desc='Vendor id item receipt(s) are recorded under.'/>");
			result.Append("<input name='accountspayable'    desc='Reference to the Accounts Payable account.'/>");
			result.Append("<input name='accountspayableid'  desc='Reference to the Accounts Payable account.'/>");
			result.Append("<input name='startdate'          desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
			result.Append("<input name='enddate'            desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
			result.Append("<input name='starttxndate'       desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
			result.Append("<input name='endtxndate'         desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
			result.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
			result.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
			result.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
			result.Append("<input name='includelinkedtxns'  desc='Whether or not to include linked transactions in the response. Set to either true or false.' default='true'/>");
			result.Append("<input name='includelineitems'   desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
			result.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
			result.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem,linkedtxn'/>");
			result.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
			result.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
			result.Append(ItemReceiptBase.OutItemReceiptInfo);
			result.Append("</rsb:info>");
			String roSearch = result.ToString();
			return roSearch;
		}
	}
}
