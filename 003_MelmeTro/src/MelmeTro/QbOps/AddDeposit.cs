/*
 * Builds a deposit transaction from request inputs and then either sends it or writes its request
 * text to a file, reporting the result as output rows. DepositBase holds the shared steps: GetData
 * copies header inputs and then line items onto an EDeposit, UpdateCustomFields applies custom
 * field pairs, PushDeposit logs the response and emits rows, and the Info fragments describe
 * inputs and outputs. GetJobType chooses the line-item mode: 0 rebuilds every line from the
 * request, while 1 edits existing lines by id with ADD, UPDATE and DELETE behaviours. AddDeposit
 * fixes the job type at 0 and runs the sequence open, read inputs, log, send or write, close.
 */
using System;
using System.Text;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// Base for deposit operations. Derived classes supply GetJobType, and each job-type branch
    /// below reads it, so a subclass changes line-item, logging and Info behaviour only through
    /// that value.
    /// </summary>
    public class DepositBase : QBBase
    {
        /// <summary>
        /// Returns the header input descriptors. Their names match the inputs GetData reads, so a
        /// new header input needs an entry here and a read there.
        /// </summary>
        protected internal virtual String GetInDepositInfo()
        {
            string s = "<input name=cashbackaccount           \t  desc='Account reference to the bank or credit card company.'/>" +
                "<input name=cashbackaccountid           \t   desc='Account reference to the bank or credit card company.'/>" +
                "<input name=cashbackamount           \t     desc='Cash Back Amount.'/>" +
                "<input name=cashbackmemo           \t       desc='Additional info for the cash back transaction'/>" +
                "<input name=deposittoaccount           \t   desc='Account to deposit funds to'/>" +
                "<input name=deposittoaccountid          \t   desc='Account to deposit funds to'/>" +
                "<input name=memo           \t               desc='Memo to appear on internal reports only.'/>" +
                "<input name=date                  \t         desc='Date of transaction.'/>"
                ;
            return s;
        }
        /// <summary>
        /// The '#' suffix marks inputs that repeat once per line. The item_behavior and itemlineid
        /// entries are appended only when GetJobType returns 1, so for AddDeposit (job type 0) they
        /// are left out of Info.
        /// </summary>
        protected internal virtual String GetInItemLineInfo()
        {
            string s = "<input name=itemaccount#     \t\t\t desc='A reference to the account funds are being deposited to.' />" +
                "<input name=itemaccountid#     \t\t\t\t  desc='A reference to the account funds are being deposited to.' />" +
                "<input name=itemamount#     \t\t\t\t      desc='The total amount of this deposit line item. This should be a positive number.' />" +
                "<input name=itemchecknumber#     \t\t\t\tdesc='The check number for this deposit line item.' />" +
                "<input name=itemclass#     \t\t\t\t      desc='Specifies the class of the deposit line item.' />" +
                "<input name=itemclassid#     \t\t\t\t    desc='Specifies the class of the deposit line item.' />" +
                "<input name=itementityname#     \t\t\t  \tdesc='An entity name for this deposit line item.' />" +
                "<input name=itementityid#     \t\t\t\t    desc='An entity name for this deposit line item.' />" +
                "<input name=itemmemo#     \t\t\t\t        desc='A memo for this deposit line.' />" +
                "<input name=itempaymentid#     \t\t\t\t  desc='The PaymentTxnId for this deposit line item.' />" +
                "<input name=itempaymentlineid#     \t\t\tdesc='The PaymentTxnLineId for this deposit line item.' />" +
                "<input name=itempaymentmethod#         \tdesc='The payment method (funding source) for this deposit line item. For example: \"cash\", \"check\", or \"Master Card\".' />" +
                "<input name=itempaymentmethodid#     \t\tdesc='The payment method (funding source) for this deposit line item.' />" +

                (GetJobType() == 1 ? "<input name=item_behavior#    desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "") +
                (GetJobType() == 1 ? "<input name=itemlineid#      desc='The line id of the item. This lineId used to update this item.' />" : "");

            return s;
        }
        /// <summary>
        /// Each header input is copied only when IsPresent accepts it, so an absent input leaves
        /// the EDeposit value untouched; the date passes through NormalizeDate first. Line items
        /// are handled last, after all header values are set.
        /// </summary>
        protected internal void GetData(RSBContext ctx, nsoftware.InQB.EDeposit deposit)
        {
            String cashbackaccount = ctx.GetInput("cashbackaccount");
            if (IsPresent(cashbackaccount))
            {
                deposit.SetUserName(cashbackaccount);
            }
            String cashbackaccountid = ctx.GetInput("cashbackaccountid");
            if (IsPresent(cashbackaccountid))
            {
                deposit.SetServerAddress(cashbackaccountid);
            }
            String cashbackamount = ctx.GetInput("cashbackamount");
            if (IsPresent(cashbackamount))
            {
                deposit.SetPassword(cashbackamount);
            }
            String cashbackmemo = ctx.GetInput("cashbackmemo");
            if (IsPresent(cashbackmemo))
            {
                deposit.SetApiKey(cashbackmemo);
            }
            String deposittoaccount = ctx.GetInput("deposittoaccount");
            if (IsPresent(deposittoaccount))
            {
                deposit.SetBankCode(deposittoaccount);
            }
            String deposittoaccountid = ctx.GetInput("deposittoaccountid");
            if (IsPresent(deposittoaccountid))
            {
                deposit.SetMemo(deposittoaccountid);
            }
            String memo = ctx.GetInput("memo");
            if (IsPresent(memo))
            {
                deposit.SetBranchCode(memo);
            }
            String date = ctx.GetInput("date");
            if (IsPresent(date))
            {
                deposit.SetAccountType(NormalizeDate(date));
            }
            GetLineItems(ctx, deposit);
        }
        /// <summary>
        /// Applies the per-line inputs to the deposit. Job type 0 clears the lines and builds one
        /// new line per request index. Job type 1 treats each request index as an ADD, UPDATE or
        /// DELETE instruction against the existing lines, can remove lines the request never named,
        /// and refuses to leave zero lines. Other job types read no lines.
        /// </summary>
        private void GetLineItems(RSBContext ctx, nsoftware.InQB.EDeposit deposit)
        {
            // Stays null outside job type 1; it is read only in the absent-line pass, which is
            // gated on the same job type.
            string[] previouse_txnids = null;
            int itemCount = 0;

            // The existing line references are copied before any line changes. The absent-line
            // pass works against this original list.
            if (GetJobType() == 1)
            {
                previouse_txnids = new string[deposit.GetItemCount()];
                for (int i = 0; i < deposit.GetItemCount(); i++)
                {
                    previouse_txnids[i] = deposit.GetItemReference(i);
                }
                // In update mode the line count is the number of item_behavior values. Any visited
                // index with an empty behaviour is an error.
                itemCount = ctx.GetInputCount("item_behavior");
            }
            else if (GetJobType() == 0)
            {
                // In add mode the line count is the largest repeat count of any input whose name
                // starts with item. For example, three itemaccount values and two itemamount
                // values give three lines, the third with no amount.
                RSBItem request_item = ctx.GetInputItem();
                string[] entries = request_item.ListAttrs("item*");
                itemCount = 0;
                for (int i = 0; i < entries.Length; ++i)
                {
                    if (request_item.GetAttrCount(entries[i]) > itemCount)
                    {
                        itemCount = request_item.GetAttrCount(entries[i]);
                    }
                }
                // Clearing first means the line added in iteration i sits at position i, which is
                // why index can stay equal to the loop counter in this mode.
                deposit.ClearItems();
            }
            // Comma-terminated list of every line id named by an UPDATE or DELETE line, for
            // example "A1,B2,". The absent-line pass leaves lines on this list alone.
            string deleteItems = "";
            for (int deposit_line_index = 0; deposit_line_index < itemCount; deposit_line_index++)
            {
                string itemaccount = ctx.GetInput("itemaccount", deposit_line_index);
                string itemaccountid = ctx.GetInput("itemaccountid", deposit_line_index);
                string itemamount = ctx.GetInput("itemamount", deposit_line_index);
                string itemchecknumber = ctx.GetInput("itemchecknumber", deposit_line_index);
                string itemclass = ctx.GetInput("itemclass", deposit_line_index);
                string itemclassid = ctx.GetInput("itemclassid", deposit_line_index);
                string itementityname = ctx.GetInput("itementityname", deposit_line_index);
                string itementityid = ctx.GetInput("itementityid", deposit_line_index);
                string itemmemo = ctx.GetInput("itemmemo", deposit_line_index);
                string itempaymentid = ctx.GetInput("itempaymentid", deposit_line_index);
                string itempaymentlineid = ctx.GetInput("itempaymentlineid", deposit_line_index);
                string itempaymentmethod = ctx.GetInput("itempaymentmethod", deposit_line_index);
                string itempaymentmethodid = ctx.GetInput("itempaymentmethodid", deposit_line_index);
                string itemlineid = ctx.GetInput("itemlineid", deposit_line_index);
                string item_behavior = ctx.GetInput("item_behavior", deposit_line_index);
                int index = deposit_line_index;

                if (GetJobType() == 1)
                {
                    if (StringHelper.IsNullOrEmpty(item_behavior))
                    {
                        throw new ProviderException("The item_behavior must be specified for Update items.");
                    }
                    if (item_behavior.ToUpper().Equals("ADD"))
                    {
                        // A new line goes at the end: index is taken from the count before
                        // AddItem, and its reference is set to -1 below in place of any supplied
                        // itemlineid.
                        itemlineid = "-1";
                        index = deposit.GetItemCount();
                        deposit.AddItem();
                    }
                    else
                    {
                        // Update and delete lines both need a line id found in the current list.
                        // An unknown id raises an error naming that id.
                        if (!StringHelper.IsNullOrEmpty(itemlineid))
                        {
                            // The id is recorded before the lookup; if it is not found, the error
                            // below ends the call anyway.
                            deleteItems += itemlineid + ",";
                            int i;
                            // Linear search by reference. When the loop runs to the end without a
                            // match, i equals the item count and the line id is reported as
                            // unknown.
                            for (i = 0; i < deposit.GetItemCount(); ++i)
                            {
                                if (itemlineid.Equals(deposit.GetItemReference(i)))
                                {
                                    index = i;
                                    break;
                                }
                            }
                            if (i == deposit.GetItemCount())
                            {
                                throw new ProviderException("The line item of lineid " + itemlineid + " can not be found.");
                            }
                        }
                        else
                        {
                            throw new ProviderException("The itemlineid must be specified for update or delete line items.");
                        }
                    }
                    // DELETE removes the found line and skips all field copying. Each request line
                    // searches the current list by id, so positions shifted by an earlier removal
                    // do not send later lines to the wrong place.
                    if (item_behavior.ToUpper().Equals("DELETE"))
                    {
                        deposit.RemoveItemAt(index);
                        continue;
                    }
                    else
                    {
                        // UPDATE writes back the same id it matched, keeping the line addressable;
                        // ADD writes -1.
                        deposit.SetItemReference(index, itemlineid);
                    }
                }
                else if (GetJobType() == 0)
                {
                    // Add mode appends one line per index, matching index after ClearItems.
                    deposit.AddItem();
                }

                // From here each line field is written only when supplied, so on UPDATE an omitted
                // field keeps the line's current value.
                if (!StringHelper.IsNullOrEmpty(itemaccount))
                {
                    deposit.SetItemCode(index, itemaccount);
                }
                if (!StringHelper.IsNullOrEmpty(itemaccountid))
                {
                    deposit.SetItemName(index, itemaccountid);
                }
                if (!StringHelper.IsNullOrEmpty(itemamount))
                {
                    deposit.SetItemLabel(index, itemamount);
                }
                if (!StringHelper.IsNullOrEmpty(itementityname))
                {
                    deposit.SetItemType(index, itementityname);
                }
                if (!StringHelper.IsNullOrEmpty(itementityid))
                {
                    deposit.SetItemAmount(index, itementityid);
                }
                if (IsPresent(itemchecknumber))
                {
                    deposit.SetItemNote(index, itemchecknumber);
                }
                if (IsPresent(itemclass))
                {
                    deposit.SetItemDate(index, itemclass);
                }
                if (IsPresent(itemclassid))
                {
                    deposit.SetItemStatus(index, itemclassid);
                }
                if (IsPresent(itemmemo))
                {
                    deposit.SetItemOwner(index, itemmemo);
                }
                if (IsPresent(itempaymentid))
                {
                    deposit.SetItemCategory(index, itempaymentid);
                }
                if (IsPresent(itempaymentlineid))
                {
                    deposit.SetItemFlag(index, itempaymentlineid);
                }
                if (IsPresent(itempaymentmethod))
                {
                    deposit.SetItemTarget(index, itempaymentmethod);
                }
                if (IsPresent(itempaymentmethodid))
                {
                    deposit.SetItemSource(index, itempaymentmethodid);
                }
            }
            // Runs when deleteabsentlines contains depositlineitems, matched case-insensitively.
            // Every line that existed before this call and was not named by an UPDATE or DELETE
            // line is then removed; ADD lines were not in the snapshot, so this pass does not
            // target them.
            if (GetJobType() == 1 && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")))
            {
                string deleteLineItems = ctx.GetInput("deleteabsentlines").ToLower();
                if (deleteLineItems.Contains("depositlineitems"))
                {
                    for (int i = 0; i < previouse_txnids.Length; i++)
                    {
                        string preTxnId = previouse_txnids[i];
                        // Both sides are comma-wrapped so only whole ids match. With deleteItems
                        // "12-A,3-B," the search text is ",12-A,3-B,", where ",3-B," is found but
                        // ",2-A," is not.
                        if (("," + deleteItems).IndexOf("," + preTxnId + ",") == -1)
                        {
                            int j;
                            // Positions have changed since the snapshot, so the line is found
                            // again by reference and removed at its current position. A reference
                            // no longer present is skipped.
                            for (j = 0; j < deposit.GetItemCount(); j++)
                            {
                                if (preTxnId.Equals(deposit.GetItemReference(j)))
                                {
                                    deposit.RemoveItemAt(j);
                                    break;
                                }
                            }
                        }
                    }
                }
            }
            // Checked after all edits and removals: an update that would leave no lines raises an
            // error instead.
            if (GetJobType() == 1 && deposit.GetItemCount() == 0)
            {
                throw new ProviderException("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
            }
        }
        /// <summary>
        /// Pushes with an empty row counter.
        /// </summary>
        protected internal void PushDeposit(RSBContext ctx, nsoftware.InQB.EDeposit deposit)
        {
            PushDeposit(ctx, deposit, "");
        }
        /// <summary>
        /// Logs the response before any output is written. outCounter is passed through as the
        /// rows@next output on each pushed row.
        /// </summary>
        protected internal void PushDeposit(RSBContext ctx, nsoftware.InQB.EDeposit deposit, String outCounter)
        {
            LogResponse(ctx, deposit);

            String outputitem = ctx.GetInput("outputitem");
            // the default output item is transaction
            if (StringHelper.IsNullOrEmpty(outputitem) || !outputitem.Equals("lineitem"))
            {
                // Transaction mode pushes exactly one row. It holds the header outputs plus every
                // line's '#' outputs, which are set once per line without pushing.
                WriteToTransactionItem(ctx, deposit);
                WriteToDepositLineItem(ctx, deposit, false, outCounter);
                ctx.SetOutput("rows@next", outCounter);
                ctx.PushItem();
            }
            else
            {
                // lineitem mode pushes one row per line, so a deposit with no lines produces no
                // rows.
                WriteToDepositLineItem(ctx, deposit, true, outCounter);
            }
        }
        /// <summary>
        /// Copies header values from the deposit to the current output row. date, timecreated and
        /// timemodified are set only when non-empty, itemcount is the current line count, and
        /// custom fields are parsed from the text returned by GetTransitCode.
        /// </summary>
        private void WriteToTransactionItem(RSBContext ctx, nsoftware.InQB.EDeposit deposit)
        {
            ctx.SetOutput("id", deposit.GetCustomerName());

            ctx.SetOutput("cashbackaccount", deposit.GetUserName());
            ctx.SetOutput("cashbackaccountid", deposit.GetServerAddress());
            ctx.SetOutput("cashbackamount", deposit.GetPassword());
            ctx.SetOutput("cashbackid", deposit.GetApiKey());
            ctx.SetOutput("cashbackmemo", deposit.GetClientId());

            ctx.SetOutput("deposittoaccount", deposit.GetBankCode());
            ctx.SetOutput("deposittoaccountid", deposit.GetMemo());
            ctx.SetOutput("memo", deposit.GetBranchCode());
            ctx.SetOutput("totaldeposit", deposit.GetAccountType());

            if (!StringHelper.IsNullOrEmpty(deposit.GetCompanyName()))
            {
                ctx.SetOutput("date", deposit.GetCompanyName());
            }
            // txnnumber is set even when empty, unlike the two time fields below.
            ctx.SetOutput("txnnumber", deposit.TransformDeposit("TransactionNumber"));
            if (!StringHelper.IsNullOrEmpty(deposit.TransformDeposit("TimeCreated")))
            {
                ctx.SetOutput("timecreated", deposit.TransformDeposit("TimeCreated"));
            }
            if (!StringHelper.IsNullOrEmpty(deposit.TransformDeposit("TimeModified")))
            {
                ctx.SetOutput("timemodified", deposit.TransformDeposit("TimeModified"));
            }

            ctx.SetOutput("itemcount", "" + deposit.GetItemCount());

            ParseCustomField(ctx, deposit.GetTransitCode());
        }
        /// <summary>
        /// Writes each line's fields under '#' names. When push is true, each line's row also gets
        /// the header outputs and the counter and is pushed; otherwise the caller pushes the
        /// accumulated row.
        /// </summary>
        private void WriteToDepositLineItem(RSBContext ctx, nsoftware.InQB.EDeposit deposit, bool push, String Counter)
        {
            for (int i = 0; i < deposit.GetItemCount(); i++)
            {
                ctx.SetOutput("itemaccount#", deposit.GetItemCode(i));
                ctx.SetOutput("itemaccountid#", deposit.GetItemName(i));
                ctx.SetOutput("itemlineid#", deposit.GetItemReference(i));
                ctx.SetOutput("itemamount#", deposit.GetItemLabel(i));
                ctx.SetOutput("itemchecknumber#", deposit.GetItemNote(i));
                ctx.SetOutput("itemclass#", deposit.GetItemDate(i));
                ctx.SetOutput("itemclassid#", deposit.GetItemStatus(i));
                ctx.SetOutput("itementityname#", deposit.GetItemType(i));
                ctx.SetOutput("itementityid#", deposit.GetItemAmount(i));
                ctx.SetOutput("itemmemo#", deposit.GetItemOwner(i));
                ctx.SetOutput("itempaymentid#", deposit.GetItemCategory(i));
                ctx.SetOutput("itempaymentlineid#", deposit.GetItemFlag(i));
                ctx.SetOutput("itempaymentmethod#", deposit.GetItemTarget(i));
                ctx.SetOutput("itempaymentmethodid#", deposit.GetItemSource(i));
                ctx.SetOutput("itemrefid#", deposit.GetItemExtra(i));
                // The linked transaction type for line i is requested by an indexed name such as
                // TxnType[2].
                ctx.SetOutput("itemtxntype#", deposit.TransformDeposit("TxnType[" + i + "]"));
                if (push)
                {
                    WriteToTransactionItem(ctx, deposit);
                    ctx.SetOutput("rows@next", Counter);
                    ctx.PushItem();
                }
            }
        }
        /// <summary>
        /// Applies customfield_name/customfield_value pairs by position. Empty names are skipped,
        /// and a missing value becomes an empty string. SetCountry is called with the customer name
        /// once before the loop when any names are given, and again after it when at least one pair
        /// was applied.
        /// </summary>
        protected internal void UpdateCustomFields(RSBContext ctx, nsoftware.InQB.EDeposit deposit)
        {

            int name_len = ctx.GetInputCount("customfield_name");
            bool has_custom_field = false;
            if (name_len > 0)
            {
                deposit.SetCountry(deposit.GetCustomerName());
            }
            for (int i = 0; i < name_len; ++i)
            {
                string cf_name = ctx.GetInput("customfield_name", i);
                if (StringHelper.IsNullOrEmpty(cf_name))
                    continue;

                string cf_value = ctx.GetInput("customfield_value", i);
                cf_value = cf_value == null ? "" : cf_value;

                deposit.SetTransactionField(cf_name, cf_value);
                has_custom_field = true;
            }
            if (has_custom_field)
            {
                deposit.SetCountry(deposit.GetCustomerName());
            }
        }
        /// <summary>
        /// Writes an entry only when the logfile input is set. The entry is CRLF, timestamp, tab,
        /// verbosity (default 2), tab, then a label chosen by job type followed by the request text
        /// from GetRoutingNumber. Job types other than 0 and 1 log only the type name.
        /// </summary>
        protected internal void LogRequest(RSBContext ctx, nsoftware.InQB.EDeposit eobj)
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
                string log = "\r\n" + timestamp + "\t" + verbosity + "\t";
                if (GetJobType() == 1)
                {
                    log += "Update request:\r\n" + eobj.GetRoutingNumber() + "\r\n";
                }
                else if (GetJobType() == 0)
                {
                    log += "Add request:\r\n" + eobj.GetRoutingNumber() + "\r\n";
                }
                else
                {
                    log += StringHelper.GetTypeName(this) + " request sent\r\n";
                }
                StringHelper.LogToFile(ctx, log, logfile);
            }
        }
        /// <summary>
        /// Same gating and prefix as LogRequest, followed by the response text from GetTransitCode,
        /// the same text WriteToTransactionItem parses for custom fields.
        /// </summary>
        protected internal void LogResponse(RSBContext ctx, nsoftware.InQB.EDeposit eobj)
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
                string responsestr = eobj.GetTransitCode();
                StringHelper.LogToFile(ctx, "\r\n" + timestamp + "\t" + verbosity + "\t" + "Response:\r\n" + responsestr + "\r\n", logfile);
            }
        }
        /// <summary>
        /// Output descriptors for header fields, ending with the shared custom-field outputs; the
        /// names match those set in WriteToTransactionItem.
        /// </summary>
        public static readonly string OutDepositInfo = "<output name=id           \t                 desc='ID of the Deposit.'/>" +
                "<output name=cashbackaccount           \t   desc='Account reference to the bank or credit card company.'/>" +
                "<output name=cashbackaccountid          \t   desc='Account reference to the bank or credit card company.'/>" +
                "<output name=cashbackamount           \t     desc='Cash Back Amount.'/>" +
                "<output name=cashbackid           \t         desc='Id of the cash back transaction.'/>" +
                "<output name=cashbackmemo           \t       desc='Additional info for the cash back transaction'/>" +
                "<output name=deposittoaccount           \t   desc='Account to deposit funds to'/>" +
                "<output name=deposittoaccountid          \t desc='Account to deposit funds to'/>" +
                "<output name=memo           \t               desc='Memo to appear on internal reports only.'/>" +
                "<output name=totaldeposit           \t       desc='The total of the deposit.'/>" +
                "<output name=date           \t               desc='Date of transaction.'/>" +
                "<output name=txnnumber                      desc='The transaction number.'/>" +
                "<output name=timecreated                    desc='The time the vendor was created.'/>" +
                "<output name=timemodified                   desc='The time the vendor was modified.'/>" +
                OutCustomField;
        /// <summary>
        /// Output descriptors for itemcount and the '#' line outputs set in WriteToDepositLineItem.
        /// </summary>
        public static readonly string OutItemLineInfo = "<output name=itemcount                     desc='The count of line items.'/>" +
                "<output name=itemaccount#                  desc='A reference to the account funds are being deposited to.'/>" +
                "<output name=itemaccountid#                desc='A reference to the account funds are being deposited to.'/>" +
                "<output name=itemamount#                   desc='The total amount of this deposit line item. This should be a positive number.'/>" +
                "<output name=itemchecknumber#              desc='The check number for this deposit line item.'/>" +
                "<output name=itemclass#                    desc='Specifies the class of the deposit line item.'/>" +
                "<output name=itemclassid#                  desc='Specifies the class of the deposit line item.'/>" +
                "<output name=itementityname#               desc='An entity name for this deposit line item.'/>" +
                "<output name=itementityid#                 desc='An entity name for this deposit line item.'/>" +
                "<output name=itemmemo#                     desc='A memo for this deposit line.'/>" +
                "<output name=itempaymentid#                desc='The PaymentTxnId for this deposit line item.'/>" +
                "<output name=itempaymentlineid#            desc='The PaymentTxnLineId for this deposit line item.'/>" +
                "<output name=itempaymentmethod#            desc='The payment method (funding source) for this deposit line item. For example: \"cash\", \"check\", or \"Master Card\".'/>" +
                "<output name=itempaymentmethodid#          desc='The payment method (funding source) for this deposit line item.'/>" +
                "<output name=itemlineid#                   desc='The line id of the item. This lineId can be used to update this item.'/>" +
                "<output name=itemrefid#                    desc='Identification number of the transaction associated with this deposit line.'/>" +
                "<output name=itemtxntype#                  desc='Type of a linked transaction.'/>";
    }
    /// <summary>
    /// Add operation for deposits; its job type of 0 makes GetLineItems rebuild all lines from the
    /// request.
    /// </summary>
    public class AddDeposit : DepositBase, RSBOperation
    {

        /// <summary>
        /// Unlike AddCustomer there is no catch here, so exceptions leave unwrapped, and the
        /// finally block closes the connection either way. Inputs are copied and logged before the
        /// send or file write.
        /// </summary>
        public void Exec(RSBContext ctx)
        {
            nsoftware.InQB.EDeposit deposit = new nsoftware.InQB.EDeposit();

            try
            {
                OpenQBConnection(ctx, deposit);
                GetData(ctx, deposit);

                LogRequest(ctx, deposit);

                // Without writetofile, ResetDeposit runs first and custom fields and output rows
                // come after it. With writetofile set, custom fields are not applied and no rows
                // are pushed.
                if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
                {
                    deposit.ResetDeposit();
                    UpdateCustomFields(ctx, deposit);
                    PushDeposit(ctx, deposit);
                }
                else
                {
                    // Sets FullRequest=True through TransformDeposit, then writes the text from
                    // GetRoutingNumber, the same text LogRequest records.
                    deposit.TransformDeposit("FullRequest=True");
                    WriteToFile(ctx, deposit.GetRoutingNumber());
                }
            }
            finally
            {
                CloseQBConnection(ctx, deposit);
            }
        }
        /// <summary>
        /// Assembles the descriptor from the shared QBBase parts, the outputitem choice, the header
        /// and line inputs, then the outputs with the custom-field inputs between them.
        /// </summary>
        public string Info()
        {
            StringBuilder s = new StringBuilder();

            s.Append("<rsb:info                   desc='Adds a Deposit in QuickBooks.'>");
            s.Append(QBBase.NS);
            s.Append(QBBase.QBBasic);
            s.Append(QBBase.InWriteToFile);
            s.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");
            s.Append(GetInDepositInfo());
            s.Append(GetInItemLineInfo());
            s.Append(DepositBase.OutDepositInfo);
            s.Append(QBBase.InCustomField);
            s.Append(OutItemLineInfo);
            s.Append("</rsb:info>");

            string info = s.ToString();
            return info;
        }
        /// <summary>
        /// Fixed at 0, which selects add mode in GetLineItems and LogRequest and drops the
        /// update-only inputs from Info.
        /// </summary>
        protected internal override int GetJobType()
        {
            int job_type = 0;
            return job_type;
        }
    }
}
