/*
 * Maps a credit-card charge between the operation's named inputs and outputs and an ECCCharge
 * object. GetData copies the header inputs, then rebuilds or edits the item lines and expense
 * lines, and PushCCCharge writes the object back out as one or more result rows. GetJobType()
 * steers every step: 0 (logged as an add) clears the line lists and refills them from the inputs,
 * while 1 (logged as an update) edits existing lines by line id according to a per-line ADD,
 * DELETE or UPDATE behavior, and can drop lines the request did not name. Item line ids are kept
 * in the record title and expense line ids in the item note, and both the editing code and the
 * output code find lines through these. The Get...Info members build the input and output
 * descriptions, where a name ending in '#' is a value repeated once per line.
 */
using System;
using System.Linq;
using MelmeTro.QbOps.QbOpsBase.RSB;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// Its protected internal members are the entry points. GetData and UpdateCustomFields fill an
    /// ECCCharge from inputs, PushCCCharge emits it, and LogRequest and LogResponse record the
    /// exchange. The virtual Get...Info methods can be overridden to change the advertised inputs.
    /// </summary>
    public class CCChargeBase : QBBase
    {
        /// <summary>
        /// Each '#' name here matches a key that PushItems writes once per item line, and itemcount
        /// matches the count written by PushCCChargeOnly from GetRecordCount.
        /// </summary>
        public static readonly string OutItemLineInfo = "<output name=itemcount                      desc='The count of line items.'/>" +
                                    "<output name=itemname#                      desc='The item name.'/>" +
                                    "<output name=itemid#                        desc='The item id.'/>" +
                                    "<output name=itemgroup#                     desc='Item group name. Reference to a group of line items this item is part of.'/>" +
                                    "<output name=itemgroupid#                   desc='Item group name. Reference to a group of line items this item is part of.'/>" +
                                    "<output name=itemdescription#               desc='A description of the item.'/>" +
                                    "<output name=itemquantity#                  desc='The quantity of items or item group.'/>" +
                                    "<output name=itemtaxcode#                   desc='Sales tax information for this item.'/>" +//only if QBXML V6.0 or higher
                                    "<output name=itemtaxcodeid#                 desc='Sales tax information for this item.'/>" +//only if QBXML V6.0 or higher
                                    "<output name=itemamount#                    desc='Total amount for this item.'/>" +
                                    "<output name=itemunitofmeasure#             desc='Unit of measure describing the Quantity.'/>" + //only if QBXML V7.0 or higher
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
        /// The '#' names match the keys PushExpenses writes once per expense line, and
        /// expenseitemcount is written by PushCCChargeOnly from GetItemCount.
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
        /// Builds the item-line input description. The itemlineid and item_behavior entries appear
        /// only when GetJobType() is 1, the mode in which GetItemLineData requires a behavior for
        /// every row and a line id for anything but ADD. The name item_behavior (with underscore)
        /// must match the key GetItemLineData reads.
        /// </summary>
        protected internal virtual string GetInItemLineInfo()
        {
            string strInput = "<input name=itemname#     \t\t\t\t    desc='The name of the kind of item.' />" +
                                 "<input name=itemid#     \t\t\t\t            desc='The id of the kind of item.' />" +
                                 "<input name=itemgroup#     \t\t\t\t        desc='The name of the group of line items.' />" +
                                 "<input name=itemgroupid#     \t\t\t\t      desc='The id of the group of line items.' />" +
                                 "<input name=itemdescription#     \t\t\t    desc='A description of the item.' />" +
                                 "<input name=itemquantity#     \t\t\t\t      desc='The quantity of items or item group.' />" +
                                 "<input name=itemtaxcode#     \t\t\t        desc='Sales tax information for this item. This requires QBXML Version 6.0 or higher.' />" +
                                 "<input name=itemtaxcodeid#     \t\t\t\t    desc='Sales tax information for this item. This requires QBXML Version 6.0 or higher.' />" +
                                 "<input name=itemamount#     \t\t\t\t        desc='The total amount of this item.' />" +
                                 "<input name=itemunitofmeasure#     \t\t    desc='Unit of measure describing the Quantity. This requires QBXML Version 7.0 or higher.' />" +//only if QBXML V7.0 or higher
                                 "<input name=itemoverrideaccount#     \t    desc='An account which will override the default account for the line item.' />" +
                                 "<input name=itemoverrideaccountid#         desc='An account which will override the default account for the line item.' />" +
                                 "<input name=itemcost#     \t\t\t\t          desc='Unit cost for an item.' />" +
                                 "<input name=itemcustomer#     \t\t\t\t      desc='The name of the customer who ordered the item. ' />" +
                                 "<input name=itemcustomerid#     \t\t\t\t    desc='The unique id of the customer who ordered the item. ' />" +
                                 "<input name=itemclass#     \t\t\t\t        desc='The class of item.' />" +
                                 "<input name=itemclassid#     \t\t\t\t      desc='Unique id for the class of item.' />" +
                                 (GetJobType() == 1 ? "<input name=itemlineid#     desc='The line id of the item. This lineId used to update this item.' />" :"") +
                                 (GetJobType() == 1 ? "<input name=item_behavior#   desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>":"") +
                                 "<input name=itembillablestatus#     \t\t\t\tdesc='Billing status of this item.' values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />";
            return strInput;
        }

        /// <summary>
        /// Builds the expense-line input description. Unlike the item version, expenselineid is
        /// always listed, and only expensebehavior (no underscore, matching GetExpenseLineData)
        /// depends on GetJobType() being 1.
        /// </summary>
        protected internal virtual string GetInExpenseLineInfo()
        {
            string strInput = "<input name=expenseaccount#            desc='The account that this expense is being charged to.'/>" +
                                 "<input name=expenseaccountid#               desc='The account that this expense is being charged to.'/>" +
                                 "<input name=expensememo#                    desc='A memo for this expense line.'/>" +
                                 "<input name=expenseamount#     \t           desc='The total amount of this expense line.' />" +
                                 "<input name=expensebillablestatus#     \t\t desc='The billing status of this expense line. '  values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />" +
                                 "<input name=expensecustomer#     \t\t\t\t   desc='The customer associated with this expense line.' />" +
                                 "<input name=expensecustomerid#     \t\t\t\t desc='The unique id of the customer associated with this expense line.' />" +
                                 "<input name=expenseclass#     \t\t\t\t       desc='The class name of this expense. ' />" +
                                 "<input name=expenseclassid#     \t\t\t\t     desc='The class name of this expense. ' />" +
                                 "<input name=expensetaxcode#     \t\t\t\t     desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
                                 "<input name=expensetaxcodeid#     \t\t\t\t   desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
                                 (GetJobType() == 1 ? "<input name=expensebehavior#  desc='The behavior for the expense. This is required for updating expenses. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>":"") +
                                 "<input name=expenselineid#                  desc='The line id of this item. The lineId can be used to update this item.'/> ";
            return strInput;
        }

        /// <summary>
        /// Full header output description, followed by the base class's custom-field outputs and
        /// then the expense and item line outputs, so one description covers everything
        /// PushCCCharge can write. C# runs static initializers in textual order, so
        /// OutExpenseLineInfo and OutItemLineInfo must stay declared above this field or they would
        /// still be null when it is built.
        /// </summary>
        public static readonly string OutCCChargeInfo = "<output name=id           \t\t            desc='The refId of the record.'/>" +
                                  "<output name=accountid                   desc='The account id, reference to the bank or credit card company.'/>" +
                                  "<output name=accountname                 desc='The account name, reference to the bank or credit card company.'/>" +
                                  "<output name=memo                        desc='Memo to appear on internal reports only.'/>" +
                                  "<output name=payeeid                     desc='The payee id, reference to entity from whom merchandise was purchased.'/>" +
                                  "<output name=payeename                   desc='The payee name, reference to entity from whom merchandise was purchased.'/>" +
                                  "<output name=referencenumber             desc='Reference number for the transaction.'/>" +
                                  "<output name=date                        desc='Date of transaction.'/>" +
                                  "<output name=amount                      desc='The amount of transaction.'/>" +
                                  "<output name=exchangerate                desc='Exchange Rate is the market price for which this currency can be exchanged for the currency used by the QuickBooks company file as the &apos;home&apos; currency.'/>" +
                                "<output name=istaxincluded               desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
                                "<output name=timemodified                desc='When the transaction was modified.'/>" +
                                "<output name=timecreated                 desc='When the transaction was created.'/>" +
                                CCChargeBase.OutCustomField + CCChargeBase.OutExpenseLineInfo + OutItemLineInfo;

        /// <summary>
        /// Joins the header inputs, the base class's custom-field inputs and the two virtual line
        /// descriptions, so an override of either line method also changes this result.
        /// </summary>
        protected internal virtual string GetInCCChargeInfo()
        {
            string strInput = "<input name=accountid             desc='The account id, reference to the bank or credit card company.'/>" +
                              "<input name=accountname                desc='The account name, reference to the bank or credit card company.'/>" +
                              "<input name=memo                       desc='Memo to appear on internal reports only.'/>" +
                              "<input name=payeeid                    desc='The payee id, reference to entity from whom merchandise was purchased.'/>" +
                              "<input name=payeename                  desc='The payee name, reference to entity from whom merchandise was purchased.'/>" +
                              "<input name=referencenumber            desc='Reference number for the transaction.'/>" +
                              "<input name=date                       desc='The date of the transaction. The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02.' />" +
                              "<input name=exchangerate               desc='Exchange Rate is the market price for which this currency can be exchanged for the currency used by the QuickBooks company file as the &apos;home&apos; currency.'/>" +
                              "<input name=istaxincluded              desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
                              CCChargeBase.InCustomField +
                              GetInExpenseLineInfo() +
                              GetInItemLineInfo();
            return strInput;
        }

        /// <summary>
        /// Copies request inputs onto the charge: header values first, then item lines, then
        /// expense lines, and finally, in job type 1, refuses a result with no lines of either
        /// kind. The line steps must come before that check because both counts are read only after
        /// lines have been added, edited or removed. An input that fails IsPresent leaves the
        /// charge's existing value, so in job type 1 omitted header fields keep what the record
        /// already held.
        /// </summary>
        protected internal void GetData(RSBContext ctx, ECCCharge charge)
        {
            // Each header input goes to a differently named setter, and PushCCChargeOnly reads it
            // back through the matching getter (accountid through GetBody, accountname through
            // GetHeader, and so on). Changing one side requires changing the other.
            string strAccountId = ctx.GetInput("accountid");
            if (IsPresent(strAccountId))
                charge.SetBody(strAccountId);
            string strAccountName = ctx.GetInput("accountname");
            if (IsPresent(strAccountName))
                charge.SetHeader(strAccountName);
            string strMemo = ctx.GetInput("memo");
            if (IsPresent(strMemo))
                charge.SetPrimaryText(strMemo);
            string strPayeeId = ctx.GetInput("payeeid");
            if (IsPresent(strPayeeId))
                charge.SetSecondaryText(strPayeeId);
            string strPayeeName = ctx.GetInput("payeename");
            if (IsPresent(strPayeeName))
                charge.SetTertiaryText(strPayeeName);
            string strReferenceNumber = ctx.GetInput("referencenumber");
            if (IsPresent(strReferenceNumber))
                charge.SetTitleText(strReferenceNumber);
            string strDate = ctx.GetInput("date");
            // The date is normalized before storing. PushCCChargeOnly outputs this note text as
            // date only when it is not empty.
            if (IsPresent(strDate))
                charge.SetNoteText(NormalizeDate(strDate));
            // Values without their own setter are passed to ComputeCheckDigit as 'Name=value'
            // strings; for example an exchangerate of 1.25 is passed as ExchangeRate=1.25.
            // PushCCChargeOnly later calls it with the bare name to read ExchangeRate and
            // IsTaxIncluded back.
            string strTax1Total = ctx.GetInput("tax1total");
            if (IsPresent(strTax1Total))
                charge.ComputeCheckDigit("Tax1Total="+strTax1Total);
            string strTax2Total = ctx.GetInput("tax2total");
            if (IsPresent(strTax2Total))
                charge.ComputeCheckDigit("Tax2Total="+strTax2Total);
            string strExchangeRate = ctx.GetInput("exchangerate");
            if (IsPresent(strExchangeRate))
                charge.ComputeCheckDigit("ExchangeRate="+strExchangeRate);
            string strIsTaxIncluded = ctx.GetInput("istaxincluded");
            // The input goes through StringHelper.GetAsBool with false as its second argument, and
            // the resulting bool is concatenated, which C# renders as True or False.
            if (IsPresent(strIsTaxIncluded))
                charge.ComputeCheckDigit("IsTaxIncluded="+StringHelper.GetAsBool(strIsTaxIncluded, false));

            GetItemLineData(ctx, charge);
            GetExpenseLineData(ctx,charge);

            // In job type 1, an edit that leaves both GetItemCount() (expense lines) and
            // GetRecordCount() (item lines) at zero is refused. The message points to deleting the
            // whole transaction by its id instead.
            if (GetJobType() == 1 && charge.GetItemCount()==0 && charge.GetRecordCount()==0)
            {
                throw new ProviderException("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
            }
        }

        /// <summary>
        /// Builds or edits the item lines, which are kept as records on the charge. In job type 0
        /// it clears the records and adds one per input row. In job type 1 it applies each row's
        /// item_behavior to the record whose title equals its itemlineid and lets UpdateGroup take
        /// rows belonging to groups. It then writes group tags back to records and, on request,
        /// removes records the input did not name.
        /// </summary>
        private void GetItemLineData(RSBContext ctx, ECCCharge charge)
        {
            // Record titles (line ids) captured before any edit, used at the end to find lines
            // absent from the input. It stays null in job type 0, where that step does not run.
            string[] arrItemLineIds=null;
            // Group entries rebuilt from existing records that carry a group id. UpdateGroup may
            // change them during the row loop, and the pass after the loop writes their tags back
            // to the records.
            LineItemGroupList lineItemGroups = new LineItemGroupList();
            int nRealCount=0;
            if (GetJobType() == 1)
            {
                arrItemLineIds = new string[charge.GetRecordCount()];
                for (int i = 0; i < charge.GetRecordCount(); i++)
                {
                    arrItemLineIds[i] = charge.GetRecordTitle(i);
                    // Only records whose group id (record version) is set become group entries.
                    // Each is created from the charge footer text with group index 0 and tagged
                    // with that record's kind.
                    if (StringHelper.IsNullOrEmpty(charge.GetRecordVersion(i))==false)
                    {
                        var lineItemGroup = new ELineItemGroups();
                        lineItemGroup.SetGroupIndex(0);
                        lineItemGroup.CreateGroup(charge.GetFooterText());
                        lineItemGroup.SetGroupTag(charge.GetRecordKind(i));
                        lineItemGroups.Add(lineItemGroup);
                    }
                }
                // In job type 1, the row count is the number of item_behavior values, so values of
                // other item inputs beyond that count are never read.
                nRealCount = ctx.GetInputCount("item_behavior");
            }
            else if (GetJobType() == 0)
            {
                // In job type 0, the row count is the largest count among all item* attributes.
                // For example, itemname given 3 times and itemamount 2 times gives nRealCount 3,
                // and row 2 then has no amount of its own.
                RSBItem item = ctx.GetInputItem();
                var allAttrsInItem=item.ListAttrs("item*");
                nRealCount = 0;
                for (int i = 0; i < allAttrsInItem.Length; i++)
                {
                    if (item.GetAttrCount(allAttrsInItem[i])>nRealCount){
                        nRealCount = item.GetAttrCount(allAttrsInItem[i]);
                    }
                }
                // Clearing first keeps record index equal to row index, because each row below
                // adds exactly one record; nItemIndex = i depends on that.
                charge.ClearRecords(); 
            }

            // Comma-terminated list of line ids named by non-ADD rows and by updated groups, for
            // example '12-A,15-B,'. The absent-line step searches it.
            string strUpdatedItemLineIds="";
            for (int i = 0; i < nRealCount;i++ )
            {
                string strItemLineId = ctx.GetInput("itemlineid", i);
                string strItemName = ctx.GetInput("itemname", i);	
                string strItemId = ctx.GetInput("itemid", i);		
                string strDesc = ctx.GetInput("itemdescription", i);
                string strQuantity = ctx.GetInput("itemquantity", i);
                string strUnitOfMeasure = ctx.GetInput("itemunitofmeasure", i);
                string strCost = ctx.GetInput("itemcost", i);
                string strAmount = ctx.GetInput("itemamount", i);
                string strCustomerName = ctx.GetInput("itemcustomer", i);
                string strCustomerId = ctx.GetInput("itemcustomerid", i);
                string strClassName = ctx.GetInput("itemclass", i);	//the class name of this item
                string strClassId = ctx.GetInput("itemclassid", i);
                string strTaxCodeName = ctx.GetInput("itemtaxcode", i);
                string strTaxCodeId = ctx.GetInput("itemtaxcodeid", i);
                string strBillStatus = ctx.GetInput("itembillablestatus", i);
                string strOverrideAccountName = ctx.GetInput("itemoverrideaccount", i);
                string strOverrideAccountId = ctx.GetInput("itemoverrideaccountid", i);
                string strItemGroup = ctx.GetInput("itemgroup", i);
                string strItemGroupId = ctx.GetInput("itemgroupid", i);

                // The behavior is read in both modes but checked and used only when GetJobType()
                // is 1. The ToUpper calls below run only on that path, after the empty check, so
                // they never see null.
                var strBehavior = ctx.GetInput("item_behavior", i);
                int nItemIndex = i;
                if (GetJobType() == 1)
                {
                    if (StringHelper.IsNullOrEmpty(strBehavior))
                    {
                        throw new ProviderException("The item_behavior must be specified for Update items.");
                    }
                    // If any of itemgroup, itemgroupid or itemlineid is non-empty, the row is
                    // offered to UpdateGroup first. When UpdateGroup returns true, the row is
                    // finished there, and no record is added, looked up or changed here.
                    if (!(StringHelper.IsNullOrEmpty(strItemGroup) && StringHelper.IsNullOrEmpty(strItemGroupId) && StringHelper.IsNullOrEmpty(strItemLineId)))
                    {
                        if (UpdateGroup(lineItemGroups, 0, ctx, i))
                            continue;
                    }

                    // ADD is matched after ToUpper, so 'add' also counts. It appends a record and
                    // marks it with line id -1. The index is read before AddRecord, so it points
                    // at the new record; for example, 4 existing records give index 4.
                    if (strBehavior.ToUpper().Equals("ADD"))
                    {   //Add
                        strItemLineId = "-1";
                        nItemIndex = charge.GetRecordCount();
                        charge.AddRecord();
                    }
                    else
                    {
                        // DELETE, UPDATE and any other behavior value need an existing line id.
                        // The id is added to the touched list before the lookup, and the row fails
                        // when no record title matches it.
                        if (StringHelper.IsNullOrEmpty(strItemLineId) == false)
                        {
                            strUpdatedItemLineIds = strUpdatedItemLineIds + strItemLineId + ",";
                            int j = 0;
                            for (j = 0; j < charge.GetRecordCount();j++ )
                            {
                                if (strItemLineId.Equals(charge.GetRecordTitle(j)))
                                {
                                    nItemIndex = j;
                                    break;
                                }
                            }
                            // j reaches the record count only when no title matched, because a
                            // match breaks out of the loop early.
                            if (j == charge.GetRecordCount())
                            {
                                throw new ProviderException("The line item of lineid " + strItemLineId + " can not be found.");
                            }
                        }
                        else
                        {
                            throw new ProviderException("The itemlineid must be specified for update or delete line items.");
                        }
                    }
                    // Removing shifts later records down one index. Later rows are not affected,
                    // because each one looks up its record by title again.
                    if (strBehavior.ToUpper().Equals("DELETE")){ //Delete
                        charge.RemoveRecordAt(nItemIndex);
                        continue;
                    }
                    // For UPDATE, group and item identifiers that were not supplied at all (null)
                    // are taken from the record, so the group-or-item choice below follows what
                    // the record already is. An empty string is kept and does not fall back.
                    if (strBehavior.ToUpper().Equals("UPDATE"))
                    {
                        if (strItemGroup == null)
                        {
                            strItemGroup = charge.GetRecordSuffix(nItemIndex);
                        }
                        if (strItemGroupId == null)
                        {
                            strItemGroupId = charge.GetRecordVersion(nItemIndex);
                        }
                        if (strItemName == null)
                        {
                            strItemName = charge.GetRecordOwner(nItemIndex);
                        }
                        if (strItemId == null)
                        {
                            strItemId = charge.GetRecordLevel(nItemIndex);
                        }
                    }
                    // Stores the line id as the record title: -1 for ADD rows, the given id
                    // otherwise. A behavior other than ADD, DELETE or UPDATE also reaches this
                    // point and gets its fields written, but without the UPDATE fallbacks or the
                    // amount recalculation.
                    charge.SetRecordTitle(nItemIndex, strItemLineId);
                }
                else if (GetJobType() == 0)
                {
                    // Job type 0 appends exactly one record per row, matching nItemIndex = i.
                    charge.AddRecord();
                }

                // Group identifiers take precedence. A row with either group field set is written
                // as a group even if it also has an item name or id, and a row with neither kind
                // of identifier is treated as an item.
                bool isItemGroup = false;

                if (StringHelper.IsNullOrEmpty(strItemGroup) == false || StringHelper.IsNullOrEmpty(strItemGroupId) == false)
                {
                    isItemGroup = true;
                }
                else if(StringHelper.IsNullOrEmpty(strItemName) == false || StringHelper.IsNullOrEmpty(strItemId) == false)
                {
                    isItemGroup = false;
                }

                // Quantity and unit of measure apply to both groups and items; every field after
                // this goes to only one of the two kinds.
                if (StringHelper.IsNullOrEmpty(strQuantity) == false) { charge.SetRecordChannel(nItemIndex, strQuantity); }
                if (IsPresent(strUnitOfMeasure)) { charge.SetRecordSource(nItemIndex, strUnitOfMeasure); }
                if (isItemGroup) //group
                {

                    if (StringHelper.IsNullOrEmpty(strItemGroup) == false) { charge.SetRecordSuffix(nItemIndex, strItemGroup); }
                    if (StringHelper.IsNullOrEmpty(strItemGroupId) == false) { charge.SetRecordVersion(nItemIndex, strItemGroupId); }
                }
                else //item
                {
                    if (StringHelper.IsNullOrEmpty(strItemName) == false) { charge.SetRecordOwner(nItemIndex, strItemName); }
                    if (StringHelper.IsNullOrEmpty(strItemId) == false) { charge.SetRecordLevel(nItemIndex, strItemId); }
                    if (IsPresent(strDesc)) { charge.SetRecordRegion(nItemIndex, strDesc); }
                    if (StringHelper.IsNullOrEmpty(strCost) == false) { charge.SetRecordTarget(nItemIndex, strCost); }
                    if (StringHelper.IsNullOrEmpty(strAmount) == false) { charge.SetRecordStatus(nItemIndex, strAmount); }
                    if (IsPresent(strCustomerName)) { charge.SetRecordReason(nItemIndex, strCustomerName); }
                    if (IsPresent(strCustomerId)) { charge.SetRecordCategory(nItemIndex, strCustomerId); }
                    if (IsPresent(strClassName)) { charge.SetRecordPriority(nItemIndex, strClassName); }
                    if (IsPresent(strClassId)) { charge.SetRecordDetail(nItemIndex, strClassId); }
                    if (IsPresent(strTaxCodeName)) { charge.SetRecordComment(nItemIndex, strTaxCodeName); }
                    if (IsPresent(strTaxCodeId)) { charge.SetRecordSerial(nItemIndex, strTaxCodeId); }
                    // Billable status text is converted by
                    // BillableStatusMapper.ParseBillableStatus, and PushItems turns it back into
                    // text with FormatBillableStatus.
                    if (StringHelper.IsNullOrEmpty(strBillStatus) == false) { charge.SetRecordWeight(nItemIndex, BillableStatusMapper.ParseBillableStatus(strBillStatus)); }
                    if (IsPresent(strOverrideAccountName)) { charge.SetRecordReference(nItemIndex, strOverrideAccountName); }
                    if (IsPresent(strOverrideAccountId)) { charge.SetRecordHash(nItemIndex, strOverrideAccountId); }
                }
                // When an UPDATE row gives no amount, the amount is recomputed as cost times
                // quantity from the record's current values. For example, cost 2.5 and quantity 4
                // give 10, stored through ToString. A negative cost or quantity leaves the old
                // amount in place.
                if (GetJobType() == 1 && strBehavior.ToUpper().Equals("UPDATE"))
                {
                    if (StringHelper.IsNullOrEmpty(strAmount))
                    {
                        double nCost = 0;
                        double nQuantity = 0;
                        nCost = ToDouble(charge.GetRecordTarget(nItemIndex));
                        nQuantity = ToDouble(charge.GetRecordChannel(nItemIndex));
                        if (nCost >= 0 && nQuantity >= 0)
                        {
                            charge.SetRecordStatus(nItemIndex, ToString(nCost * nQuantity));
                        }
                    }
                }
            };
            // After all rows, each group entry is written back. A title of -1 adds a new record
            // carrying the group's tag; any other title sets the tag on the record with that title
            // and counts that id as touched.
            if (GetJobType() == 1)
            {
                for (int i = 0; i < lineItemGroups.Count(); i++)
                {
                    // Read before AddRecord, so it is both the index of a newly added record and
                    // the search limit for existing ones.
                    int nLastCountHere = charge.GetRecordCount();
                    var lineItemGroup = (ELineItemGroups)lineItemGroups.GetItem(i);
                    var updatedItemGroupLineId = lineItemGroup.GetGroupTitle();
                    if (updatedItemGroupLineId.Equals("-1"))
                    {// Add groups
                        charge.AddRecord();
                        charge.SetRecordKind(nLastCountHere, lineItemGroup.GetGroupTag());
                    }
                    else
                    {
                        strUpdatedItemLineIds = strUpdatedItemLineIds + updatedItemGroupLineId + ",";
                        for (int j = 0; j < nLastCountHere; j++)
                        {
                            if (updatedItemGroupLineId.Equals(charge.GetRecordTitle(j)))
                            {
                                charge.SetRecordKind(j, lineItemGroup.GetGroupTag());
                                break;
                            }
                        }
                    }
                }
                // deleteabsentlines is lowercased and matched by substring, so one value that
                // names both creditcardchargelineitems and creditcardchargeexpenseitems turns on
                // this step and the expense one.
                if (GetJobType() == 1 && StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")) == false)
                {
                    var arg = ctx.GetInput("deleteabsentlines").ToLower();
                    if (arg.Contains("creditcardchargelineitems"))
                    {
                        for (int i = 0; i < arrItemLineIds.Length; i++)
                        {
                            var itemLindId = arrItemLineIds[i];
                            // This matches whole ids between commas in the comma-joined id list.
                            if (("," + strUpdatedItemLineIds).IndexOf("," + itemLindId + ",") == -1)
                            { //delete this line
                                // The record is located by title again because earlier removals
                                // have shifted indexes; only the first matching record is removed.
                                for (int j = 0; j < charge.GetRecordCount(); j++)
                                {
                                    if (itemLindId.Equals(charge.GetRecordTitle(j)))
                                    {
                                        charge.RemoveRecordAt(j);
                                        break;
                                    }
                                }
                            }
                        }
                    }
                }

                // If rows were given but no item records remain, ClearItemLinesFlag=True is passed
                // to the charge. Because of the check at the end of GetData, this outcome is
                // accepted only when expense lines remain.
                if (nRealCount > 0 && charge.GetRecordCount() == 0)
                {
                    charge.ComputeCheckDigit("ClearItemLinesFlag=True");
                }
            }
        }

        /// <summary>
        /// Follows the same scheme as GetItemLineData for expense lines, which are the charge's
        /// items, with the line id kept in the item note. There are no groups, no null fallbacks
        /// and no amount recalculation, so an UPDATE row only overwrites the fields it supplies.
        /// </summary>
        private void GetExpenseLineData(RSBContext ctx, ECCCharge charge)
        {
            string[] arrExpenseLineIds = null;
            int nRealCount=0;
            if (GetJobType() == 1)
            {
                // Expense line ids captured before any edit, used by the absent-line step; the
                // array stays null in job type 0.
                arrExpenseLineIds = new string[charge.GetItemCount()];
                for (int i = 0; i < charge.GetItemCount(); i++)
                {
                    arrExpenseLineIds[i] = charge.GetItemNote(i);
                }
                // In job type 1, the row count is the number of expensebehavior values.
                nRealCount = ctx.GetInputCount("expensebehavior");
            }
            else if(GetJobType() == 0){
                // In job type 0, the row count is the highest count among expense* attributes. The
                // items are then cleared so that index i is the item added for row i.
                RSBItem item = ctx.GetInputItem();
                var allAttrsInItem = item.ListAttrs("expense*");
                nRealCount = 0;
                for (int i = 0; i < allAttrsInItem.Length; i++)
                {
                    if (item.GetAttrCount(allAttrsInItem[i]) > nRealCount)
                    {
                        nRealCount = item.GetAttrCount(allAttrsInItem[i]);
                    }
                }
 
                charge.ClearItems();
            }

            string strUpdatedExpenseLineIds = "";
            for (int i = 0; i < nRealCount; i++)
            {
                string strAccountName = ctx.GetInput("expenseaccount", i);	
                string strAccountId = ctx.GetInput("expenseaccountid", i);
                string strMemo = ctx.GetInput("expensememo", i);
                string strAmount = ctx.GetInput("expenseamount", i);
                string strBillStatus = ctx.GetInput("expensebillablestatus", i);
                string strCustomerName = ctx.GetInput("expensecustomer", i);
                string strCustomerId = ctx.GetInput("expensecustomerid", i);
                string strClassName = ctx.GetInput("expenseclass", i);
                string strClassId = ctx.GetInput("expenseclassid", i);
                string strTaxCodeName = ctx.GetInput("expensetaxcode", i);
                string strTaxCodeId = ctx.GetInput("expensetaxcodeid", i);
                string strExpenseLineId = ctx.GetInput("expenselineid", i);
                var strBehavior = ctx.GetInput("expensebehavior", i);

                int nExpenseItemIndex = i;
                if (GetJobType() == 1)
                {
                    if (StringHelper.IsNullOrEmpty(strBehavior))
                    {
                        throw new ProviderException("The expensebehavior must be specified for Update items.");
                    }
                    // ADD appends an item with line id -1 at the index GetItemCount() gave before
                    // AddItem. Other behaviors need an expenselineid that matches an existing item
                    // note, and that id is recorded as touched.
                    if (strBehavior.ToUpper().Equals("ADD"))
                    {   //Add
                        strExpenseLineId = "-1";
                        nExpenseItemIndex = charge.GetItemCount();
                        charge.AddItem();
                    }
                    else
                    {
                        if (StringHelper.IsNullOrEmpty(strExpenseLineId) == false)
                        {
                            strUpdatedExpenseLineIds = strUpdatedExpenseLineIds + strExpenseLineId + ",";
                            int j = 0;
                            for (j = 0; j < charge.GetItemCount();j++ )
                            {
                                if (strExpenseLineId.Equals(charge.GetItemNote(j)))
                                {
                                    nExpenseItemIndex = j;
                                    break;
                                }
                            }
                            if (j == charge.GetItemCount())
                            {
                                throw new ProviderException("The expense item of lineid " + strExpenseLineId + " can not be found.");
                            }
                        }
                        else
                        {
                            throw new ProviderException("The expenselineid must be specified for update or delete line items.");
                        }
                    }
                    // DELETE removes the found item and skips its fields. Later rows look up their
                    // items by note again, so the index shift does not affect them.
                    if (strBehavior.ToUpper().Equals("DELETE"))
                    {  //Delete
                        charge.RemoveItemAt(nExpenseItemIndex);
                        continue;
                    }
                    charge.SetItemNote(nExpenseItemIndex, strExpenseLineId);
                }
                else if (GetJobType() == 0)
                {
                    charge.AddItem();
                }

                // Only non-empty inputs overwrite, so in job type 1 omitted fields keep the item's
                // current values. PushExpenses reads each field back through the getter that
                // matches its setter here.
                if (StringHelper.IsNullOrEmpty(strAccountName) == false) { charge.SetItemValue(nExpenseItemIndex, strAccountName); }
                if (StringHelper.IsNullOrEmpty(strAccountId) == false) { charge.SetItemName(nExpenseItemIndex, strAccountId); }
                if (IsPresent(strMemo)) { charge.SetItemLabel(nExpenseItemIndex, strMemo); }
                if (StringHelper.IsNullOrEmpty(strAmount) == false) { charge.SetItemType(nExpenseItemIndex, strAmount); }
                if (StringHelper.IsNullOrEmpty(strBillStatus) == false) { charge.SetItemAmount(nExpenseItemIndex, BillableStatusMapper.ParseBillableStatus(strBillStatus)); }
                if (IsPresent(strCustomerName)) { charge.SetItemTag(nExpenseItemIndex, strCustomerName); }
                if (IsPresent(strCustomerId)) { charge.SetItemCode(nExpenseItemIndex, strCustomerId); }
                if (IsPresent(strClassName)) { charge.SetItemDescription(nExpenseItemIndex, strClassName); }
                if (IsPresent(strClassId)) { charge.SetItemCurrency(nExpenseItemIndex, strClassId); }
                if (IsPresent(strTaxCodeName)) { charge.SetItemDate(nExpenseItemIndex, strTaxCodeName); }
                if (IsPresent(strTaxCodeId)) { charge.SetItemUnit(nExpenseItemIndex, strTaxCodeId); }
            }
            // When deleteabsentlines mentions creditcardchargeexpenseitems, this removes expense
            // items whose pre-edit id was not named by any non-ADD row, using the same
            // comma-wrapped search as the item step.
            if (GetJobType() == 1 && StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")) == false)
            {
                var arg = ctx.GetInput("deleteabsentlines").ToLower();
                if (arg.Contains("creditcardchargeexpenseitems"))
                {
                    for (int i = 0; i < arrExpenseLineIds.Length; i++)
                    {
                        var expenseLineId = arrExpenseLineIds[i];
                        if (("," + strUpdatedExpenseLineIds).IndexOf("," + expenseLineId + ",") == -1)
                        { //delete this line
                            for (int j = 0; j < charge.GetItemCount(); j++)
                            {
                                if (expenseLineId.Equals(charge.GetItemNote(j)))
                                {
                                    charge.RemoveItemAt(j);
                                    break;
                                }
                            }
                        }
                    }
                }
            }

            // If rows were given but no expense items remain, ClearExpenseLinesFlag=True is
            // passed, mirroring the item-line flag.
            if (GetJobType() == 1 && nRealCount > 0 && charge.GetItemCount() == 0)
            {
                charge.ComputeCheckDigit("ClearExpenseLinesFlag=True");
            }

        }

        /// <summary>
        /// Applies customfield_name and customfield_value pairs, matched by position, to the
        /// charge. SetCurrencyCode receives the header text, which PushCCChargeOnly outputs as id.
        /// It is called once before the loop when any names were given, and again after the loop
        /// when at least one non-empty name was set.
        /// </summary>
        protected internal void UpdateCustomFields(RSBContext ctx, ECCCharge charge)
        {

            int countFields = ctx.GetInputCount("customfield_name");
            bool foundOne = false;
            if (countFields > 0)
            {
                charge.SetCurrencyCode(charge.GetHeaderText());
            }
            for (int i = 0; i < countFields; i++)
            {
                string fieldName = ctx.GetInput("customfield_name", i);
                // Empty names are skipped without touching the value at the same index. A missing
                // value is stored as an empty string.
                if (StringHelper.IsNullOrEmpty(fieldName) == false)
                {
                    string fieldValue = ctx.GetInput("customfield_value", i);
                    fieldValue = fieldValue != null ? fieldValue : "";
                    charge.SetKeyValue(fieldName, fieldValue);
                    foundOne = true;
                }
            }
            if (foundOne)
            {
                charge.SetCurrencyCode(charge.GetHeaderText());
            }
        }

        /// <summary>
        /// Passes an empty string, which becomes the rows@next output.
        /// </summary>
        protected internal void PushCCCharge(RSBContext ctx, ECCCharge charge)
        {
            PushCCCharge(ctx, charge, "");
        }

        /// <summary>
        /// Logs the response first, then emits rows according to outputitem, compared
        /// case-sensitively. 'lineitem' gives one row per item line and per group member, and
        /// 'expenseitem' gives one row per expense line, each repeating the header values. Any
        /// other value, or none, gives a single row holding the header and every line's '#' values,
        /// pushed once.
        /// </summary>
        protected internal void PushCCCharge(RSBContext ctx, ECCCharge charge, string outCounter)
        {
            LogResponse(ctx, charge);
            if (StringHelper.IsNullOrEmpty(ctx.GetInput("outputitem")) == false && ctx.GetInput("outputitem").Equals("lineitem"))
            {
                PushItems(ctx, charge, true, outCounter);
            }
            else if (StringHelper.IsNullOrEmpty(ctx.GetInput("outputitem")) == false && ctx.GetInput("outputitem").Equals("expenseitem"))
            {
                PushExpenses(ctx, charge, true, outCounter);
            }
            else
            {
                PushCCChargeOnly(ctx, charge);
                PushItems(ctx, charge, false, outCounter);
                PushExpenses(ctx, charge, false, outCounter);
                // rows@next takes the counter passed in, so it is empty when called through the
                // two-argument overload.
                ctx.SetOutput("rows@next", outCounter);
                ctx.PushItem();
            }
        }

        /// <summary>
        /// Sets the header outputs for the current row without pushing it. Date, timemodified and
        /// timecreated are set only when non-empty. Exchangerate, istaxincluded and the two times
        /// are read through ComputeCheckDigit with a bare name, the counterpart of the Name=value
        /// calls in GetData.
        /// </summary>
        private void PushCCChargeOnly(RSBContext ctx, ECCCharge charge)
        {
            ctx.SetOutput("id", charge.GetHeaderText());
            ctx.SetOutput("accountid", charge.GetBody());
            ctx.SetOutput("accountname", charge.GetHeader());
            ctx.SetOutput("memo", charge.GetPrimaryText());
            ctx.SetOutput("payeeid", charge.GetSecondaryText());
            ctx.SetOutput("payeename", charge.GetTertiaryText());
            ctx.SetOutput("referencenumber", charge.GetTitleText());
            if (StringHelper.IsNullOrEmpty(charge.GetNoteText()) == false)
            {
                ctx.SetOutput("date", charge.GetNoteText());
            }
            ctx.SetOutput("amount", charge.GetUrl());
            ctx.SetOutput("exchangerate", charge.ComputeCheckDigit("ExchangeRate"));
            ctx.SetOutput("istaxincluded", charge.ComputeCheckDigit("IsTaxIncluded"));
            if (StringHelper.IsNullOrEmpty(charge.ComputeCheckDigit("TimeModified")) == false)
            {
                ctx.SetOutput("timemodified", charge.ComputeCheckDigit("TimeModified"));
            }
            if (StringHelper.IsNullOrEmpty(charge.ComputeCheckDigit("TimeCreated")) == false)
            {
                ctx.SetOutput("timecreated", charge.ComputeCheckDigit("TimeCreated"));
            }

            // The two line counts are written as strings, letting the single-row form say how many
            // '#' values each line kind carries.
            int expenseItemCount = charge.GetItemCount();
            ctx.SetOutput("expenseitemcount", expenseItemCount + "");

            int itemCount = charge.GetRecordCount();
            ctx.SetOutput("itemcount", itemCount + "");

            // The trailer text passed here is the same text LogResponse writes to the log file.
            ParseCustomField(ctx, charge.GetTrailerText());
        }

        /// <summary>
        /// Writes each item record's values under the '#' output names. With one true, every line
        /// becomes its own pushed row with the header repeated through PushCCChargeOnly; with one
        /// false nothing is pushed here and the caller pushes once. A record with a group name is
        /// expanded into the group row followed by one set of values per group member.
        /// </summary>
        private void PushItems(RSBContext ctx, ECCCharge charge, bool one, string outCounter)
        {
            for (int i = 0; i < charge.GetRecordCount(); i++)
            {
                ctx.SetOutput("itemname#", charge.GetRecordOwner(i));
                ctx.SetOutput("itemid#", charge.GetRecordLevel(i));
                ctx.SetOutput("itemlineid#", charge.GetRecordTitle(i));
                ctx.SetOutput("itemgroup#", charge.GetRecordSuffix(i));
                ctx.SetOutput("itemgroupid#", charge.GetRecordVersion(i));
                ctx.SetOutput("itemdescription#", charge.GetRecordRegion(i));
                ctx.SetOutput("itemquantity#", charge.GetRecordChannel(i));
                ctx.SetOutput("itemtaxcode#", charge.GetRecordComment(i));
                ctx.SetOutput("itemtaxcodeid#", charge.GetRecordSerial(i));
                ctx.SetOutput("itemunitofmeasure#", charge.GetRecordSource(i));
                ctx.SetOutput("itemoverrideaccount#", charge.GetRecordReference(i));
                ctx.SetOutput("itemoverrideaccountid#", charge.GetRecordHash(i));
                ctx.SetOutput("itemcost#", charge.GetRecordTarget(i));
                ctx.SetOutput("itemcustomer#", charge.GetRecordReason(i));
                ctx.SetOutput("itemcustomerid#", charge.GetRecordCategory(i));
                ctx.SetOutput("itemclass#", charge.GetRecordPriority(i));
                ctx.SetOutput("itemclassid#", charge.GetRecordDetail(i));
                ctx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(charge.GetRecordWeight(i)));

                // The group object is rebuilt for each grouped record in the same way
                // GetItemLineData builds it: from the footer text, with index 0 and the record's
                // kind as tag.
                var itemGroupName = charge.GetRecordSuffix(i);
                if (StringHelper.IsNullOrEmpty(itemGroupName) == false)
                {
                    var lineItemGroup = new ELineItemGroups();
                    lineItemGroup.SetGroupIndex(0);
                    lineItemGroup.CreateGroup(charge.GetFooterText());
                    lineItemGroup.SetGroupTag(charge.GetRecordKind(i));

                    // A group row takes itemamount from the group alias rather than from the
                    // record status used for plain items.
                    ctx.SetOutput("itemamount#", lineItemGroup.GetGroupAlias());
                    if (one)
                    {
                        PushCCChargeOnly(ctx, charge);
                        ctx.SetOutput("rows@next", outCounter);
                        ctx.PushItem();
                    }
                    // Member values are set under the same item '#' names after the group's
                    // values, and are pushed as extra rows when one is true.
                    for (int j = 0; j < lineItemGroup.GetItemCount(); j++)
                    {
                        ctx.SetOutput("itemamount#", lineItemGroup.GetItemDescription(j));
                        ctx.SetOutput("itemname#", lineItemGroup.GetItemBarcode(j));
                        ctx.SetOutput("itemid#", lineItemGroup.GetItemSku(j));
                        ctx.SetOutput("itemlineid#", lineItemGroup.GetItemWeight(j));
                        ctx.SetOutput("itemgroup#", lineItemGroup.GetGroupValue());
                        ctx.SetOutput("itemgroupid#", lineItemGroup.GetGroupName());
                        ctx.SetOutput("itemdescription#", lineItemGroup.GetItemLabel(j));
                        ctx.SetOutput("itemquantity#", lineItemGroup.GetItemOption(j));
                        ctx.SetOutput("itemtaxcode#", lineItemGroup.GetItemStatus(j));
                        ctx.SetOutput("itemtaxcodeid#", lineItemGroup.GetItemLevel(j));
                        ctx.SetOutput("itemunitofmeasure#", lineItemGroup.GetItemOwner(j));
                        ctx.SetOutput("itemoverrideaccount#", lineItemGroup.GetItemFormat(j));
                        ctx.SetOutput("itemoverrideaccountid#", lineItemGroup.GetItemStyle(j));
                        ctx.SetOutput("itemcost#", lineItemGroup.GetItemAmount(j));
                        ctx.SetOutput("itemcustomer#", lineItemGroup.GetItemTag(j));
                        ctx.SetOutput("itemcustomerid#", lineItemGroup.GetItemNote(j));
                        ctx.SetOutput("itemclass#", lineItemGroup.GetItemCode(j));
                        ctx.SetOutput("itemclassid#", lineItemGroup.GetItemUnit(j));
                        ctx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(lineItemGroup.GetItemQuantity(j)));
                        if (one)
                        {
                            PushCCChargeOnly(ctx, charge);
                            ctx.SetOutput("rows@next", outCounter);
                            ctx.PushItem();
                        }
                    }
                }
                else
                {
                    // A plain item outputs its amount from the record status written by
                    // GetItemLineData.
                    ctx.SetOutput("itemamount#", charge.GetRecordStatus(i));
                    if (one)
                    {
                        PushCCChargeOnly(ctx, charge);
                        ctx.SetOutput("rows@next", outCounter);
                        ctx.PushItem();
                    }
                }
            }
        }

        /// <summary>
        /// Writes each expense item's values under the expense '#' names. With one true, each line
        /// is pushed as a separate row together with the header values; otherwise nothing is pushed
        /// here.
        /// </summary>
        private void PushExpenses(RSBContext ctx, ECCCharge charge, bool one, string outCounter)
        {
            for (int i = 0; i < charge.GetItemCount(); i++)
            {
                ctx.SetOutput("expensememo#", charge.GetItemLabel(i));
                ctx.SetOutput("expenseaccount#", charge.GetItemValue(i));
                ctx.SetOutput("expenseaccountid#", charge.GetItemName(i));
                ctx.SetOutput("expenseamount#", charge.GetItemType(i));
                ctx.SetOutput("expensebillablestatus#", BillableStatusMapper.FormatBillableStatus(charge.GetItemAmount(i)));
                ctx.SetOutput("expensecustomer#", charge.GetItemTag(i));
                ctx.SetOutput("expensecustomerid#", charge.GetItemCode(i));
                ctx.SetOutput("expenseclass#", charge.GetItemDescription(i));
                ctx.SetOutput("expenseclassid#", charge.GetItemCurrency(i));
                ctx.SetOutput("expensetaxcode#", charge.GetItemDate(i));
                ctx.SetOutput("expensetaxcodeid#", charge.GetItemUnit(i));
                ctx.SetOutput("expenselineid#", charge.GetItemNote(i));
                if (one)
                {
                    PushCCChargeOnly(ctx, charge);
                    ctx.SetOutput("rows@next", outCounter);
                    ctx.PushItem();
                }
            }
        }

        /// <summary>
        /// Appends the request text to the file named by logfile, and does nothing when that input
        /// is empty. The entry is a new line, a timestamp, a tab, the verbosity (2 when not given)
        /// and a tab. It continues with 'Update request:' or 'Add request:' and the charge's extra
        /// text for job types 1 and 0, or with the type name and ' request sent' for any other job
        /// type.
        /// </summary>
        protected internal void LogRequest(RSBContext ctx, ECCCharge eobj)
        {
            string LogFile = ctx.GetInput("logfile");
            if (StringHelper.IsNullOrEmpty(LogFile) == false)
            {
                string Verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(Verbosity))
                {
                    Verbosity = "2";
                }
                String timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                String msg = "\r\n" + timestamp + "\t" + Verbosity + "\t";
                if (GetJobType() == 1)
                {
                    msg = msg + "Update request:\r\n" + eobj.GetExtraText() + "\r\n";
                }
                else if (GetJobType() == 0)
                {
                    msg = msg + "Add request:\r\n" + eobj.GetExtraText() + "\r\n";
                }
                else
                {
                    msg = msg + StringHelper.GetTypeName(this) + " request sent\r\n";
                }
                StringHelper.LogToFile(ctx, msg, LogFile);
            }
        }

        /// <summary>
        /// Uses the same file and prefix format as LogRequest, followed by 'Response:' and the
        /// charge's trailer text. PushCCCharge calls this before it emits any row.
        /// </summary>
        protected internal void LogResponse(RSBContext ctx, ECCCharge eobj)
        {
            string LogFile = ctx.GetInput("logfile");
            if (StringHelper.IsNullOrEmpty(LogFile) == false)
            {
                string Verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(Verbosity))
                {
                    Verbosity = "2";
                }
                String timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                StringHelper.LogToFile(ctx, "\r\n" + timestamp + "\t" + Verbosity + "\tResponse:\r\n" + eobj.GetTrailerText() + "\r\n", LogFile);
            }
        }
    }
}
