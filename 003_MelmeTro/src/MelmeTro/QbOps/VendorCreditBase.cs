/*
 * Copies request inputs onto an EVendorCredit object for add and update jobs, as chosen by
 * GetJobType, and turns the object's fields back into output rows. GetData sets the header fields
 * first, then fills item lines and expense lines. In update mode, each line row names a behavior
 * and is matched to an existing line by its line id, and lines the request left out can optionally
 * be removed. PushVendorCredit logs the response, then writes either one row holding every line or
 * one row per line, linked transaction or group child, depending on the outputitem input. The
 * static strings and the GetIn methods declare the output and input names that these mappings read
 * and write.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// Subclasses reach this class through its protected internal members. The private Set helpers
    /// are only called from GetData, PushVendorCredit and from each other.
    /// </summary>
    public class VendorCreditBase : QBBase
    {
        /// <summary>
        /// Declares the header outputs as a chain of output elements, each with a name and a desc.
        /// The names match the keys SetVendorCreditOutputs writes. The base class's OutCustomField
        /// declarations are appended at the end, so custom field outputs follow the header fields.
        /// </summary>
        public static readonly string OutVendorCreditInfo = "<output name=id           \t\t              desc='The refId of the record.'/>" +
                "<output name=referencenumber             desc='Reference number for the transaction.'/>" +
                "<output name=vendorname                  desc='Vendor for this transaction'/>" +
                "<output name=vendorid                    desc='Vendor for this transaction'/>" +
                "<output name=date                        desc='Date of transaction.'/>" +
                "<output name=accountspayable             desc='Reference to the Accounts Payable account.'/>" +
                "<output name=accountspayableid           desc='Reference to the Accounts Payable account.'/>" +
                "<output name=amount                      desc='Amount of the transaction.'/>" +
                "<output name=includelinkedtxns           desc='Indicates whether to include linked transactions in the response.'/>" +
                "<output name=memo                        desc='Memo for the transaction.'/>" +
                "<output name=istaxincluded               desc='Determines if tax is included in the transaction amount.'/>" +
                "<output name=taxcode                     desc='The type of sales tax that will be charged for this Vendor Credit.'/>" +
                "<output name=taxcodeid                   desc='The type of sales tax that will be charged for this Vendor Credit.'/>" +
                "<output name=exchangerate                desc='Indicates the exchange rate for the transaction.'/>" +
                "<output name=txnnumber                   desc='The transaction number.'/>" +
                "<output name=timecreated                 desc='The time the transaction was created.'/>" +
                "<output name=timemodified                desc='The time the transaction was modified.'/>" +
                "<output name=editsequence                desc='An identifier for this copy of the object.'/>" +
                                OutCustomField;
        /// <summary>
        /// Names ending in # hold one value per item line and match the keys SetLineItemOutputs
        /// writes inside its loop. itemcount carries the number of lines, which that method sets
        /// before looping.
        /// </summary>
        public static readonly string OutItemLineInfo = "<output name=itemcount                        desc='The count of line items.'/>" +
                "<output name=itemname#                        desc='The item name.'/>" +
                "<output name=itemid#                          desc='The item id.'/>" +
                "<output name=itemgroup#                   desc='Item group name. Reference to a group of line items this item is part of.'/>" +
                "<output name=itemgroupid#                     desc='Item group id. Reference to a group of line items this item is part of.'/>" +
                "<output name=itemdescription#                        desc='A description of the item.'/>" +
                "<output name=itemquantity#                         desc='The quantity of items or item group.'/>" +
                "<output name=itemtaxcode#                 desc='Sales tax information for this item.'/>" +
                "<output name=itemtaxcodeid#                   desc='Sales tax information for this item.'/>" +
                "<output name=itemamount#                      desc='Total amount for this item.'/>" +
                "<output name=itemunitofmeasure#               desc='Unit of measure describing the Quantity.'/>" +
                "<output name=itemoverrideaccount#     \t\t\t\tdesc='An account which will override the default account for the line item.' />" +
                "<output name=itemoverrideaccountid#     \t\t\tdesc='An account which will override the default account for the line item.' />" +
                "<output name=itemcost#                        desc='Unit cost for item.'/>" +
                "<output name=itemcustomer#                desc='The name of the customer who ordered the item.'/>" +
                "<output name=itemcustomerid#                  desc='The id of the customer who ordered the item.'/>" +
                "<output name=itemclass#                   desc='The class name of the item.'/>" +
                "<output name=itemclassid#                     desc='The class id of the item.'/>" +
                "<output name=itemlineid#                      desc='The line id of the item. This lineId can be used to update this item.'/>" +
                "<output name=itembillablestatus#              desc='Billing status of this item.'/>";

        /// <summary>
        /// Expense line counterpart of OutItemLineInfo. SetExpenseLineOutputs writes
        /// expenseitemcount once and then every # name for each expense line.
        /// </summary>
        public static readonly string OutExpenseLineInfo = "<output name=expenseitemcount     \t            desc='The count of expense lines.'/>" +
                "<output name=expensememo#                      desc='A memo for this expense line.'/> " +
                "<output name=expenseaccount#                   desc='The account that this expense is being charged to.'/> " +
                "<output name=expenseaccountid#                 desc='The account that this expense is being charged to.'/> " +
                "<output name=expenseamount#                    desc='The total amount of this expense line.'/> " +
                "<output name=expensebillablestatus#            desc='The billing status of this expense line.'/> " +
                "<output name=expensecustomer#              desc='The customer associated with this expense line.'/> " +
                "<output name=expensecustomerid#                desc='The customer associated with this expense line.'/> " +
                "<output name=expenseclass#                 desc='The class name of this expense.'/> " +
                "<output name=expenseclassid#                   desc='The class id of this expense.'/> " +
                "<output name=expensetaxcode#               desc='Sales tax information for this item.'/> " +
                "<output name=expensetaxcodeid#                 desc='Sales tax information for this item.'/> " +
                "<output name=expenselineid#                    desc='The line id of this item. The lineId can be used to update this item.'/> ";

        /// <summary>
        /// Declares one set of # outputs per linked transaction, which SetLinkedTxnOutputs fills
        /// from the object's transaction accessors.
        /// </summary>
        public static readonly string OutLinkedTxnInfo = "<output name=transactionid#                   desc='ID of a linked transaction.'/><output name=transactiontype#                 desc='Type of a linked transaction.'/>" +
                "<output name=transactionreferencenumber#            desc='Reference number of a linked transaction.'/><output name=transactionlinktype#             desc='Indicates the nature of a link between the transactions (based on amount value or quantity).'/><output name=transactionamount#               desc='Amount of a linked transaction.'/>" +
                "<output name=transactiondate#                 desc='Date of a linked transaction.'/>";


        /// <summary>
        /// Builds the header input declarations with InfoBuilder, one input element per Append. The
        /// result depends on the job type only through the date element's required flag.
        /// </summary>
        protected internal virtual string GetInVendorCreditInfo()
        {
            InfoBuilder sb1 = new InfoBuilder();
            sb1.Append("<input name=vendorname             " + "desc='Reference to the vendor for this transaction.'" + "/>");
            sb1.Append("<input name=vendorid               " + "desc='Reference to the vendor for this transaction.'" + "/>");
            // Only Add jobs mark the date as required. For an Add job the element ends with
            // "req=true/>", and for any other job type the desc is followed by blanks and "/>".
            sb1.Append("<input name=date                   " + "desc='Date of transaction.'  " + (GetJobType() == JobType.AddBehavior ? "req=true" : "") + "/>");
            sb1.Append("<input name=referencenumber        " + "desc='Reference number for the transaction.'" + "/>");
            sb1.Append("<input name=accountspayable        " + "desc='Reference to the Accounts Payable account.'" + "/>");
            sb1.Append("<input name=accountspayableid      " + "desc='Reference to the Accounts Payable account.'" + "/>");
            sb1.Append("<input name=includelinkedtxns      " + "desc='Indicates whether to include linked transactions in the response.'" + " />");
            sb1.Append("<input name=memo                   " + "desc='Memo of transaction.'" + "/>");
            sb1.Append("<input name=istaxincluded          " + "desc='Determines if tax is included in the transaction amount.'" + "/>");
            sb1.Append("<input name=taxcode                " + "desc='The type of sales tax that will be charged for this Vendor Credit.'" + "/>");
            sb1.Append("<input name=taxcodeid              " + "desc='The type of sales tax that will be charged for this Vendor Credit.'" + "/>");
            sb1.Append("<input name=exchangerate           " + "desc='Indicates the exchange rate for the transaction.'" + "/>");
            sb1.Append("<input name=memo                   " + "desc='Memo of transaction.'" + "/>");

            string inInfoVendor = sb1.ToString();
            return inInfoVendor;
        }

        /// <summary>
        /// Item line inputs; the # suffix marks inputs that repeat per line and are read by index
        /// in SetLineItemInputs. itemlineid# and item_behavior# are only declared for Update jobs,
        /// matching SetLineItemInputs, which only acts on them in its update branch.
        /// </summary>
        protected internal virtual string GetInItemLineInfo()
        {
            string inInfoItemLine = "<input name=itemname#     \t\t\t\t      desc='The name of the kind of item.' />" +
                    "<input name=itemid#     \t\t\t\t              desc='The id of the kind of item.' />" +
                    "<input name=itemgroup#     \t\t\t\t          desc='The name of the group of line items.' />" +
                    "<input name=itemgroupid#     \t\t\t\t        desc='The id of the group of line items.' />" +
                    "<input name=itemdescription#     \t\t\t\t    desc='A description of the item.' />" +
                    "<input name=itemquantity#     \t\t\t\t        desc='The quantity of items or item group.' />" +
                    "<input name=itemtaxcode#     \t\t\t\t        desc='Sales tax information for this item. This requires QBXML Version 6.0 or higher.' />" +
                    "<input name=itemtaxcodeid#      \t\t\t\t      desc='Sales tax information for this item. This requires QBXML Version 6.0 or higher.' />" +
                    "<input name=itemamount#     \t\t\t\t          desc='The total amount of this item.' />" +
                    "<input name=itemunitofmeasure#     \t\t\t\t  desc='Unit of measure describing the Quantity. This requires QBXML Version 7.0 or higher.' />" +
                    "<input name=itemoverrideaccount#     \t\t\t\tdesc='An account which will override the default account for the line item.' />" +
                    "<input name=itemcost#     \t\t\t\t            desc='Unit cost for an item.' />" +
                    "<input name=itemcustomer#     \t\t\t\t        desc='The name of the customer who ordered the item. ' />" +
                    "<input name=itemcustomerid#     \t\t\t\t      desc='The id of the customer who ordered the item. ' />" +
                    "<input name=itemclass#     \t\t\t\t          desc='The class of item.' />" +
                    "<input name=itemclassid#     \t\t\t\t        desc='The class of item.' />" +
                    (GetJobType() == JobType.UpdateBehavior ? "<input name=itemlineid#     desc='The line id of the item. This lineId used to update this item.' />" : "") +
                (GetJobType() == JobType.UpdateBehavior ? "<input name=item_behavior#   desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "") + "<input name=itembillablestatus#     \t\t\t\t  desc='Billing status of this item.' values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />";
            return inInfoItemLine;
        }

        /// <summary>
        /// Expense line inputs read by index in SetExpenseLineInputs. expensebehavior# is declared
        /// only for Update jobs, while expenselineid# is declared for every job type even though
        /// only the update branch uses it.
        /// </summary>
        protected internal virtual string GetInExpenseLineInfo()
        {
            string inInfoExpenseLine = "<input name=expenseaccount#               desc='The account that this expense is being charged to.'/>" +
                    "<input name=expenseaccountid#                  desc='The account that this expense is being charged to.'/>" +
                    "<input name=expensememo#                       desc='A memo for this expense line.'/>" +
                    "<input name=expenseamount#     \t              desc='The total amount of this expense line.' />" +
                    "<input name=expensebillablestatus#     \t\t\t\tdesc='The billing status of this expense line. '" + "  values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />" +
                    "<input name=expensecustomer#     \t\t\t\t      desc='The customer associated with this expense line.' />" +
                    "<input name=expensecustomerid#     \t\t\t\t    desc='The customer associated with this expense line.' />" +
                    "<input name=expenseclass#     \t\t\t\t          desc='The class name of this expense. ' />" +
                    "<input name=expenseclassid#     \t\t\t\t        desc='The class id of this expense. ' />" +
                    "<input name=expensetaxcode#     \t\t\t\t        desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
                    "<input name=expensetaxcodeid#      \t\t\t\t    desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
                (GetJobType() == JobType.UpdateBehavior ? "<input name=expensebehavior#  desc='The behavior for the expense. This is required for updating expenses. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "") +
                    "<input name=expenselineid#                     desc='The line id of this item. The lineId can be used to update this item.'/> ";
            return inInfoExpenseLine;
        }

        /// <summary>
        /// Fills the vendor credit from request inputs in a fixed order: header fields, advanced
        /// Config fields, item lines, expense lines, then a final check. Each header input is
        /// applied only when IsPresent accepts it. An input that is absent therefore leaves
        /// whatever the object already holds, which matters in update mode where the object already
        /// carries the lines that SetLineItemInputs snapshots.
        /// </summary>
        protected internal void GetData(RSBContext ctx, EVendorCredit vendorCredit)
        {

            // Vendor Credit Attributes
            string tempReferenceNumber;
            if(IsPresent((tempReferenceNumber = ctx.GetInput("referencenumber"))))
                vendorCredit.SetReferenceNumber(tempReferenceNumber);

            string tempName;
            if(IsPresent((tempName = ctx.GetInput("vendorname"))))
                vendorCredit.SetVendorName(tempName);
            string tempId;
            if(IsPresent((tempId = ctx.GetInput("vendorid"))))
                vendorCredit.SetVendorId(tempId);
            string tempDate;
            // The raw date passes through NormalizeDate from the base class before it reaches the
            // object.
            if(IsPresent((tempDate = ctx.GetInput("date"))))
                vendorCredit.SetDate(NormalizeDate(tempDate));

            string tempAccountsPayable;
            if(IsPresent((tempAccountsPayable = ctx.GetInput("accountspayable"))))
                vendorCredit.SetAccountsPayable(tempAccountsPayable);
            string tempAccountsPayableId;
            if(IsPresent((tempAccountsPayableId = ctx.GetInput("accountspayableid"))))
                vendorCredit.SetAccountsPayableId(tempAccountsPayableId);

            string tempMemo;
            if(IsPresent((tempMemo = ctx.GetInput("memo"))))
                vendorCredit.SetMemo(tempMemo);

            string tempIncludeLinkedTxns;
            // The text of includelinkedtxns is turned into a bool by RSBUtils.GetAsBool before it
            // is set.
            if(IsPresent((tempIncludeLinkedTxns = ctx.GetInput("includelinkedtxns"))))
                vendorCredit.SetIncludeLinkedTxns(RSBUtils.GetAsBool(tempIncludeLinkedTxns));

            // Advanced
            string disValue;
            // These four fields have no typed setter here and are passed as "Key=value" Config
            // strings. For example, a taxcode input of Tax becomes Config("SalesTaxCodeName=Tax").
            // The value is appended as given, without the quoting that CheckRecordToFile adds.
            if(IsPresent((disValue = ctx.GetInput("istaxincluded"))))
                vendorCredit.Config("IsTaxIncluded=" + disValue);
            if(IsPresent((disValue = ctx.GetInput("taxcode"))))
                vendorCredit.Config("SalesTaxCodeName=" + disValue);
            if(IsPresent((disValue = ctx.GetInput("taxcodeid"))))
                vendorCredit.Config("SalesTaxCodeId=" + disValue);
            if(IsPresent((disValue = ctx.GetInput("exchangerate"))))
                vendorCredit.Config("ExchangeRate=" + disValue);

            // Vendor Line Item
            SetLineItemInputs(ctx, vendorCredit);

            // "Vendor Expense Line Entries"
            SetExpenseLineInputs(ctx, vendorCredit);

            // Runs after both line helpers have finished. In update mode, if no expense lines
            // (GetItemCount) and no item lines (GetItemLineCount) remain, the update is refused.
            // Example: a credit with one item line and no expense lines, whose request deletes
            // that line, ends here with the exception.
            if(GetJobType() == JobType.UpdateBehavior && vendorCredit.GetItemCount() == 0 && vendorCredit.GetItemLineCount() == 0)
            {
                throw new ProviderException("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
            }

        }

        /// <summary>
        /// Applies item line inputs to the object. In add mode it clears the lines and appends one
        /// line per input row. In update mode each row's item_behavior chooses ADD, DELETE or
        /// UPDATE against an existing line found by line id, then groups are reapplied. Finally,
        /// lines the request never referenced can be removed.
        /// </summary>
        private void SetLineItemInputs(RSBContext ktx, EVendorCredit eobj)
        {
            // Snapshot of the line ids that existed before any change. It is filled only in update
            // mode and only read by the deleteabsentlines pass at the end, which runs only in
            // update mode.
            string[] keepFileoutputLine = null;

            ELineItemGroups lineGroup;
            // Group objects captured from existing lines that have a group id. UpdateGroup
            // receives them during the row loop, and the group pass after the loop reads them.
            LineItemGroupList aGroups = new LineItemGroupList();

            int i;
            int lineItemCount = 0;
            if(GetJobType() == JobType.UpdateBehavior)
            {
                // The snapshot is sized and filled before any row is processed, so lines added or
                // removed later do not affect it.
                keepFileoutputLine = new string[eobj.GetItemLineCount()];
                for(i = 0; i < eobj.GetItemLineCount(); i++)
                {
                    keepFileoutputLine[i] = eobj.ItemLineID(i);
                    //save the ItemGroups
                    if(!StringHelper.IsNullOrEmpty(eobj.ItemGroupID(i)))
                    {
                        // Each captured group is rebuilt with index 0 from the object's group
                        // context and the group data stored on that line.
                        lineGroup = new ELineItemGroups();
                        lineGroup.SetGroupIndex(0);
                        lineGroup.CreateGroup(eobj.GetGroupContext());
                        lineGroup.SetGroupTag(eobj.ItemLineGroupData(i));
                        aGroups.Add(lineGroup);
                    }
                }
                // In update mode the number of rows is the number of item_behavior values.
                // Example: two item_behavior values with three itemname values processes only rows
                // 0 and 1.
                lineItemCount = ktx.GetInputCount("item_behavior");
            }
            else if(GetJobType() == JobType.AddBehavior)
            {
                // In add mode the number of rows is the largest value count among all attributes
                // whose names start with "item". Example: itemname given three times and
                // itemamount twice gives three rows.
                RSBItem item = ktx.GetInputItem();
                String[] propertys = item.ListAttrs("item*");
                lineItemCount = 0;
                for(int x = 0; x < propertys.Length; x++)
                {
                    if(item.GetAttrCount(propertys[x]) > lineItemCount)
                    {
                        lineItemCount = item.GetAttrCount(propertys[x]); //this gets the highest number of
                        //item lines since they can have
                        //itema#;itemb#;itemc#;itemd#;
                    }
                }
                // Clearing the existing lines first means each row's AddOneItemLine creates the
                // line at index i, which the default target index tempLineItemCount = i relies on.
                eobj.ClearItemLines();
            }
            // Collects every line id the request references, each followed by a comma, for example
            // "L1,L2,". The deleteabsentlines pass skips any original line whose id it finds in
            // this string.
            string clearStr = "";
            // EVendorCredit Detail - "Vendor Line Item"
            for(i = 0; i < lineItemCount; i++)
            {
                // Line Item Group
                string iLineId = ktx.GetInput("itemlineid", i);
                // Every per-row input is read by row index i.
                string iName = ktx.GetInput("itemname", i);
                string iId = ktx.GetInput("itemid", i);
                string iDescription = ktx.GetInput("itemdescription", i);
                string iQuantity = ktx.GetInput("itemquantity", i);
                string iUnitOfMeasure = ktx.GetInput("itemunitofmeasure", i);
                string iCost = ktx.GetInput("itemcost", i);
                string iAmount = ktx.GetInput("itemamount", i);
                string iCustomer = ktx.GetInput("itemcustomer", i);
                string iCustomerId = ktx.GetInput("itemcustomerid", i);
                string iClass = ktx.GetInput("itemclass", i);
                string iClassId = ktx.GetInput("itemclassid", i);
                string iTaxCode = ktx.GetInput("itemtaxcode", i);
                string iTaxCodeId = ktx.GetInput("itemtaxcodeid", i);
                string iBillableStatus = ktx.GetInput("itembillablestatus", i);
                string iOverrideAccount = ktx.GetInput("itemoverrideaccount", i);
                string iOverrideAccountId = ktx.GetInput("itemoverrideaccountid", i);
                // The itemgroup value lands in iGroupId and the itemgroupid value in iParentId.
                // Either one being non-empty switches the row to group mode further down.
                string iGroupId = ktx.GetInput("itemgroup", i);
                string iParentId = ktx.GetInput("itemgroupid", i); // "ItemGroupID"

                string iBehavior = ktx.GetInput("item_behavior", i);

                // The target line index defaults to the row index. In update mode it is replaced
                // by the append position for ADD or by the index found by line id for other
                // behaviors.
                int tempLineItemCount = i;
                if(GetJobType() == JobType.UpdateBehavior)
                {
                    // Every update row must carry a behavior. A missing or empty one stops the
                    // whole call with an exception.
                    if(StringHelper.IsNullOrEmpty(iBehavior))
                    {
                        throw new ProviderException("The item_behavior must be specified for Update items.");
                    }
                    // determine if the current line is a parent group line transaction
                    if(!(StringHelper.IsNullOrEmpty(iGroupId) && StringHelper.IsNullOrEmpty(iParentId) && StringHelper.IsNullOrEmpty(iLineId))
                            && UpdateGroup(aGroups, 0, ktx, i))
                    {
                        // When any of group name, group id or line id is given, UpdateGroup is
                        // asked to handle the row, and a true result skips all further work on it.
                        // When all three are empty, the && stops evaluation before UpdateGroup is
                        // called.
                        continue;
                    }
                    // Behaviors are compared after ToUpper, so "add" and "Add" both match. An ADD
                    // row gets the line id "-1" to mark it new, and it is appended at the current
                    // count. Example: with three lines present, the new line's index is 3. ADD ids
                    // are never written to clearStr.
                    if(iBehavior.ToUpper().Equals("ADD"))
                    {
                        iLineId = "-1";
                        tempLineItemCount = eobj.GetItemLineCount();
                        eobj.AddOneItemLine();
                    }
                    else
                    {
                        // Any behavior other than ADD needs a line id. The id is recorded in
                        // clearStr, then searched for linearly by value. Because every row looks
                        // its line up by id rather than by position, removals made by earlier rows
                        // do not send later rows to the wrong line.
                        if(!StringHelper.IsNullOrEmpty(iLineId))
                        {
                            clearStr += iLineId + ",";
                            int x;
                            for(x = 0; x < eobj.GetItemLineCount(); x++)
                            {
                                if(iLineId.Equals(eobj.ItemLineID(x)))
                                {
                                    tempLineItemCount = x;
                                    break;
                                }
                            }
                            // The loop only reaches the count when no break happened, meaning no
                            // existing line carries this id.
                            if(x == eobj.GetItemLineCount())
                            {
                                throw new ProviderException("The line item of lineid " + iLineId + " can not be found.");
                            }
                        }
                        else
                        {
                            throw new ProviderException("The itemlineid must be specified for update or delete line items.");
                        }
                    }
                    if(iBehavior.ToUpper().Equals("DELETE"))
                    {
                        // DELETE removes the matched line and skips all field setting. Its id is
                        // already in clearStr, so the deleteabsentlines pass does not try to
                        // remove it again.
                        eobj.RemoveItemLine(tempLineItemCount);
                        continue;
                    }
                    // UPDATE fills group name, group id, item name and item id from the existing
                    // line when the input is null, so the group mode decision below reflects the
                    // stored line. Only a null input triggers this; an empty string is kept as it
                    // is.
                    if(iBehavior.ToUpper().Equals("UPDATE"))
                    {
                        // Get the old values from the existing fields
                        // so they can be set back
                        if(iGroupId == null)
                        {
                            iGroupId = eobj.ItemGroup(tempLineItemCount);
                        }
                        if(iParentId == null)
                        {
                            iParentId = eobj.ItemGroupID(tempLineItemCount);
                        }
                        if(iName == null)
                        {
                            iName = eobj.ItemName(tempLineItemCount);
                        }
                        if(iId == null)
                        {
                            iId = eobj.ItemId(tempLineItemCount);
                        }
                    }
                    // Stores the line id back on the target line; for ADD rows this is "-1". A
                    // behavior that is not ADD, DELETE or UPDATE also reaches here after the id
                    // lookup, and its fields are then set without the UPDATE fallbacks or the
                    // amount recalculation.
                    eobj.SetItemLineItemItemLineID(tempLineItemCount, iLineId);
                }
                else if(GetJobType() == JobType.AddBehavior)
                {
                    // In add mode the line is appended, and because the lines were cleared first,
                    // its index equals i.
                    eobj.AddOneItemLine();
                }

                // A row is in group mode when a group name or group id is present. Rows with only
                // an item name or id, or with neither, stay in item mode, since the else branch
                // sets the same false value the flag already holds.
                bool DoingGroup = false;

                if(!StringHelper.IsNullOrEmpty(iGroupId) || !StringHelper.IsNullOrEmpty(iParentId))
                {
                    DoingGroup = true;
                }
                else if(!StringHelper.IsNullOrEmpty(iName) || !StringHelper.IsNullOrEmpty(iId))
                {
                    //the group isnt specified
                    DoingGroup = false;
                }

                // Quantity and unit of measure are applied in both modes. Everything else depends
                // on DoingGroup.
                if(!StringHelper.IsNullOrEmpty(iQuantity))
                {
                    eobj.SetItemLineQuantity(tempLineItemCount, iQuantity);
                }
                if(IsPresent(iUnitOfMeasure))
                {
                    eobj.SetItemLineUnitOfMeasure(tempLineItemCount, iUnitOfMeasure);
                }
                // In group mode only the group name and group id are written. Description, cost,
                // amount, customer, class, tax code, billable status and override account inputs
                // are not applied for that row.
                if(DoingGroup)
                {
                    if(!StringHelper.IsNullOrEmpty(iGroupId))
                    {
                        eobj.SetItemLineItemGroup(tempLineItemCount, iGroupId);
                    }
                    if(!StringHelper.IsNullOrEmpty(iParentId))
                    {
                        eobj.SetItemLineItemGroupID(tempLineItemCount, iParentId);
                    }
                }
                else
                {
                    if(!StringHelper.IsNullOrEmpty(iName))
                    {
                        eobj.SetItemLineItemName(tempLineItemCount, iName);
                    }
                    if(!StringHelper.IsNullOrEmpty(iId))
                    {
                        eobj.SetItemLineItemID(tempLineItemCount, iId);
                    }
                    if(IsPresent(iDescription))
                    {
                        eobj.SetItemLineItemDescription(tempLineItemCount, iDescription);
                    }
                    if(!StringHelper.IsNullOrEmpty(iCost))
                    {
                        eobj.SetItemLineCost(tempLineItemCount, iCost);
                    }
                    if(!StringHelper.IsNullOrEmpty(iAmount))
                    {
                        eobj.SetItemLineAmount(tempLineItemCount, iAmount);
                    }
                    if(IsPresent(iCustomer))
                    {
                        eobj.SetItemLineCustomer(tempLineItemCount, iCustomer);
                    }
                    if(IsPresent(iCustomerId))
                    {
                        eobj.SetItemLineCustomerID(tempLineItemCount, iCustomerId);
                    }
                    if(IsPresent(iClass))
                    {
                        eobj.SetItemLineClass(tempLineItemCount, iClass);
                    }
                    if(IsPresent(iClassId))
                    {
                        eobj.SetItemLineClassID(tempLineItemCount, iClassId);
                    }
                    if(IsPresent(iTaxCode))
                    {
                        eobj.SetItemLineTaxCode(tempLineItemCount, iTaxCode);
                    }
                    if(IsPresent(iTaxCodeId))
                    {
                        eobj.SetItemLineTaxCodeID(tempLineItemCount, iTaxCodeId);
                    }
                    if(!StringHelper.IsNullOrEmpty(iBillableStatus))
                    {
                        // The billable status text is parsed by BillableStatusMapper, and output
                        // uses the mapper's FormatBillableStatus for the same field.
                        eobj.SetItemLineBillingStatus(tempLineItemCount, BillableStatusMapper.ParseBillableStatus(iBillableStatus));
                    }
                    if(IsPresent(iOverrideAccount))
                    {
                        eobj.SetItemLineOverrideAccount(tempLineItemCount, iOverrideAccount);
                    }
                    if(IsPresent(iOverrideAccountId))
                    {
                        eobj.SetItemLineOverrideAccountID(tempLineItemCount, iOverrideAccountId);
                    }
                }
                // For an UPDATE row without an amount, the amount is rebuilt from the line's
                // quantity and cost, including any values set just above. Example: quantity 4 and
                // cost 2.5 store the amount returned by ToString(10.0). If either value is
                // negative, the stored amount is left unchanged.
                if(GetJobType() == JobType.UpdateBehavior && iBehavior.ToUpper().Equals("UPDATE") &&
                    StringHelper.IsNullOrEmpty(iAmount))
                {
                    double iQuantity2 = 0;
                    double iCost2 = 0;
                    iQuantity2 = ToDouble(eobj.ItemLineQuantity(tempLineItemCount));
                    iCost2 = ToDouble(eobj.ItemLineCost(tempLineItemCount));
                    if(iQuantity2 >= 0 && iCost2 >= 0)
                    {
                        eobj.SetItemLineAmount(tempLineItemCount, ToString(iQuantity2 * iCost2));
                    }
                }
            }
            //section to delete lines not specified
            if(GetJobType() == JobType.UpdateBehavior)
            {
                // Group line checking:
                int count;
                // Group pass, run once per group captured before the loop. A group whose title is
                // "-1" gets a new line carrying its group data. Otherwise the title is treated as
                // a line id: it is recorded in clearStr, which protects it from the
                // deleteabsentlines pass, and the group data is written back onto the line with
                // that id. If no line matches, nothing is written.
                for(count = 0; count < aGroups.GetCount(); ++count)
                {
                    // The count is read before any AddOneItemLine for this group, so it equals the
                    // index of the line appended below.
                    int lineitemcount = eobj.GetItemLineCount();
                    ELineItemGroups iGroups = (ELineItemGroups)aGroups.GetItem(count);
                    string iLineID = iGroups.GetGroupTitle();
                    if(iLineID.Equals("-1"))
                    {
                        eobj.AddOneItemLine();
                        eobj.SetItemLineGroupData(lineitemcount, iGroups.GetGroupTag());
                    }
                    else
                    {
                        clearStr += iLineID + ",";
                        int j = 0;
                        for(; j < lineitemcount; j++)
                        {
                            if(iLineID.Equals(eobj.ItemLineID(j)))
                            {
                                eobj.SetItemLineGroupData(j, iGroups.GetGroupTag());
                                break;
                            }
                        }
                    }
                }
                //if the deleteabsentlines field contains a vendorcreditlineitems value then the
                //specified lines will be deleted, lines specified as new shouldnt be deleted
                if(GetJobType() == JobType.UpdateBehavior && !StringHelper.IsNullOrEmpty(ktx.GetInput("deleteabsentlines")))
                {
                    // The option is lowercased and tested with Contains. A value such as
                    // "VendorCreditLineItems,VendorCreditExpenseItems" therefore triggers both
                    // this pass and the matching expense pass.
                    string deletes = ktx.GetInput("deleteabsentlines").ToLower();
                    if(deletes.Contains("vendorcreditlineitems"))
                    {
                        // Each line id from the snapshot that does not occur in clearStr is looked
                        // up by id among the current lines and removed. Example: lines L1, L2 and
                        // L3, where the request updates L1 and deletes L2, give clearStr "L1,L2,",
                        // so L3 is removed. Lines added during this call carry "-1" and are not in
                        // the snapshot.
                        for(i = 0; i < keepFileoutputLine.Length; ++i)
                        {
                            string tmp1 = keepFileoutputLine[i];
                            if(clearStr.IndexOf(tmp1) == -1)
                            {
                                for(int j = 0; j < eobj.GetItemLineCount(); j++)
                                {
                                    if(tmp1.Equals(eobj.ItemLineID(j)))
                                    {
                                        eobj.RemoveItemLine(j);
                                        break;
                                    }
                                }
                            }
                        }
                    }
                }
                // When rows were processed and no item lines remain, the object is told through
                // Config to clear its item lines.
                if(lineItemCount > 0 && eobj.GetItemLineCount() == 0)
                {
                    eobj.Config("ClearItemLinesFlag=True");
                }
            }
        }

        /// <summary>
        /// Same add and update flow as SetLineItemInputs, applied to expense lines through the
        /// object's AddItem, RemoveItem, GetItemCount and ClearItems members. There is no group
        /// handling, no null fallback to stored values and no amount recalculation.
        /// </summary>
        private void SetExpenseLineInputs(RSBContext ktx, EVendorCredit eobj)
        {
            // Line [Expense Item]
            int i;
            int keepCount = 0;
            string[] keepFileoutputExpense = null;
            if(GetJobType() == JobType.UpdateBehavior)
            {
                // Snapshot of the expense line ids present before any change, read only by the
                // deleteabsentlines pass below.
                keepFileoutputExpense = new string[eobj.GetItemCount()];
                for(i = 0; i < eobj.GetItemCount(); i++)
                {
                    keepFileoutputExpense[i] = eobj.ExpenseLineID(i);
                }
                // In update mode the number of rows is the number of expensebehavior values.
                keepCount = ktx.GetInputCount("expensebehavior");
            }
            else if(GetJobType() == JobType.AddBehavior)
            {
                RSBItem item = ktx.GetInputItem();
                // In add mode the number of rows is the largest value count among attributes
                // starting with "expense". Example: expenseaccount given twice and expenseamount
                // once gives two rows.
                String[] propertys = item.ListAttrs("expense*");
                keepCount = 0;
                for(int x = 0; x < propertys.Length; x++)
                {
                    if(item.GetAttrCount(propertys[x]) > keepCount)
                    {
                        keepCount = item.GetAttrCount(propertys[x]); //this gets the highest number of
                        //expense lines since they can have
                        //server expense#,account#,customer#,billable#
                    }
                }
                // Clearing first lets each AddItem below create the expense line at index i.
                eobj.ClearItems();
            }

            string clearStr = "";
            for(i = 0; i < keepCount; i++)
            {
                string eAccount = ktx.GetInput("expenseaccount", i);
                string eAccountId = ktx.GetInput("expenseaccountid", i);
                // The expensememo input is stored through the PaidThru setter, and
                // SetExpenseLineOutputs reads it back from ExpenseLinePaidThru into expensememo#.
                string ePaidThru = ktx.GetInput("expensememo", i);
                string eAmount = ktx.GetInput("expenseamount", i);
                string eBillableStatus = ktx.GetInput("expensebillablestatus", i);
                string eCustomer = ktx.GetInput("expensecustomer", i);
                string eCustomerId = ktx.GetInput("expensecustomerid", i);
                string eClass = ktx.GetInput("expenseclass", i);
                string eClassId = ktx.GetInput("expenseclassid", i);
                string eTaxCode = ktx.GetInput("expensetaxcode", i);
                string eTaxCodeId = ktx.GetInput("expensetaxcodeid", i);
                string eLineId = ktx.GetInput("expenselineid", i);

                string eBehavior = ktx.GetInput("expensebehavior", i);

                int exp_count = i;
                if(GetJobType() == JobType.UpdateBehavior)
                {
                    if(StringHelper.IsNullOrEmpty(eBehavior))
                    {
                        throw new ProviderException("The expensebehavior must be specified for Update items.");
                    }
                    // ADD marks the line id "-1" and appends at the current count. Example: two
                    // expense lines present puts the new one at index 2. Its id is not written to
                    // clearStr.
                    if(eBehavior.ToUpper().Equals("ADD"))
                    {
                        eLineId = "-1";
                        exp_count = eobj.GetItemCount();
                        eobj.AddItem();
                    }
                    else
                    {
                        // Non-ADD rows need a line id. The id is recorded in clearStr and the line
                        // is found by value, so earlier removals cannot shift which line is meant.
                        if(!StringHelper.IsNullOrEmpty(eLineId))
                        {
                            clearStr += eLineId + ",";
                            int x;
                            for(x = 0; x < eobj.GetItemCount(); x++)
                            {
                                if(eLineId.Equals(eobj.ExpenseLineID(x)))
                                {
                                    exp_count = x;
                                    break;
                                }
                            }
                            // Reaching the count means the search found no expense line with that
                            // id.
                            if(x == eobj.GetItemCount())
                            {
                                throw new ProviderException("The expense item of lineid " + eLineId + " can not be found.");
                            }
                        }
                        else
                        {
                            throw new ProviderException("The expenselineid must be specified for update or delete line items.");
                        }
                    }
                    if(eBehavior.ToUpper().Equals("DELETE"))
                    {
                        // DELETE removes the matched line and moves to the next row without
                        // setting any field.
                        eobj.RemoveItem(exp_count);
                        continue;
                    }
                    // Writes the line id onto the target line; for ADD rows it is "-1".
                    eobj.SetExpenseLineExpenseLineID(exp_count, eLineId);
                }
                else if(GetJobType() == JobType.AddBehavior)
                {
                    eobj.AddItem();
                }

                // Each field is written only when its input is present, so an update row leaves
                // unmentioned fields as they were on the stored line.
                if(!StringHelper.IsNullOrEmpty(eAccount))
                {
                    eobj.SetExpenseLineAccount(exp_count, eAccount);
                }
                if(!StringHelper.IsNullOrEmpty(eAccountId))
                {
                    eobj.SetExpenseLineAccountID(exp_count, eAccountId);
                }
                if(IsPresent(ePaidThru))
                {
                    eobj.SetExpenseLinePaidThru(exp_count, ePaidThru);
                }
                if(!StringHelper.IsNullOrEmpty(eAmount))
                {
                    eobj.SetExpenseLineAmount(exp_count, eAmount);
                }
                if(!StringHelper.IsNullOrEmpty(eBillableStatus))
                {
                    eobj.SetExpenseLineBillingStatus(exp_count, BillableStatusMapper.ParseBillableStatus(eBillableStatus));
                }
                if(IsPresent(eCustomer))
                {
                    eobj.SetExpenseLineCustomer(exp_count, eCustomer);
                }
                if(IsPresent(eCustomerId))
                {
                    eobj.SetExpenseLineCustomerID(exp_count, eCustomerId);
                }
                if(IsPresent(eClass))
                {
                    eobj.SetExpenseLineClass(exp_count, eClass);
                }
                if(IsPresent(eClassId))
                {
                    eobj.SetExpenseLineClassID(exp_count, eClassId);
                }
                if(IsPresent(eTaxCode))
                {
                    eobj.SetExpenseLineTaxCode(exp_count, eTaxCode);
                }
                if(IsPresent(eTaxCodeId))
                {
                    eobj.SetExpenseLineTaxCodeID(exp_count, eTaxCodeId);
                }
            }
            //if the deleteabsentlines field contains a vendorcreditexpenseitems value then the
            //specified lines will be deleted, lines specified as new shouldnt be deleted
            if(GetJobType() == JobType.UpdateBehavior && !StringHelper.IsNullOrEmpty(ktx.GetInput("deleteabsentlines")))
            {
                // The option is lowercased and checked for "vendorcreditexpenseitems". Original
                // expense lines whose ids are not in clearStr are then removed by id, and lines
                // added in this call are kept.
                string deletes = ktx.GetInput("deleteabsentlines").ToLower();
                if(deletes.Contains("vendorcreditexpenseitems"))
                {
                    for(i = 0; i < keepFileoutputExpense.Length; ++i)
                    {
                        string tmp1 = keepFileoutputExpense[i];
                        if(clearStr.IndexOf(tmp1) == -1)
                        {
                            for(int j = 0; j < eobj.GetItemCount(); j++)
                            {
                                if(tmp1.Equals(eobj.ExpenseLineID(j)))
                                {
                                    eobj.RemoveItem(j);
                                    break;
                                }
                            }
                        }
                    }
                }
            }
            // When rows were processed and no expense lines remain, the object is told through
            // Config to clear its expense lines.
            if(GetJobType() == JobType.UpdateBehavior && keepCount > 0 && eobj.GetItemCount() == 0)
            {
                eobj.Config("ClearExpenseLinesFlag=True");
            }
        }

        /// <summary>
        /// Applies custom field inputs, which are paired by index: customfield_name i goes with
        /// customfield_value i. Names that are empty are skipped.
        /// </summary>
        protected internal void UpdateCustomFields(RSBContext ctx, EVendorCredit vendorCredit)
        {
            //do Custom Fields
            int cfCount = ctx.GetInputCount("customfield_name");
            bool operationFlag = false;
            if(cfCount > 0)
            {
                // CustomFieldUpdate runs once before any append whenever at least one name input
                // exists, and again after the appends only if a non-empty name was appended.
                // Example: names "" and "Region" give update, append Region, update. A single
                // empty name gives only the first update.
                vendorCredit.CustomFieldUpdate(vendorCredit.GetId());
            }
            for(int cf_cx = 0; cf_cx < cfCount; cf_cx++)
            {
                string cf_name = ctx.GetInput("customfield_name", cf_cx);
                if(!StringHelper.IsNullOrEmpty(cf_name))
                {
                    string cf_value = ctx.GetInput("customfield_value", cf_cx);
                    // A missing value becomes an empty string, so the name is still appended with
                    // an empty value.
                    cf_value = cf_value==null?"":cf_value;
                    vendorCredit.CustomFieldAppend(cf_name, cf_value);
                    operationFlag = true;
                }
            }
            if(operationFlag)
            {
                vendorCredit.CustomFieldUpdate(vendorCredit.GetId());
            }
        }

        /// <summary>
        /// Overload for callers without a row counter; rows@next is then written as an empty
        /// string.
        /// </summary>
        protected internal void PushVendorCredit(RSBContext ctx, EVendorCredit vendorCredit)
        {
            PushVendorCredit(ctx, vendorCredit, "");
        }

        /// <summary>
        /// Logs the response first, then picks an output shape from outputitem. The comparison is
        /// exact and case-sensitive, so any other value, including an empty one, produces the
        /// single combined row.
        /// </summary>
        protected internal void PushVendorCredit(RSBContext ctx, EVendorCredit vendorCredit, string outCounter)
        {
            LogResponse(ctx, vendorCredit);
            string outItem = ctx.GetInput("outputitem");
            if(!StringHelper.IsNullOrEmpty(outItem) && outItem.Equals("lineitem"))
            {
                // One row per item line and group child, each repeating the header fields; a
                // credit with no item lines pushes no row.
                SetLineItemOutputs(ctx, vendorCredit, true, outCounter);
            }
            else if(!StringHelper.IsNullOrEmpty(outItem) && outItem.Equals("expenseitem"))
            {
                SetExpenseLineOutputs(ctx, vendorCredit, true, outCounter);
            }
            else if(!StringHelper.IsNullOrEmpty(outItem) && outItem.Equals("linkedtxn"))
            {
                SetLinkedTxnOutputs(ctx, vendorCredit, true, outCounter);
            }
            else
            {
                // Default shape: header outputs are set once, then linked transactions, expense
                // lines and item lines are written with PushIt false, and a single PushItem emits
                // one row for the whole credit.
                SetVendorCreditOutputs(ctx, vendorCredit);
                SetLinkedTxnOutputs(ctx, vendorCredit, false, outCounter);
                SetExpenseLineOutputs(ctx, vendorCredit, false, outCounter);
                SetLineItemOutputs(ctx, vendorCredit, false, outCounter);
                ctx.SetOutput("rows@next", outCounter);
                ctx.PushItem();
            }

        }

        /// <summary>
        /// Writes the header outputs. date, timecreated and timemodified are set only when
        /// non-empty, while the other keys are always written. It also writes transactioncount and
        /// hands the custom field info to the base class's ParseCustomField.
        /// </summary>
        private void SetVendorCreditOutputs(RSBContext ktx, EVendorCredit eobj)
        {
            ktx.SetOutput("id", eobj.GetId());
            ktx.SetOutput("referencenumber", eobj.GetReferenceNumber());
            ktx.SetOutput("vendorname", eobj.GetVendorName());
            ktx.SetOutput("vendorid", eobj.GetVendorId());
            if(!StringHelper.IsNullOrEmpty(eobj.GetDate()))
            {
                ktx.SetOutput("date", eobj.GetDate());
            }
            ktx.SetOutput("accountspayable", eobj.GetStatus());
            ktx.SetOutput("accountspayableid", eobj.GetErrorDetail());
            ktx.SetOutput("amount", eobj.GetLastError());
            ktx.SetOutput("memo", eobj.GetMemo());
            ktx.SetOutput("istaxincluded", eobj.Config("IsTaxIncluded"));
            ktx.SetOutput("taxcode", eobj.Config("SalesTaxCodeName"));
            ktx.SetOutput("taxcodeid", eobj.Config("SalesTaxCodeId"));
            ktx.SetOutput("exchangerate", eobj.Config("ExchangeRate"));
            ktx.SetOutput("includelinkedtxns", "" + eobj.GetIsValid());
            if(!StringHelper.IsNullOrEmpty(eobj.Config("TimeCreated")))
            {
                ktx.SetOutput("timecreated", eobj.Config("TimeCreated"));
            }
            if(!StringHelper.IsNullOrEmpty(eobj.Config("TimeModified")))
            {
                ktx.SetOutput("timemodified", eobj.Config("TimeModified"));
            }
            ktx.SetOutput("editsequence", eobj.Config("EditSequence"));
            ktx.SetOutput("txnnumber", eobj.Config("TransactionNumber"));
            int txnCount = eobj.GetTransactionCount();
            ktx.SetOutput("transactioncount", "" + txnCount);
            ParseCustomField(ktx, eobj.GetCustomFieldInfo());
        }

        /// <summary>
        /// With PushIt true, each linked transaction becomes its own row carrying the header fields
        /// and rows@next, so n transactions give n rows and zero transactions give none. With
        /// PushIt false, only the # outputs are set and the caller pushes.
        /// </summary>
        private void SetLinkedTxnOutputs(RSBContext ktx, EVendorCredit eobj, bool PushIt, string outCounter)
        {
            int txnCount = eobj.GetTransactionCount();
            for(int i = 0; i < txnCount; i++)
            {
                ktx.SetOutput("transactionid#", eobj.TransactionID(i));
                // A linked transaction with an empty date gets no transactiondate# output for that
                // entry.
                if(!StringHelper.IsNullOrEmpty(eobj.TransactionDate(i)))
                {
                    ktx.SetOutput("transactiondate#", eobj.TransactionDate(i));
                }
                ktx.SetOutput("transactionlinktype#", eobj.TransactionLinkType(i));
                ktx.SetOutput("transactionreferencenumber#", eobj.TransactionReferenceNumber(i));
                ktx.SetOutput("transactiontype#", eobj.TransactionType(i));
                ktx.SetOutput("transactionamount#", eobj.TransactionAmount(i));
                if(PushIt)
                {
                    SetVendorCreditOutputs(ktx, eobj);
                    ktx.SetOutput("rows@next", outCounter);
                    ktx.PushItem();
                }
            }
        }

        /// <summary>
        /// Sets expenseitemcount, then writes one set of # outputs per expense line. With PushIt
        /// true each line is pushed as a row carrying the header fields.
        /// </summary>
        private void SetExpenseLineOutputs(RSBContext ktx, EVendorCredit eobj, bool PushIt, string outCounter)
        {
            int lineCount = eobj.GetItemCount();
            ktx.SetOutput("expenseitemcount", "" + lineCount);
            for(int i = 0; i < lineCount; i++)
            {

                ktx.SetOutput("expensememo#", eobj.ExpenseLinePaidThru(i));
                ktx.SetOutput("expenseaccount#", eobj.ExpenseLineAccount(i));
                ktx.SetOutput("expenseaccountid#", eobj.ExpenseLineAccountID(i));
                ktx.SetOutput("expenseamount#", eobj.ExpenseLineAmount(i));
                ktx.SetOutput("expensebillablestatus#", BillableStatusMapper.FormatBillableStatus(eobj.ExpenseLineBillingStatus(i)));
                ktx.SetOutput("expensecustomer#", eobj.ExpenseLineCustomer(i));
                ktx.SetOutput("expensecustomerid#", eobj.ExpenseLineCustomerID(i));
                ktx.SetOutput("expenseclass#", eobj.ExpenseLineClass(i));
                ktx.SetOutput("expenseclassid#", eobj.ExpenseLineClassID(i));
                ktx.SetOutput("expensetaxcode#", eobj.ExpenseLineTaxCode(i));
                ktx.SetOutput("expensetaxcodeid#", eobj.ExpenseLineTaxCodeID(i));
                ktx.SetOutput("expenselineid#", eobj.ExpenseLineID(i));
                if(PushIt)
                {
                    SetVendorCreditOutputs(ktx, eobj);
                    ktx.SetOutput("rows@next", outCounter);
                    ktx.PushItem();
                }

            }
        }

        /// <summary>
        /// Sets itemcount, then writes every item line's # outputs. A line whose ItemGroup is
        /// non-empty also expands its group, writing one row for the group line and one per child
        /// item. Example with PushIt true: one group line with two children plus one plain line
        /// pushes four rows.
        /// </summary>
        private void SetLineItemOutputs(RSBContext ktx, EVendorCredit eobj, bool PushIt, string outCounter)
        {
            int itemCount = eobj.GetItemLineCount();
            ktx.SetOutput("itemcount", "" + itemCount);
            // Loop through Vendor Item Line and fill the fields
            for(int i = 0; i < itemCount; i++)
            {
                ktx.SetOutput("itemname#", eobj.ItemName(i));
                ktx.SetOutput("itemid#", eobj.ItemId(i));
                ktx.SetOutput("itemlineid#", eobj.ItemLineID(i));
                ktx.SetOutput("itemgroup#", eobj.ItemGroup(i));
                ktx.SetOutput("itemgroupid#", eobj.ItemGroupID(i));
                ktx.SetOutput("itemdescription#", eobj.ItemDesc(i));
                ktx.SetOutput("itemquantity#", eobj.ItemLineQuantity(i));
                ktx.SetOutput("itemtaxcode#", eobj.ItemLineTaxCode(i));
                ktx.SetOutput("itemtaxcodeid#", eobj.ItemLineTaxCodeID(i));
                ktx.SetOutput("itemunitofmeasure#", eobj.ItemLineUnitOfMeasure(i));
                ktx.SetOutput("itemoverrideaccount#", eobj.ItemLineOverrideAccount(i));
                ktx.SetOutput("itemoverrideaccountid#", eobj.ItemLineOverrideAccountID(i));
                ktx.SetOutput("itemcost#", eobj.ItemLineCost(i));
                ktx.SetOutput("itemcustomer#", eobj.ItemLineCustomer(i));
                ktx.SetOutput("itemcustomerid#", eobj.ItemLineCustomerID(i));
                ktx.SetOutput("itemclass#", eobj.ItemLineClass(i));
                ktx.SetOutput("itemclassid#", eobj.ItemLineClassID(i));
                ktx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(eobj.ItemLineBillingStatus(i)));

                // The group branch is chosen on the line's ItemGroup value. The group itself is
                // rebuilt the same way as in SetLineItemInputs: index 0, the object's group
                // context, then the line's group data.
                string itemGroupId = eobj.ItemGroup(i);
                if(!StringHelper.IsNullOrEmpty(itemGroupId))
                {
                    // The item is apart of an ItemGroup, now we have to get the line items of that group
                    ELineItemGroups oGroup = new ELineItemGroups();
                    oGroup.SetGroupIndex(0);
                    oGroup.CreateGroup(eobj.GetGroupContext());
                    oGroup.SetGroupTag(eobj.ItemLineGroupData(i));

                    ktx.SetOutput("itemamount#", oGroup.GetGroupAlias());
                    if(PushIt)
                    {
                        SetVendorCreditOutputs(ktx, eobj);
                        ktx.SetOutput("rows@next", outCounter);
                        ktx.PushItem();
                    }

                    // Child Items, Loop through Vendor Item Line Groups and fill the fields
                    for(int j = 0; j < oGroup.GetItemCount(); j++)
                    {
                        ktx.SetOutput("itemamount#", oGroup.GetItemDescription(j));
                        ktx.SetOutput("itemname#", oGroup.GetItemBarcode(j));
                        ktx.SetOutput("itemid#", oGroup.GetItemSku(j));
                        ktx.SetOutput("itemlineid#", oGroup.GetItemWeight(j));
                        ktx.SetOutput("itemgroup#", oGroup.GetGroupValue());
                        ktx.SetOutput("itemgroupid#", oGroup.GetGroupName());
                        ktx.SetOutput("itemdescription#", oGroup.GetItemLabel(j));
                        ktx.SetOutput("itemquantity#", oGroup.GetItemOption(j));
                        ktx.SetOutput("itemtaxcode#", oGroup.GetItemStatus(j));
                        ktx.SetOutput("itemtaxcodeid#", oGroup.GetItemLevel(j));
                        ktx.SetOutput("itemunitofmeasure#", oGroup.GetItemOwner(j));
                        ktx.SetOutput("itemoverrideaccount#", oGroup.GetItemFormat(j));
                        ktx.SetOutput("itemoverrideaccountid#", oGroup.GetItemStyle(j));
                        ktx.SetOutput("itemcost#", oGroup.GetItemAmount(j));
                        ktx.SetOutput("itemcustomer#", oGroup.GetItemTag(j));
                        ktx.SetOutput("itemcustomerid#", oGroup.GetItemNote(j));
                        ktx.SetOutput("itemclass#", oGroup.GetItemCode(j));
                        ktx.SetOutput("itemclassid#", oGroup.GetItemUnit(j));
                        ktx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(oGroup.GetItemQuantity(j)));
                        if(PushIt)
                        {
                            SetVendorCreditOutputs(ktx, eobj);
                            ktx.SetOutput("rows@next", outCounter);
                            ktx.PushItem();
                        }
                    }
                }
                else
                {
                    // Lines without a group take their amount directly from ItemLineAmount.
                    ktx.SetOutput("itemamount#", eobj.ItemLineAmount(i));
                    if(PushIt)
                    {
                        SetVendorCreditOutputs(ktx, eobj);
                        ktx.SetOutput("rows@next", outCounter);
                        ktx.PushItem();
                    }
                }
            }
        }

        /// <summary>
        /// Writes the outgoing request to the file named by the logfile input, and does nothing
        /// when that input is empty. For Update and Add jobs the entry holds the QBXML request
        /// string; other job types only log the type name.
        /// </summary>
        protected internal void LogRequest(RSBContext ctx, EVendorCredit eobj)
        {
            String logPath = ctx.GetInput("logfile");
            if(!StringHelper.IsNullOrEmpty(logPath))
            {
                String tmpverbosity = ctx.GetInput("verbosity");
                if(StringHelper.IsNullOrEmpty(tmpverbosity))
                {
                    // Verbosity defaults to "2" when the input is missing or empty.
                    tmpverbosity = "2";
                }
                // Entry layout: a line break, the formatted current time, a tab, the verbosity, a
                // tab, then the text. Example: "\r\n<time>\t2\tAdd request:\r\n<xml>\r\n".
                String flushStr = "\r\n" + StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat) + "\t" + tmpverbosity + "\t";
                if(GetJobType() == JobType.UpdateBehavior)
                {
                    flushStr += "Update request:\r\n" + eobj.GetQBXMLRequestString() + "\r\n";
                }
                else if(GetJobType() == JobType.AddBehavior)
                {
                    flushStr += "Add request:\r\n" + eobj.GetQBXMLRequestString() + "\r\n";
                }
                else
                {
                    flushStr += StringHelper.GetTypeName(this) + " request sent\r\n";
                }
                StringHelper.LogToFile(ctx, flushStr, logPath);
            }
        }

        /// <summary>
        /// Response counterpart of LogRequest, using the same logfile and verbosity rules.
        /// PushVendorCredit calls it before writing any output.
        /// </summary>
        protected internal void LogResponse(RSBContext ctx, EVendorCredit eobj)
        {
            String logPath = ctx.GetInput("logfile");
            if(!StringHelper.IsNullOrEmpty(logPath))
            {
                String tmpverbosity = ctx.GetInput("verbosity");
                if(StringHelper.IsNullOrEmpty(tmpverbosity))
                {
                    tmpverbosity = "2";
                }
                StringHelper.LogToFile(ctx, "\r\n" + StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat) + "\t" + tmpverbosity + "\tResponse:\r\n"
                   + eobj.GetCustomFieldInfo() + "\r\n", logPath);
            }
        }

        /// <summary>
        /// Passes the recordtofile input to the object's RecordToFile setting when it is non-empty.
        /// </summary>
        protected internal void CheckRecordToFile(RSBContext ctx, EVendorCredit eobj)
        {
            string recordToFile = ctx.GetInput("recordtofile");
            if(!StringHelper.IsNullOrEmpty(recordToFile))
            {
                // The path is wrapped in double quotes inside the Config string. Example: out.xml
                // becomes RecordToFile="out.xml".
                eobj.Config("RecordToFile=\"" + recordToFile + "\"");
            }
        }
    }
}
