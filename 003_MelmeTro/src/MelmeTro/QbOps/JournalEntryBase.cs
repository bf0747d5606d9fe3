using System;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// This class is the base for procedures AddJournalEntry and UpdateJournalEntry.
	/// </summary>
	public class JournalEntryBase : QBBase
	{

		/// <summary>
		/// Gets the metadata for procedure input parameters.
		/// </summary>
		/// <returns>The procedure input parameters in a string.</returns>
		protected internal virtual string GetInJournalEntryInfo()
		{
			/* add all journalentry input params */
			string info = "<input name=date                desc='The transaction date.'/>" +
				"<input name=adjustment               desc='Indicates whether this Journal Entry is an adjustment or not.' values='NotSet,IsAdjustment,IsNotAdjustment'/>" +
				"<input name=referencenumber          desc='Reference number.'/>" +
				"<input name=currencyname             desc='The name of the type of currency being used.'/>" +
				"<input name=currencyid               desc='The unique id of the type of currency being used.'/>" +
				"<input name=exchangerate             desc='Indicates the exchange rate for the transaction.' />"+
				(this.GetJobType() ==  1 ? "<input name=lineid#            desc='Line Id of a credit line. This lineId can be used to update this item.'/>" : "")+
				"<input name=linetype#                desc='Type of line. Credit or Debit.' values='Credit,Debit' />" +
				"<input name=lineaccount#             desc='Account name of a credit line or debit line. This must exist in QuickBooks (in Chart of Accounts).'/>" +
				"<input name=lineaccountid#           desc='Account id of a credit line or debit line. This must exist in QuickBooks (in Chart of Accounts).'/>" +
				"<input name=lineamount#              desc='Amount of a credit line or debit line. Total amount of the Debit lines should be equal to the total amount of the Credit lines. Enter in the form of dollars and cents (i.e. 1.00).' " +
				(this.GetJobType() == 0 ? " required='true'" : "") + "/>" +
				"<input name=lineentityname#          desc='Entity name of a credit line or debit line. This must exist in QuickBooks.'/>" +
				"<input name=lineentityid#            desc='Entity id of a credit line or debit line. This must exist in QuickBooks.'/>" +
				"<input name=linememo#                desc='Memo for a credit line or debit line.'/>" +
				"<input name=lineclass#               desc='Class name of a credit line or debit line.'/>" +
				"<input name=lineclassid#             desc='Class id of a credit line or debit line.'/>" +
				"<input name=linetaxitem#             desc='A sales-tax item is used to calculate a single sales tax that is collected at a specified rate and paid to a single agency.'/>" +
				"<input name=linetaxitemid#           desc='A sales-tax item is used to calculate a single sales tax that is collected at a specified rate and paid to a single agency.'/>" +
				(this.GetJobType() ==  1 ? "<input name=linebehavior#          desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "")+
				"<input name=linestatus#              desc='Billing status of a credit line or debit line.' values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />";
			return info;
		}

		/// <summary>
		/// This method retrieves parameters from the context.
		/// </summary>
		/// <param name="ctx">The RSBContext object.</param>
		/// <param name="journalentry">The JournalEntry object.</param>
		protected internal void GetOtherData(RSBContext ctx, EJournalEntry journalentry)
		{
			/* set the provider information here */
			try
			{

				// Each header field is set only when its input exists, so an update leaves fields
				// that were not given unchanged.
				if (ctx.GetInput("referencenumber") != null)
				{
					journalentry.SetEntryStatus(ctx.GetInput("referencenumber"));
				}
				if (ctx.GetInput("date") != null)
				{
					journalentry.SetEntryCurrency(NormalizeDate(ctx.GetInput("date")));
				}
				if (ctx.GetInput("adjustment") != null)
				{
					// Adjustment maps NotSet to 0, IsAdjustment to 1 and IsNotAdjustment to 2;
					// BuildJournalEntryOutput reads the same codes back, so both places must
					// change together. Any other text is ignored.
					if (ctx.GetInput("adjustment").Equals("NotSet"))
					{
						journalentry.SetEntryId(0);
					}
					else if (ctx.GetInput("adjustment").Equals("IsAdjustment"))
					{
						journalentry.SetEntryId(1);
					}
					else if (ctx.GetInput("adjustment").Equals("IsNotAdjustment"))
					{
						journalentry.SetEntryId(2);
					}
				}
				if (ctx.GetInput("currencyid")!=null) 
				{
					journalentry.LookupEntry("CurrencyId=" + ctx.GetInput("currencyid"));
				}
				if (ctx.GetInput("currencyname")!=null) 
				{
					journalentry.LookupEntry("CurrencyName=" + ctx.GetInput("currencyname"));
				}
				if (ctx.GetInput("exchangerate")!=null) 
				{
					journalentry.LookupEntry("ExchangeRate=" + ctx.GetInput("exchangerate"));
				}
			}
			catch (Exception t)
			{
				// Every failure is wrapped in ProviderException so callers see one exception type.
				throw new ProviderException(t);
			}
		}

		/// <summary>
		/// This method retrieves the line data from the context.
		/// </summary>
		/// <param name="ctx">The RSBContext object.</param>
		/// <param name="journalentry">The JournalEntry object.</param>
		protected internal void GetLineData(RSBContext ctx, EJournalEntry journalentry)
		{
			/* checking data before adding it */
			string[] originalLineIds = null;
			int count = 0;
			int count2 = 0;

			/* Updating or deleting journalentry line items */
			int[] linePositions = null;
			// Update path: each linebehavior entry names one line to add, update or delete, and is
			// checked before anything on the entry changes.
			if (this.GetJobType() == 1)
			{
				count = ctx.GetInputCount("linebehavior");

				// update/delete requires the Ids of the line items it modifies
				// retrieve the Ids from the JournalEntry
				linePositions = new int[count];

				// store the Ids in an array
				originalLineIds = new string[journalentry.GetEntryLineCount()];
				// Ids are copied before any line is added or removed, so later lookups use the
				// original positions.
				int p = 0;
				while (p < journalentry.GetEntryLineCount())
				{
					originalLineIds[p] = journalentry.GetLineDate(p);
					p++;
				}

				int i = 0;
				while (i < count)
				{
					// if Add, it does not use the Id
					if (ctx.GetInput("linebehavior", i).ToUpper().Equals("ADD"))
					{
						if (StringHelper.IsNullOrEmpty(ctx.GetInput("linetype", i)))
						{
							throw new ProviderException("The linetype must be specified to Add line items.");
						}
						// count2 counts the accepted lines; linePositions[0..count2) holds their
						// input indexes in input order.
						linePositions[count2++] = i;
					}
					else 
					{
						// if Update or Delete, it uses the id
						string temp_Id = ctx.GetInput("lineid", i);
						if (StringHelper.IsNullOrEmpty(temp_Id))
						{
							throw new ProviderException("The lineid must be specified to Update/Delete line items.");
						}

						/* compare this Id to the ones retrieved previously */
						int j = 0;
						while (j < originalLineIds.Length)
						{
							if (originalLineIds[j].Equals(temp_Id))
							{
								linePositions[count2++] = i;
								// Clearing temp_Id marks it as found; a non-empty value after the
								// loop means no original line has this id.
								temp_Id = "";
								break;
							}
							j++;
						}
						
						// if Id not found, throw exception
						if (!temp_Id.Equals(""))
						{
							throw new ProviderException("The lineid of line item " + temp_Id + " can not be found.");
						}
					}
					i++;
				}
			}

			/* Array created to keep track of insertion and updation positions */
			else if (this.GetJobType() == 0)
			{
				// there must be at least one linetype
				count = ctx.GetInputCount("linetype");
				if (count == 0)
				{
					throw new ProviderException("The line items must be specified.");
				}
				linePositions = new int[count];
				int k = 0;
				while (k < count)
				{
					// linetype and account must be specified for all line items
					if (StringHelper.IsNullOrEmpty(ctx.GetInput("linetype", k)))
					{
						throw new ProviderException("The linetype must be specified to Add line items.");
					}
					linePositions[count2++] = k;
					if (StringHelper.IsNullOrEmpty(ctx.GetInput("lineaccount", k)) && StringHelper.IsNullOrEmpty(ctx.GetInput("lineaccountid", k)))
					{
						throw new ProviderException("Either the lineaccount or the lineaccountid must be provided.");
					}
					k++;
				}

				// remove any line items from the original journalentry
				journalentry.ClearEntryLines();
			}

			/* update the necessary line items with the passed values */
			int n = 0;
			while (n < count2)
			{
				string lineaccount, lineaccountid, linememo, lineamount, lineentityname, lineentityid, lineclass, lineclassid, linetaxitem, linetaxitemid, lineid, linetype_boolvalue, linestatus, linebehavior;
				
				// retrieve the line item values from ctx
				lineaccount = ctx.GetInput("lineaccount", linePositions[n]);
				// Defaults to 0 (debit); any type other than Debit or Credit, in any case, also
				// stays a debit.
				int linetype_intvalue = 0;
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("linetype", linePositions[n])))
				{
					linetype_boolvalue = ctx.GetInput("linetype", linePositions[n]);
					if (linetype_boolvalue.ToLower().Equals("debit"))
					{
						linetype_intvalue = 0;
					}
					else if (linetype_boolvalue.ToLower().Equals("credit"))
					{
						linetype_intvalue = 1;
					}
				}
				lineaccountid = ctx.GetInput("lineaccountid", linePositions[n]);
				lineamount = ctx.GetInput("lineamount", linePositions[n]);
				linememo = ctx.GetInput("linememo", linePositions[n]);
				lineclass = ctx.GetInput("lineclass", linePositions[n]);
				lineclassid = ctx.GetInput("lineclassid", linePositions[n]);
				lineentityname = ctx.GetInput("lineentityname", linePositions[n]);
				lineentityid = ctx.GetInput("lineentityid", linePositions[n]);
				linetaxitem = ctx.GetInput("linetaxitem", linePositions[n]);
				linetaxitemid = ctx.GetInput("linetaxitemid", linePositions[n]);
				lineid = ctx.GetInput("lineid", linePositions[n]);
				linestatus = ctx.GetInput("linestatus", linePositions[n]);
				linebehavior = ctx.GetInput("linebehavior", linePositions[n]);

				// find the position at which to update/insert
				int updatePosition = n;
				if (this.GetJobType() == 1)
				{
					// add new line item
					if (linebehavior.ToUpper().Equals("ADD"))
					{
						// a new line item gets no lineid of its own
						lineid = "-1";
						// A new line goes at the current end, so its position is the line count
						// taken before AddEntryLine.
						updatePosition = journalentry.GetEntryLineCount();
						journalentry.AddEntryLine();
					}
					else 
					{
						// find the position of the lineid to update
						if (!StringHelper.IsNullOrEmpty(lineid))
						{
							int l = 0;
							while (l < journalentry.GetEntryLineCount())
							{
								if (lineid.Equals(journalentry.GetLineDate(l)))
								{
									// Positions come from the current list, so a delete earlier in
									// the same request is already reflected.
									updatePosition = l;
									break;
								}
								l++;
							}
						}
					}

					// line item behavior if delete
					if (linebehavior.ToUpper().Equals("DELETE"))
					{
						// A deleted line takes no field values, so the rest of the loop is
						// skipped.
						journalentry.RemoveEntryLine(updatePosition);
						n++;
						continue;
					}
					journalentry.SetLineDate(updatePosition,lineid);
				}

				// add a new line item
				else if (this.GetJobType() == 0)
				{
					journalentry.AddEntryLine();
				}

				if (!StringHelper.IsNullOrEmpty(lineaccount))
				{
					journalentry.SetLineDebit(updatePosition,lineaccount);
				}
				if (!StringHelper.IsNullOrEmpty(lineaccountid))
				{
					journalentry.SetLineAccount(updatePosition,lineaccountid);
				}
				if (IsPresent(linememo)) {
					journalentry.SetLineUnit(updatePosition,linememo);
				}
				if (!StringHelper.IsNullOrEmpty(lineamount))
				{
					// Pads the amount to at least two decimals: "5" becomes "5.00" and "5.1"
					// becomes "5.10"; "5.125" is left as it is.
					int p = lineamount.IndexOf(".");
					if (p < 0) {
						lineamount = lineamount + ".00";
					}
					else {
						int t = lineamount.Length -1 - p;
						while (t<2) { 
							lineamount = lineamount + "0";
							t++;
						}
					}
					journalentry.SetLineCredit(updatePosition,lineamount);
				}
				if (!StringHelper.IsNullOrEmpty(linestatus))
				{
					journalentry.SetLineSequence(updatePosition, BillableStatusMapper.ParseBillableStatus(linestatus));
				}
				if (IsPresent(lineentityname))
				{
					journalentry.SetLineTag(updatePosition,lineentityname);
				}
				if (IsPresent(lineentityid))
				{
					journalentry.SetLineReference(updatePosition,lineentityid);
				}
				if (IsPresent(lineclass))
				{
					journalentry.SetLineClass(updatePosition,lineclass);
				}
				if (IsPresent(lineclassid))
				{
					journalentry.SetLineMemo(updatePosition,lineclassid);
				}
				if (IsPresent(linetaxitem))
				{
					journalentry.SetLineNote(updatePosition,linetaxitem);
				}
				if (IsPresent(linetaxitemid))
				{
					journalentry.SetLineTax(updatePosition,linetaxitemid);
				}

				// 0 is a debit and 1 is a credit, matching GetLineType and the line counts in
				// BuildJournalEntryOutput.
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("linetype", linePositions[n])))
				{
					journalentry.SetLineQuantity(updatePosition,linetype_intvalue);
				}
				n++;
			}

			// an update may not remove every line item
			if (this.GetJobType() == 1 && journalentry.GetEntryLineCount() == 0)
			{
				throw new ProviderException("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
			}
		}

		/// <summary>
		/// This method updates the customfields of the journalentry object.
		/// </summary>
		/// <param name="ctx">The context object.</param>
		/// <param name="journalentry">The collection object.</param>
		protected internal void UpdateCustomFields(RSBContext ctx, EJournalEntry journalentry)
		{
			int count = ctx.GetInputCount("customfield_name");
			bool customfield = false;
			// Sort out the customfields
			if (count > 0)
				journalentry.SetEntryFilter(journalentry.GetEntryReference());
			for (int i = 0; i < count; i++)
			{
				string customfieldname = ctx.GetInput("customfield_name", i);
				if (!StringHelper.IsNullOrEmpty(customfieldname))
				{
					string customfieldvalue = ctx.GetInput("customfield_value", i);
					// A missing value is sent as an empty string, so a name given without a value
					// is still linked.
					customfieldvalue = customfieldvalue==null?"":customfieldvalue;
					journalentry.Link(customfieldname, customfieldvalue);
					customfield = true;
				}
			}
			if (customfield)
				journalentry.SetEntryFilter(journalentry.GetEntryReference());
		}

		/// <summary>
		/// This method will create a response and push it out.
		/// </summary>
		/// <param name="ctx">A RSBContext object.</param>
		/// <param name="journalentry">The RSBConnection object that contains the properties of the connection to send to QuickBooks.</param>
		protected internal void PushJournalEntry(RSBContext ctx, EJournalEntry journalentry)
		{
			PushJournalEntry(ctx, journalentry, "");
		}

		/// <summary>
		/// This method will create a response and push it out.
		/// </summary>
		/// <param name="ctx">A RSBContext object.</param>
		/// <param name="journalentry">The RSBConnection object that contains the properties of the connection to send to QuickBooks.</param>
		/// <param name="outCounter">The Paging number for the result set.</param>
		protected internal void PushJournalEntry(RSBContext ctx, EJournalEntry journalentry, string outCounter)
		{
			try
			{
				string outputItem = ctx.GetInput("outputitem");
				// Only outputitem=lineitem gives one row per line; empty or any other value gives
				// one transaction row.
				if (!(StringHelper.IsNullOrEmpty(outputItem) || !outputItem.Equals("lineitem")))
				{
					WriteOutput(ctx, journalentry, true, outCounter);
				}
				else
				{
					// output the transaction fields.
					BuildJournalEntryOutput(ctx, journalentry);

					// add the line fields to the same row
					WriteOutput(ctx, journalentry, false, outCounter);

					// log results
					LogResponse(ctx, journalentry);

					// write to each row (for paging)
					ctx.SetOutput("rows@next", outCounter);

					// send the row
					ctx.PushItem();
				}
			}
			catch (Exception t)
			{
				throw new ProviderException(t);
			}
		}

		/// <summary>
		/// This method will take the properties from the QuickBooks connection object and write them to a Transaction row.
		/// </summary>
		/// <param name="ctx">A RSBContext object.</param>
		/// <param name="journalentry">The QuickBooks connection object.</param>
		private void BuildJournalEntryOutput(RSBContext ctx, EJournalEntry journalentry)
		{
			/* set the transaction output */
			ctx.SetOutput("id", journalentry.GetEntryReference());
			if (!StringHelper.IsNullOrEmpty(journalentry.GetEntryCurrency()))
			{
				ctx.SetOutput("date", journalentry.GetEntryCurrency());
			}
			ctx.SetOutput("referencenumber", journalentry.GetEntryStatus());
			ctx.SetOutput("currencyname", journalentry.LookupEntry("CurrencyName"));
			ctx.SetOutput("currencyid", journalentry.LookupEntry("CurrencyId"));
			ctx.SetOutput("exchangerate", journalentry.LookupEntry("ExchangeRate"));
			if (journalentry.GetEntryId() == 0)
			{
				ctx.SetOutput("adjustment", "NotSet");
			}
			else if (journalentry.GetEntryId() == 1)
			{
				ctx.SetOutput("adjustment", "IsAdjustment");
			}
			else if (journalentry.GetEntryId() == 2)
			{
				ctx.SetOutput("adjustment", "IsNotAdjustment");
			}
			int i = 0;
			int debitlineCount = 0;
			int creditlineCount = 0;
			// Every line whose type is not 0 counts as a credit, matching GetLineType.
			while (i < journalentry.GetEntryLineCount())
			{
				if (journalentry.GetLineQuantity(i) == 0) 
				{
					debitlineCount++;
				} 
				else 
				{
					creditlineCount++;
				}
				i++;
			}
			ctx.SetOutput("creditlinecount", string.Concat(creditlineCount));
			ctx.SetOutput("debitlinecount", string.Concat(debitlineCount));
			ctx.SetOutput("editsequence", journalentry.LookupEntry("EditSequence"));
			if (!StringHelper.IsNullOrEmpty(journalentry.LookupEntry("TimeCreated")))
			{
				ctx.SetOutput("timecreated", journalentry.LookupEntry("TimeCreated"));
			}
			if (!StringHelper.IsNullOrEmpty(journalentry.LookupEntry("TimeModified")))
			{
				ctx.SetOutput("timemodified", journalentry.LookupEntry("TimeModified"));
			}
			ctx.SetOutput("txnnumber", journalentry.LookupEntry("TransactionNumber"));
			// Custom fields are parsed from the same value LogResponse writes as the response.
			ParseCustomField(ctx, journalentry.GetEntryMemo());
		}

		/// <summary>
		/// This method will take the properties from the QuickBooks connection object and write them to a LineItem row.
		/// </summary>
		/// <param name="ctx">A RSBContext object.</param>
		/// <param name="journalentry">The QuickBooks connection object.</param>
		/// <param name="pushEachLine">Push one row per line item (true) or only set the line fields (false).</param>
		/// <param name="outCounter">Paging number for the result set.</param>
		private void WriteOutput(RSBContext ctx, EJournalEntry journalentry, bool pushEachLine, string outCounter)
		{
			/* set the line output */
			int i = 0;
			while (i < journalentry.GetEntryLineCount())
			{
				ctx.SetOutput("linetype#", GetLineType(journalentry.GetLineQuantity(i)));
				ctx.SetOutput("lineid#", journalentry.GetLineDate(i));
				ctx.SetOutput("lineentityname#", journalentry.GetLineTag(i));
				ctx.SetOutput("lineentityid#", journalentry.GetLineReference(i));
				ctx.SetOutput("linememo#", journalentry.GetLineUnit(i));
				ctx.SetOutput("lineamount#", journalentry.GetLineCredit(i));
				ctx.SetOutput("lineaccount#", journalentry.GetLineDebit(i));
				ctx.SetOutput("lineaccountid#", journalentry.GetLineAccount(i));
				ctx.SetOutput("lineclass#", journalentry.GetLineClass(i));
				ctx.SetOutput("lineclassid#", journalentry.GetLineMemo(i));
				ctx.SetOutput("linetaxitem#", journalentry.GetLineNote(i));
				ctx.SetOutput("linetaxitemid#", journalentry.GetLineTax(i));
				ctx.SetOutput("linestatus#", BillableStatusMapper.FormatBillableStatus(journalentry.GetLineSequence(i)));
				if (pushEachLine)
				{
					// Each line row also repeats the transaction fields, so every row can stand on
					// its own.
					BuildJournalEntryOutput(ctx,journalentry);
					ctx.SetOutput("rows@next", outCounter);
					ctx.PushItem();
				}
				i++;
			}
		}

		/// <summary>
		/// Any value other than 0 is reported as Credit.
		/// </summary>
		protected internal string GetLineType(int type)
		{
			string result;
			// 0 is a debit
			if (type == 0) 
			{
				result = "Debit";
			} 
			// 1 is a credit
			else 
			{
				result = "Credit";
			}
			return result;
		}

		protected internal void LogRequest(RSBContext ctx, EJournalEntry eobj)
		{
			string log = ctx.GetInput("logfile");
			if (!StringHelper.IsNullOrEmpty(log))
			{
				string verbosity = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrEmpty(verbosity))
				{
					// Verbosity defaults to "2" when not given.
					verbosity = "2";
				}
				string timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);


				// Log entries are a CRLF, a timestamp, a tab, the verbosity, a tab and then the
				// text.
				string info = "\r\n" + timestamp + (char)9 + verbosity + (char)9;
				if (GetJobType() == 1)
				{
					info = info + "Update request:\r\n" + eobj.GetEntryDate() + "\r\n";
				}
				else if (GetJobType() == 0)
				{
					info = info + "Add request\r\n" + eobj.GetEntryDate() + "\r\n";
				}
				else 
				{
					info = info + StringHelper.GetTypeName(this) + " request sent\r\n";
				}
				StringHelper.LogToFile(ctx, info, log);
			}
		}

		protected internal void LogResponse(RSBContext ctx, EJournalEntry eobj)
		{
			string log = ctx.GetInput("logfile");
			if (!StringHelper.IsNullOrEmpty(log))
			{
				string verbosity = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrEmpty(verbosity))
				{
					verbosity = "2";
				}
				string timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
				StringHelper.LogToFile(ctx, "\r\n" + timestamp + (char)9 + verbosity + "\tResponse:\r\n" + eobj.GetEntryMemo() + "\r\n", log);
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EJournalEntry eobj)
		{
			string ctxload = ctx.GetInput("recordtofile");
			if (!StringHelper.IsNullOrEmpty(ctxload))
			{
				// The path is wrapped in double quotes before it is passed as the setting value.
				eobj.LookupEntry("RecordToFile=\"" + ctxload + "\"");
			}
		}

		//	metadata for output fields
		public static string OutJournalEntryInfo = "<output name=id                       desc='The journal entry ID.'/>" +
			"<output name=referencenumber         desc='The reference number of the journal entry.'/>" +
			"<output name=date                    desc='The transaction date.'/>" +
			"<output name=adjustment              desc='Indicates whether this Journal Entry is an adjustment or not.'/>" +
			"<output name=debitlinecount          desc='Number of debit lines.'/>" +
			"<output name=creditlinecount         desc='Number of credit lines.'/>" +
			"<output name=lineid#                 desc='Line Id of a credit line or debit line.'/>" +
			"<output name=linetype#               desc='Type of line. Credit or Debit.'/>" +
			"<output name=lineaccount#            desc='Account name of a credit line or debit line.'/>" +
			"<output name=lineaccountid#          desc='Account id of a credit line or debit line.'/>" +
			"<output name=lineamount#             desc='Amount of a credit line or debit line.'/>" +
			"<output name=lineentityname#         desc='Entity name of a credit line or debit line.'/>" +
			"<output name=lineentityid#           desc='Entity id of a credit line or debit line.'/>" +
			"<output name=linememo#               desc='Memo for a credit line or debit line.'/>" +
			"<output name=lineclass#              desc='Class name of a credit line or debit line.'/>" +
			"<output name=lineclassid#            desc='Class id of a credit line or debit line.'/>" +
			"<output name=linetaxitem#            desc='A sales-tax item is used to calculate a single sales tax that is collected at a specified rate and paid to a single agency.'/>" +
			"<output name=linetaxitemid#          desc='A sales-tax item is used to calculate a single sales tax that is collected at a specified rate and paid to a single agency.'/>" +
			"<output name=linestatus#             desc='Billing status of a credit line or debit line.'/>" +
			"<output name=timecreated             desc='The time the JournalEntry was created.'/>" +
			"<output name=timemodified            desc='The time the JournalEntry was modified.'/>" +
			"<output name=currencyname            desc='The name of the type of currency being used.'/>" +
			"<output name=currencyid              desc='The unique id of the type of currency being used.'/>" +
			"<output name=exchangerate            desc='Indicates the exchange rate for the transaction.' />" +
			"<output name=txnnumber               desc='The transaction number.'/>" +
			"<output name=editsequence            desc='An identifier for this copy of the object, used for versioning.'/>" + QBBase.OutCustomField;
	}
}
