/*
 * Maps request inputs onto an EBillPayment and maps the returned payment back to output items for
 * the operations that derive from it. GetData fills the header fields and the payment method, then
 * calls GetAppliedToData, whose line handling depends on GetJobType: add rebuilds the applied-to
 * list from scratch, while update edits existing lines by ref id. After execution,
 * UpdateCustomFields and PushBillPayment read the result from the same object, and PushBillPayment
 * emits either one item for the payment or one item per applied-to line. LogRequest and
 * LogResponse append to the file named by the logfile input only when it is set.
 */
using System;
using System.Data.SqlTypes;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// Subclasses choose add or update behavior through their GetJobType override; every job-type
    /// check in this class calls it afresh.
    /// </summary>
    public class BillPaymentBase : QBBase
    {
        /// <summary>
        /// Builds the input descriptor used by Info; the appliedto_behavior input is listed only
        /// when GetJobType reports an update, so add operations omit it.
        /// </summary>
        protected internal virtual string GetInBillPaymentInfo()
        {

            // Names ending in # describe per-line inputs, which GetAppliedToData reads as indexed
            // values of the name without the #.
            string info =
            "<input name='accountspayableid'          desc='A reference to the Accounts Payable account where the money received from this transaction will go.' />" +
            "<input name='accountspayable'                 desc='A reference to the Accounts Payable account where the money received from this transaction will go.' />" +
            "<input name='appliedtorefid#'                 desc='The ref id to be applied. In a ReceivePayment message, each AppliedTo aggregate represents the transaction that this part of the payment is being applied to.' />" +
            "<input name='appliedtocreditappliedamount#'   desc='The credit applied amount to be applied.' />" +
            "<input name='appliedtocreditmemoid#'          desc='The credit memo id to be applied.' />" +
            "<input name='appliedtodiscountaccountid#'     desc='The discount account id to be applied.' />" +
            "<input name='appliedtodiscountaccountname#'   desc='The discount account name to be applied.' />" +
            "<input name='appliedtodiscountamount#'        desc='The discount amount to be applied.' />" +
            "<input name='appliedtoamount#'                desc='The payment amount to be applied.' />" +
            (GetJobType() == (int) JobType.JOBTYPEUPDATE ? "<input name=appliedto_behavior#  desc='The behavior for the appliedto. This is required for updating appliedto. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "") +
            "<input name='bankaccountid'                    desc='A refers to the account from which the funds are being drawn for this bill payment. This property is only applicable to the Check PaymentMethod.' />" +
            "<input name='bankaccountname'                  desc='A refers to the account from which the funds are being drawn for this bill payment. This property is only applicable to the Check PaymentMethod.' />" +
            "<input name='creditcardid'                     desc='A refers to the credit card account to which this payment is being charged. This property is only applicable to the CreditCard PaymentMethod' />" +
            "<input name='creditcardname'                   desc='A refers to the credit card account to which this payment is being charged. This property is only applicable to the CreditCard PaymentMethod' />" +
            "<input name='istobeprinted'                    desc='Indicates whether or not the transaction is to be printed. If set to true, the \"To Be Printed\" box in the QuickBooks user interface will be checked.' default='false' />" +
            "<input name='memo'                             desc='A memo to appear on internal reports.' />" +
            "<input name='payeeid'                          desc='A reference to entity from whom merchandise was purchased. Either PayeeId or PayeeName is required.' />" +
            "<input name='payeename'                        desc='A reference to entity from whom merchandise was purchased. Either PayeeId or PayeeName is required.' />" +
            "<input name='referencenumber'                  desc='The reference number assigned to a transaction.'/>" +
            "<input name='date'                           desc='The date of the transaction. The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02.' />";
            return info;
        }

        /// <summary>
        /// Applies the numbered appliedto inputs to the payment's applied-to list. For add, the
        /// list is cleared and one entry is appended per input line. For update, each line carries
        /// a behavior: ADD appends, UPDATE and DELETE locate an existing entry by ref id, and
        /// deleteabsentlines can then drop entries that no input named.
        /// </summary>
        protected internal void GetAppliedToData(RSBContext ctx, EBillPayment billPayment)
        {
            string[] refIds = null;
            // The line count comes from appliedtorefid alone; the other appliedto inputs are read
            // at the same index, and any beyond this count are ignored.
            int numOfLines = ctx.GetInputCount("appliedtorefid");
            if (GetJobType() == (int) JobType.JOBTYPEUPDATE)
            {
                // Snapshot of the existing ref ids, taken before any line is added or removed.
                // The delete-absent check uses this snapshot.
                refIds = new string[billPayment.GetPaymentListCount()];
                for (int j = 0; j < billPayment.GetPaymentListCount(); j++)
                {
                    refIds[j] = billPayment.ReadPaymentItemEight(j);
                }
            }
            else if (GetJobType() == (int) JobType.JOBTYPEADD)
            {
                // Clearing first means entry i is the one appended in iteration i, which is why
                // realIndex can stay equal to i for add.
                billPayment.ClearPaymentListItems();
            }
            // Comma-joined ref ids of the UPDATE and DELETE lines, each followed by a comma, e.g.
            // "10-1,20-1," after two such lines; the delete-absent pass searches it.
            string retrievedAppliedToRefIds = "";
            // For update, realIndex starts as i but is replaced by the appended or matched
            // position before any write.
            for (int i = 0; i < numOfLines; i++)
            {
                string refId = ctx.GetInput("appliedtorefid", i);
                string appliedToCreditAppliedamount = ctx.GetInput("appliedtocreditappliedamount", i);
                string appliedToCreditMemoId = ctx.GetInput("appliedtocreditmemoid", i);
                string appliedToDiscountAccountId = ctx.GetInput("appliedtodiscountaccountid", i);
                string appliedToDiscountAccountName = ctx.GetInput("appliedtodiscountaccountname", i);
                string appliedToDiscountAmount = ctx.GetInput("appliedtodiscountamount", i);
                string appliedToAmount = ctx.GetInput("appliedtoamount", i);
                // Read for every line but consulted only in the update path.
                string itemBehavior = ctx.GetInput("appliedto_behavior", i);

                int realIndex = i;
                if (GetJobType() == (int) JobType.JOBTYPEUPDATE)
                {
                    // For update, every line must state a behavior, even one that only changes
                    // amounts; a missing one throws, leaving the lines processed so far already
                    // changed on billPayment.
                    if (StringHelper.IsNullOrEmpty(itemBehavior))
                    {
                        throw new ProviderException("The appliedto_behavior must be specified for Update items.");
                    }
                    // An added line is appended at the end, and values are written at that
                    // last position of the list.
                    if (itemBehavior.ToUpper().Equals("ADD"))
                    {
                        billPayment.AddPaymentListItem();
                        // The new entry is last, so its index is the count minus one; e.g. with
                        // three existing entries the values go to index 3.
                        realIndex = billPayment.GetPaymentListCount() - 1;
                    }
                    else
                    {
                        // Both UPDATE and DELETE lines must name an existing ref id. A ref id that
                        // is not among the current lines throws.
                        retrievedAppliedToRefIds = retrievedAppliedToRefIds + refId + ",";
                        // Declared outside the loop so that, after the loop ends, lineIndex equals
                        // the count exactly when no entry matched.
                        int lineIndex = 0;
                        for (; lineIndex < billPayment.GetPaymentListCount(); lineIndex++)
                        {
                            // Ref ids are compared case-sensitively with string Equals.
                            if (refId.Equals(billPayment.ReadPaymentItemEight(lineIndex)))
                            {
                                realIndex = lineIndex;
                                break;
                            }
                        }
                        if (lineIndex == billPayment.GetPaymentListCount()) // ref id does not match, exception
                        {
                            throw new ProviderException("The appliedto item of refid " + refId + " can not be found.");
                        }
                    }
                    // Any behavior other than ADD or DELETE, compared in upper case, is handled
                    // like UPDATE: it finds the entry and falls through to write the present
                    // values there.
                    if (itemBehavior.ToUpper().Equals("DELETE"))
                    {
                        // Removing a line shifts the later lines down; later matches look in the
                        // current lines.
                        billPayment.RemovePaymentListItem(realIndex);
                        // Skips the field writes, which would otherwise target the removed
                        // position.
                        continue; // Continue with next i for loop
                    }
                }
                else if (GetJobType() == (int) JobType.JOBTYPEADD)
                {
                    billPayment.AddPaymentListItem();
                }
                // Only values that IsPresent accepts are written, so for an UPDATE line an omitted
                // field keeps the entry's existing value.
                if (IsPresent(refId)) 
                {
                    billPayment.WritePaymentItemSeven(realIndex, refId); 
                }
                if (IsPresent(appliedToCreditAppliedamount))
                {
                    billPayment.WritePaymentItemOne(realIndex, appliedToCreditAppliedamount);
                }
                if (IsPresent(appliedToCreditMemoId))
                {
                    billPayment.WritePaymentItemTwo(realIndex, appliedToCreditMemoId);
                }
                if (IsPresent(appliedToDiscountAccountId))
                {
                    billPayment.WritePaymentItemThree(realIndex, appliedToDiscountAccountId);
                }
                if (IsPresent(appliedToDiscountAccountName))
                {
                    billPayment.WritePaymentItemFour(realIndex, appliedToDiscountAccountName);
                }
                if (IsPresent(appliedToDiscountAmount))
                {
                    billPayment.WritePaymentItemFive(realIndex, appliedToDiscountAmount);
                }
                if (IsPresent(appliedToAmount))
                {
                    billPayment.WritePaymentItemSix(realIndex, appliedToAmount);
                }
            }

            // Runs only for update with a deleteabsentlines value; refIds is the snapshot built at
            // the start of the method, so it is non-null here.
            if (GetJobType() == (int) JobType.JOBTYPEUPDATE && StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")) == false)
            {
                string deleteAbsent = ctx.GetInput("deleteabsentlines").ToLower();
                // Substring tests on the lowercased value, so either name may appear inside a
                // longer list and in any letter case.
                if (deleteAbsent.Contains("billpaymentchecksappliedto") || deleteAbsent.Contains("billpaymentcreditcardsappliedto"))
                {
                    // check if all ref ids are in the got refids
                    for (int i = 0; i < refIds.Length; i++)
                    {
                        // Example: a snapshot of {10-1, 20-1, 30-1} and one UPDATE line for 10-1
                        // give the search string ",10-1,"; 20-1 and 30-1 are absent from it and
                        // are removed below.
                        string refId = refIds[i];
                        // The test matches whole ids between commas in the comma-joined list.
                        if (("," + retrievedAppliedToRefIds).IndexOf("," + refId + ",") == -1)
                        {
                            // Searches the current list rather than snapshot positions, because
                            // earlier adds and removals have shifted indexes; the break removes
                            // only the first matching entry.
                            int lineIndex = 0;
                            for (; lineIndex < billPayment.GetPaymentListCount(); lineIndex++)
                            {
                                if (refId.Equals(billPayment.ReadPaymentItemEight(lineIndex)))
                                {
                                    billPayment.RemovePaymentListItem(lineIndex);
                                    break;
                                }
                            }
                        }
                    }
                }
            }

            // Checked after both the DELETE lines and the delete-absent pass, so emptying the list
            // by either route throws here; add mode has no such check.
            if (GetJobType() == (int) JobType.JOBTYPEUPDATE && 
                billPayment.GetPaymentListCount() == 0)
            {
                throw new ProviderException("You may not delete the last Line Item in a "
                                      + "Transaction. If you need to delete the transaction, "
                                      + "perform a delete using the Transaction Id.");
            }
        }

        /// <summary>
        /// Copies the header inputs onto billPayment, each only when present, so an absent input
        /// leaves the object's current value. The paymentmethod argument comes from the caller, not
        /// from an input. The calling operations run this before the request is logged or executed.
        /// </summary>
        protected internal void GetData(RSBContext ctx, EBillPayment billPayment, string paymentmethod)
        {
            string accountspayableid = ctx.GetInput("accountspayableid");
            if (IsPresent(accountspayableid))
            {
                billPayment.WritePaymentPrimaryText(accountspayableid);
            }

            string accountspayable = ctx.GetInput("accountspayable");
            if (IsPresent(accountspayable))
            {
                billPayment.WritePaymentSecondaryText(accountspayable);
            }

            string bankaccountid = ctx.GetInput("bankaccountid");
            if (IsPresent(bankaccountid))
            {
                billPayment.WritePaymentTextOne(bankaccountid);
            }
            string bankaccountname = ctx.GetInput("bankaccountname");
            if (IsPresent(bankaccountname))
            {
                billPayment.WritePaymentTextTwo(bankaccountname);
            }

            string creditcardid = ctx.GetInput("creditcardid");
            if (IsPresent(creditcardid))
            {
                billPayment.WritePaymentTextThree(creditcardid);
            }

            string creditcardname = ctx.GetInput("creditcardname");
            if (IsPresent(creditcardname))
            {
                billPayment.WritePaymentTextFour(creditcardname);
            }

            string memo = ctx.GetInput("memo");
            if (IsPresent(memo))
            {
                billPayment.WritePaymentTextFive(memo);
            }

            string payeeid = ctx.GetInput("payeeid");
            if (IsPresent(payeeid))
            {
                billPayment.WritePaymentTextSix(payeeid);
            }

            string payeename = ctx.GetInput("payeename");
            if (IsPresent(payeename))
            {
                billPayment.WritePaymentTextSeven(payeename);
            }

            // Only "check" and "creditcard", in any letter case, set the payment count; any other
            // value leaves it as it was, and the reference-number rule below reads that value.
            if (IsPresent(paymentmethod))
            {
                if (paymentmethod.ToLower().Equals("check"))
                {
                    billPayment.WritePaymentCount(0);
                }
                else if (paymentmethod.ToLower().Equals("creditcard"))
                {
                    billPayment.WritePaymentCount(1);
                }
            }

            string referencenumber = ctx.GetInput("referencenumber");
            string istobeprinted = ctx.GetInput("istobeprinted");
            // Example: a check payment with istobeprinted "true" and referencenumber "1001" throws
            // here; the same inputs with creditcard pass, and the reference number is written
            // below while the flag is not.
            if (billPayment.GetPaymentCount() == 0 && StringHelper.GetAsBool(istobeprinted, false) && !StringHelper.IsNullOrEmpty(referencenumber))
            {
                throw new ProviderException("Can not specify the referencenumber and set the "
                    +"istobeprinted to true for check payment at same time.");
            }
            if (!StringHelper.IsNullOrEmpty(referencenumber))
            {
                billPayment.WritePaymentTextNine(referencenumber);
            }
            else 
            {
                // The print flag is written only when no reference number was given, with false as
                // the fallback passed to GetAsBool.
                billPayment.WritePaymentFlag(StringHelper.GetAsBool(istobeprinted, false));
            }


            string date = ctx.GetInput("date");
            if (IsPresent(date))
            {
                billPayment.WritePaymentTextTen(NormalizeDate(date));
            }

            // The applied-to lines are handled last, after the header fields and the payment
            // method are set.
            GetAppliedToData(ctx, billPayment);
        }
        // GetData

        protected internal void PushBillPayment(RSBContext ctx, EBillPayment billPayment, string title)
        {
            // Passes an empty counter, so rows@next is set to an empty string.
            PushBillPayment(ctx, billPayment, title, "");
        }

        /// <summary>
        /// Push the bill payment data.
        /// </summary>
        protected internal void PushBillPayment(RSBContext ctx, EBillPayment billPayment, string title, string outCounter)
        {
            LogResponse(ctx, billPayment);
            // Marks the shared responselogged field once LogResponse has run, before any output is
            // set.
            responselogged = true;

            //Output item
            string outputitem = ctx.GetInput("outputitem");
            // Case-sensitive match: only the exact value "applyto" selects one item per applied-to
            // line; anything else, including "ApplyTo", yields a single transaction item.
            if (!StringHelper.IsNullOrEmpty(outputitem) && outputitem.Equals("applyto"))
            {
                OutputBillPayment(ctx, billPayment, true, outCounter);
                // Returning here skips the single push below; the items were pushed inside
                // OutputBillPayment, and none are pushed if the list is empty.
                return;
            }

            // The header fields are set before the applied-to values, and one item is pushed
            // carrying both.
            ParseBillPayment(ctx, billPayment);
            OutputBillPayment(ctx, billPayment, false, outCounter);
            ctx.SetOutput("rows@next", outCounter);
            ctx.PushItem();
        }

        /// <summary>
        /// Sets the header outputs from billPayment's read accessors; empty date, timecreated and
        /// timemodified values are not output at all.
        /// </summary>
        private void ParseBillPayment(RSBContext ctx,
                                    EBillPayment billPayment)
        {
            ctx.SetOutput("id", billPayment.ReadPaymentTextEleven());
            ctx.SetOutput("referencenumber", billPayment.ReadPaymentTextTwelve());
            OutputAddress(ctx, "", billPayment.ReadPaymentPrimaryText());
            ctx.SetOutput("amount", billPayment.ReadPaymentSecondaryText());
            ctx.SetOutput("accountspayableid", billPayment.ReadPaymentTertiaryText());
            ctx.SetOutput("accountspayable", billPayment.ReadPaymentQuaternaryText());
            ctx.SetOutput("bankaccountid", billPayment.ReadPaymentTextOne());
            ctx.SetOutput("bankaccountname", billPayment.ReadPaymentTextTwo());
            ctx.SetOutput("creditcardid", billPayment.ReadPaymentTextThree());
            ctx.SetOutput("creditcardname", billPayment.ReadPaymentTextFour());
            // Reported as the literal strings "true" and "false".
            ctx.SetOutput("istobeprinted", billPayment.ReadPaymentFlag() ? "true" : "false");
            ctx.SetOutput("memo", billPayment.ReadPaymentTextFive());
            ctx.SetOutput("payeeid", billPayment.ReadPaymentTextSix());
            ctx.SetOutput("payeename", billPayment.ReadPaymentTextSeven());

            // Counts other than 0 and 1 leave paymentmethod unset.
            if (billPayment.GetPaymentCount() == 0)
            {
                ctx.SetOutput("paymentmethod", "Check");
            }
            else if (billPayment.GetPaymentCount() == 1)
            {
                ctx.SetOutput("paymentmethod", "CreditCard");
            }
            if (!StringHelper.IsNullOrEmpty(billPayment.ReadPaymentTextThirteen()))
            {
                ctx.SetOutput("date", billPayment.ReadPaymentTextThirteen());
            }
            // TimeCreated and TimeModified are fetched through ProcessPaymentText by name, once
            // for the test and again for the value.
            if (!StringHelper.IsNullOrEmpty(billPayment.ProcessPaymentText("TimeCreated")))
            {
                ctx.SetOutput("timecreated", billPayment.ProcessPaymentText("TimeCreated"));
            }
            if (!StringHelper.IsNullOrEmpty(billPayment.ProcessPaymentText("TimeModified")))
            {
                ctx.SetOutput("timemodified", billPayment.ProcessPaymentText("TimeModified"));
            }

            // Custom fields are parsed from ReadPaymentTextTen, the same text LogResponse writes
            // to the log.
            ParseCustomField(ctx, billPayment.ReadPaymentTextTen());
        }


        /// <summary>
        /// Sets the numbered applied-to outputs for each entry. With populatePayments true, each
        /// entry also gets the header fields and is pushed as its own item, so the item count
        /// equals the list count.
        /// </summary>
        private void OutputBillPayment(RSBContext ctx,
                                    EBillPayment billPayment,
                                    bool populatePayments, string outCounter)
        {
            int iN = billPayment.GetPaymentListCount();
            for (int i = 0; i < iN; i++)
            {
                ctx.SetOutput("appliedtoamount#", billPayment.ReadPaymentItemOne(i));
                ctx.SetOutput("appliedtobalanceremaining#", billPayment.ReadPaymentItemTwo(i));
                ctx.SetOutput("appliedtocreditappliedamount#", billPayment.ReadPaymentItemThree(i));
                ctx.SetOutput("appliedtocreditmemoid#", billPayment.ReadPaymentItemFour(i));
                ctx.SetOutput("appliedtodiscountaccountid#", billPayment.ReadPaymentItemFive(i));
                ctx.SetOutput("appliedtodiscountaccountname#", billPayment.ReadPaymentItemSix(i));
                ctx.SetOutput("appliedtodiscountamount#", billPayment.ReadPaymentItemSeven(i));
                ctx.SetOutput("appliedtorefid#", billPayment.ReadPaymentItemEight(i));
                ctx.SetOutput("appliedtoreferencenumber#", billPayment.ReadPaymentItemNine(i));
                // The txn date is output only when non-empty; the other applied-to fields are set
                // whatever their value.
                if (!StringHelper.IsNullOrEmpty(billPayment.ReadPaymentItemTen(i)))
                {
                    ctx.SetOutput("appliedtotxndate#", billPayment.ReadPaymentItemTen(i));
                }
                ctx.SetOutput("appliedtotxntype#", billPayment.ReadPaymentItemEleven(i));

                // Each pushed item repeats the header fields, parsed after that entry's applied-to
                // values.
                if (populatePayments)
                {
                    ParseBillPayment(ctx, billPayment);

                    ctx.SetOutput("rows@next", outCounter);

                    ctx.PushItem();
                }
            }
        } // OutputBillPayment
      
        /// <summary>
        /// Runs after the payment has been executed and uses ReadPaymentTextEleven, the value
        /// output as id. Example: names ["", "Region"] make one ExecutePaymentOperationSix call
        /// before the loop, skip the first name, send Region with its value, and make a second call
        /// after the loop; names that are all empty give only the first call.
        /// </summary>
        protected internal void UpdateCustomFields(RSBContext ctx, EBillPayment billPayment)
        {
	        int iN = ctx.GetInputCount("customfield_name");
	        bool update = false;

	        // With no customfield_name inputs, neither ExecutePaymentOperationSix call is made.
	        if (iN>0)
		        billPayment.ExecutePaymentOperationSix(billPayment.ReadPaymentTextEleven());

	        for (int i=0; i<iN ; i++)
	        {
                string tmpName = ctx.GetInput("customfield_name",i);

		        if (!StringHelper.IsNullOrEmpty(tmpName))
		        {
			        string tmpVal = ctx.GetInput("customfield_value",i);
			        // A missing value is sent as an empty string rather than null.
			        tmpVal = (tmpVal == null) ? "" : tmpVal;

                    billPayment.ExecutePaymentOperationEight(tmpName, tmpVal);

			        update=true;
		        }
	        }

	        if (update)
		        billPayment.ExecutePaymentOperationSix(billPayment.ReadPaymentTextEleven());
}

        /// <summary>
        /// Appends to the logfile only when that input is set, with verbosity defaulting to "2".
        /// Each entry is CRLF, timestamp, tab, verbosity and tab, followed by either an Add or
        /// Update heading with the text from ReadPaymentTextNine or just the type name for other
        /// job types.
        /// </summary>
        protected internal void LogRequest(RSBContext ctx, EBillPayment eobj)
        {
            string logfile = ctx.GetInput("logfile");

            if (!StringHelper.IsNullOrEmpty(logfile))
            {
                string verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(verbosity))
                {
                    verbosity = "2";
                }
                string timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);

                string msg = "\r\n" + timestamp +"\t"+ verbosity +"\t";
                if (GetJobType() == (int) JobType.JOBTYPEUPDATE)
                {
                    msg = msg + "Update request:\r\n" + eobj.ReadPaymentTextNine() + "\r\n";
                }
                else if (GetJobType() == (int) JobType.JOBTYPEADD)
                {
                    msg = msg + "Add request:\r\n" + eobj.ReadPaymentTextNine() + "\r\n";
                }
                else
                {
                    msg = msg + StringHelper.GetTypeName(this) + " request sent\r\n";
                }
                StringHelper.LogToFile(ctx, msg, logfile);
            }
        }

        /// <summary>
        /// Same layout and verbosity default as LogRequest, labelled Response and carrying
        /// ReadPaymentTextTen.
        /// </summary>
        protected internal void LogResponse(RSBContext ctx, EBillPayment eobj)
        {
            String logfile = ctx.GetInput("logfile");
            if (!StringHelper.IsNullOrEmpty(logfile))
            {
                string verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(verbosity))
                {
                    verbosity = "2";
                }
                string timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                StringHelper.LogToFile(ctx, "\r\n" + timestamp +"\t"+ verbosity +"\tResponse:\r\n" + eobj.ReadPaymentTextTen() + "\r\n", logfile);
            }
        }

		/// <summary>
		/// Static output descriptor built once for the type: address outputs with an empty prefix,
		/// then the bill-payment fields, then the shared custom-field outputs.
		/// </summary>
		public static string OutBillPaymentInfo =
	   GetOutputAddrInfo("", "BillPayment") +
		"<output name='amount'                          desc='The amount of the payment received from the Customer.' />" +
		"<output name='accountspayableid'               desc='A reference to the Accounts Payable account where the money received from this transaction will go.' />" +
		"<output name='accountspayable'                 desc='A reference to the Accounts Payable account where the money received from this transaction will go.' />" +
		"<output name='appliedtoamount#'                desc='The amount to be applied.'/>" +
		"<output name='appliedtobalanceremaining#'      desc='The balance remaining to be applied.'/>" +
		"<output name='appliedtocreditappliedamount#'   desc='The credit applied amount to be applied.'/>" +
		"<output name='appliedtocreditmemoid#'          desc='The credit memo id to be applied.'/>" +
		"<output name='appliedtodiscountaccountid#'     desc='The discount account id to be applied.'/>" +
		"<output name='appliedtodiscountaccountname#'   desc='The discount account name to be applied.'/>" +
		"<output name='appliedtodiscountamount#'        desc='The discount amount to be applied.'/>" +
		"<output name='appliedtorefid#'                 desc='The ref id to be applied.'/>" +
		"<output name='appliedtoreferencenumber#'       desc='The ref number to be applied.'/>" +
		"<output name='appliedtotxndate#'               desc='The txn date to be applied.'/>" +
		"<output name='appliedtotxntype#'               desc='The txn type to be applied.'/>" +
		"<output name='bankaccountid'                   desc='A refers to the account from which the funds are being drawn for this bill payment. This property is only applicable to the Check PaymentMethod.' />" +
		"<output name='bankaccountname'                 desc='A refers to the account from which the funds are being drawn for this bill payment. This property is only applicable to the Check PaymentMethod.' />" +
		"<output name='creditcardid'                    desc='A refers to the credit card account to which this payment is being charged. This property is only applicable to the CreditCard PaymentMethod' />" +
		"<output name='creditcardname'                  desc='A refers to the credit card account to which this payment is being charged. This property is only applicable to the CreditCard PaymentMethod' />" +
		"<output name='istobeprinted'                   desc='Indicates whether or not the transaction is to be printed. If set to true, the \"To Be Printed\" box in the QuickBooks user interface will be checked. This only works for check payment.' />" +
		"<output name='memo'                            desc='A memo to appear on internal reports.'/>" +
		"<output name='payeeid'                         desc='A reference to entity from whom merchandise was purchased.' />" +
		"<output name='payeename'                       desc='A reference to entity from whom merchandise was purchased.' />" +
		"<output name='paymentmethod'                   desc='Indicates whether the Bill Payment is being made with a check or a credit card.' />" +
		"<output name='id'                              desc='An Id is an alphanumerical identifier assigned by the server whenever an object is added to QuickBooks. '/>" +
		"<output name='referencenumber'                 desc='The reference number assigned to a transaction.'/>" +
		"<output name='date'                            desc='The date of the transaction.'/>" +
		"<output name='timecreated'                     desc='The time the invoice was created.'/>" +
		"<output name='timemodified'                    desc='The time the invoice was modified.'/>" + OutCustomField ;
    } // BillPaymentBase
}
