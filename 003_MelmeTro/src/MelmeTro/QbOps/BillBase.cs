/*
 * Maps request inputs onto an EBill bill and turns a bill's header, item lines, expense lines and
 * linked transactions back into output rows. The static Out* strings and the GetIn* methods
 * describe the output and input columns as <output>/<input> element text. Some inputs appear only
 * when GetJobType() returns 1, the update path; 0 is the add path, as LogRequest's labels show.
 * For writes, GetData copies header inputs, then ParseItemLine and ParseExpenseItemLine either
 * rebuild the two line lists or edit them by line id, and finally checks that the bill still has a
 * line. For reads, PushBill logs the response and emits either one row per bill or one row per
 * line of the kind named by outputitem.
 */
namespace MelmeTro.QbOps {
    using System;
    using QbXml.Transactions;

    /// <summary>
    /// Apart from the four static readonly column strings, the class declares no fields. Each
    /// method works on the RSBContext and EBill passed to it, and GetJobType() chooses between the
    /// add and update behaviour.
    /// </summary>
    public class BillBase : QBBase {

        /// <summary>
        /// Header columns: every name listed here is a key that PushBillInfo sets through
        /// ctx.SetOutput. OutCustomField is appended last, so custom-field columns follow the fixed
        /// ones.
        /// </summary>
        public static readonly string OutBillInfo = "<output name=id           \t\t              desc='The refId of the record.'/>" +
            "<output name=referencenumber               desc='Reference number for the transaction.'/>" +
            "<output name=vendorname                    desc='Vendor for this transaction.'/>" +
            "<output name=vendorid                      desc='Unique id for the vendor for this transaction.'/>" +
            "<output name=date                          desc='Date of transaction.'/>" +
            "<output name=duedate                       desc='Date when payment is due.'/>" +
            "<output name=terms                         desc='Reference to terms of payment.'/>" +
            "<output name=termsid                       desc='Reference to terms of payment.'/>" +
            "<output name=accountspayable               desc='Reference to the Accounts Payable account.'/>" +
            "<output name=accountspayableid             desc='Reference to the Accounts Payable account.'/>" +
            "<output name=amount                        desc='Amount of the transaction.'/>" +
            "<output name=includelinkedtxns             desc='Boolean indicating whether to include linked transactions in the response.'/>" +
            "<output name=linktotxnid                   desc='The LinkToTxnId property allows you to link to an entire transaction, pulling in all of its line items.'/>" +
            "<output name=memo                          desc='Memo for the transaction.'/>" +
            "<output name=txnnumber                     desc='The transaction number.'/>" +
            "<output name=timecreated                   desc='The time the transaction was created.'/>" +
            "<output name=timemodified                  desc='The time the transaction was modified.'/>" +
            "<output name=ispaid                        desc='Indicates whether this bill has been paid.'/>" +
            "<output name=istaxincluded                 desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
            OutCustomField;

        /// <summary>
        /// Item-line columns. The names ending in # are set by PushItemLine once per line inside
        /// its loop, while itemcount is set once per bill before the loop.
        /// </summary>
        public static readonly string OutItemLineInfo = "<output name=itemcount                        desc='The count of line items.'/>" +
            "<output name=itemname#                      desc='The item name.'/>" +
            "<output name=itemid#                        desc='The item id.'/>" +
            "<output name=itemgroup#                     desc='Item group name. Reference to a group of line items this item is part of.'/>" +
            "<output name=itemgroupid#                   desc='Item group name. Reference to a group of line items this item is part of.'/>" +
            "<output name=itemdescription#               desc='A description of the item.'/>" +
            "<output name=itemquantity#                  desc='The quantity of items or item group.'/>" +
            "<output name=itemtaxcode#                   desc='Sales tax information for this item.'/>" +
            "<output name=itemtaxcodeid#                 desc='Sales tax information for this item.'/>" +
            "<output name=itemamount#                    desc='Total amount for this item.'/>" +
            "<output name=itemunitofmeasure#             desc='Unit of measure describing the Quantity.'/>" +
            "<output name=itemoverrideaccount#     \t\t\t desc='An account which will override the default account for the line item.' />" +
            "<output name=itemoverrideaccountid#     \t\t desc='An account which will override the default account for the line item.' />" +
            "<output name=itemcost#                      desc='Unit cost for item.'/>" +
            "<output name=itemcustomer#                  desc='The name of the customer who ordered the item.'/>" +
            "<output name=itemcustomerid#                desc='The unique id of the customer who ordered the item..'/>" +
            "<output name=itemclass#                     desc='The class name of the item.'/>" +
            "<output name=itemclassid#                   desc='The class name of the item.'/>" +
            "<output name=itemlineid#                    desc='The line id of the item. This lineId can be used to update this item.'/>" +
            "<output name=itembillablestatus#            desc='Billing status of this item.'/>";

        /// <summary>
        /// Expense-line columns matching the keys PushExpenseItemLine sets: expenseitemcount once
        /// per bill, then each # name once per expense line.
        /// </summary>
        public static readonly string OutExpenseLineInfo = "<output name=expenseitemcount     \t           desc='The count of expense lines.'/>" +
            "<output name=expensememo#                   desc='A memo for this expense line.'/> " +
            "<output name=expenseaccount#                desc='The account that this expense is being charged to.'/> " +
            "<output name=expenseaccountid#              desc='The account that this expense is being charged to.'/> " +
            "<output name=expenseamount#                 desc='The total amount of this expense line.'/> " +
            "<output name=expensebillablestatus#         desc='The billing status of this expense line.'/> " +
            "<output name=expensecustomer#               desc='The customer associated with this expense line.'/> " +
            "<output name=expensecustomerid#             desc='The unique id of the customer associated with this expense line.'/> " +
            "<output name=expenseclass#                  desc='The class name of this expense.'/> " +
            "<output name=expenseclassid#                desc='The class name of this expense.'/> " +
            "<output name=expensetaxcode#                desc='Sales tax information for this item.'/> " +
            "<output name=expensetaxcodeid#              desc='Sales tax information for this item.'/> " +
            "<output name=expenselineid#                 desc='The line id of this item. The lineId can be used to update this item.'/> ";

        /// <summary>
        /// Linked-transaction columns. Each # name here is set by PushLinkedTxn once per linked
        /// transaction.
        /// </summary>
        public static readonly string OutLinkedTxnInfo = "<output name=transactionid#                   desc='ID of a linked transaction.'/>" +
            "<output name=transactiontype#               desc='Type of a linked transaction.'/>" +
            "<output name=transactionreferencenumber#    desc='Reference number of a linked transaction.'/>" +
            "<output name=transactionlinktype#           desc='Indicates the nature of a link between the transactions (based on amount value or quantity).'/>" +
            "<output name=transactionamount#             desc='Amount of a linked transaction.'/>" +
            "<output name=transactiondate#               desc='Date of a linked transaction.'/>";

        /// <summary>
        /// Describes the header inputs, and GetData reads and copies every name listed here.
        /// GetData also reads tax1total and tax2total, which this list does not describe. Because
        /// the method is virtual, a derived class can return a different list.
        /// </summary>
        protected internal virtual string GetInBillInfo() {
            string temp = "<input name=vendorname    desc='Reference to the vendor for this transaction.' />" +
                "<input name=vendorid           desc='Unique id of the vendor for this transaction.' />" +
                "<input name=date               desc='Date of transaction.' />" +
                "<input name=referencenumber    desc='Reference number for the transaction.'/>" +
                "<input name=duedate            desc='Date when payment is due.'/>" +
                "<input name=terms              desc='Reference to terms of payment.'/>" +
                "<input name=termsid            desc='Reference to terms of payment.'/>" +
                "<input name=accountspayable    desc='Reference to the Accounts Payable account.'/>" +
                "<input name=accountspayableid  desc='Reference to the Accounts Payable account.'/>" +
                "<input name=includelinkedtxns  desc='Boolean indicating whether to include linked transactions in the response.' />" +
                "<input name=linktotxnid        desc='The LinkToTxnId property allows you to link to an entire transaction, pulling in all of its line items.'/>" +
                "<input name=exchangerate       desc='Exchange Rate is the market price for which this currency can be exchanged for the currency used by the QuickBooks company file as the &apos;home&apos; currency.'/>" +
                "<input name=istaxincluded      desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
                "<input name=memo               desc='Memo of transaction.'/>";
            return temp;
        }

        /// <summary>
        /// Describes the item-line inputs, one value per line for each name ending in #. itemlineid
        /// and item_behavior are added only when GetJobType() returns 1. On that path ParseItemLine
        /// requires item_behavior on every row and itemlineid on every row not marked ADD. The
        /// values attributes list the accepted words for billable status and behavior.
        /// </summary>
        protected internal virtual string GetInItemLineInfo() {
            string temp = "<input name=itemname#     " +
                                    "\t\t\t\t    desc='The name of the kind of item.' />" +
                        "<input name=itemid#     " +
                                "\t\t\t\t            desc='The id of the kind of item.' />" +
                        "<input name=itemgroup#     " +
                                "\t\t\t\t        desc='The name of the group of line items.' />" +
                        "<input name=itemgroupid#     " +
                                "\t\t\t\t      desc='The id of the group of line items.' />" +
                        "<input name=itemdescription#     " +
                                "\t\t\t\t  desc='A description of the item.' />" +
                        "<input name=itemquantity#     " +
                                "\t\t\t\t      desc='The quantity of items or item group.' />" +
                        "<input name=itemtaxcode#     " +
                                    "\t\t\t    \t  desc='Sales tax information for this item. This requires QBXML Version 6.0 or higher.' />" +
                        "<input name=itemtaxcodeid#     " +
                                "\t\t\t\t    desc='Sales tax information for this item. This requires QBXML Version 6.0 or higher.' />" +
                        "<input name=itemamount#     " +
                                "\t\t\t\t        desc='The total amount of this item.' />" +
                        "<input name=itemunitofmeasure#     " +
                                "\t\t\t\tdesc='Unit of measure describing the Quantity. This requires QBXML Version 7.0 or higher.' />" +
                        "<input name=itemoverrideaccount#     " +
                                "\t\t\tdesc='An account which will override the default account for the line item.' />" +
                        "<input name=itemoverrideaccountid#     " +
                                "\t\tdesc='An account which will override the default account for the line item.' />" +
                        "<input name=itemcost#     " +
                                "\t\t\t\t          desc='Unit cost for an item.' />" +
                        "<input name=itemcustomer#     " +
                                "\t\t\t\t      desc='The name of the customer who ordered the item. ' />" +
                        "<input name=itemcustomerid#     " +
                                "\t\t\t\t    desc='The unique id of the customer who ordered the item. ' />" +
                        "<input name=itemclass#     " +
                                "\t\t\t\t        desc='The class of item.' />" +
                        "<input name=itemclassid#     " +
                                "\t\t\t\t      desc='Unique id for the class of item.' />" +
                        ((GetJobType() == 1) ? ("<input name=itemlineid#     desc='The line id of the item. This lineId used to update this item.' />") : "") +
                        ((GetJobType() == 1) ? ("<input name=item_behavior#   desc='The behavior for the item. This is required for updating items. " +
                                "There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>") : "") +
                        "<input name=itembillablestatus#     " +
                                "\t\t\t\tdesc='Billing status of this item.' values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />";
            return temp;
        }

        /// <summary>
        /// Describes the expense-line inputs in the same # form. expensebehavior appears only for
        /// GetJobType() 1, where ParseExpenseItemLine requires it on every row. expenselineid is
        /// listed in both cases but is used only on the update path.
        /// </summary>
        protected internal virtual string GetInExpenseLineInfo() {
            string temp = "<input name=expenseaccount#     " +
                                    "       desc='The account that this expense is being charged to.'/>" +
                        "<input name=expenseaccountid#     " +
                                "          desc='The account that this expense is being charged to.'/>" +
                        "<input name=expensememo#     " +
                                       "               desc='A memo for this expense line.'/>" +
                        "<input name=expenseamount#     " +
                                         "\t           desc='The total amount of this expense line.' />" +
                        "<input name=expensebillablestatus#     " +
                                        "\t\t desc='The billing status of this expense line. '  values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />" +
                        "<input name=expensecustomer#     " +
                                     "\t\t\t\t   desc='The customer associated with this expense line.' />" +
                        "<input name=expensecustomerid#     " +
                                       "\t\t\t\t desc='The unique id of the customer associated with this expense line.' />" +
                        "<input name=expenseclass#     " +
                                        "\t\t\t\t       desc='The class name of this expense. ' />" +
                        "<input name=expenseclassid#     " +
                                       "\t\t\t\t     desc='The class name of this expense. ' />" +
                        "<input name=expensetaxcode#     " +
                                      "\t\t\t\t     desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
                        "<input name=expensetaxcodeid#     " +
                                       "\t\t\t\t   desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
                        ((GetJobType() == 1) ? ("<input name=expensebehavior#  desc='The behavior for the expense. This is required for updating expenses. " +
                                  "There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>") : "") +
                        "<input name=expenselineid#                  desc='The line id of this item. The lineId can be used to update this item.'/> ";
            return temp;
        }


        /// <summary>
        /// Copies request inputs onto bill in stages: header fields, then item lines, then expense
        /// lines, and finally, on the update path, it refuses a result with no lines at all. Header
        /// inputs that IsPresent rejects are not written, so on update the bill keeps whatever
        /// value it already holds for them. The line parsers can throw ProviderException part way
        /// through, after some header fields have already been written.
        /// </summary>
        protected internal void GetData(RSBContext ctx, nsoftware.InQB.EBill bill) {

            string referencenumber = ctx.GetInput("referencenumber");
            if (IsPresent(referencenumber)) {
                bill.WriteEpsilonText(referencenumber);
            }

            string vendorname = ctx.GetInput("vendorname");
            if (IsPresent(vendorname)) {
                bill.WriteLambdaText(vendorname);
            }

            string vendorid = ctx.GetInput("vendorid");
            if (IsPresent(vendorid)) {
                bill.WriteKappaText(vendorid);
            }

            // Both dates pass through NormalizeDate before being written, so the bill receives the
            // normalized form rather than the raw input text.
            string date = ctx.GetInput("date");
            if (IsPresent(date)) {
                bill.WriteIotaText(NormalizeDate(date));
            }

            string duedate = ctx.GetInput("duedate");
            if (IsPresent(duedate)) {
                bill.WriteQuaternaryText(NormalizeDate(duedate));
            }

            string terms = ctx.GetInput("terms");
            if (IsPresent(terms)) {
                bill.WriteThetaText(terms);
            }

            String termsId = ctx.GetInput("termsid");
            if (IsPresent(termsId)) {
                bill.WriteEtaText(termsId);
            }

            string ap = ctx.GetInput("accountspayable");
            if (IsPresent(ap)) {
                bill.WriteTertiaryText(ap);
            }

            String apId = ctx.GetInput("accountspayableid");
            if (IsPresent(apId)) {
                bill.WritePrimaryText(apId);
            }

            string memo = ctx.GetInput("memo");
            if (IsPresent(memo)) {
                bill.WriteAlphaText(memo);
            }

            // The text becomes a bool through RSBUtils.GetAsBool before WriteFlagOne, so the flag
            // receives a typed value, not the raw string.
            string includeLinkedTxns = ctx.GetInput("includelinkedtxns");
            if (IsPresent(includeLinkedTxns)) {
                bill.WriteFlagOne(RSBUtils.GetAsBool(includeLinkedTxns));
            }

            string linkToTxnId = ctx.GetInput("linktotxnid");
            if (IsPresent(linkToTxnId)) {
                bill.WriteRootText(linkToTxnId);
            }

            // These three inputs have no typed writer here. Each is handed to ProcessText as
            // "Name=value" text; PushBillInfo makes the same call with a bare name to read values
            // back. The value is joined exactly as given, so exchangerate "1.25" becomes
            // "ExchangeRate=1.25", with no checking in this method.
            string tax1Total = ctx.GetInput("tax1total");
            if (IsPresent(tax1Total)) {
                bill.ProcessText("Tax1Total=" + tax1Total);
            }
            string tax2Total = ctx.GetInput("tax2total");
            if (IsPresent(tax2Total)) {
                bill.ProcessText("Tax2Total=" + tax2Total);
            }
            string exchangeRate = ctx.GetInput("exchangerate");
            if (IsPresent(exchangeRate)) {
                bill.ProcessText("ExchangeRate=" + exchangeRate);
            }
            // GetAsBool is given false as its default argument. Joining the bool into a string
            // uses its C# form, so the bill receives either "IsTaxIncluded=True" or
            // "IsTaxIncluded=False".
            String istaxincluded = ctx.GetInput("istaxincluded");
            if (IsPresent(istaxincluded)) {
                bill.ProcessText("IsTaxIncluded=" + StringHelper.GetAsBool(istaxincluded, false));
            }

            // Item lines are parsed before expense lines, and both must finish before the check
            // below, which reads the final size of each list.
            ParseItemLine(ctx, bill);
            ParseExpenseItemLine(ctx, bill);


            // Update path only: if the item list (GetSecondListCount) and the expense list
            // (GetListItemCount) are both empty after all adds and deletes, the request is
            // refused. For example, deleting the single item line of a bill with no expense lines
            // leaves 0 and 0 and throws. The same delete on a bill that still has an expense line
            // passes.
            if ((GetJobType() == 1) && bill.GetListItemCount() == 0 && bill.GetSecondListCount() == 0)
                throw new ProviderException("You may not delete the last Line Item in a Transaction. " +
                            "If you need to delete the transaction, perform a delete using the Transaction Id.");

        }

        /// <summary>
        /// Applies the item-line inputs to the bill's second list. On the add path it clears the
        /// list and appends one line per input row. On the update path each row carries
        /// item_behavior and appends, removes or edits lines located by line id. Group lines are
        /// collected first and written back after the row loop, and deleteabsentlines may then
        /// remove original lines that no row mentioned.
        /// </summary>
        private void ParseItemLine(RSBContext ctx, nsoftware.InQB.EBill bill) {
            //Update the existing line
            string[] itemlineids = null;
            // Holds one ELineItemGroups object per existing group line. UpdateGroup receives this
            // list, and the loop after the row loop writes each object's tag back onto a line.
            LineItemGroupList groups = new LineItemGroupList();
            // Number of input rows to read. It stays 0 when GetJobType() is neither 0 nor 1, so
            // the row loop is then skipped.
            int inputcount = 0;
            if (GetJobType() == 1) {
                // Snapshot of the line ids as loaded, before any add or remove. The absent-line
                // sweep uses these original ids.
                itemlineids = new string[bill.GetSecondListCount()];
                // A line is treated as a group line when ReadSecondItemDetail, the field this
                // method writes itemgroupid into, is non-empty.
                for (int i = 0; i < bill.GetSecondListCount(); i++) {
                    itemlineids[i] = bill.ReadSecondItemName(i);
                    //deal with group
                    if (!StringHelper.IsNullOrEmpty(bill.ReadSecondItemDetail(i))) {
                        // Builds the group object the same way PushItemLine does for output: group
                        // index 0, contents from ReadDeltaText, and the tag from this line's
                        // ReadSecondItemCode.
                        nsoftware.InQB.ELineItemGroups group = new nsoftware.InQB.ELineItemGroups();
                        group.SetGroupIndex(0);
                        group.CreateGroup(bill.ReadDeltaText());
                        group.SetGroupTag(bill.ReadSecondItemCode(i));
                        groups.Add(group);
                    }
                }
                // On update the row count is the number of item_behavior values. Row i is read
                // only while i is below that count, so extra values of other item inputs are
                // ignored.
                inputcount = ctx.GetInputCount("item_behavior");
            } else if (GetJobType() == 0) {
                // The add path has no behavior input, so the row count is the largest value count
                // among inputs matching item*. For example, itemname with 3 values and itemamount
                // with 2 gives 3 rows, and the third row has no itemamount value.
                RSBItem input = ctx.GetInputItem();
                string[] attrs = input.ListAttrs("item*");
                for (int i = 0; i < attrs.Length; i++) {
                    if (input.GetAttrCount(attrs[i]) > inputcount) {
                        inputcount = input.GetAttrCount(attrs[i]);
                    }
                }
                // Starting from an empty list means row i lands at index i when AddSecondListItem
                // appends it below, which is why itemIndex can stay i on this path.
                bill.ClearSecondList();
            }

            //Add new line items
            string usedLineIds = "";
            // usedLineIds, declared just above, collects every existing line id that a row refers
            // to, each followed by a comma, for example "7,12,". The sweep after the loop keeps an
            // original line only if its id appears there. Each pass reads value i of every item
            // input.
            for (int i = 0; i < inputcount; i++) {
                String lineid = ctx.GetInput("itemlineid", i);
                String itemname = ctx.GetInput("itemname", i);
                String itemid = ctx.GetInput("itemid", i);
                String itemdescription = ctx.GetInput("itemdescription", i);
                String itemquantity = ctx.GetInput("itemquantity", i);
                String itemunitofmeasure = ctx.GetInput("itemunitofmeasure", i);
                String itemcost = ctx.GetInput("itemcost", i);
                String itemamount = ctx.GetInput("itemamount", i);
                String itemcustomer = ctx.GetInput("itemcustomer", i);
                String itemcustomerid = ctx.GetInput("itemcustomerid", i);
                String itemclass = ctx.GetInput("itemclass", i);
                String itemclassid = ctx.GetInput("itemclassid", i);
                String itemtaxcode = ctx.GetInput("itemtaxcode", i);
                String itemtaxcodeid = ctx.GetInput("itemtaxcodeid", i);
                String itembillablestatus = ctx.GetInput("itembillablestatus", i);
                String itemoverrideaccount = ctx.GetInput("itemoverrideaccount", i);
                String itemoverrideaccountid = ctx.GetInput("itemoverrideaccountid", i);
                String itemgroup = ctx.GetInput("itemgroup", i);
                String itemgroupid = ctx.GetInput("itemgroupid", i);
                String behavior = ctx.GetInput("item_behavior", i);
                // The bill line this row writes to. It starts as i, which is correct for the add
                // path, and the update path replaces it with the appended or located position.
                int itemIndex = i;
                if (GetJobType() == 1) {
                    // On update, every row within the count must name a behavior; a missing one
                    // throws and stops the whole parse.
                    if (StringHelper.IsNullOrEmpty(behavior)) {
                        throw new ProviderException("The item_behavior must be specified for Update items.");
                    }
                    // A row that names a group, group id or line id is first offered to
                    // UpdateGroup along with the collected groups. When that call returns true,
                    // the rest of this pass is skipped.
                    if (!(StringHelper.IsNullOrEmpty(itemgroup) && StringHelper.IsNullOrEmpty(itemgroupid) && StringHelper.IsNullOrEmpty(lineid))) {
                        if (UpdateGroup(groups, 0, ctx, i)) {
                            continue;
                        }
                    }
                    // Behavior is compared after ToUpper, so "add" and "Add" both match. ADD marks
                    // the line id as "-1" and appends: with 3 existing lines, the new one gets
                    // index 3.
                    if (behavior.ToUpper().Equals("ADD")) {
                        lineid = "-1";
                        // New lines are appended after the existing ones. Later lines are matched
                        // by id in the list as it now stands.
                        itemIndex = bill.GetSecondListCount();//Append to the line
                        bill.AddSecondListItem();
                    } else {
                        // Any behavior other than ADD, including an unknown word, takes this
                        // branch and must name an existing line id. The id is recorded as used
                        // before the search. The search walks the list as it stands after earlier
                        // rows' adds and deletes, and no match throws.
                        if (!StringHelper.IsNullOrEmpty(lineid)) {
                            usedLineIds += (lineid + ",");
                            //Locate the item
                            int j = 0;
                            for (; j < bill.GetSecondListCount(); j++) {
                                if (lineid.Equals(bill.ReadSecondItemName(j))) {
                                    itemIndex = j;
                                    break;
                                }
                            }
                            if (j == bill.GetSecondListCount())//No such LineItem
                                throw new ProviderException("The line item of lineid " + lineid + " can not be found.");
                        } else {
                            throw new ProviderException("The itemlineid must be specified for update or delete line items.");
                        }
                    }
                    // The deleted id was already recorded in usedLineIds above, so the
                    // deleteabsentlines sweep will not look for it again.
                    if (behavior.ToUpper().Equals("DELETE")) {
                        // After a removal, every later line moves down one place, so each row is
                        // located by id in the list as it now stands.
                        bill.RemoveSecondListItem(itemIndex);
                        continue;
                    }

                    // For UPDATE, null group, group id, name and id inputs are filled from the
                    // existing line, so the group-or-item choice below sees the line's current
                    // values. An input given as an empty string is not filled and counts as empty
                    // below.
                    if (behavior.ToUpper().Equals("UPDATE")) {
                        if (itemgroup == null) {
                            itemgroup = bill.ReadSecondItemInfo(itemIndex);
                        }
                        if (itemgroupid == null) {
                            itemgroupid = bill.ReadSecondItemDetail(itemIndex);
                        }
                        if (itemname == null) {
                            itemname = bill.ReadSecondItemLabel(itemIndex);
                        }
                        if (itemid == null) {
                            itemid = bill.ReadSecondItemValue(itemIndex);
                        }
                    }
                    // Writes the line id onto the line: "-1" for an ADD, otherwise the id the line
                    // was matched by.
                    bill.WriteSecondItemName(itemIndex, lineid);
                } else if (GetJobType() == 0) {
                    // Add path: every row appends a new line, which sits at index i because the
                    // list was cleared.
                    bill.AddSecondListItem();
                }

                // Group inputs win. If itemgroup or itemgroupid is non-empty, the line is written
                // as a group line, and name, id and the other item fields below are skipped even
                // if given. With no group, name or id at all, useLineGroup stays false and the
                // item branch runs.
                bool useLineGroup = false;
                if (!(StringHelper.IsNullOrEmpty(itemgroup) && StringHelper.IsNullOrEmpty(itemgroupid))) {
                    useLineGroup = true;
                } else if (!(StringHelper.IsNullOrEmpty(itemname) && StringHelper.IsNullOrEmpty(itemid))) {
                    useLineGroup = false;
                }

                // Quantity and unit of measure are written for both group and item lines, before
                // the branch splits.
                if (!StringHelper.IsNullOrEmpty(itemquantity)) {
                    bill.WriteSecondItemNote(itemIndex, itemquantity);
                }
                if (IsPresent(itemunitofmeasure)) {
                    bill.WriteSecondItemMemo(itemIndex, itemunitofmeasure);
                }
                if (useLineGroup) {
                    if (!StringHelper.IsNullOrEmpty(itemgroup)) {
                        bill.WriteSecondItemInfo(itemIndex, itemgroup);
                    }
                    if (!StringHelper.IsNullOrEmpty(itemgroupid)) {
                        bill.WriteSecondItemDetail(itemIndex, itemgroupid);
                    }
                } else {
                    // Item branch: each field is written only when given, so on update any field
                    // left out keeps the line's stored value.
                    if (!StringHelper.IsNullOrEmpty(itemname)) {
                        bill.WriteSecondItemLabel(itemIndex, itemname);
                    }
                    if (!StringHelper.IsNullOrEmpty(itemid)) {
                        bill.WriteSecondItemValue(itemIndex, itemid);
                    }
                    if (IsPresent(itemdescription)) {
                        bill.WriteSecondItemText(itemIndex, itemdescription);
                    }
                    if (!StringHelper.IsNullOrEmpty(itemcost)) {
                        bill.WriteSecondItemRemark(itemIndex, itemcost);
                    }
                    if (!StringHelper.IsNullOrEmpty(itemamount)) {
                        bill.WriteSecondItemTag(itemIndex, itemamount);
                    }
                    if (IsPresent(itemcustomer)) {
                        bill.WriteSecondItemRef(itemIndex, itemcustomer);
                    }
                    if (IsPresent(itemcustomerid)) {
                        bill.WriteSecondItemSku(itemIndex, itemcustomerid);
                    }
                    if (IsPresent(itemclass)) {
                        bill.WriteSecondItemUnit(itemIndex, itemclass);
                    }
                    if (IsPresent(itemclassid)) {
                        bill.WriteSecondItemCategory(itemIndex, itemclassid);
                    }
                    if (IsPresent(itemtaxcode)) {
                        bill.WriteSecondItemGroup(itemIndex, itemtaxcode);
                    }
                    if (IsPresent(itemtaxcodeid)) {
                        bill.WriteSecondItemKind(itemIndex, itemtaxcodeid);
                    }
                    // The billable status text goes through
                    // BillableStatusMapper.ParseBillableStatus. The accepted words listed for this
                    // input are EMPTY, BILLABLE, NOTBILLABLE and HASBEENBILLED.
                    if (!StringHelper.IsNullOrEmpty(itembillablestatus)) {
                        bill.WriteSecondItemRank(itemIndex, BillableStatusMapper.ParseBillableStatus(itembillablestatus));
                    }
                    if (IsPresent(itemoverrideaccount)) {
                        bill.WriteSecondItemStatus(itemIndex, itemoverrideaccount);
                    }
                    if (IsPresent(itemoverrideaccountid)) {
                        bill.WriteSecondItemExtra(itemIndex, itemoverrideaccountid);
                    }
                }

                // On UPDATE without an itemamount, the amount is recomputed from the stored
                // quantity and cost, which already include any new values written in this row. For
                // example, quantity "4" and cost "2.5" give 10, written back as text through
                // ToString. The GetJobType() test comes first, so on the add path behavior, which
                // may be null there, is never read.
                if (GetJobType() == 1 && behavior.ToUpper().Equals("UPDATE")) {

                    if (StringHelper.IsNullOrEmpty(itemamount)) {

                        double qty = 0, cost = 0;
                        qty = ToDouble(bill.ReadSecondItemNote(itemIndex));
                        cost = ToDouble(bill.ReadSecondItemRemark(itemIndex));
                        // The product is written only when both values are zero or more; a
                        // negative quantity or cost leaves the stored amount as it is.
                        if (qty >= 0 && cost >= 0) {
                            bill.WriteSecondItemTag(itemIndex, ToString(qty * cost));
                        }
                    }
                }
            }

            //Append the to be update line items
            if (GetJobType() == 1) {
                // After all rows, each collected group is written back. index is the list size
                // taken before any append, so it is both the position of a line appended for a
                // group titled "-1" and the bound for searching existing lines.
                for (int i = 0; i < groups.GetCount(); i++) {
                    int index = bill.GetSecondListCount();
                    nsoftware.InQB.ELineItemGroups group = (nsoftware.InQB.ELineItemGroups)groups.GetItem(i);
                    String lineid = group.GetGroupTitle();
                    // A title of "-1" marks a new group line: one line is appended and given the
                    // group's tag. Otherwise the title is an existing line id, which is recorded
                    // as used, and that line receives the tag. If no line has that id, nothing is
                    // written.
                    if (lineid.Equals("-1")) {
                        bill.AddSecondListItem();
                        bill.WriteSecondItemCode(index, group.GetGroupTag());
                    } else {
                        // usedLineIds is a comma-joined string, and the IndexOf check below
                        // matches whole ids between commas.
                        usedLineIds += (lineid + ",");
                        int j = 0;
                        for (; j < index; j++) {
                            if (lineid.Equals(bill.ReadSecondItemName(j))) {
                                bill.WriteSecondItemCode(j, group.GetGroupTag());
                                break;
                            }
                        }
                    }
                }
                //Delete the absent line items for update
                if ((GetJobType() == 1) && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines"))) {
                    // The sweep runs only when the lowercased deleteabsentlines contains
                    // "billlineitems". A value such as "BillLineItems,BillExpenseItems" therefore
                    // enables both this sweep and the expense one.
                    String deleteabsentlines = ctx.GetInput("deleteabsentlines").ToLower();
                    if (deleteabsentlines.Contains("billlineitems")) {
                        for (int i = 0; i < itemlineids.Length; i++) {
                            //If the lineitem is not used, delete it
                            String lineid = itemlineids[i];
                            if (("," + usedLineIds).IndexOf("," + lineid + ",") == -1) {
                                //Locate the item
                                int j = 0;
                                // The line is located again by id, because removals in the row
                                // loop and earlier in this sweep have shifted positions. An id
                                // that was already removed is simply not found.
                                for (; j < bill.GetSecondListCount(); j++) {
                                    if (lineid.Equals(bill.ReadSecondItemName(j))) {
                                        bill.RemoveSecondListItem(j);
                                        break;
                                    }
                                }
                            }
                        }
                    }
                }
                // On update, if rows were given and the item list ended up empty,
                // ClearItemLinesFlag=True is set. GetData throws when the expense list is empty
                // too, so the request passes that check only when expense lines remain.
                if (inputcount > 0 && bill.GetSecondListCount() == 0) {
                    bill.ProcessText("ClearItemLinesFlag=True");
                }
            }
        }

        /// <summary>
        /// Applies expense inputs to the list reached through AddListItem and GetListItemCount,
        /// following the same pattern as ParseItemLine. On the add path it clears the list and
        /// appends; on the update path it handles ADD, DELETE and edit rows by id, then runs the
        /// deleteabsentlines sweep. It has no group handling, no filling of null fields and no
        /// amount recomputation. Any behavior other than ADD or DELETE edits the located line.
        /// </summary>
        private void ParseExpenseItemLine(RSBContext ctx, nsoftware.InQB.EBill bill) {
            string[] expenselineids = null;
            int inputcount = 0;
            if (GetJobType() == 1) {
                // Records the original expense line ids through ReadListItemReference before any
                // row is applied; the sweep at the end looks only at these.
                expenselineids = new string[bill.GetListItemCount()];
                for (int i = 0; i < bill.GetListItemCount(); i++) {
                    expenselineids[i] = bill.ReadListItemReference(i);
                }
                // On update the row count is the number of expensebehavior values.
                inputcount = ctx.GetInputCount("expensebehavior");
            } else if (GetJobType() == 0) {
                RSBItem input = ctx.GetInputItem();
                // On add the row count is the largest value count among inputs matching expense*.
                // For example, expenseaccount with 2 values and expensememo with 1 gives 2 rows.
                string[] attrs = input.ListAttrs("expense*");
                for (int i = 0; i < attrs.Length; i++) {
                    if (input.GetAttrCount(attrs[i]) > inputcount) {
                        inputcount = input.GetAttrCount(attrs[i]);
                    }
                }
                // Clearing first puts row i at index i when AddListItem appends it below.
                bill.ClearListItems();
            }

            //Add new line items
            string usedLineIds = "";
            // usedLineIds, declared above, gathers each existing expense id that a row names,
            // comma-terminated, for the sweep after this loop.
            for (int i = 0; i < inputcount; i++) {

                String expenseaccount = ctx.GetInput("expenseaccount", i);
                String expenseaccountid = ctx.GetInput("expenseaccountid", i);
                String expensememo = ctx.GetInput("expensememo", i);
                String expenseamount = ctx.GetInput("expenseamount", i);
                String expensebillablestatus = ctx.GetInput("expensebillablestatus", i);
                String expensecustomer = ctx.GetInput("expensecustomer", i);
                String expensecustomerid = ctx.GetInput("expensecustomerid", i);
                String expenseclass = ctx.GetInput("expenseclass", i);
                String expenseclassid = ctx.GetInput("expenseclassid", i);
                String expensetaxcode = ctx.GetInput("expensetaxcode", i);
                String expensetaxcodeid = ctx.GetInput("expensetaxcodeid", i);
                String expenselineid = ctx.GetInput("expenselineid", i);
                String behavior = ctx.GetInput("expensebehavior", i);
                // Starts as the row number, which is correct for the add path; the update branch
                // replaces it.
                int expenseIndex = i;

                if (GetJobType() == 1) {
                    // Every update row within the count needs a behavior; a missing one throws.
                    if (StringHelper.IsNullOrEmpty(behavior)) {
                        throw new ProviderException("The expensebehavior must be specified for Update items.");
                    }
                    // ADD sets the id to "-1" and appends after the current last line, for example
                    // at index 2 when two lines exist.
                    if (behavior.ToUpper().Equals("ADD")) {
                        expenselineid = "-1";
                        expenseIndex = bill.GetListItemCount();//Append to the line
                        bill.AddListItem();
                    } else {
                        // Any other behavior must name an existing expenselineid. The id is
                        // recorded as used and then searched for in the list as it stands now, and
                        // no match throws.
                        if (!StringHelper.IsNullOrEmpty(expenselineid)) {
                            usedLineIds += (expenselineid + ",");
                            //Locate the item
                            int j = 0;
                            for (; j < bill.GetListItemCount(); j++) {
                                if (expenselineid.Equals(bill.ReadListItemReference(j))) {
                                    expenseIndex = j;
                                    break;
                                }
                            }
                            if (j == bill.GetListItemCount())//No such LineItem
                                throw new ProviderException("The expense item of lineid " + expenselineid + " can not be found.");
                        } else {
                            throw new ProviderException("The expenselineid must be specified for update or delete line items.");
                        }
                    }
                    if (behavior.ToUpper().Equals("DELETE")) {
                        // After a removal, later lines shift down one place, so each row is
                        // located by id in the list as it now stands.
                        bill.RemoveListItem(expenseIndex);
                        continue;
                    }
                    // Writes the id back onto the line: "-1" for a new line, otherwise the matched
                    // id.
                    bill.WriteListItemReference(expenseIndex, expenselineid);
                } else if (GetJobType() == 0) {
                    // Add path: one new line per row.
                    bill.AddListItem();
                }

                // Each field is written only when given, so an edited line keeps its stored values
                // for the rest.
                if (!StringHelper.IsNullOrEmpty(expenseaccount)) {
                    bill.WriteListItemCode(expenseIndex, expenseaccount);
                }
                if (!StringHelper.IsNullOrEmpty(expenseaccountid)) {
                    bill.WriteListItemName(expenseIndex, expenseaccountid);
                }
                if (IsPresent(expensememo)) {
                    bill.WriteListItemSku(expenseIndex, expensememo);
                }
                if (!StringHelper.IsNullOrEmpty(expenseamount)) {
                    bill.WriteListItemAmount(expenseIndex, expenseamount);
                }
                if (!StringHelper.IsNullOrEmpty(expensebillablestatus)) {
                    // Billable status text is converted by
                    // BillableStatusMapper.ParseBillableStatus before being written.
                    bill.WriteListItemQuantity(expenseIndex, BillableStatusMapper.ParseBillableStatus(expensebillablestatus));
                }
                if (IsPresent(expensecustomer)) {
                    bill.WriteListItemTag(expenseIndex, expensecustomer);
                }
                if (IsPresent(expensecustomerid)) {
                    bill.WriteListItemNote(expenseIndex, expensecustomerid);
                }
                if (IsPresent(expenseclass)) {
                    bill.WriteListItemMemo(expenseIndex, expenseclass);
                }
                if (IsPresent(expenseclassid)) {
                    bill.WriteListItemDate(expenseIndex, expenseclassid);
                }
                if (IsPresent(expensetaxcode)) {
                    bill.WriteListItemCategory(expenseIndex, expensetaxcode);
                }
                if (IsPresent(expensetaxcodeid)) {
                    bill.WriteListItemUnit(expenseIndex, expensetaxcodeid);
                }
            }
            //Delete the absent line items for update
            if ((GetJobType() == 1) && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines"))) {
                String deleteabsentlines = ctx.GetInput("deleteabsentlines").ToLower();
                if (deleteabsentlines.Contains("billexpenseitems")) {
                    for (int i = 0; i < expenselineids.Length; i++) {
                        //If the lineitem is not used, delete it
                        String lineid = expenselineids[i];
                        // The used-id test matches whole ids between commas in a comma-joined
                        // string.
                        if (("," + usedLineIds).IndexOf("," + lineid + ",") == -1) {
                            //Locate the item
                            int j = 0;
                            for (; j < bill.GetListItemCount(); j++) {
                                if (lineid.Equals(bill.ReadListItemReference(j))) {
                                    bill.RemoveListItem(j);
                                    break;
                                }
                            }
                        }
                    }
                }
            }
            // If update rows were given and no expense lines remain, ClearExpenseLinesFlag=True is
            // set. GetData still throws if the item list is empty as well.
            if (GetJobType() == 1 && inputcount > 0 && bill.GetListItemCount() == 0) {
                bill.ProcessText("ClearExpenseLinesFlag=True");
            }
        }

        /// <summary>
        /// Sets custom fields from customfield_name and customfield_value inputs, paired by
        /// position. When any names are given, ExecuteOperationFour is called with ReadEpsilonText
        /// before the first ExecuteOperationSix, and again afterwards only if at least one pair was
        /// applied. Rows with an empty name are skipped, and a null value is sent as an empty
        /// string. For example, names ["Color", ""] with values ["Red", null] apply only Color with
        /// Red.
        /// </summary>
        protected internal void UpdateCustomFields(RSBContext ctx, nsoftware.InQB.EBill bill) {
            int inputCount = ctx.GetInputCount("customfield_name");
            bool isChanged = false;
            if (inputCount > 0) {
                bill.ExecuteOperationFour(bill.ReadEpsilonText());
            }
            for (int i = 0; i < inputCount; i++) {
                String name = ctx.GetInput("customfield_name", i);
                if (!StringHelper.IsNullOrEmpty(name)) {//Update existing value
                    String value = ctx.GetInput("customfield_value", i);
                    value = (value == null) ? "" : value;
                    bill.ExecuteOperationSix(name, value);
                    isChanged = true;
                }
            }
            if (isChanged)
                bill.ExecuteOperationFour(bill.ReadEpsilonText());
        }


        /// <summary>
        /// Convenience overload that sets rows@next to an empty string.
        /// </summary>
        protected internal void PushBill(RSBContext ctx, nsoftware.InQB.EBill bill) {
            PushBill(ctx, bill, "");
        }

        /// <summary>
        /// Logs the response, then picks the row shape from outputitem, compared exactly and
        /// case-sensitively. "lineitem", "expenseitem" and "linkedtxn" each produce one row per
        /// line of that kind, with the header fields repeated on every row, and then return at
        /// once. Any other value, or none, produces a single row per bill, with all line kinds set
        /// through their # keys.
        /// </summary>
        protected internal void PushBill(RSBContext ctx, nsoftware.InQB.EBill bill, string outCounter) {//For query lineitem etc

            LogResponse(ctx, bill);

            String outputitem = ctx.GetInput("outputitem");
            if (!StringHelper.IsNullOrEmpty(outputitem) && outputitem.Equals("lineitem")) {
                PushItemLine(ctx, bill, true, outCounter);
                return;
            }
            if (!StringHelper.IsNullOrEmpty(outputitem) && outputitem.Equals("expenseitem")) {
                PushExpenseItemLine(ctx, bill, true, outCounter);
                return;
            }
            if (!StringHelper.IsNullOrEmpty(outputitem) && outputitem.Equals("linkedtxn")) {
                PushLinkedTxn(ctx, bill, true, outCounter);
                return;
            }

            // Default shape: the header first, then the three line kinds with pushItem false so
            // none of them pushes, then rows@next and a single PushItem.
            PushBillInfo(ctx, bill);
            PushItemLine(ctx, bill, false, outCounter);
            PushExpenseItemLine(ctx, bill, false, outCounter);
            PushLinkedTxn(ctx, bill, false, outCounter);
            ctx.SetOutput("rows@next", outCounter);
            ctx.PushItem();

        }

        /// <summary>
        /// Writes the header outputs. date, duedate, timecreated and timemodified are set only when
        /// non-empty. includelinkedtxns and ispaid are bools joined to "", giving "True" or
        /// "False". Custom fields are parsed from ReadGammaText, the same text LogResponse writes
        /// to the log.
        /// </summary>
        private void PushBillInfo(RSBContext ctx, nsoftware.InQB.EBill bill) {
            ctx.SetOutput("id", bill.ReadEpsilonText());
            ctx.SetOutput("referencenumber", bill.ReadZetaText());

            ctx.SetOutput("vendorname", bill.ReadLambdaText());
            ctx.SetOutput("vendorid", bill.ReadKappaText());
            if (!StringHelper.IsNullOrEmpty(bill.ReadIotaText())) {
                ctx.SetOutput("date", bill.ReadIotaText());
            }
            if (!StringHelper.IsNullOrEmpty(bill.ReadQuaternaryText())) {
                ctx.SetOutput("duedate", bill.ReadQuaternaryText());
            }
            ctx.SetOutput("terms", bill.ReadThetaText());
            ctx.SetOutput("termsid", bill.ReadEtaText());
            ctx.SetOutput("accountspayable", bill.ReadTertiaryText());
            ctx.SetOutput("accountspayableid", bill.ReadSecondaryText());
            ctx.SetOutput("amount", bill.ReadPrimaryText());
            ctx.SetOutput("memo", bill.ReadAlphaText());
            ctx.SetOutput("includelinkedtxns", bill.ReadFlagOne() + "");
            ctx.SetOutput("linktotxnid", bill.ReadRootText());
            // These values have no typed reader here and are fetched by name through ProcessText.
            ctx.SetOutput("exchangerate", bill.ProcessText("ExchangeRate"));
            ctx.SetOutput("istaxincluded", bill.ProcessText("IsTaxIncluded"));
            ctx.SetOutput("txnnumber", bill.ProcessText("TransactionNumber"));
            if (!StringHelper.IsNullOrEmpty(bill.ProcessText("TimeCreated")))
                ctx.SetOutput("timecreated", bill.ProcessText("TimeCreated"));
            if (!StringHelper.IsNullOrEmpty(bill.ProcessText("TimeModified")))
                ctx.SetOutput("timemodified", bill.ProcessText("TimeModified"));
            ctx.SetOutput("ispaid", bill.ReadFlagTwo() + "");
            ParseCustomField(ctx, bill.ReadGammaText());
        }

        private void PushLinkedTxn(RSBContext ctx, nsoftware.InQB.EBill bill, bool pushItem, string i) {
            // transactioncount is set even when it is zero. With pushItem true and no linked
            // transactions, no row is pushed for the bill.
            int itemcount = bill.GetThirdListCount();
            ctx.SetOutput("transactioncount", itemcount + "");
            for (int count = 0; count < bill.GetThirdListCount(); count++) {
                ctx.SetOutput("transactionid#", bill.ReadThirdItemFive(count));
                // transactiondate is set only when non-empty.
                if (!StringHelper.IsNullOrEmpty(bill.ReadThirdItemTwo(count)))
                    ctx.SetOutput("transactiondate#", bill.ReadThirdItemTwo(count));
                ctx.SetOutput("transactionlinktype#", bill.ReadThirdItemThree(count));
                ctx.SetOutput("transactionreferencenumber#", bill.ReadThirdItemFour(count));
                ctx.SetOutput("transactiontype#", bill.ReadThirdItemSix(count));
                ctx.SetOutput("transactionamount#", bill.ReadThirdItemOne(count));
                // Per-row mode sets rows@next and the header outputs before each push, so every
                // row carries the header beside one linked transaction.
                if (pushItem) {
                    ctx.SetOutput("rows@next", i);
                    PushBillInfo(ctx, bill);
                    ctx.PushItem();
                }
            }
        }

        private void PushExpenseItemLine(RSBContext ctx, nsoftware.InQB.EBill bill, bool pushItem, string i) {
            // With pushItem true this gives one row per expense line, so a bill with no expense
            // lines yields no row in that mode.
            int itemcount = bill.GetListItemCount();
            ctx.SetOutput("expenseitemcount", itemcount + "");
            for (int count = 0; count < itemcount; count++) {
                ctx.SetOutput("expensememo#", bill.ReadListItemSku(count));
                ctx.SetOutput("expenseaccount#", bill.ReadListItemCode(count));
                ctx.SetOutput("expenseaccountid#", bill.ReadListItemName(count));
                ctx.SetOutput("expenseamount#", bill.ReadListItemAmount(count));
                // The stored billable status is turned back into text with
                // BillableStatusMapper.FormatBillableStatus.
                ctx.SetOutput("expensebillablestatus#", BillableStatusMapper.FormatBillableStatus(bill.ReadListItemQuantity(count)));
                ctx.SetOutput("expensecustomer#", bill.ReadListItemTag(count));
                ctx.SetOutput("expensecustomerid#", bill.ReadListItemNote(count));
                ctx.SetOutput("expenseclass#", bill.ReadListItemMemo(count));
                ctx.SetOutput("expenseclassid#", bill.ReadListItemDate(count));
                ctx.SetOutput("expensetaxcode#", bill.ReadListItemCategory(count));
                ctx.SetOutput("expensetaxcodeid#", bill.ReadListItemUnit(count));
                ctx.SetOutput("expenselineid#", bill.ReadListItemReference(count));
                if (pushItem) {
                    PushBillInfo(ctx, bill);
                    ctx.SetOutput("rows@next", i);
                    ctx.PushItem();
                }
            }
        }

        private void PushItemLine(RSBContext ctx, nsoftware.InQB.EBill bill, bool pushItem, string i) {
            // itemcount counts bill lines, not group members; a group line can expand into several
            // rows below.
            int itemcount = bill.GetSecondListCount();
            ctx.SetOutput("itemcount", itemcount + "");

            for (int count = 0; count < itemcount; count++) {
                ctx.SetOutput("itemname#", bill.ReadSecondItemLabel(count));
                ctx.SetOutput("itemid#", bill.ReadSecondItemValue(count));
                ctx.SetOutput("itemlineid#", bill.ReadSecondItemName(count));
                ctx.SetOutput("itemgroup#", bill.ReadSecondItemInfo(count));
                ctx.SetOutput("itemgroupid#", bill.ReadSecondItemDetail(count));
                ctx.SetOutput("itemdescription#", bill.ReadSecondItemText(count));
                ctx.SetOutput("itemquantity#", bill.ReadSecondItemNote(count));
                ctx.SetOutput("itemtaxcode#", bill.ReadSecondItemGroup(count));
                ctx.SetOutput("itemtaxcodeid#", bill.ReadSecondItemKind(count));
                ctx.SetOutput("itemunitofmeasure#", bill.ReadSecondItemMemo(count));
                ctx.SetOutput("itemoverrideaccount#", bill.ReadSecondItemStatus(count));
                ctx.SetOutput("itemoverrideaccountid#", bill.ReadSecondItemExtra(count));
                ctx.SetOutput("itemcost#", bill.ReadSecondItemRemark(count));
                ctx.SetOutput("itemcustomer#", bill.ReadSecondItemRef(count));
                ctx.SetOutput("itemcustomerid#", bill.ReadSecondItemSku(count));
                ctx.SetOutput("itemclass#", bill.ReadSecondItemUnit(count));
                ctx.SetOutput("itemclassid#", bill.ReadSecondItemCategory(count));
                ctx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(bill.GetSecondItemRank(count)));
                // A line with a non-empty ReadSecondItemInfo, where ParseItemLine writes
                // itemgroup, is a group line. It is rebuilt as an ELineItemGroups object from
                // ReadDeltaText and the line's code, and the group's alias is output as
                // itemamount. In per-row mode one row is pushed for the group itself, then one per
                // member, so a group with 2 members gives 3 rows.
                String group = bill.ReadSecondItemInfo(count);
                if (!StringHelper.IsNullOrEmpty(group)) {
                    nsoftware.InQB.ELineItemGroups eobj = new nsoftware.InQB.ELineItemGroups();
                    eobj.SetGroupIndex(0);
                    eobj.CreateGroup(bill.ReadDeltaText());
                    eobj.SetGroupTag(bill.ReadSecondItemCode(count));
                    ctx.SetOutput("itemamount#", eobj.GetGroupAlias());
                    if (pushItem) {
                        PushBillInfo(ctx, bill);
                        ctx.SetOutput("rows@next", i);
                        ctx.PushItem();
                    }
                    // Each member sets the item # outputs from its own values, while itemgroup and
                    // itemgroupid come from the group for every member.
                    for (int j = 0; j < eobj.GetItemCount(); j++) {
                        ctx.SetOutput("itemamount#", eobj.GetItemDescription(j));
                        ctx.SetOutput("itemname#", eobj.GetItemBarcode(j));
                        ctx.SetOutput("itemid#", eobj.GetItemSku(j));
                        ctx.SetOutput("itemlineid#", eobj.GetItemWeight(j));
                        ctx.SetOutput("itemgroup#", eobj.GetGroupValue());
                        ctx.SetOutput("itemgroupid#", eobj.GetGroupName());
                        ctx.SetOutput("itemdescription#", eobj.GetItemLabel(j));
                        ctx.SetOutput("itemquantity#", eobj.GetItemOption(j));
                        ctx.SetOutput("itemtaxcode#", eobj.GetItemStatus(j));
                        ctx.SetOutput("itemtaxcodeid#", eobj.GetItemLevel(j));
                        ctx.SetOutput("itemunitofmeasure#", eobj.GetItemOwner(j));
                        ctx.SetOutput("itemoverrideaccount#", eobj.GetItemFormat(j));
                        ctx.SetOutput("itemoverrideaccountid#", eobj.GetItemStyle(j));
                        ctx.SetOutput("itemcost#", eobj.GetItemAmount(j));
                        ctx.SetOutput("itemcustomer#", eobj.GetItemTag(j));
                        ctx.SetOutput("itemcustomerid#", eobj.GetItemNote(j));
                        ctx.SetOutput("itemclass#", eobj.GetItemCode(j));
                        ctx.SetOutput("itemclassid#", eobj.GetItemUnit(j));
                        ctx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(eobj.GetItemQuantity(j)));
                        if (pushItem) {
                            PushBillInfo(ctx, bill);
                            ctx.SetOutput("rows@next", i);
                            ctx.PushItem();
                        }
                    }
                } else {
                    // Plain item line: the amount comes from ReadSecondItemTag, the field
                    // ParseItemLine writes itemamount into.
                    ctx.SetOutput("itemamount#", bill.ReadSecondItemTag(count));
                    if (pushItem) {
                        PushBillInfo(ctx, bill);
                        ctx.SetOutput("rows@next", i);
                        ctx.PushItem();
                    }
                }
            }
        }
    
        /// <summary>
        /// Appends the outgoing request to the file named by logfile, and does nothing when logfile
        /// is empty. Each entry starts with CRLF, the current time in StringHelper.LogTimeFormat, a
        /// tab, the verbosity (default "2") and another tab. It then adds "Update request:" or "Add
        /// request:" with ReadBetaText for job types 1 and 0, or the type name and "request sent"
        /// for any other job type.
        /// </summary>
        protected internal void LogRequest(RSBContext ctx, nsoftware.InQB.EBill eobj) {
            String logfile = ctx.GetInput("logfile");
            if (!StringHelper.IsNullOrEmpty(logfile)) {

                String verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(verbosity)) {
                    verbosity = "2";
                }
                String formertime = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                string body = "\r\n" + formertime + "\t" + verbosity + "\t";
                if (GetJobType() == 1) {
                    body = body + "Update request:\r\n" + eobj.ReadBetaText() + "\r\n";
                } else if (GetJobType() == 0) {
                    body = body + "Add request:\r\n" + eobj.ReadBetaText() + "\r\n";
                } else {
                    body = body + StringHelper.GetTypeName(this) + " request sent\r\n";
                }
                StringHelper.LogToFile(ctx, body, logfile);
            }
        }

        /// <summary>
        /// Uses the same entry header as LogRequest, followed by "Response:" and ReadGammaText.
        /// PushBill calls this before emitting rows, so each pushed bill is logged once, whatever
        /// the output shape.
        /// </summary>
        protected internal void LogResponse(RSBContext ctx, nsoftware.InQB.EBill eobj) {
            String logfile = ctx.GetInput("logfile");
            if (!StringHelper.IsNullOrEmpty(logfile)) {

                String verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(verbosity)) {
                    verbosity = "2";
                }
                String formertime = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                StringHelper.LogToFile(ctx, "\r\n" + formertime + "\t" + verbosity + "\tResponse:\r\n" + eobj.ReadGammaText() + "\r\n", logfile);
            }
        }

    }
}
