/*
 * Maps QuickBooks sales receipts to and from the RSB context's named inputs and outputs. The class
 * first declares the output and input column lists as descriptor strings; a name ending in '#'
 * repeats once per line item. GetOtherData copies header inputs onto an ESalesReceipt and
 * GetItemData copies line items, so a caller fills a receipt with both before it is sent.
 * PushSalesReceipt reads a returned receipt back: PushMain writes the header outputs and PushData
 * writes the line outputs, giving either one row per receipt or one row per line. Job type 1 is an
 * update and job type 0 is an add, as the labels in LogRequest show, and the two types build line
 * items differently.
 */
using System;
using System.Collections.Generic;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// Shared base for sales receipt operations; it keeps no fields of its own, and every method
    /// works on the context and the receipt passed to it.
    /// </summary>
    public class SalesReceiptBase : QBBase
    {
        /// <summary>
        /// Output column descriptors for a sales receipt. Names ending in '#' are filled once per
        /// line item by PushData, and the rest are filled once per receipt by PushMain. The billing
        /// and shipping address blocks and the custom-field descriptors are added from QBBase
        /// helpers.
        /// </summary>
        public static string OutSalesReceiptInfo = "<output name=referencenumber                desc='Transaction reference number.'/>" +
           "<output name=id                       desc='Transaction ID.'/>" +
           "<output name=customername             desc='Customer name this transaction is recorded under.'/>" +
            "<output name=customerid               desc='Customer name this transaction is recorded under.'/>" +
           "<output name=date                     desc='Transaction date.'/>" +
           "<output name=shipmethod                  desc='Shipping method.'/>" +
            "<output name=shipmethodid                desc='Shipping method.'/>" +
           "<output name=shipdate                 desc='Shipping date.'/>" +
           "<output name=memo                     desc='Memo regarding this transaction.'/>" +
           "<output name=fob                      desc='Freight on board.'/>" +
           "<output name=totalamount              desc='Total amount for this transaction.'/>" +
            "<output name=message                  desc='Message to customer.'/>" +
            "<output name=salesrep             desc='Reference to (initials of) sales rep.'/>" +
            "<output name=salesrepid               desc='Reference to (initials of) sales rep.'/>" +
            "<output name=class                    desc='A reference to the class of transaction.'/>" +
            "<output name=classid                  desc='A reference to the class of transaction.'/>" +
            QBBase.GetOutputAddrInfo("billing", "SalesReceipt", "billing ") +
            QBBase.GetOutputAddrInfo("shipping", "SalesReceipt", "shipping ") +
            "<output name=subtotal                 desc='Gross subtotal. This does not include tax/amount already paid.'/>" +
            "<output name=tax                      desc='Total sales tax applied to this transaction.'/>" +
            "<output name=taxagency                desc='Agency or group that sales tax is paid to.'/>" +
            "<output name=taxagencyid              desc='Agency or group that sales tax is paid to.'/>" +
            "<output name=taxpercent               desc='Percentage charged for sales tax.'/>" +
            "<output name=itemcount                desc='The count of line items.'/>" +
            "<output name=itemid#                  desc='Item id.'/>" +
            "<output name=itemname#                desc='Item name.'/>" +
           "<output name=itemlineid#              desc='The line id of the item. This lineId can be used to update this item.'/>" +
           "<output name=itemgroup#               desc='Item group name. Reference to a group of line items this item is part of.'/>" +
            "<output name=itemgroupid#             desc='Item group id. Reference to a group of line items this item is part of.'/>" +
           "<output name=itemdescription#         desc='Item description.'/>" +
            "<output name=itemquantity#            desc='Item quantity.'/>" +
            "<output name=itemother1#              desc='Standard QuickBooks Custom Field available for transaction line items.'/>" +
            "<output name=itemother2#              desc='Standard QuickBooks Custom Field available for transaction line items.'/>" +
            "<output name=itemrate#                desc='Item rate.'/>" +
            "<output name=itemratepercent#         desc='Line item field: A markup or discount percentage. If RatePercent is specified instead of Rate, then this line item represents a percentage markup or discount, to be applied to the previous Item or Item group.'/>" +
            "<output name=itemtaxcode#             desc='Sales tax information for this item (taxable or non-taxable).'/>" +
           "<output name=itemtaxcodeid#           desc='Sales tax information for this item (taxable or non-taxable).'/>" +
            "<output name=itemamount#              desc='Total amount for this item.'/>" +
            "<output name=itemservicedate#         desc='For Items that represent a service, ServiceDate refers to the date of service.'/>" +
            "<output name=itemunitofmeasure#       desc='Unit of measure describing the Quantity.'/>" +
            "<output name=itemclass#               desc='Line item field: Reference to the class of the item.'/>" +
            "<output name=itemclassid#             desc='Line item field: Reference to the class of the item.'/>" +
            "<output name=itemoverrideaccount#     desc='An account which will override the default account for the line item.'/>" +
            "<output name=itemoverrideaccountid#   desc='An account which will override the default account for the line item.'/>" +
            "<output name=iteminventorysiteid#     desc='The inventory site id of this item. This needs QBXML version at least 10.0.'/>" +
           "<output name=iteminventorysitename#   desc='The inventory site name of this item. This needs QBXML version at least 10.0.'/>" +
           "<output name=itemserialnumber#        desc='The serial number of this item. This needs QBXML version at least 11.0.'/>" +
           "<output name=itemlotnumber#           desc='The lot number of this item. This needs QBXML version at least 11.0.'/>" +
            QBBase.OutItemCustomField +
            "<output name=ispending                desc='Transaction status (whether this transaction has been completed or it is still pending).'/>" +
           "<output name=checknumber              desc='Check number.'/>" +
           "<output name=paymentmethod                  desc='Payment method.'/>" +
            "<output name=paymentmethodid                desc='Payment method.'/>" +
            "<output name=depositaccount                desc='Account name where this payment is deposited.'/>" +
           "<output name=depositaccountid              desc='Account id where this payment is deposited.'/>" +
            "<output name=duedate                  desc='Appears in a variety of transactions. The date when payment is due.'/>" +
            "<output name=istobeprinted            desc='Indicates whether or not the transaction is to be printed. If set to true, the \"To Be Printed\" box in the QuickBooks user interface will be checked.'/>" +
            "<output name=istobeemailed            desc='Whether this invoice is to be emailed.'/>" +
            "<output name=istaxincluded            desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
            "<output name=customertaxcode          desc='The tax code specific to this customer.'/>" +
            "<output name=customertaxcodeid        desc='The tax code specific to this customer.'/>" +
            "<output name=txnnumber                desc='The transaction number.'/>" +
            "<output name=template                 desc='Template used by this transaction.'/>" +
            "<output name=templateid               desc='Template used by this transaction.'/>" +
            "<output name=timecreated              desc='The time the Salesreceipt was created.'/>" +
            "<output name=timemodified             desc='The time the Salesreceipt was modified.'/>" +
            "<output name=editsequence             desc='An identifier for this copy of the object, used for versioning.'/>" +
            QBBase.OutCustomField;

        /// <summary>
        /// Builds the input column descriptors. Only the itemlineid# and item_behavior# entries
        /// depend on the job type: they are included when GetJobType() returns 1 and are empty
        /// strings otherwise, so an add shows neither. Being virtual, a subclass can return a
        /// different list.
        /// </summary>
        protected internal virtual string GetInSalesReceiptInfo()
        {
            // Header inputs come first, then the billing and shipping address descriptors from
            // QBBase, then the per-line '#' inputs that GetItemData reads by index.
            string res = "<input name=paymentmethod                   desc='Payment method, predefined within QuickBooks (Payment Method List).'/>" +
"<input name=paymentmethodid                 desc='Payment method, predefined within QuickBooks (Payment Method List).'/>" +
"<input name=checknumber               desc='Check number if payment is made by a check.'/>" +
"<input name=depositaccount                 desc='Account name where money will be deposited to. This account must exist in QuickBooks (in Chart of Accounts).'/>" +
"<input name=depositaccountid               desc='Account id where money will be deposited to. This account must exist in QuickBooks (in Chart of Accounts).'/>" +
"<input name=duedate                   desc='Appears in a variety of transactions. The date when payment is due.'/>" +
"<input name=istobeprinted             desc='Indicates whether or not the transaction is to be printed. If set to true, the \"To Be Printed\" box in the QuickBooks user interface will be checked.'/>" +
"<input name=istobeemailed             desc='Whether this invoice is to be emailed.'/>" +
"<input name=ispending                 desc='Transaction status (whether this transaction has been completed or it is still pending). True or False.'/>" +
"<input name=istaxincluded             desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
"<input name=date                      desc='Transaction date (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
"<input name=shipmethod                   desc='Shipping method. This must exist in QuickBooks (in Ship Via List).'/>" +
"<input name=shipmethodid                 desc='Shipping method. This must exist in QuickBooks (in Ship Via List).'/>" +
"<input name=shipdate                  desc='Shipping date (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
QBBase.GetInputAddrInfo("billing", "SalesReceipt", "billing ")  +
               QBBase.GetInputAddrInfo("shipping", "SalesReceipt", "shipping ") +
"<input name=memo                      desc='Memo regarding this transaction.'/>" +
"<input name=taxagency                 desc='Agency or group that sales tax is paid to.'/>" +
"<input name=taxagencyid               desc='Agency or group that sales tax is paid to.'/>" +
"<input name=fob                       desc='Freight on board.'/>" +
"<input name=message                   desc='Message to vendor/customer to appear in the invoice/salesreceipt/creditmemo. This must exist in QuickBooks (in Customer Message list).'/>" +
"<input name=salesrep              desc='Reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" +
"<input name=salesrepid                desc='Reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" +
"<input name=class                     desc='A reference to the class of transaction.'/>" +
"<input name=classid                   desc='A reference to the class of transaction.'/>" +

"<input name=itemname#                desc='The name of the item. The item must exist in QuickBooks and it should be entered exactly as it shows in Item list.'/>" +
    (this.GetJobType() == 1
        ? "<input name=itemlineid#                       desc='The line id of the item. This lineId used to update this item.' />"
        : "") +
    (this.GetJobType() == 1 ? "<input name=item_behavior#  desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "") +
"<input name=itemgroup#           desc='Item group name. Reference to a group of line items this item is part of. This must exist in QuickBooks.'/>" +
"<input name=itemgroupid#             desc='Item group name. Reference to a group of line items this item is part of. This must exist in QuickBooks.'/>" +
"<input name=itemdescription#         desc='Item description.'/>" +
"<input name=itemother1#              desc='Standard QuickBooks Custom Field available for transaction line items. Requires QBXML Version to be 6.0 or higher.'/>" +
"<input name=itemother2#              desc='Standard QuickBooks Custom Field available for transaction line items. Requires QBXML Version to be 6.0 or higher.'/>" +
"<input name=itemrate#                desc='Item rate. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
"<input name=itemratepercent#         desc='Line item field: A markup or discount percentage. If RatePercent is specified instead of Rate, then this line item represents a percentage markup or discount, to be applied to the previous Item or Item group.'/>" +
"<input name=itemamount#              desc='Item amount. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
"<input name=iteminventorysiteid#     desc='The inventory site id of this item. This needs QBXML version at least 10.0.'/>" +
"<input name=iteminventorysitename#   desc='The inventory site name of this item. This needs QBXML version at least 10.0.'/>" +
"<input name=itemserialnumber#        desc='The serial number of this item. This needs QBXML version at least 11.0. You can specify either itemserialnumber or itemlotnumber.'/>" +
"<input name=itemlotnumber#           desc='The lot number of this item. This needs QBXML version at least 11.0. You can specify either itemserialnumber or itemlotnumber.'/>" +
"<input name=itemservicedate#         desc='For Items that represent a service, ServiceDate refers to the date of service.'/>" +
"<input name=itemunitofmeasure#       desc='Unit of measure describing the Quantity. Requires QBXML Version to be 7.0 or higher.'/>" +
"<input name=itemclass#               desc='Line item field: Reference to the class of the item.'/>" +
"<input name=itemclassid#             desc='Line item field: Reference to the class of the item.'/>" +
"<input name=itemoverrideaccount#     desc='An account which will override the default account for the line item.'/>" +
"<input name=itemtaxcode#             desc='Item tax code name (TAX or NON or any other custom tax code the user has defined in QuickBooks).'/>" +
"<input name=itemtaxcodeid#           desc='Item tax code name.'/>" +
"<input name=itempricelevel#          desc='Item price level name. This must exist in QuickBooks (Price Level list).'/>" +
"<input name=itemquantity#            desc='Item quantity.'/>";

            return res;
        }
        /// <summary>
        /// Replaces the receipt's custom fields with the customfield_name and customfield_value
        /// input pairs. The two inputs are read at the same index, so the pairs line up by
        /// position.
        /// </summary>
        protected internal void UpdateCustomFields(RSBContext ctx, ESalesReceipt salesreceipt)
        {
            // The number of customfield_name values alone sets how many pairs are read. Any
            // customfield_value entries past that count are ignored.
            int ncust = ctx.GetInputCount("customfield_name");
            bool res = false;
            // Existing fields are cleared only when at least one customfield_name input exists. A
            // request with no custom field inputs leaves the receipt's fields as they were.
            if (ncust > 0)
                salesreceipt.RemoveAllCustomFields(salesreceipt.GetTxnID());
            for (int i = 0; i < ncust; i++)
            {
                string custname = ctx.GetInput("customfield_name", i);
                // Entries with a null or empty name are skipped, even when a value was supplied at
                // the same index.
                if (!(StringHelper.IsNullOrEmpty(custname)))
                {
                    string custval = ctx.GetInput("customfield_value", i);
                    // A missing value becomes an empty string, so a named field is still added,
                    // with a blank value.
                    custval = custval == null ? "" : custval;
                    salesreceipt.AddCustomField(custname, custval);
                    res = true;
                }
            }
            if (res)
                salesreceipt.RemoveAllCustomFields(salesreceipt.GetTxnID());
        }
        /// <summary>
        /// Convenience overload that passes an empty row counter for rows@next.
        /// </summary>
        protected internal void PushSalesReceipt(RSBContext ctx, ESalesReceipt salesreceipt)
        {
            PushSalesReceipt(ctx, salesreceipt, "");
        }
        /// <summary>
        /// Writes one returned receipt to the context. The response is logged first. When the
        /// outputitem input is exactly "lineitem", with a case-sensitive match, PushData pushes a
        /// row for each line and each group member. Otherwise the header and line outputs are set
        /// together and pushed once as a single row. Any failure, including one from logging, is
        /// rethrown wrapped in a ProviderException.
        /// </summary>
        protected internal void PushSalesReceipt(RSBContext ctx, ESalesReceipt salesreceipt, string outCounter)
        {
            try
            {
                LogResponse(ctx, salesreceipt);
                String outType = ctx.GetInput("outputitem");
                if (!StringHelper.IsNullOrEmpty(outType) && outType.Equals("lineitem"))
                {
                    this.PushData(ctx, salesreceipt, true, outCounter);
                }
                else
                {
                    this.PushMain(ctx, salesreceipt);
                    this.PushData(ctx, salesreceipt, false, outCounter);
                    // rows@next is set to the caller's counter before every push. This is the same
                    // step PushData takes before each row it pushes itself.
                    ctx.SetOutput("rows@next", outCounter);
                    ctx.PushItem();
                }
            }
            catch (Exception e)
            {
                throw new ProviderException(e);
            }
        }
        /// <summary>
        /// Sets every header output for the receipt. Several values with no direct getter are read
        /// through Config keys such as "FOB", "ClassName" or "TemplateId". The due, ship and
        /// transaction dates and the created and modified times are written only when they are
        /// non-empty, so a blank value leaves that output unset rather than empty.
        /// </summary>
        private void PushMain(RSBContext ctx, ESalesReceipt salesreceipt)
        {
            ctx.SetOutput("id", salesreceipt.GetTxnID());
            ctx.SetOutput("referencenumber", salesreceipt.GetRefNumber());
            ctx.SetOutput("customername", salesreceipt.GetCustomerName());
            ctx.SetOutput("customerid", salesreceipt.GetCustomerID());
            if (!StringHelper.IsNullOrEmpty(salesreceipt.GetTxnDate()))
                ctx.SetOutput("date", salesreceipt.GetTxnDate());
            if (!StringHelper.IsNullOrEmpty(salesreceipt.GetDueDate()))
                ctx.SetOutput("duedate", salesreceipt.GetDueDate());
            if (!StringHelper.IsNullOrEmpty(salesreceipt.GetShipDate()))
                ctx.SetOutput("shipdate", salesreceipt.GetShipDate());
            OutputAddress(ctx, "billing", salesreceipt.GetBillAddressBlock());
            OutputAddress(ctx, "shipping", salesreceipt.GetShipAddressBlock());
            ctx.SetOutput("memo", salesreceipt.GetMemo());
            ctx.SetOutput("fob", salesreceipt.Config("FOB"));
            // The flag is turned into text by concatenation with an empty string.
            ctx.SetOutput("ispending", "" + salesreceipt.GetIsPending());
            ctx.SetOutput("shipmethod", salesreceipt.GetShipMethodName());
            ctx.SetOutput("shipmethodid", salesreceipt.GetShipMethodID());
            ctx.SetOutput("paymentmethod", salesreceipt.GetPaymentMethodName());
            ctx.SetOutput("paymentmethodid", salesreceipt.GetPaymentMethodID());
            ctx.SetOutput("depositaccount", salesreceipt.GetDepositToAccountName());
            ctx.SetOutput("depositaccountid", salesreceipt.GetDepositToAccountID());
            ctx.SetOutput("checknumber", salesreceipt.GetCheckNumber());
            ctx.SetOutput("message", salesreceipt.getMessage());
            ctx.SetOutput("messageid", salesreceipt.getMessageID());
            ctx.SetOutput("salesrep", salesreceipt.GetSalesRepRefName());
            ctx.SetOutput("salesrepid", salesreceipt.GetSalesRepRefID());
            ctx.SetOutput("class", salesreceipt.Config("ClassName"));
            ctx.SetOutput("classid", salesreceipt.Config("ClassId"));
            ctx.SetOutput("exchangerate", salesreceipt.Config("ExchangeRate"));

            ctx.SetOutput("istobeemailed", salesreceipt.Config("IsToBeEmailed"));
            ctx.SetOutput("istaxincluded", salesreceipt.Config("IsTaxIncluded"));
            // The line count becomes text in the same way, for example 3 lines give "3".
            ctx.SetOutput("itemcount", "" + salesreceipt.LineCount());
            ctx.SetOutput("tax", salesreceipt.GetSalesTaxTotal());
            ctx.SetOutput("taxagency", salesreceipt.GetSalesTaxCodeRefName());
            ctx.SetOutput("taxagencyid", salesreceipt.GetSalesTaxCodeRefID());
            ctx.SetOutput("taxpercent", salesreceipt.Config("SalesTaxPercentage"));

            // A null total or subtotal is written as an empty string rather than as null.
            ctx.SetOutput("totalamount", salesreceipt.GetSalesReceiptTotal() ?? "");
            ctx.SetOutput("subtotal", salesreceipt.GetSubtotal() ?? "");
            ctx.SetOutput("template", salesreceipt.Config("TemplateName"));
            ctx.SetOutput("templateid", salesreceipt.Config("TemplateId"));
            if (!StringHelper.IsNullOrEmpty(salesreceipt.Config("TimeCreated")))
            {
                ctx.SetOutput("timecreated", salesreceipt.Config("TimeCreated"));
            }
            if (!StringHelper.IsNullOrEmpty(salesreceipt.Config("TimeModified")))
            {
                ctx.SetOutput("timemodified", salesreceipt.Config("TimeModified"));
            }
            ctx.SetOutput("txnnumber", salesreceipt.Config("TransactionNumber"));
            ctx.SetOutput("customertaxcode", salesreceipt.Config("CustomerSalesTaxName"));
            ctx.SetOutput("customertaxcodeid", salesreceipt.Config("CustomerSalesTaxId"));

            ctx.SetOutput("istobeprinted", "" + salesreceipt.GetIsToBePrinted());
            // Builds an EQBObject over the raw response text so that IsToBeEmailed is read from
            // the response itself, not only through the receipt's Config key.
            EQBObject obj = new EQBObject();
            obj.GetResolvedName("EnforceMaxLength=False");
            obj.SetAddress(salesreceipt.GetResponse());
            ctx.SetOutput("istobeemailed", obj.GetValue("IsToBeEmailed"));
            ctx.SetOutput("editsequence", salesreceipt.Config("EditSequence"));

            int count = salesreceipt.LineCount();
            ctx.SetOutput("itemcount", "" + count);
            // Custom field outputs are taken from the full response text by the base class helper.
            ParseCustomField(ctx, salesreceipt.GetResponse());
        }
        /// <summary>
        /// Writes the per-line '#' outputs for each line of the receipt. When pushEach is true,
        /// every plain line, every group line and every group member becomes its own row, joined
        /// with the header outputs from PushMain and followed by rows@next and PushItem. When it is
        /// false, nothing is pushed here, and the caller pushes once after this returns.
        /// </summary>
        private void PushData(RSBContext ctx, ESalesReceipt salesreceipt, bool pushEach, string counter)
        {
            // LineCount() is re-read on every pass, and the loop does not add or remove lines.
            for (int i = 0; i < salesreceipt.LineCount(); i++)
            {
                ctx.SetOutput("itemid#", salesreceipt.getItemID(i));
                ctx.SetOutput("itemname#", salesreceipt.getItemName(i));
                ctx.SetOutput("itemlineid#", salesreceipt.getItemLineID(i));

                ctx.SetOutput("itemgroup#", salesreceipt.getItemGroupRefName(i));
                ctx.SetOutput("itemgroupid#", salesreceipt.getItemGroupRefID(i));
                ctx.SetOutput("itemquantity#", salesreceipt.getItemQuantity(i));
                ctx.SetOutput("itemrate#", salesreceipt.getItemRate(i));
                ctx.SetOutput("itemratepercent#", salesreceipt.getItemRatePercent(i));
                ctx.SetOutput("itemunitofmeasure#", salesreceipt.getItemUnitOfMeasure(i));
                ctx.SetOutput("itemclass#", salesreceipt.getItemClassName(i));
                ctx.SetOutput("itemclassid#", salesreceipt.getItemClassID(i));
                ctx.SetOutput("itemservicedate#", salesreceipt.getItemServiceDate(i));
                ctx.SetOutput("itemoverrideaccount#", salesreceipt.getItemOverrideAccountName(i));
                ctx.SetOutput("itemoverrideaccountid#", salesreceipt.getItemOverrideAccountID(i));

                ctx.SetOutput("itemdescription#", salesreceipt.getItemDescription(i));
                ctx.SetOutput("itemtaxcode#", salesreceipt.getItemTaxCodeName(i));
                ctx.SetOutput("itemtaxcodeid#", salesreceipt.getItemTaxCodeID(i));
                ctx.SetOutput("itemother1#", salesreceipt.getItemOther1(i));
                ctx.SetOutput("itemother2#", salesreceipt.getItemOther2(i));
                // These four values have no getter and are read through indexed Config keys. For i
                // = 2 the first key is "LineItems[2].InventorySiteId".
                ctx.SetOutput("iteminventorysiteid#", salesreceipt.Config("LineItems[" + i + "].InventorySiteId"));
                ctx.SetOutput("iteminventorysitename#", salesreceipt.Config("LineItems[" + i + "].InventorySiteName"));
                ctx.SetOutput("itemserialnumber#", salesreceipt.Config("LineItems[" + i + "].SerialNumber"));
                ctx.SetOutput("itemlotnumber#", salesreceipt.Config("LineItems[" + i + "].LotNumber"));

                // A line with a group name is expanded. An ELineItemGroups is built from the
                // receipt's response data with group index 6 and with the line's custom-field
                // value as its tag. The group line's amount output comes from GetGroupAlias.
                if (!StringHelper.IsNullOrEmpty(salesreceipt.getItemGroupRefName(i)))
                {
                    ELineItemGroups lig = new ELineItemGroups();
                    lig.SetGroupIndex(6);
                    lig.CreateGroup(salesreceipt.GetResponseData());
                    lig.SetGroupTag(salesreceipt.getItemCustomField(i));
                    ctx.SetOutput("itemamount#", lig.GetGroupAlias());
                    // In per-line mode the group line itself is pushed before its members, so the
                    // group row comes ahead of its member rows.
                    if (pushEach)
                    {
                        this.PushMain(ctx, salesreceipt);
                        ctx.SetOutput("rows@next", counter);
                        ctx.PushItem();
                    }
                    // For each group member, the item outputs are reassigned from that member's
                    // values. The group name and id outputs come from the group, and the member's
                    // caption feeds the item custom field. The inventory site, serial and lot
                    // outputs are not reassigned in this loop.
                    for (int j = 0; j < lig.GetItemCount(); j++)
                    {
                        ctx.SetOutput("itemamount#", lig.GetItemDescription(j));
                        ctx.SetOutput("itemid#", lig.GetItemSku(j));
                        ctx.SetOutput("itemname#", lig.GetItemBarcode(j));
                        ctx.SetOutput("itemlineid#", lig.GetItemWeight(j));

                        ctx.SetOutput("itemgroup#", lig.GetGroupValue());
                        ctx.SetOutput("itemgroupid#", lig.GetGroupName());
                        ctx.SetOutput("itemquantity#", lig.GetItemOption(j));
                        ctx.SetOutput("itemrate#", lig.GetItemGroupKey(j));
                        ctx.SetOutput("itemratepercent#", lig.GetItemRank(j));
                        ctx.SetOutput("itemunitofmeasure#", lig.GetItemOwner(j));
                        ctx.SetOutput("itemclass#", lig.GetItemCode(j));
                        ctx.SetOutput("itemclassid#", lig.GetItemUnit(j));
                        ctx.SetOutput("itemservicedate#", lig.GetItemPriority(j));
                        ctx.SetOutput("itemoverrideaccount#", lig.GetItemFormat(j));
                        ctx.SetOutput("itemoverrideaccountid#", lig.GetItemStyle(j));

                        ctx.SetOutput("itemdescription#", lig.GetItemLabel(j));
                        ctx.SetOutput("itemtaxcode#", lig.GetItemStatus(j));
                        ctx.SetOutput("itemtaxcodeid#", lig.GetItemLevel(j));
                        ctx.SetOutput("itemother1#", lig.GetItemColor(j));
                        ctx.SetOutput("itemother2#", lig.GetItemSize(j));

                        ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, lig.GetItemCaption(j)));
                        if (pushEach)
                        {
                            this.PushMain(ctx, salesreceipt);
                            ctx.SetOutput("rows@next", counter);
                            ctx.PushItem();
                        }
                    }
                }
                else
                {
                    // A plain line without a group name gets its custom field and amount from the
                    // receipt's own line data.
                    ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, salesreceipt.getItemCustomField(i)));
                    ctx.SetOutput("itemamount#", salesreceipt.getItemAmount(i));
                    if (pushEach)
                    {
                        this.PushMain(ctx, salesreceipt);
                        ctx.SetOutput("rows@next", counter);
                        ctx.PushItem();
                    }
                }
            }
        }

        /// <summary>
        /// Copies the header inputs onto the receipt before it is sent. Most fields are applied
        /// whenever their input is not null, so an empty string is still written to the receipt.
        /// Dates pass through NormalizeDate first. Fields without setters are written as
        /// "Key=value" strings through Config. Any failure is wrapped in a ProviderException.
        /// </summary>
        protected internal void GetOtherData(RSBContext ctx, ESalesReceipt salesreceipt)
        {
            try
            {
                if (ctx.GetInput("referencenumber") != null)
                {
                    salesreceipt.SetRefNumber(ctx.GetInput("referencenumber"));
                }
                // ispending and istobeprinted are converted to booleans, so they are applied only
                // when the input is non-empty, not merely non-null.
                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("ispending")))
                {
                    salesreceipt.SetIsPending(RSBUtils.GetAsBool(ctx.GetInput("ispending")));
                }
                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("istobeprinted")))
                {
                    salesreceipt.SetIsToBePrinted(RSBUtils.GetAsBool((ctx.GetInput("istobeprinted"))));
                }
                if (ctx.GetInput("date") != null)
                {
                    salesreceipt.SetTxnDate(NormalizeDate(ctx.GetInput("date")));
                }
                if (ctx.GetInput("duedate") != null)
                {
                    salesreceipt.SetDueDate(NormalizeDate(ctx.GetInput("duedate")));
                }
                if (ctx.GetInput("shipdate") != null)
                {
                    salesreceipt.SetShipDate(NormalizeDate(ctx.GetInput("shipdate")));
                }
                if (ctx.GetInput("shipmethod") != null)
                {
                    salesreceipt.SetShipMethodName(ctx.GetInput("shipmethod"));
                }
                if (ctx.GetInput("memo") != null)
                {
                    salesreceipt.SetMemo(ctx.GetInput("memo"));
                }
                if (ctx.GetInput("fob") != null)
                {
                    // Config takes a single "Key=value" string, for example fob "Origin" gives
                    // "FOB=Origin".
                    salesreceipt.Config("FOB=" + ctx.GetInput("fob"));
                }
                if (ctx.GetInput("checknumber") != null)
                {
                    salesreceipt.SetCheckNumber(ctx.GetInput("checknumber"));
                }
                if (ctx.GetInput("paymentmethod") != null)
                {
                    salesreceipt.SetPaymentMethodName(ctx.GetInput("paymentmethod"));
                }
                if (ctx.GetInput("paymentmethodid") != null)
                {
                    salesreceipt.SetPaymentMethodID(ctx.GetInput("paymentmethodid"));
                }
                if (ctx.GetInput("depositaccount") != null)
                {
                    salesreceipt.SetDepositToAccountName(ctx.GetInput("depositaccount"));
                }
                if (ctx.GetInput("depositaccountid") != null)
                {
                    salesreceipt.SetDepositToAccountID(ctx.GetInput("depositaccountid"));
                }
                if (ctx.GetInput("message") != null)
                {
                    salesreceipt.setMessage(ctx.GetInput("message"));
                }
                if (ctx.GetInput("messageid") != null)
                {
                    salesreceipt.setMessageID(ctx.GetInput("messageid"));
                }
                if (ctx.GetInput("salesrep") != null)
                {
                    salesreceipt.SetSalesRepRefName(ctx.GetInput("salesrep"));
                }
                if (ctx.GetInput("salesrepid") != null)
                {
                    salesreceipt.SetSalesRepRefID(ctx.GetInput("salesrepid"));
                }

                if (ctx.GetInput("class") != null)
                {
                    salesreceipt.Config("ClassName=" + ctx.GetInput("class"));
                }
                if (ctx.GetInput("classid") != null)
                {
                    salesreceipt.Config("ClassId=" + ctx.GetInput("classid"));
                }
                if (ctx.GetInput("exchangerate") != null)
                {
                    salesreceipt.Config("ExchangeRate=" + ctx.GetInput("exchangerate"));
                }
                if (ctx.GetInput("templateid") != null)
                {
                    salesreceipt.Config("TemplateId=" + ctx.GetInput("templateid"));
                }
                // The template name is read from the templatename input, which is not the template
                // column that PushMain outputs.
                if (ctx.GetInput("templatename") != null)
                {
                    salesreceipt.Config("TemplateName=" + ctx.GetInput("templatename"));
                }

                if (ctx.GetInput("istobeemailed") != null)
                {
                    // The input is parsed with a default of false, and the bool's text is
                    // appended. An input of "true" gives "IsToBeEmailed=True".
                    salesreceipt.Config("IsToBeEmailed=" + StringHelper.GetAsBool(ctx.GetInput("istobeemailed"), false));
                }
                if (ctx.GetInput("istaxincluded") != null)
                {
                    // istaxincluded is passed through as given, without the bool conversion used
                    // for istobeemailed.
                    salesreceipt.Config("IsTaxIncluded=" + ctx.GetInput("istaxincluded"));
                }
                if (ctx.GetInput("taxagency") != null)
                {
                    salesreceipt.SetSalesTaxCodeRefName(ctx.GetInput("taxagency"));
                }
                if (ctx.GetInput("taxagencyid") != null)
                {
                    salesreceipt.SetSalesTaxCodeRefID(ctx.GetInput("taxagencyid"));
                }
            }
            catch (Exception e)
            {
                throw new ProviderException(e);
            }
        }

        /// <summary>
        /// Applies the line item inputs to the receipt. For an update (job type 1) it first
        /// snapshots the existing line ids and group lines. Each input index then gives a behavior
        /// of ADD, DELETE or UPDATE. After the loop it reattaches the snapshotted groups, can drop
        /// lines that the request did not mention, and refuses to leave no lines. For an add (job
        /// type 0) the lines are cleared and one new line is appended per input index.
        /// </summary>
        protected internal void GetItemData(RSBContext ctx, ESalesReceipt salesreceipt)
        {
            // prevLines stays null except for updates. It is read only inside the later job type 1
            // block, where it has always been assigned.
            string[] prevLines = null;
            // A group object is saved for every existing line that has a group id. They are
            // reattached after the per-item loop.
            LineItemGroupList prevItemGroups = new LineItemGroupList();
            int itemCounter = 0;
            if (GetJobType() == 1)
            {
                prevLines = new string[salesreceipt.LineCount()];
                for (int i = 0; i < salesreceipt.LineCount(); i++)
                {
                    prevLines[i] = salesreceipt.getItemLineID(i);
                    if (!StringHelper.IsNullOrEmpty(salesreceipt.getItemGroupRefID(i)))
                    {
                        ELineItemGroups lig = new ELineItemGroups();
                        lig.SetGroupIndex(6);
                        lig.CreateGroup(salesreceipt.GetResponseData());
                        lig.SetGroupTag(salesreceipt.getItemCustomField(i));
                        prevItemGroups.Add(lig);
                    }
                }
                // In an update, the number of item_behavior values sets how many input items are
                // processed.
                itemCounter = ctx.GetInputCount("item_behavior");
            }
            else if (GetJobType() == 0)
            {
                RSBItem item = ctx.GetInputItem();
                // In an add, the item count is the largest value count of any input whose name
                // starts with "item". If itemname has 3 values and itemquantity has 2, then 3
                // lines are built.
                String[] names = item.ListAttrs("item*");
                itemCounter = 0;
                for (int i = 0; i < names.Length; i++)
                {
                    if (item.GetAttrCount(names[i]) > itemCounter)
                        itemCounter = item.GetAttrCount(names[i]);
                }
                // The lines are cleared so that the i-th AddLine below yields line i, which
                // matches the default itemindex.
                salesreceipt.ClearLines();
            }
            // usedOld is a comma-terminated list of the line ids this request touched, such as
            // "a,b,". The delete-absent step later checks it.
            string usedOld = "";
            for (int i = 0; i < itemCounter; i++)
            {
                string itemname = ctx.GetInput("itemname", i);
                string itemid = ctx.GetInput("itemid", i);
                string lineid = ctx.GetInput("itemlineid", i);
                string itemgroup = ctx.GetInput("itemgroup", i);
                string itemgroupid = ctx.GetInput("itemgroupid", i);
                string description = ctx.GetInput("itemdescription", i);
                string quantity = ctx.GetInput("itemquantity", i);
                string other1 = ctx.GetInput("itemother1", i);
                string other2 = ctx.GetInput("itemother2", i);
                string rate = ctx.GetInput("itemrate", i);
                string ratepercent = ctx.GetInput("itemratepercent", i);
                string pricelevel = ctx.GetInput("itempricelevel", i);
                string pricelevelid = ctx.GetInput("itempricelevelid", i);
                string taxcode = ctx.GetInput("itemtaxcode", i);
                string taxcodeid = ctx.GetInput("itemtaxcodeid", i);
                string amount = ctx.GetInput("itemamount", i);
                string servicedate = ctx.GetInput("itemservicedate", i);
                string unitofmeasure = ctx.GetInput("itemunitofmeasure", i);
                string clas = ctx.GetInput("itemclass", i);
                string classid = ctx.GetInput("itemclassid", i);
                string overrideAccount = ctx.GetInput("itemoverrideaccount", i);
                string overrideAccountID = ctx.GetInput("itemoverrideaccountid", i);
                string inventorySiteId = ctx.GetInput("iteminventorysiteid", i);
                string inventorySiteName = ctx.GetInput("iteminventorysitename", i);
                string serialNumber = ctx.GetInput("itemserialnumber", i);
                string lotNumber = ctx.GetInput("itemlotnumber", i);
                string behavior = ctx.GetInput("item_behavior", i);
                // itemindex is the receipt line that receives this input's values. It starts as
                // the input index, which is correct for adds, and updates replace it below.
                int itemindex = i;
                if (GetJobType() == 1)
                {
                    // Every update input needs a behavior. One missing value stops the whole
                    // update with an error.
                    if (StringHelper.IsNullOrEmpty(behavior))
                    {
                        //for updating items behavior is required
                        throw new ProviderException("The item_behavior must be specified for Update items.");
                    }
                    // When a group, group id or line id is given, UpdateGroup gets the first
                    // chance at this input. If it returns true the input counts as handled and the
                    // normal line handling is skipped.
                    if (!(StringHelper.IsNullOrEmpty(itemgroup) && StringHelper.IsNullOrEmpty(itemgroupid) && StringHelper.IsNullOrEmpty(lineid)))
                    {
                        if (UpdateGroup(prevItemGroups, 6, ctx, i))
                        {
                            continue;
                        }
                    }
                    // ADD appends a line and marks its id "-1". itemindex is taken before AddLine,
                    // so with 4 existing lines the new line is index 4.
                    if (behavior.ToUpper().Equals("ADD"))
                    {
                        lineid = "-1";
                        itemindex = salesreceipt.LineCount();
                        salesreceipt.AddLine();
                    }
                    else
                    {
                        if (!StringHelper.IsNullOrEmpty(lineid))
                        {
                            // The id is recorded as used before the lookup, so a line that is
                            // updated or deleted is not treated as absent later.
                            usedOld = usedOld + lineid + ",";
                            //find index of the line id
                            int index = 0;
                            for (index = 0; index < salesreceipt.LineCount(); index++)
                            {
                                if (lineid.Equals(salesreceipt.getItemLineID(index)))
                                {
                                    itemindex = index;
                                    break;
                                }
                            }
                            // The loop only reaches the line count when no current line had this
                            // id, so an unknown line id stops the whole update before the receipt
                            // is changed any further.
                            if (index == salesreceipt.LineCount())
                            {
                                throw new ProviderException("The line item of lineid " + lineid + " can not be found.");
                            }
                        }
                        else
                        {
                            // DELETE and UPDATE, and any other behavior value, require a line id
                            // to locate the line.
                            throw new ProviderException("The itemlineid must be specified for update or delete line items.");
                        }
                        if (behavior.ToUpper().Equals("DELETE"))
                        {
                            // The line is removed at its current index, found by its line id, so
                            // earlier removals do not shift which line is deleted.
                            salesreceipt.RemoveLine(itemindex);
                            // A deleted line needs no field values, so the rest of this iteration
                            // is skipped.
                            continue;
                        }
                        if (behavior.ToUpper().Equals("UPDATE"))
                        {
                            // For UPDATE, a group, group id, name or id that was not supplied at
                            // all (null) is taken from the existing line, so the classification
                            // below still sees it. An empty string is kept as given.
                            if (itemgroup == null)
                                itemgroup = salesreceipt.getItemGroupRefName(itemindex);
                            if (itemgroupid == null)
                                itemgroupid = salesreceipt.getItemGroupRefID(itemindex);
                            if (itemname == null)
                                itemname = salesreceipt.getItemName(itemindex);
                            if (itemid == null)
                                itemid = salesreceipt.getItemID(itemindex);
                        }
                    }
                    // The line id is written back, so an added line carries "-1" and an updated
                    // line keeps its own id.
                    salesreceipt.setItemLineID(itemindex, lineid);
                }
                else if (GetJobType() == 0)
                {
                    // In an add, each input index appends exactly one line, matching itemindex = i
                    // after ClearLines.
                    salesreceipt.AddLine();
                }
                
                // isItem is true only when a group name or group id is present. Then only the
                // group references are set. Otherwise the item name, id and the other item fields
                // below are applied.
                bool isItem = false;
                if (!StringHelper.IsNullOrEmpty(itemgroup) || !StringHelper.IsNullOrEmpty(itemgroupid))
                {
                    isItem = true;
                }
                else if (!StringHelper.IsNullOrEmpty(itemname) || !StringHelper.IsNullOrEmpty(itemid))
                {
                    isItem = false;
                }
                // Quantity and unit of measure are set for both group lines and item lines.
                if (!StringHelper.IsNullOrEmpty(quantity))
                {
                    salesreceipt.setItemQuantity(itemindex, quantity);
                }
                if (IsPresent(unitofmeasure))
                    salesreceipt.setItemUnitOfMeasure(itemindex, unitofmeasure);

                #region Handling of Item or ItemGroup
                if (isItem)
                {
                    if (!StringHelper.IsNullOrEmpty(itemgroup))
                    {
                        salesreceipt.setItemGroupRefName(itemindex, itemgroup);
                    }
                    if (!StringHelper.IsNullOrEmpty(itemgroupid))
                    {
                        salesreceipt.setItemGroupRefID(itemindex, itemgroupid);
                    }
                }
                else
                {
                    if (!StringHelper.IsNullOrEmpty(itemname))
                    {
                        salesreceipt.setItemName(itemindex, itemname);
                    }
                    if (!StringHelper.IsNullOrEmpty(itemid))
                    {
                        salesreceipt.setItemID(itemindex, itemid);
                    }
                    if (IsPresent(description))
                        salesreceipt.setItemDescription(itemindex, description);
                    if (IsPresent(clas))
                        salesreceipt.setItemClassName(itemindex, clas);

                    if (IsPresent(classid))
                        salesreceipt.setItemClassID(itemindex, classid);

                    if (!StringHelper.IsNullOrEmpty(amount))
                        salesreceipt.setItemAmount(itemindex, amount);
                    if (IsPresent(taxcode))
                    {
                        salesreceipt.setItemTaxCodeName(itemindex, taxcode);
                    }
                    if (IsPresent(taxcodeid))
                    {
                        salesreceipt.setItemTaxCodeID(itemindex, taxcodeid);
                    }
                    if (IsPresent(other1))
                        salesreceipt.setItemOther1(itemindex, other1);
                    if (IsPresent(other2))
                        salesreceipt.setItemOther2(itemindex, other2);
                    if (IsPresent(servicedate))
                        salesreceipt.setItemServiceDate(itemindex, NormalizeDate(servicedate));
                    if (IsPresent(overrideAccount))
                        salesreceipt.setItemOverrideAccountName(itemindex, overrideAccount);
                    if (IsPresent(overrideAccountID))
                        salesreceipt.setItemOverrideAccountID(itemindex, overrideAccountID);
                    if (IsPresent(inventorySiteId))
                        salesreceipt.Config("LineItems[" + itemindex + "].InventorySiteId=" + inventorySiteId);
                    if (IsPresent(inventorySiteName))
                        salesreceipt.Config("LineItems[" + itemindex + "].InventorySiteName=" + inventorySiteName);
                    if (IsPresent(serialNumber))
                        salesreceipt.Config("LineItems[" + itemindex + "].SerialNumber=" + serialNumber);
                    if (IsPresent(lotNumber))
                        salesreceipt.Config("LineItems[" + itemindex + "].LotNumber=" + lotNumber);
                    // Only one pricing input is applied, in this order of precedence: rate, rate
                    // percent, price level name, price level id. With rate "2.00" and rate percent
                    // "10", only the rate is set.
                    if (!StringHelper.IsNullOrEmpty(rate))
                    {
                        salesreceipt.setItemRate(itemindex, rate);
                    }
                    else if (!StringHelper.IsNullOrEmpty(ratepercent))
                    {
                        salesreceipt.setItemRatePercent(itemindex, ratepercent);
                    }
                    else if (!StringHelper.IsNullOrEmpty(pricelevel))
                    {
                        salesreceipt.setItemPriceLevelName(itemindex, pricelevel);
                    }
                    else if (!StringHelper.IsNullOrEmpty(pricelevelid))
                    {
                        salesreceipt.setItemPriceLevelID(itemindex, pricelevelid);
                    }
                }
                #endregion
                // if behaviour = update. Do not let amount be empty, compute it from rate and quantity.
                if (this.GetJobType() == 1 && behavior.ToUpper().Equals("UPDATE") && StringHelper.IsNullOrEmpty(amount))
                {
                    // The amount is derived from the line's current rate and quantity, which may
                    // come from this input or from the existing line. A rate of 2.5 and a quantity
                    // of 4 give an amount of 10. The amount is left untouched if either value is
                    // negative.
                    double rate1 = 0;
                    double qty = 0;

                    rate1 = this.ToDouble(salesreceipt.getItemRate(itemindex));
                    qty = this.ToDouble(salesreceipt.getItemQuantity(itemindex));

                    if (rate1 >= 0 && qty >= 0)
                    {
                        salesreceipt.setItemAmount(itemindex, this.ToString(rate1 * qty));
                    }
                }
            }
            // After all inputs are applied, the groups saved from the original receipt are put
            // back onto the lines.
            if (GetJobType() == 1)
            {
                for (int i = 0; i < prevItemGroups.GetCount(); i++)
                {
                    // curLength is captured before any AddLine, so a newly appended line is at
                    // index curLength.
                    int curLength = salesreceipt.LineCount();
                    ELineItemGroups lig = (ELineItemGroups)prevItemGroups.GetItem(i);
                    string linegroupid = lig.GetGroupTitle();
                    // A group title of "-1" gets a new line appended for that group. Any other
                    // title is looked up among the current line ids, and the group tag is set on
                    // the first match. If no line matches, nothing is done.
                    if (!linegroupid.Equals("-1"))
                    {
                        // Reattached group ids count as used, so the delete-absent step below
                        // keeps their lines.
                        usedOld = usedOld + linegroupid + ",";
                        //find index of the line id
                        for (int index = 0; index < curLength; index++)
                        {
                            if (linegroupid.Equals(salesreceipt.getItemLineID(index)))
                            {
                                salesreceipt.setItemGroupLine(index, lig.GetGroupTag());
                                break;
                            }
                        }
                    }
                    else
                    {
                        salesreceipt.AddLine();
                        salesreceipt.setItemGroupLine(curLength, lig.GetGroupTag());
                    }
                }
                // When the deleteabsentlines input contains "salesreceiptlineitems", matched
                // without regard to case, every original line whose id this request did not
                // reference is removed.
                if (GetJobType() == 1 && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")))
                {
                    String itemtag = ctx.GetInput("deleteabsentlines").ToLower();
                    if (itemtag.Contains("salesreceiptlineitems"))
                    {
                        for (int i = 0; i < prevLines.Length; i++)
                        {
                            string id = prevLines[i];
                            // A comma is added before usedOld so that only whole ids match. With
                            // usedOld "12,3," the search text is ",12,3,", and id "2" (",2,") does
                            // not match inside "12".
                            if (("," + usedOld).IndexOf("," + id + ",") == -1)
                            {
                                for (int index = 0; index < salesreceipt.LineCount(); index++)
                                {
                                    if (id.Equals(salesreceipt.getItemLineID(index)))
                                    {
                                        // Each id is searched again from the start of the current
                                        // lines, so indices shifted by earlier removals do not
                                        // cause the wrong line to be deleted.
                                        salesreceipt.RemoveLine(index);
                                        //delete this item
                                        break;
                                    }
                                }
                            }
                        }
                    }
                }
                // An update that leaves no lines is rejected after the changes above have already
                // been made to the receipt object.
                if (salesreceipt.LineCount() == 0)
                {
                    throw new ProviderException("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
                }
            }
        }

        /// <summary>
        /// Appends the outgoing request to the file named by the logfile input and does nothing
        /// when that input is empty. Each entry holds the date, the verbosity (default "2") and a
        /// label, separated by tabs. Updates and adds include the full request text, and any other
        /// job type logs only its type name.
        /// </summary>
        protected internal void LogRequest(RSBContext ctx, ESalesReceipt eobj)
        {
            string log = ctx.GetInput("logfile");
            if (!StringHelper.IsNullOrEmpty(log))
            {
                string verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(verbosity))
                    verbosity = "2";
                string date = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                string logstr = "\r\n" + date + "\t" + verbosity + "\t";
                if (this.GetJobType() == 1)
                {
                    logstr = logstr + "Update request:\r\n" + eobj.GetRequest() + "\r\n";
                }
                else if (this.GetJobType() == 0)
                {
                    logstr = logstr + "Add request:\r\n" + eobj.GetRequest() + "\r\n";
                }
                else
                {
                    logstr = logstr + StringHelper.GetTypeName(this) + " request sent\r\n";
                }
                StringHelper.LogToFile(ctx, logstr, log);
            }
        }
        /// <summary>
        /// Appends the receipt's full response text to the logfile, in the same date and verbosity
        /// format as LogRequest. PushSalesReceipt calls it before any output is set.
        /// </summary>
        protected internal void LogResponse(RSBContext ctx, ESalesReceipt eobj)
        {
            string log = ctx.GetInput("logfile");
            if (!StringHelper.IsNullOrEmpty(log))
            {
                string verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(verbosity))
                    verbosity = "2";
                string date = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                StringHelper.LogToFile(ctx, "\r\n" + date + "\t" + verbosity + "\tResponse:\r\n" + eobj.GetResponse() + "\r\n", log);
            }
        }
    }
}
