/*
 * Moves receive-payment data between context inputs, a receive-payment object and context outputs.
 * GetData copies each present header input onto the object and finishes with GetAppliedToData. Its
 * line handling depends on GetJobType: 0 clears the lines and appends one per input, while 1 edits
 * existing lines matched by refid under each line's appliedto_behavior. After the object has been
 * sent, UpdateCustomFields and PushReceivePayment read it back, log the response and push either
 * one item per payment or one per applied-to line. LogRequest and LogResponse write only when the
 * logfile input is set.
 */
using System;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	
	public class ReceivePaymentBase : QBBase
	{
		/// <summary>
		/// Output names ending in # are the per-line fields that PopulateAppliedToData sets for
		/// each applied-to line; the rest are payment-level fields set by PopulateRecPaymentData.
		/// </summary>
		public static string OutRecPaymentInfo = "<output name='unusedpayment'                     desc='This property will contain the amount of the payment that was not applied to existing invoices.' />" +	
			"<output name='amount'                          desc='The amount of the payment received from the Customer.' />" +
			"<output name='autoapply'                       desc='How the payment should be applied.' />" +
			"<output name='appliedtoamount#'                desc='The amount to be applied.'/>" +
			"<output name='appliedtobalanceremaining#'      desc='The balance remaining to be applied.'/>" +
			"<output name='appliedtocreditappliedamount#'   desc='The credit applied amount to be applied.'/>" +
			"<output name='appliedtocreditmemoid#'          desc='The credit memo id to be applied.'/>" +
			"<output name='appliedtodiscountaccountid#'     desc='The discount account id to be applied.'/>" +
			"<output name='appliedtodiscountaccountname#'   desc='The discount account name to be applied.'/>" +
			"<output name='appliedtodiscountamount#'        desc='The discount amount to be applied.'/>" +
			"<output name='appliedtopaymentamount#'         desc='The credit memo id to be applied.'/>" +
			"<output name='appliedtorefid#'                 desc='The ref id to be applied.'/>" +
			"<output name='appliedtoreferencenumber#'       desc='The ref number to be applied.'/>" +
			"<output name='appliedtotxndate#'               desc='The txn date to be applied.'/>" +
			"<output name='appliedtotxntype#'               desc='The txn type to be applied.'/>" +
			"<output name='accountsreceivableid'            desc='A reference to the Accounts Receivable account where the money received from this transaction will go.'/>" +
			"<output name='accountsreceivablename'          desc='A reference to the Accounts Receivable account where the money received from this transaction will go.'/>" +
			"<output name='customerid'                      desc='The Customer id property indicates the Customer who has purchased goods or services from the company.'/>" +
			"<output name='customername'                    desc='The Customer name property indicates the Customer who has purchased goods or services from the company.'/>" +
			"<output name='deposittoaccountid'              desc='The account that the payment should be deposited to.'/>" +
			"<output name='deposittoaccountname'            desc='The account that the payment should be deposited to.'/>" +
			"<output name='paymentmethodid'                 desc='This property is used to reference an object that is already done within QuickBooks. '/>" +
			"<output name='paymentmethodname'               desc='This property is used to reference an object that is already done within QuickBooks. '/>" +
			"<output name='memo'                            desc='A memo to appear on internal reports.'/>" +
			"<output name='id'                              desc='An Id is an alphanumerical identifier assigned by the server whenever an object is added to QuickBooks. '/>" +
			"<output name='txnnumber'                       desc='The transaction number.' />" +
			"<output name='referencenumber'                 desc='This is the reference number assigned to a transaction. '/>" +
			"<output name='timecreated'                     desc='The time the payment was created.'/>" +
			"<output name='timemodified'                    desc='The time the payment was modified.'/>" +
			"<output name='date'                            desc='The date of the transaction.'/>" +
			QBBase.OutCustomField;


		/// <summary>
		/// The appliedto_behavior input is advertised only when GetJobType returns 1, the only job
		/// type for which GetAppliedToData reads it.
		/// </summary>
		protected internal virtual string GetInRecPaymentInfo()
		{
			string output = "<input name='customername'               desc='The name of the customer. Either id or name must be provided.' />" + 
				"<input name='customerid'                      desc='The id of the customer. Either id or name must be provided.' />" +
				"<input name='autoapply'                       desc='How the payment should be applied.' value='ExistingTransactions,FutureTransactions,Custom' />" +
				"<input name='appliedtorefid#'                 desc='The ref id to be applied. In a ReceivePayment message, each AppliedTo aggregate represents the transaction that this part of the payment is being applied to.' />" +
				"<input name='appliedtocreditappliedamount#'   desc='The credit applied amount to be applied.' />" +
				"<input name='appliedtocreditmemoid#'          desc='The credit memo id to be applied.' />" +
				"<input name='appliedtodiscountaccountid#'     desc='The discount account id to be applied.' />" +
				"<input name='appliedtodiscountaccountname#'   desc='The discount account name to be applied.' />" +
				"<input name='appliedtodiscountamount#'        desc='The discount amount to be applied.' />" +
                "<input name='appliedtopaymentamount#'         desc='The payment amount to be applied.' />" +
                (GetJobType() == 1? "<input name=appliedto_behavior#  desc='The behavior for the appliedto. This is required for updating appliedto. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "") +
				"<input name='accountsreceivableid'            desc='A reference to the Accounts Receivable account where the money received from this transaction will go. This may be done with its Id or its full Name.' />" +
				"<input name='accountsreceivablename'          desc='A reference to the Accounts Receivable account where the money received from this transaction will go. This may be done with its Id or its full Name.' />" +
				"<input name='deposittoaccountid'              desc='The account id that the payment should be deposited to.' />" +
				"<input name='deposittoaccountname'            desc='The account name that the payment should be deposited to.' />" +
				"<input name='memo'                            desc='A memo to appear on internal reports.' />" +
				"<input name='referencenumber'                 desc='The number of the ReceivePayment' />" +
				"<input name='paymentmethodid'                 desc='The id of the paymentmethod to update.' />" +
				"<input name='paymentmethodname'               desc='A reference to the method of payment used. e.g. Cash.' />" +
				"<input name='date'                            desc='The date of the transaction. The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02.' />";
			return output;
		}

		/// <summary>
		/// Builds the applied-to lines from indexed inputs. The count of appliedtorefid values sets
		/// how many input lines are read, and every other per-line input is read at the same index,
		/// so values at indexes beyond that count are never read. For example, two refids and one
		/// discount amount give two lines, the second with no discount.
		/// </summary>
		protected internal void GetAppliedToData(RSBContext ctx, nsoftware.InQB.EReceivePayment recpayment)
		{
            String[] existingAppliedtolines = null;
			int count = ctx.GetInputCount("appliedtorefid");
            // For an update, existing line ids are snapshotted before any change, so that absent
            // lines can be found later.
            if (this.GetJobType() == 1)
            {
                existingAppliedtolines = new String[recpayment.GetLineCount()];
                for (int z = 0; z < recpayment.GetLineCount(); z++)
                {
                    existingAppliedtolines[z] = recpayment.GetLineId(z);
                }
            }
            else if (this.GetJobType() == 0)
            {
                // For an add the object's lines are cleared, so only the lines built from input
                // remain.
                recpayment.ClearLines();
            }


            // Collects the refid of every non-ADD update input, each followed by a comma, e.g.
            // "A,B," after updating A and deleting B; the absent-line check below tests against
            // it.
            string appliedtolines = "";
			for(int i=0;i<count;i++)
			{
				string appliedtorefid = ctx.GetInput("appliedtorefid", i);
				string appliedtocreditappliedamount = ctx.GetInput("appliedtocreditappliedamount", i);
				string appliedtocreditmemoid = ctx.GetInput("appliedtocreditmemoid", i);
				string appliedtodiscountaccountid = ctx.GetInput("appliedtodiscountaccountid", i);
				string appliedtodiscountaccountname = ctx.GetInput("appliedtodiscountaccountname",i);
				string appliedtodiscountamount = ctx.GetInput("appliedtodiscountamount", i);
				string appliedtopaymentamount = ctx.GetInput("appliedtopaymentamount", i);
                string appliedtoBehavior = ctx.GetInput("appliedto_behavior", i);
                // found is the line index the setters below write to. For an add it stays i, which
                // after ClearLines and one AddLine per input is the line just appended.
                int found = i;

                if (this.GetJobType() == 1)
                {
                    // Every update input line needs a behavior value; an empty one stops the whole
                    // request.
                    if (StringHelper.IsNullOrEmpty(appliedtoBehavior))
                    {
                        throw new ProviderException("The appliedto_behavior must be specified for Update items.");
                    }
                    //Not check the rest of the fields since they would be ingored by QuickBooks.

                    if (appliedtoBehavior.ToUpper().Equals("ADD"))
                    {
                        // ADD appends a new line and targets it, the last index.
                        recpayment.AddLine();
                        found = recpayment.GetLineCount() - 1;
                    }
                    else
                    {
                        // Any value other than ADD, including UPDATE and DELETE, needs an existing
                        // line whose id equals the refid; the first match becomes found.
                        appliedtolines += appliedtorefid + ",";
                        int r;
                        for (r=0; r < recpayment.GetLineCount(); r++)
                        {
                            if (String.Equals(recpayment.GetLineId(r), appliedtorefid))
                            {
                                found = r;
                                break;
                            }
                        }

                        // r only reaches the line count when the loop ended without a match.
                        if (r == recpayment.GetLineCount())
                        {
                            throw new ProviderException("The appliedto item of refid " + appliedtorefid + " can not be found.");
                        }
                    }

                    if (appliedtoBehavior.ToUpper().Equals("DELETE"))
                    {
                        // Index found comes from the current lines, so it matches the current line
                        // position even after earlier lines have been removed or added.
                        recpayment.RemoveLine(found);
                        // continue skips the field setters, so nothing is written to the removed
                        // line.
                        continue;
                    }
                }
                else if (this.GetJobType() == 0)
                {
                    // The check sits inside the loop, so autoapply set to exactly
                    // ExistingTransactions is rejected only when at least one applied-to line is
                    // given; the comparison is case-sensitive.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("autoapply")) && ctx.GetInput("autoapply").Equals("ExistingTransactions"))
                    {
                        throw new ProviderException("AutoApply must be set to either Custom or FutureTransactions if ApplyTo level details are specified when inserting a ReceivePayment!");
                    }

                    recpayment.AddLine();
                }

                // Each field is written only when IsPresent accepts its input, so for an update
                // the line keeps whatever it already holds for unspecified fields.
                if(IsPresent(appliedtorefid))
				{
                    recpayment.SetLineId(found, appliedtorefid);
				}

				if(IsPresent(appliedtocreditappliedamount))
				{
                    recpayment.SetLineAmount(found, appliedtocreditappliedamount);
				}
				
				if(IsPresent(appliedtocreditmemoid))
				{
                    recpayment.SetLineMemo(found, appliedtocreditmemoid);
				}
				
				if(IsPresent(appliedtodiscountaccountid))
				{
                    recpayment.SetLineDiscount(found, appliedtodiscountaccountid);
				}
				
				if(IsPresent(appliedtodiscountaccountname))
				{
                    recpayment.SetLineTax(found, appliedtodiscountaccountname);
				}

				if(IsPresent(appliedtodiscountamount))
				{
                    recpayment.SetLineNote(found, appliedtodiscountamount);
				}

				if(IsPresent(appliedtopaymentamount))
				{
                    recpayment.SetLineCode(found, appliedtopaymentamount);
				}
			}



            //Deal with the deleteabsentlines stuff.
            if (this.GetJobType() == 1 && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")))
            {
                // The option is lower-cased and matched as a substring, so any value containing
                // receivepaymentlineitems in any letter case triggers the removal.
                String dal = ctx.GetInput("deleteabsentlines").ToLower();
                if (dal.Contains("receivepaymentlineitems"))
                {
                    // Example: existing lines A, B and C with one UPDATE input for B give
                    // appliedtolines "B,". ",B," contains ",B," but not ",A," or ",C,", so A and C
                    // are removed and B stays. Lines added with ADD were not in the snapshot and
                    // are never removed here.
                    for (int z = 0; z < existingAppliedtolines.Length; z++)
                    {
                        String s = existingAppliedtolines[z];
                        // This is a whole-id test on the comma list, so only a referenced refid
                        // counts as present and is kept.
                        if (("," + appliedtolines).IndexOf("," + s + ",") == -1)
                        {
                            // Lines are looked up by id rather than by snapshot index, because
                            // earlier deletes and removals have shifted positions.
                            for (int r = 0; r < recpayment.GetLineCount(); r++)
                            {
                                if (s.Equals(recpayment.GetLineId(r)))
                                {
                                    recpayment.RemoveLine(r);
                                    break;
                                }
                            }
                        }
                    }
                }
            }

            // This runs after all deletes and absent-line removals, so any combination that
            // empties an update fails.
            if (this.GetJobType() == 1 && recpayment.GetLineCount() == 0)
            {
                throw new ProviderException("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
            }

		}

		/// <summary>
		/// Copies each header input that IsPresent accepts onto its own setter and leaves the
		/// others untouched, then fills the applied-to lines last.
		/// </summary>
		protected internal void GetData(RSBContext ctx, nsoftware.InQB.EReceivePayment recpayment)
		{

			string customername = ctx.GetInput("customername");
			if(IsPresent(customername))
			{
				recpayment.SetTotal(customername);
			}

			string customerid = ctx.GetInput("customerid");
			if(IsPresent(customerid))
			{
				recpayment.SetCurrency(customerid);
			}

			string amount = ctx.GetInput("amount");
			if(IsPresent(amount))
			{
				recpayment.SetCustomer(amount);
			}

			string autoapply = ctx.GetInput("autoapply");
			// Only the three exact values listed are mapped, to 2, 1 and 3; any other text leaves
			// the setting unchanged. PopulateRecPaymentData maps the same numbers back to these
			// names.
			if(!StringHelper.IsNullOrEmpty(autoapply))
			{
				if(autoapply.Equals("ExistingTransactions"))
					recpayment.SetDiscountPercent(2);
				else if(autoapply.Equals("FutureTransactions"))
					recpayment.SetDiscountPercent(1);
				else if(autoapply.Equals("Custom"))
					recpayment.SetDiscountPercent(3);
			}

			string accountsreceivableid = ctx.GetInput("accountsreceivableid");
			if(IsPresent(accountsreceivableid))
			{
				recpayment.SetDepositAccount(accountsreceivableid);
			}

			string accountsreceivable = ctx.GetInput("accountsreceivablename");
			if(IsPresent(accountsreceivable))
			{
				recpayment.SetMemo(accountsreceivable);
			}

			string deposittoaccountid = ctx.GetInput("deposittoaccountid");
			if(IsPresent(deposittoaccountid))
			{
				recpayment.SetFee(deposittoaccountid);
			}

			string deposittoaccountname = ctx.GetInput("deposittoaccountname");
			if(IsPresent(deposittoaccountname))
			{
				recpayment.SetReference(deposittoaccountname);
			}

			string memo = ctx.GetInput("memo");
			if(IsPresent(memo))
			{
				recpayment.SetNote(memo);
			}

			string referencenumber = ctx.GetInput("referencenumber");
			if(IsPresent(referencenumber))
			{
				recpayment.SetBankRef(referencenumber);
			}

			string paymentmethodname = ctx.GetInput("paymentmethodname");
			if(IsPresent(paymentmethodname))
			{
				recpayment.SetTerms(paymentmethodname);
			}

			string paymentmethodid = ctx.GetInput("paymentmethodid");
			if(IsPresent(paymentmethodid))
			{
				recpayment.SetDueDate(paymentmethodid);
			}


			string date = ctx.GetInput("date");
			if(IsPresent(date))
			{
				recpayment.SetBankName(this.NormalizeDate(date));
			}

			GetAppliedToData(ctx, recpayment);
		}

		/// <summary>
		/// Applies custom fields after the payment has been sent. The object's id, the value output
		/// as id, is passed to SetFilter before any field is linked and again once at least one
		/// named field was linked.
		/// </summary>
		protected internal void UpdateCustomFields(RSBContext ctx, nsoftware.InQB.EReceivePayment recpayment)
		{
			int count = ctx.GetInputCount("customfield_name");
			bool gotData = false;
		
			if(count > 0)
			{
				recpayment.SetFilter(recpayment.GetBank());
			}

			for(int i=0;i<count;i++)
			{
				string custom_name = ctx.GetInput("customfield_name", i);
				// Rows with an empty name are skipped; a missing value is sent as an empty string,
				// so the name is still linked.
				if(!StringHelper.IsNullOrEmpty(custom_name))
				{
					string custom_value = ctx.GetInput("customfield_value", i);
					custom_value = (custom_value != null) ? custom_value : "";

					recpayment.LinkDocument(custom_name, custom_value);
					gotData = true;
				}
			}

			if(gotData)
			{
				recpayment.SetFilter(recpayment.GetBank()) ;
			}

		}

		/// <summary>
		/// Forwards with empty strings, so items pushed through this overload get an empty title
		/// and an empty rows@next.
		/// </summary>
		protected internal void PushReceivePayment(RSBContext ctx, nsoftware.InQB.EReceivePayment recpayment, string title)
		{
			PushReceivePayment(ctx, recpayment, "", "");
		}

		protected internal void PushReceivePayment(RSBContext ctx, nsoftware.InQB.EReceivePayment recpayment, string title, string outCounter)
		{
			// The response is logged and the shared responselogged flag set before any output is
			// built.
			LogResponse(ctx, recpayment);
			responselogged = true;

			string outputItem = ctx.GetInput("outputitem");

			// Any outputitem other than exactly applyto, including the default transaction, pushes
			// one item holding the payment fields and all line fields; applyto pushes one item per
			// applied-to line instead.
			if(StringHelper.IsNullOrEmpty(outputItem) || !outputItem.Equals("applyto"))
			{
				PopulateRecPaymentData(ctx, recpayment);

				//We only need to get the output for "applyto" once.
				PopulateAppliedToData(ctx, recpayment, false, outCounter);

				ctx.SetOutput("rows@next", outCounter);
                ctx.PushItem(title, null);
			}
			else
			{
				PopulateAppliedToData(ctx, recpayment, true, outCounter);
			}

		}

		private void PopulateRecPaymentData(RSBContext ctx, nsoftware.InQB.EReceivePayment recpayment)
		{
			ctx.SetOutput("id", recpayment.GetBank());
			ctx.SetOutput("referencenumber", recpayment.GetBankRef());
			ctx.SetOutput("unusedpayment", recpayment.GetBankCode());
			ctx.SetOutput("amount", recpayment.GetCustomer());
			// The numeric setting is mapped back to the names GetData accepts; any other value
			// leaves autoapply out of the output.
			if(recpayment.GetLineTotalCount() == 2)
			{
				ctx.SetOutput("autoapply", "ExistingTransactions");
			}
			else if(recpayment.GetLineTotalCount() == 1)
			{
				ctx.SetOutput("autoapply", "FutureTransactions");
			}
			else if(recpayment.GetLineTotalCount() == 3)
			{
				ctx.SetOutput("autoapply", "Custom");
			}

			ctx.SetOutput("accountsreceivableid", recpayment.GetDepositAccount());
			ctx.SetOutput("accountsreceivablename", recpayment.GetMemo());
			ctx.SetOutput("customerid", recpayment.GetCurrency());
			ctx.SetOutput("customername", recpayment.GetTotal());
			ctx.SetOutput("txnnumber", recpayment.ResolveName("TransactionNumber"));
			// timecreated, timemodified and date are output only when non-empty, while the other
			// fields are set even when blank.
			if(!StringHelper.IsNullOrEmpty(recpayment.ResolveName("TimeCreated")))
			{
				ctx.SetOutput("timecreated", recpayment.ResolveName("TimeCreated"));
			}

			if(!StringHelper.IsNullOrEmpty(recpayment.ResolveName("TimeModified")))
			{
				ctx.SetOutput("timemodified", recpayment.ResolveName("TimeModified"));
			}
			ctx.SetOutput("deposittoaccountid", recpayment.GetFee());
			ctx.SetOutput("deposittoaccountname", recpayment.GetReference());
			ctx.SetOutput("paymentmethodid", recpayment.GetDueDate());
			ctx.SetOutput("paymentmethodname", recpayment.GetTerms());
			ctx.SetOutput("memo", recpayment.GetNote());
			if(!StringHelper.IsNullOrEmpty(recpayment.GetBankName()))
			{
				ctx.SetOutput("date", recpayment.GetBankName());
			}

			// Custom fields are parsed from GetPaidOn, the same text LogResponse records as the
			// response.
			ParseCustomField(ctx, recpayment.GetPaidOn());

		}

		/// <summary>
		/// Sets every # output for each applied-to line. With isAppliedTo false nothing is pushed
		/// here and the caller pushes once afterwards; with it true each line is pushed as its own
		/// item.
		/// </summary>
		private void PopulateAppliedToData(RSBContext ctx, nsoftware.InQB.EReceivePayment recapy, bool isAppliedTo, string checkoutCounter)
		{
			//We need to grab the applyto information from the recapy.
			int length = recapy.GetLineCount();
			for(int i=0;i<length;i++)
			{
				ctx.SetOutput("appliedtoamount#", recapy.GetLineReference(i));
				ctx.SetOutput("appliedtobalanceremaining#", recapy.GetLineDate(i));
				ctx.SetOutput("appliedtocreditappliedamount#", recapy.GetLineAmount(i));
				ctx.SetOutput("appliedtocreditmemoid#", recapy.GetLineMemo(i));
				ctx.SetOutput("appliedtodiscountaccountid#", recapy.GetLineDiscount(i));
				ctx.SetOutput("appliedtodiscountaccountname#", recapy.GetLineTax(i));
				ctx.SetOutput("appliedtodiscountamount#", recapy.GetLineNote(i));
				ctx.SetOutput("appliedtopaymentamount#", recapy.GetLineCode(i));
				ctx.SetOutput("appliedtorefid#", recapy.GetLineId(i));
				ctx.SetOutput("appliedtoreferencenumber#", recapy.GetLineKind(i));
				if(!StringHelper.IsNullOrEmpty(recapy.GetLineAccount(i)))
				{
					ctx.SetOutput("appliedtotxndate#", recapy.GetLineAccount(i));
				}
				ctx.SetOutput("appliedtotxntype#", recapy.GetLineClass(i));

				if(isAppliedTo)
				{
					// Each per-line item repeats the payment-level fields, since every push is a
					// separate item.
					PopulateRecPaymentData(ctx, recapy);
					ctx.SetOutput("rows@next", checkoutCounter);
					ctx.PushItem();
				}
			}
		}

		/// <summary>
		/// Writes a request entry only when logfile is set: a line break, timestamp, tab, verbosity
		/// (default 2) and tab, then a label. Job type 1 logs an update request and 0 an add
		/// request, both followed by the GetIsPaid text; any other job type logs only the type
		/// name.
		/// </summary>
		protected internal void LogRequest(RSBContext ctx, nsoftware.InQB.EReceivePayment eobj)
		{
			string logfile = ctx.GetInput("logfile");
			if(!StringHelper.IsNullOrEmpty(logfile))
			{
				string verbosity = ctx.GetInput("verbosity");
				if(StringHelper.IsNullOrEmpty(verbosity))
				{
					verbosity = "2";
				}

				string timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
				string reqLog = "\r\n" + timestamp + "\t" + verbosity + "\t";

				if(this.GetJobType() == 1)
				{
					reqLog = reqLog + "Update request:\r\n" + eobj.GetIsPaid() + "\r\n";
				}
				else if(this.GetJobType() == 0)
				{
					reqLog = reqLog + "Add request:\r\n" + eobj.GetIsPaid() + "\r\n";
				}
				else
				{
					reqLog = reqLog + StringHelper.GetTypeName((Object)this) + " request sent\r\n";
				}

				StringHelper.LogToFile(ctx, reqLog, logfile);
			}

		}

		/// <summary>
		/// Uses the same entry layout as LogRequest, with the GetPaidOn text logged under a
		/// Response label.
		/// </summary>
		protected internal void LogResponse(RSBContext ctx, nsoftware.InQB.EReceivePayment eobj)
		{
			string logfile = ctx.GetInput("logfile");
			if(!StringHelper.IsNullOrEmpty(logfile))
			{
				string verbosity = ctx.GetInput("verbosity");
				if(StringHelper.IsNullOrEmpty(verbosity))
				{
					verbosity = "2";
				}

				string timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
				string resLog = "\r\n" + timestamp + "\t" + verbosity + "\tResponse:\r\n" + eobj.GetPaidOn() + "\r\n";
	
				StringHelper.LogToFile(ctx, resLog, logfile);
			}

		}
	}
}
