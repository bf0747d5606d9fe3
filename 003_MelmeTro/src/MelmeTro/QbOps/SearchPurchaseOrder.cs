/*
 * Searches purchase orders in pages and emits each matching order as an output row; Info describes
 * the inputs and outputs. A call that gives no rows@next starts a fresh EObjSearch. That search is
 * stored in connectionTable under connectionguid, its connection opened, its vendor, date and
 * reference filters applied through SearchTx, and its results read. A call carrying rows@next and
 * a guid already stored resets the saved search and reads it again, continuing the count from the
 * token. The connection closes when maxresults is hit, when no results remain or when any
 * exception is thrown.
 */
using System;
using System.Linq;
using MelmeTro;
using QbXml.Transactions;

using nsoftware.InQB;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// Exec and Info are the RSBOperation members. connectionTable, SearchTx, LogSearch,
	/// PushPurchaseOrder and the connection calls are inherited through PurchaseOrderBase.
	/// </summary>
	public class SearchPurchaseOrder: PurchaseOrderBase, RSBOperation
	{
		private static String sOpName = "searchpos";
		public void Exec(RSBContext ctx)
		{
			// Running count of orders emitted. A resumed call seeds it from rows@next.
			int counter = 0;
			String next = ctx.GetInput("rows@next");
			String guid = ctx.GetInput("connectionguid");
			// Holds any exception caught by the catch block so the finally block can close the
			// connection before rethrowing it as a ProviderException.
			Exception thrown = null;
			EObjSearch pos = new EObjSearch();
			try
			{
				int pageSize = 0;
				int maxResultVal = 0;
				String qbVersion = ctx.GetInput("qbxmlversion");
				String maxResult = ctx.GetInput("maxresults");
				String sPageSize=ctx.GetInput("pagesize");
				// With no pagesize, pageSize stays 0 and the search runs as one query. A
				// non-integer value gets a fixed message.
				if (!StringHelper.IsNullOrEmpty(sPageSize))
					try
					{
						pageSize= (int)RSBUtils.GetAsLong(sPageSize);
					} 
					catch (Exception er) {
						throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
					}
				double dQbVersion = this.ToDouble(qbVersion);
				// Paging requires qbXML 5.0 or later. For example, version 3.0 with pagesize 100
				// forces pageSize to 0.
				if (dQbVersion < 5.0)
					pageSize = 0;
				if (pageSize > 0 )
				{
					if (!StringHelper.IsNullOrEmpty(maxResult)) 
						maxResultVal = (int) RSBUtils.GetAsLong(maxResult);
					// The page size is used as the limit except when maxresults is positive and no
					// larger than it. For example, pagesize 100 with maxresults 40 sets nothing,
					// while maxresults 150 sets 100.
					if (!(maxResultVal > 0 && maxResultVal <= pageSize))
						pos.SetMaxResults(pageSize);
				}
				bool performSearch = true;
				// Three cases follow. A token plus a stored guid resumes. A token alone, or a
				// stored guid alone, raises an RSBException. Anything else runs a new search.
				if (!StringHelper.IsNullOrEmpty(next) && !StringHelper.IsNullOrEmpty(guid) && connectionTable.ContainsKey(guid))
					performSearch = false;
				else if (!StringHelper.IsNullOrEmpty(next))
					throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
				else if (!StringHelper.IsNullOrEmpty(guid) && connectionTable.ContainsKey(guid))
				    throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
				
				if (performSearch)
				{
					// Storing the search first lets the next call's guid lookup find it.
					connectionTable.Put(guid, pos);
					OpenQBConnection(ctx, pos, guid);
				
					pos.SetStartIndex(8);

					String refNum = ctx.GetInput("referencenumber");
				
				//Vendor search input/field
					String vendor = ctx.GetInput("vendorname");
				
					//VendorId search input/field
				    String vendorId = ctx.GetInput("vendorid");

				//TxnDate search input (Start & End dates)
					String startDate = NormalizeDate(ctx.GetInput("startdate"));
					String endDate = NormalizeDate(ctx.GetInput("enddate"));
					// starttxndate and endtxndate override the startdate and enddate values
					// whenever they are non-empty.
					if (!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate")))
						startDate = NormalizeDate(ctx.GetInput("starttxndate"));
					if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate")))
						endDate = NormalizeDate(ctx.GetInput("endtxndate"));

					//TimeModified search input (DateTimes)
					String modifyDateFromRaw = ctx.GetInput("startmodifieddate");
					String modifyDateToRaw = ctx.GetInput("endmodifieddate");
					String modifyDateFrom = NormalizeDateTime(ctx, modifyDateFromRaw);
					String modifyDateTo = NormalizeDateTime(ctx, modifyDateToRaw);

					// The two empty strings take the places where the item receipt search passes
					// its accounts-payable name and id.
					this.SearchTx(ctx, pos, refNum, vendor, vendorId, "", "", startDate, endDate, modifyDateFrom, modifyDateTo, maxResult);

					LogSearch(ctx, pos);
					// The page-size rule is applied again after SearchTx and LogSearch, so it is
					// the last limit set before StopSearch.
					if (pageSize > 0)
					{
						if (!(maxResultVal > 0 && maxResultVal <= pageSize))
							pos.SetMaxResults(pageSize);
					}
					pos.StopSearch();
					int n = 0;
					while (n < pos.GetSearchItemCount())
					{
						if (maxResultVal > 0 && counter >= maxResultVal)
							break;
						EPurchaseOrder po = new EPurchaseOrder();
						po.ResolveName("EnforceMaxLength=False");
						// The result name is set as the payment method of a new EPurchaseOrder,
						// after ResolveName has been called on it.
						po.SetPaymentMethod(pos.GetResultName(n));
                        ctx.Clear(null);
						// transaction emits every order. lineitem requires a line count above
						// zero, and linkedtxn requires an extra count above zero. An order that
						// does not qualify pushes nothing and is not counted.
						if ((ctx.GetInput("outputitem").Equals("lineitem") && po.GetLineCount() > 0) 
						    || (ctx.GetInput("outputitem").Equals("linkedtxn") && po.GetExtraCount() > 0)
						    || ctx.GetInput("outputitem").Equals("transaction"))
						{
							counter++;
							// Each row passes its count as the token, except that the row hitting
							// maxresults, or one pushed after the search reports no results, gets
							// an empty string.
							if (maxResultVal != counter && pos.GetResultCount() != 0)
								PushPurchaseOrder(ctx, po, Convert.ToString(counter));
							else
								PushPurchaseOrder(ctx, po, "");
						} 
						n++;
					}
					// maxResultVal is not checked for nonzero. For example, unpaged with no orders
					// emitted, 0 == 0 closes the connection; after any order is emitted, it closes
					// only once GetResultCount is 0.
					if (maxResultVal == counter || pos.GetResultCount() == 0)
					{
						CloseQBConnection(ctx, pos, guid);
					}
				} else {
					// Resumed call: the search saved under this guid replaces the one created at
					// entry.
					pos = (EObjSearch) connectionTable.Get(guid);
					if (pageSize > 0 && pos.GetResultCount() > 0)
					{
						if (maxResultVal > 0 && counter >= maxResultVal)
							CloseQBConnection(ctx, pos, guid);
						else
						{
							String startIterator = ctx.GetInput("rows@next");
							// A non-numeric token throws here, which ends in the finally block
							// closing the connection.
							counter = int.Parse(startIterator);
							// The saved search is reset before its items are read again.
							pos.ResetSearch();
							int n = 0;
							while(n < pos.GetSearchItemCount())
							{
								if (maxResultVal > 0 && counter >= maxResultVal)
									break;
								EPurchaseOrder po = new EPurchaseOrder();
								po.ResolveName("EnforceMaxLength=False");
								po.SetPaymentMethod(pos.GetResultName(n));
                                ctx.Clear(null);
								if ((ctx.GetInput("outputitem").Equals("lineitem") && po.GetLineCount() > 0) 
								    || (ctx.GetInput("outputitem").Equals("linkedtxn") && po.GetExtraCount() > 0)
								    || ctx.GetInput("outputitem").Equals("transaction"))
								{
									counter++;
									if (maxResultVal != counter && pos.GetResultCount() != 0)
										PushPurchaseOrder(ctx, po, Convert.ToString(counter));
									else
										PushPurchaseOrder(ctx, po, "");
								} 
								n++;
							}
							// Same closing rule as the first page. Otherwise the search stays
							// stored for the next call.
							if (maxResultVal == counter || pos.GetResultCount() == 0)
							{
								CloseQBConnection(ctx, pos, guid);
							}
						}
					}
					else
					{
						// Paging off or no results left closes the connection without emitting
						// anything.
						CloseQBConnection(ctx, pos, guid);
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
					// Uses the close overload that takes no guid.
					CloseQBConnection(ctx, pos);
					throw new ProviderException(StringHelper.GetMessage(thrown));
				}
			}
		}

		/// <summary>
		/// Builds the XML description of the operation: the NS and QBBasic fragments, each search
		/// input with its allowed values and defaults, then the purchase order outputs from
		/// OutPOInfo.
		/// </summary>
		public String Info ()
		{
			InfoBuilder result = new InfoBuilder();
			result.Append("<rsb:info                   desc='Searches Purchase Orders in QuickBooks by ref number, transaction dates, and/or vendor name. Not supported when using QuickBooks Online Edition.'>");
			result.Append(@NS);
			result.Append(@QBBasic);
			result.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
			result.Append("<input name='referencenumber'          desc='The Purchase Order reference number.' />");
			result.Append("<input name='vendorname'         desc='Vendor name this Purchase Order is issued to.'/>");
			result.Append("<input name='vendorid'           desc='Vendor name this Purchase Order is issued to.'/>");
			result.Append("<input name='startdate'          desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
			result.Append("<input name='enddate'            desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
			result.Append("<input name='starttxndate'       desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
			result.Append("<input name='endtxndate'         desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
			result.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
			result.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
			result.Append("<input name='paidstatus'         desc='Limits the search to paid or unpaid transactions only. Possible values to be entered: All, Paid, Unpaid.' default = 'All'/>");
			result.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
			result.Append("<input name='includelinkedtxns'   desc='Whether or not to include linked transactions in the response. Set to either true or false.' default='true'/>");
			result.Append("<input name='includelineitems'    desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
			result.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
			result.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
			result.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
			result.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
			result.Append(PurchaseOrderBase.OutPOInfo);
			result.Append("</rsb:info>");
			String roSearch = result.ToString();
			return roSearch;
		}
	}
}
