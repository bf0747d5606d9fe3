/*
 * Searches journal entries in pages and emits each matching entry, and Info describes the inputs
 * and outputs of that search. Exec either starts a new EObjSearch or resumes the one stored under
 * connectionguid in connectionTable. A new search is stored under the guid, its connection opened,
 * its line entity, line account, date and reference filters applied through SearchTx, and its
 * results read. A resumed search is reset and read again from the counter carried in rows@next.
 * Each emitted entry goes through PushJournalEntry with a running count. Reaching the cap, running
 * out of results or hitting an error closes the connection.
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
	/// PushJournalEntry and the connection calls are inherited through JournalEntryBase.
	/// </summary>
	public class SearchJournalEntry: JournalEntryBase, RSBOperation
	{
		private static String sOpName = "searchjournalentries";
		public void Exec(RSBContext ctx)
		{
			// Number of entries emitted so far. A resumed call overwrites it with the rows@next
			// value.
			int counter = 0;
			String next = ctx.GetInput("rows@next");
			String guid = ctx.GetInput("connectionguid");
			// Holds any caught exception so the finally block can close the connection and rethrow
			// it as a ProviderException.
			Exception thrown = null;
			EObjSearch jes = new EObjSearch();
			try
			{
				int pageSize = 0;
				int maxResultVal = 0;
				String qbVersion = ctx.GetInput("qbxmlversion");
				String maxResult = ctx.GetInput("maxresults");
				String sPageSize=ctx.GetInput("pagesize");
				// pagesize is optional. Leaving it empty means no paging.
				if (!StringHelper.IsNullOrEmpty(sPageSize))
					try
					{
						pageSize= (int)RSBUtils.GetAsLong(sPageSize);
					} 
					catch (Exception er) {
						throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
					}
				double dQbVersion = this.ToDouble(qbVersion);
				// Paging is turned off below qbXML 5.0. For example, version 4.0 with pagesize 25
				// runs unpaged.
				if (dQbVersion < 5.0)
					pageSize = 0;
				if (pageSize > 0 )
				{
					if (!StringHelper.IsNullOrEmpty(maxResult)) 
						maxResultVal = (int) RSBUtils.GetAsLong(maxResult);
					// The search limit becomes the page size unless maxresults is between 1 and
					// the page size. For example, pagesize 25 with maxresults 10 leaves it unset,
					// and maxresults 0 sets 25.
					if (!(maxResultVal > 0 && maxResultVal <= pageSize))
						jes.SetMaxResults(pageSize);
				}
				bool performSearch = true;
				// Resuming needs rows@next together with a guid that is present in
				// connectionTable. Either one without the other raises an RSBException.
				if (!StringHelper.IsNullOrEmpty(next) && !StringHelper.IsNullOrEmpty(guid) && connectionTable.ContainsKey(guid))
					performSearch = false;
				else if (!StringHelper.IsNullOrEmpty(next))
					throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
				else if (!StringHelper.IsNullOrEmpty(guid) && connectionTable.ContainsKey(guid))
				    throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
				
				if (performSearch)
				{
					// The search is registered before the connection opens, so the next page's
					// call can look it up by guid.
					connectionTable.Put(guid, jes);
					OpenQBConnection(ctx, jes, guid);
				
					jes.SetStartIndex(17);

					String refNum = ctx.GetInput("referencenumber");
				
					//LineEntity search input/field
					String lineEntityName = ctx.GetInput("lineentityname");
				
				    String lineEntityId = ctx.GetInput("lineentityid");

					String lineAccount = ctx.GetInput("lineaccount");
					String lineAccountId = ctx.GetInput("lineaccountid");
				

					//TxnDate search input (Start & End dates)
					String startDate = NormalizeDate(ctx.GetInput("startdate"));
					String endDate = NormalizeDate(ctx.GetInput("enddate"));
					// The txn-date inputs take precedence over startdate and enddate whenever they
					// are non-empty.
					if (!StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate")))
						startDate = NormalizeDate(ctx.GetInput("starttxndate"));
					if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate")))
						endDate = NormalizeDate(ctx.GetInput("endtxndate"));

					//TimeModified search input (DateTimes)
					String modifyDateFromRaw = ctx.GetInput("startmodifieddate");
					String modifyDateToRaw = ctx.GetInput("endmodifieddate");
					String modifyDateFrom = NormalizeDateTime(ctx, modifyDateFromRaw);
					String modifyDateTo = NormalizeDateTime(ctx, modifyDateToRaw);

					SearchTx(ctx, jes, refNum, lineEntityName, lineEntityId, lineAccount, lineAccountId, startDate, endDate, modifyDateFrom, modifyDateTo, maxResult);
					// Set after SearchTx, so no earlier setting made during SearchTx survives it.
					// This is the only search in this document that calls it.
					jes.SetWholeWord(false);
					this.LogSearch(ctx, jes);
					// The page-size limit is applied once more after SearchTx, keeping it the
					// final limit before StopSearch.
					if (pageSize > 0)
					{
						if (!(maxResultVal > 0 && maxResultVal <= pageSize))
							jes.SetMaxResults(pageSize);
					}
					jes.StopSearch();
					int n = 0;
					while (n < jes.GetSearchItemCount())
					{
						if (maxResultVal > 0 && counter >= maxResultVal)
							break;
						EJournalEntry je = new EJournalEntry();
						// Each result name is set as the entry memo of a new EJournalEntry, after
						// LookupEntry has been called on it.
						je.LookupEntry("EnforceMaxLength=False");
						je.SetEntryMemo(jes.GetResultName(n));
                        ctx.Clear(null);
						// transaction emits every entry. lineitem emits only entries whose entry
						// line count is above zero. Skipped entries push nothing and do not
						// advance the counter.
						if ((ctx.GetInput("outputitem").Equals("lineitem") && je.GetEntryLineCount() > 0)
						   || ctx.GetInput("outputitem").Equals("transaction"))
						{
							counter++;
							// Every row passes its count as the token except the one that reaches
							// maxresults or is pushed when no results remain, which passes an
							// empty string.
							if (maxResultVal != counter && jes.GetResultCount() != 0)
								PushJournalEntry(ctx, je, Convert.ToString(counter));
							else
								PushJournalEntry(ctx, je, "");
						}
						n++;
					}
					// There is no nonzero check on maxResultVal here. For example, unpaged with no
					// entries emitted, 0 == 0 closes the connection; once any entry is emitted, it
					// closes only when GetResultCount is 0.
					if (maxResultVal == counter || jes.GetResultCount() == 0)
					{
						CloseQBConnection(ctx, jes, guid);
					}
				} else {
					// Continuation path: the stored search replaces the fresh one created at the
					// start of Exec.
					jes = (EObjSearch) connectionTable.Get(guid);
					if (pageSize > 0 && jes.GetResultCount() > 0)
					{
						if (maxResultVal > 0 && counter >= maxResultVal)
							CloseQBConnection(ctx, jes, guid);
						else
						{
						
							String startIterator = ctx.GetInput("rows@next");
							// A non-numeric rows@next throws here. The exception is then handled
							// by the catch and finally blocks, which close the connection.
							counter = int.Parse(startIterator);
							// The stored search is reset before it is read again.
							jes.ResetSearch();
							int n = 0;
							while(n < jes.GetSearchItemCount())
							{
								if (maxResultVal > 0 && counter >= maxResultVal)
									break;
								EJournalEntry je = new EJournalEntry();
								je.LookupEntry("EnforceMaxLength=False");
								je.SetEntryMemo(jes.GetResultName(n));
                                ctx.Clear(null);
								if ((ctx.GetInput("outputitem").Equals("lineitem") && je.GetEntryLineCount() > 0) 
								    || ctx.GetInput("outputitem").Equals("transaction"))
								{
									counter++;
									if (maxResultVal != counter && jes.GetResultCount() != 0)
										PushJournalEntry(ctx, je, Convert.ToString(counter));
									else
										PushJournalEntry(ctx, je, "");
								} 
								n++;
							}
							// Same closing rule as the first page. Otherwise the search stays in
							// connectionTable for another call.
							if (maxResultVal == counter || jes.GetResultCount() == 0)
							{
								CloseQBConnection(ctx, jes, guid);
							}
						}
					}
					else
					{
						// Paging off or no results left closes the connection without emitting
						// rows.
						CloseQBConnection(ctx, jes, guid);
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
					// Closes through the overload without a guid before the error is rethrown.
					this.CloseQBConnection(ctx, jes);
					throw new ProviderException(StringHelper.GetMessage(thrown));
				}
			}
		}

		/// <summary>
		/// Builds the XML description of the operation: the NS and QBBasic fragments, the search
		/// inputs with their values and defaults, then the journal entry outputs from
		/// OutJournalEntryInfo.
		/// </summary>
		public String Info ()
		{
			InfoBuilder result = new InfoBuilder();
			result.Append("<rsb:info                        desc='Searches Journal Entries in QuickBooks by ref number, transaction dates, and/or entity name.'>");
			result.Append(@NS);
			result.Append(@QBBasic);
			result.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
			result.Append("<input name='referencenumber'          desc='The Journal Entry reference number.' />");
			result.Append("<input name='lineentityname'     desc='Entity name Journal Entry(s) are recorded under.'/>");
			result.Append("<input name='lineentityid'       desc='Entity name Journal Entry(s) are recorded under.'/>");
			result.Append("<input name='lineaccount'        desc='Account name of a credit or debit line.'/>");
			result.Append("<input name='lineaccountid'      desc='Account id of a credit or debit line.'/>");
			result.Append("<input name='startdate'          desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
			result.Append("<input name='enddate'            desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
			result.Append("<input name='starttxndate'       desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
			result.Append("<input name='endtxndate'         desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
			result.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
			result.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
			result.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
			result.Append("<input name='includelineitems'    desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
			result.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
			result.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");
			result.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
			result.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
			result.Append(JournalEntryBase.OutJournalEntryInfo);
			result.Append("</rsb:info>");
			String roSearch = result.ToString();
			return roSearch;
		}
	}
}
