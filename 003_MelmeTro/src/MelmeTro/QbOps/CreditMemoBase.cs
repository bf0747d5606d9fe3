using System;
using QbXml.Transactions;
using nsoftware.InQB;
namespace MelmeTro.QbOps
{
public class CreditMemoBase : QBBase
{
	public static string OutCreditMemoInfo;

    /// <summary>
    /// Built once per type. A "#" suffix marks a field that repeats per line item or per linked
    /// transaction. Only the fields the ECreditMemo component gives access to are listed.
    /// </summary>
    static CreditMemoBase()
    {
        OutCreditMemoInfo =
            "<output name=id                       desc='The unique identifier for the credit memo.'/>" +
            "<output name=referencenumber          desc='The transaction reference number.'/>" +
            "<output name=customername             desc='The name of the customer on the credit memo.'/>" +
            "<output name=customerid               desc='The id of the customer on the credit memo.'/>" +
            "<output name=account                  desc='A reference to the Accounts Receivable account of this transaction.'/>" +
            "<output name=accountid                desc='A reference to the Accounts Receivable account of this transaction.'/>" +
            "<output name=date                     desc='The date of the transaction.'/>" +
            "<output name=shipdate                 desc='The shipping date associated with the credit memo.'/>" +
            "<output name=shipmethodid             desc='The shipping method associated with the credit memo.'/>" +
            "<output name=ponumber                 desc='The purchase order number.'/>" +
            "<output name=terms                    desc='The payment terms.'/>" +
            "<output name=termsid                  desc='The payment terms.'/>" +
            "<output name=memo                     desc='A memo regarding this transaction.'/>" +
            "<output name=message                  desc='A message to the customer to appear on the credit memo.'/>" +
            "<output name=messageid                desc='A message to the customer to appear on the credit memo.'/>" +
            "<output name=salesrep                 desc='A reference to (initials of) sales rep.'/>" +
            "<output name=salesrepid               desc='A reference to (initials of) sales rep.'/>" +
            "<output name=taxitemid                desc='The sales tax item of this transaction.'/>" +
            "<output name=tax                      desc='The total sales tax applied to this transaction.'/>" +
            "<output name=amount                   desc='The total amount of this credit memo.'/>" +
            "<output name=ispending                desc='The transaction status (whether this transaction has been completed or it is still pending).'/>" +
            "<output name=istobeprinted            desc='Whether this credit memo is to be printed.'/>" +
            "<output name=itemcount                desc='The count of line items.'/>" +
            "<output name=itemid#                  desc='The item identifier.'/>" +
            "<output name=itemname#                desc='The item name.'/>" +
            "<output name=itemgroup#               desc='Item group name. Reference to a group of line items this item is part of.'/>" +
            "<output name=itemgroupid#             desc='Item group id. Reference to a group of line items this item is part of.'/>" +
            "<output name=itemdescription#         desc='A description of the item.'/>" +
            "<output name=itemquantity#            desc='The quantity of the Item or ItemGroup specified in this line.'/>" +
            "<output name=itemunitofmeasure#       desc='Unit of measure describing the Quantity.'/>" +
            "<output name=itemrate#                desc='The unit rate charged for this item.'/>" +
            "<output name=itemratepercent#         desc='A markup or discount percentage.'/>" +
            "<output name=itemamount#              desc='Total amount for this item.'/>" +
            "<output name=itemclass#               desc='Reference to the class of the item.'/>" +
            "<output name=itemclassid#             desc='Reference to the class of the item.'/>" +
            "<output name=itemtaxcode#             desc='Sales tax information for this item (taxable or non-taxable).'/>" +
            "<output name=itemtaxcodeid#           desc='Sales tax information for this item (taxable or non-taxable).'/>" +
            "<output name=itemoverrideaccount#     desc='An account which will override the default account for the line item.'/>" +
            "<output name=itemoverrideaccountid#   desc='An account which will override the default account for the line item.'/>" +
            "<output name=itemservicedate#         desc='For Items that represent a service, ServiceDate refers to the date of service.'/>" +
            "<output name=itemother1#              desc='The Other1 field of this lineitem. QBXMLVersion must be set to 6.0 or higher.'/>" +
            "<output name=itemother2#              desc='The Other2 field of this lineitem. QBXMLVersion must be set to 6.0 or higher.'/>" +
            "<output name=transactionid#                   desc='The ID of the linked transaction.'/>" +
            "<output name=transactiontype#                 desc='The type of the linked transaction.'/>" +
            "<output name=transactionreferencenumber#      desc='The reference number of the linked transaction.'/>" +
            "<output name=transactionlinktype#             desc='Indicates the nature of a link between the transactions (based on amount value or quantity).'/>" +
            "<output name=transactionamount#               desc='The amount of the linked transaction.'/>" +
            "<output name=transactiondate#                 desc='The date of the linked transaction.'/>" +
            QBBase.OutCustomField;
    }

    #region DataOperations

        /// <summary>
        /// Builds the input field description for add and update. item_behavior is listed only for
        /// job type 1; the component gives no line ids, so an update can only add lines.
        /// </summary>
        protected internal virtual string GetInCreditMemoInfo()
        {
            string strReturn = "";
            strReturn +=
                "<input name=account                   desc='A reference to the Accounts Receivable account of this transaction.'/>" +
                "<input name=accountid                 desc='A reference to the Accounts Receivable account of this transaction.'/>" +
                "<input name=ponumber                  desc='The purchase order number.'/>" +
                "<input name=terms                     desc='The terms of payment, predefined within QuickBooks (Terms List).'/>" +
                "<input name=termsid                   desc='The terms of payment, predefined within QuickBooks (Terms List).'/>" +
                "<input name=duedate                   desc='The date when payment is due (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
                "<input name=date                      desc='The transaction date (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
                "<input name=shipdate                  desc='The shipping date associated with the credit memo.'/>" +
                "<input name=shipmethod                desc='The shipping method associated with the credit memo. This must exist in QuickBooks (in Ship Via List).'/>" +
                "<input name=shipmethodid              desc='The shipping method associated with the credit memo. This must exist in QuickBooks (in Ship Via List).'/>" +
                "<input name=ispending                 desc='The transaction status (whether this transaction has been completed or it is still pending). True or False.'/>" +
                "<input name=istobeprinted             desc='Whether this credit memo is to be printed.'/>" +
                "<input name=includelinkedtxns         desc='Indicates whether to include linked transactions in the response.' />" +
                "<input name=taxitem                   desc='The sales tax item of this transaction.'/>" +
                "<input name=taxitemid                 desc='The sales tax item of this transaction.'/>" +
                QBBase.GetInputAddrInfo("billing", "Credit Memo", "billing ") +
                QBBase.GetInputAddrInfo("shipping", "Credit Memo", "shipping ") +
                "<input name=memo                      desc='A memo regarding this transaction.'/>" +
                "<input name=message                   desc='A message to customer to appear on the credit memo. This must exist in QuickBooks (in Customer Message list).'/>" +
                "<input name=messageid                 desc='A message to customer to appear on the credit memo. This must exist in QuickBooks (in Customer Message list).'/>" +
                "<input name=salesrep                  desc='A reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" +
                "<input name=salesrepid                desc='A reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" +
                (GetJobType() == 1 ? "<input name=item_behavior#  desc='The behavior for the item. Only Add is possible for credit memo lines.' values='ADD'/>" : "") +
                "<input name=itemname#                desc='The item name. Item must exist in QuickBooks (in Item list).'/>" +
                "<input name=itemgroup#               desc='The item group name. Reference to a group of line items this item is part of. This must exist in QuickBooks.'/>" +
                "<input name=itemdescription#         desc='A description of the item.'/>" +
                "<input name=itemquantity#            desc='The quantity of the Item or ItemGroup specified in this line.'/>" +
                "<input name=itemunitofmeasure#       desc='Unit of measure describing the Quantity. QBXMLVersion must be set to 7.0 or higher.'/>" +
                "<input name=itemrate#                desc='The unit rate charged for this item. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
                "<input name=itemratepercent#         desc='A markup or discount percentage.'/>" +
                "<input name=itempricelevel#          desc='The item price level name. This must exist in QuickBooks (Price Level list).'/>" +
                "<input name=itempricelevelid#        desc='The item price level id. This must exist in QuickBooks (Price Level list).'/>" +
                "<input name=itemamount#              desc='The total amount for the item. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
                "<input name=itemclass#               desc='Reference to the class of the item.'/>" +
                "<input name=itemclassid#             desc='Reference to the class of the item.'/>" +
                "<input name=itemtaxcode#             desc='The item tax code name (TAX or NON or any other custom tax code the user has defined in QuickBooks).'/>" +
                "<input name=itemtaxcodeid#           desc='The item tax code id.'/>" +
                "<input name=itemoverrideaccount#     desc='An account which will override the default account for the line item.'/>" +
                "<input name=itemoverrideaccountid#   desc='An account which will override the default account for the line item.'/>" +
                "<input name=itemservicedate#         desc='For Items that represent a service, ServiceDate refers to the date of service.'/>" +
                "<input name=itemother1#              desc='The Other1 field of this lineitem. QBXMLVersion must be set to 6.0 or higher.'/>" +
                "<input name=itemother2#              desc='The Other2 field of this lineitem. QBXMLVersion must be set to 6.0 or higher.'/>";
            return strReturn;
        }

        /// <summary>
        /// Copies the header inputs onto the credit memo. Fields checked with != null also pass an
        /// empty string through, while fields checked with IsNullOrEmpty skip empty values. The
        /// component's member names do not say which field they set; the pairing follows the
        /// field each member reaches.
        /// </summary>
        protected internal void GetOtherData(RSBContext ctx, ECreditMemo creditMemo)
        {
            if (ctx.GetInput("referencenumber") != null) creditMemo.BuildBaseGetXml(ctx.GetInput("referencenumber"));
            if (ctx.GetInput("customername") != null) creditMemo.SetBaseConnectionString(ctx.GetInput("customername"));
            if (ctx.GetInput("customerid") != null) creditMemo.SetBaseMessageSetId(ctx.GetInput("customerid"));
            if (ctx.GetInput("account") != null) creditMemo.SetConnectionString(ctx.GetInput("account"));
            if (ctx.GetInput("accountid") != null) creditMemo.SetMessageSetId(ctx.GetInput("accountid"));
            if (ctx.GetInput("ponumber") != null) creditMemo.BuildGetXml(ctx.GetInput("ponumber"));
            if (ctx.GetInput("terms") != null) creditMemo.SendRequest(ctx.GetInput("terms"));
            if (ctx.GetInput("termsid") != null) creditMemo.NotifyStatusText(ctx.GetInput("termsid"));
            if (ctx.GetInput("date") != null) creditMemo.NotifyBaseStatusText(NormalizeDate(ctx.GetInput("date")));
            if (ctx.GetInput("shipdate") != null) creditMemo.SendBaseRequest(NormalizeDate(ctx.GetInput("shipdate")));
            if (ctx.GetInput("duedate") != null) creditMemo.SetDueDate(NormalizeDate(ctx.GetInput("duedate")));
            if (ctx.GetInput("shipmethod") != null) creditMemo.SetShipMethodListId(ctx.GetInput("shipmethod"));
            if (ctx.GetInput("shipmethodid") != null) creditMemo.SetShipMethodFullName(ctx.GetInput("shipmethodid"));
            if (ctx.GetInput("memo") != null) creditMemo.SetMemo(ctx.GetInput("memo"));
            if (ctx.GetInput("message") != null) creditMemo.SetCustomerMessageListId(ctx.GetInput("message"));
            if (ctx.GetInput("messageid") != null) creditMemo.SetCustomerMessageFullName(ctx.GetInput("messageid"));
            if (ctx.GetInput("salesrep") != null) creditMemo.SetSalesRepListId(ctx.GetInput("salesrep"));
            if (ctx.GetInput("salesrepid") != null) creditMemo.SetSalesRepFullName(ctx.GetInput("salesrepid"));
            if (ctx.GetInput("taxitem") != null) creditMemo.SetTaxItemListId(ctx.GetInput("taxitem"));
            if (ctx.GetInput("taxitemid") != null) creditMemo.SetTaxItemFullName(ctx.GetInput("taxitemid"));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("ispending")))
                creditMemo.SetIsPending(RSBUtils.GetAsBool(ctx.GetInput("ispending")));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("istobeprinted")))
                creditMemo.SetIsToBePrinted(RSBUtils.GetAsBool(ctx.GetInput("istobeprinted")));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("includelinkedtxns")))
                creditMemo.SetIncludeLinkedTxns(RSBUtils.GetAsBool(ctx.GetInput("includelinkedtxns")));
        }

        /// <summary>
        /// Maps the item* inputs onto the credit memo lines. With job type 0 (add) all lines are
        /// cleared and rebuilt from the inputs in order. With job type 1 (update) each entry needs
        /// item_behavior ADD and is appended; the component gives no line ids, so existing lines
        /// cannot be changed or deleted and such a request fails.
        /// </summary>
        protected internal void GetItemData(RSBContext ctx, ECreditMemo creditMemo)
        {
            int n = 0;
            int i;

            if (GetJobType() == 1)
            {
                n = ctx.GetInputCount("item_behavior");
            }
            else if (GetJobType() == 0)
            {
                // The line count is the largest value count of any item* attribute.
                RSBItem items = ctx.GetInputItem();
                string[] attrs = items.ListAttrs("item*");
                for (i = 0; i < attrs.Length; i++)
                {
                    if (items.GetAttrCount(attrs[i]) > n) n = items.GetAttrCount(attrs[i]);
                }
                creditMemo.ClearLineItems();
            }

            for (i = 0; i < n; i++)
            {
                if (GetJobType() == 1)
                {
                    string behavior = ctx.GetInput("item_behavior", i);
                    if (StringHelper.IsNullOrEmpty(behavior)) throw new ProviderException("The item_behavior must be specified for Update items.");
                    if (!behavior.ToUpper().Equals("ADD")) throw new ProviderException("Credit memo lines can only be added (item_behavior ADD); the lines carry no line id to update or delete by.");
                }

                int index = creditMemo.GetLineItemCount();
                creditMemo.AddLineItem();

                string value;
                if ((value = ctx.GetInput("itemname", i)) != null) creditMemo.SetLineStandardFieldValue(index, value);
                if ((value = ctx.GetInput("itemgroup", i)) != null) creditMemo.SetLineItemGroupRef(index, value);
                if ((value = ctx.GetInput("itemdescription", i)) != null) creditMemo.SetLineStandardModTag(index, value);
                if ((value = ctx.GetInput("itemquantity", i)) != null) creditMemo.SetLineStandardEntityTypeName(index, value);
                if ((value = ctx.GetInput("itemunitofmeasure", i)) != null) creditMemo.SetLineStandardValueText(index, value);
                // Rate, rate percent and price level exclude one another; the last one given wins.
                if ((value = ctx.GetInput("itemrate", i)) != null) creditMemo.SetLineRate(index, value);
                if ((value = ctx.GetInput("itemratepercent", i)) != null) creditMemo.SetLineRatePercent(index, value);
                if ((value = ctx.GetInput("itempricelevel", i)) != null) creditMemo.SetLinePriceLevelName(index, value);
                if ((value = ctx.GetInput("itempricelevelid", i)) != null) creditMemo.SetLinePriceLevelRef(index, value);
                if ((value = ctx.GetInput("itemamount", i)) != null) creditMemo.SetLineRequiredVersion(index, value);
                if ((value = ctx.GetInput("itemclass", i)) != null) creditMemo.SetLineOtherText(index, value);
                if ((value = ctx.GetInput("itemclassid", i)) != null) creditMemo.SetLineClassName(index, value);
                if ((value = ctx.GetInput("itemtaxcode", i)) != null) creditMemo.SetLineExtraTag(index, value);
                if ((value = ctx.GetInput("itemtaxcodeid", i)) != null) creditMemo.SetLineTagPath(index, value);
                if ((value = ctx.GetInput("itemoverrideaccount", i)) != null) creditMemo.SetLineOverrideAccountRef(index, value);
                if ((value = ctx.GetInput("itemoverrideaccountid", i)) != null) creditMemo.SetLineOverrideAccountName(index, value);
                if ((value = ctx.GetInput("itemservicedate", i)) != null) creditMemo.SetLineFieldValue(index, NormalizeDate(value));
                if ((value = ctx.GetInput("itemother1", i)) != null) creditMemo.SetLineTypeName(index, value);
                if ((value = ctx.GetInput("itemother2", i)) != null) creditMemo.SetLineModTag(index, value);
            }
        }

        /// <summary>
        /// Sets each customfield_name# with its customfield_value# (a missing value is sent as
        /// an empty string); entries without a name are skipped.
        /// </summary>
        protected internal void UpdateCustomFields(RSBContext ctx, ECreditMemo creditMemo)
        {
            int cfcount = ctx.GetInputCount("customfield_name");
            for (int i = 0; i < cfcount; i++)
            {
                String cfName = ctx.GetInput("customfield_name", i);
                if (!StringHelper.IsNullOrEmpty(cfName))
                {
                    String cfValue = ctx.GetInput("customfield_value", i);
                    creditMemo.SetCustomField(cfName, (cfValue != null) ? cfValue : "");
                }
            }
        }

        protected internal void PushCreditMemo(RSBContext ctx, ECreditMemo creditMemo)
        {
            PushCreditMemo(ctx, creditMemo, "");
        }

        /// <summary>
        /// Writes the credit memo to the output as rows. outputitem "lineitem" gives one full row
        /// per line, "linkedtxn" one full row per linked transaction, and anything else a single
        /// row carrying all lines and links as # fields. Any failure is rethrown wrapped in
        /// ProviderException.
        /// </summary>
        protected internal void PushCreditMemo(RSBContext ctx, ECreditMemo creditMemo, String outCounter)
        {
            try
            {
                string outputItem = ctx.GetInput("outputitem");

                if (!StringHelper.IsNullOrEmpty(outputItem) && outputItem.Equals("lineitem"))
                {
                    PushItemLocal(ctx, creditMemo, true, outCounter);
                }
                else if (!StringHelper.IsNullOrEmpty(outputItem) && outputItem.Equals("linkedtxn"))
                {
                    PushRowLocal(ctx, creditMemo, true, outCounter);
                }
                else
                {
                    PushTransactionLocal(ctx, creditMemo);
                    PushRowLocal(ctx, creditMemo, false, outCounter);
                    PushItemLocal(ctx, creditMemo, false, outCounter);

                    // Only the single-row mode pushes here. The per-line and per-link modes push
                    // inside their own loops.
                    ctx.SetOutput("rows@next", outCounter);
                    ctx.PushItem();
                }
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
        }

        /// <summary>Writes the header fields of one credit memo row.</summary>
        private void PushTransactionLocal(RSBContext ctx, ECreditMemo creditMemo)
        {
            ctx.SetOutput("id", creditMemo.GetBaseIncludeLinkedTxnsText());
            ctx.SetOutput("referencenumber", creditMemo.GetBaseXChildCount());
            ctx.SetOutput("customername", creditMemo.GetBaseQueryDataExt());
            ctx.SetOutput("customerid", creditMemo.GetBaseXPathText());
            ctx.SetOutput("account", creditMemo.GetIncludeLinkedTxnsText());
            ctx.SetOutput("accountid", creditMemo.GetQueryDataExt());
            if (!StringHelper.IsNullOrEmpty(creditMemo.GetBaseXElement())) ctx.SetOutput("date", creditMemo.GetBaseXElement());
            if (!StringHelper.IsNullOrEmpty(creditMemo.GetBaseXText())) ctx.SetOutput("shipdate", creditMemo.GetBaseXText());
            ctx.SetOutput("shipmethodid", creditMemo.GetShipMethodListId());
            ctx.SetOutput("ponumber", creditMemo.GetXPathText());
            ctx.SetOutput("terms", creditMemo.GetXElement());
            ctx.SetOutput("termsid", creditMemo.GetXChildCount());
            ctx.SetOutput("memo", creditMemo.GetMemo());
            ctx.SetOutput("message", creditMemo.GetCustomerMessageFullName());
            ctx.SetOutput("messageid", creditMemo.GetCustomerMessageListId());
            ctx.SetOutput("salesrep", creditMemo.GetSalesRepFullName());
            ctx.SetOutput("salesrepid", creditMemo.GetSalesRepListId());
            ctx.SetOutput("taxitemid", creditMemo.GetTaxItemListId());
            ctx.SetOutput("tax", creditMemo.GetSalesTaxTotal());
            ctx.SetOutput("amount", creditMemo.GetTotalAmountListId());
            ctx.SetOutput("ispending", StringHelper.BoolToString(creditMemo.GetXTextFlag()));
            ctx.SetOutput("istobeprinted", StringHelper.BoolToString(creditMemo.GetIsToBePrinted()));
            ctx.SetOutput("itemcount", "" + creditMemo.GetLineItemCount());
        }

        /// <summary>
        /// Writes the linked transactions. With emptyItems each one becomes its own full row with
        /// the header fields repeated; otherwise the values are only staged as # fields for the
        /// caller's single row.
        /// </summary>
        private void PushRowLocal(RSBContext ctx, ECreditMemo creditMemo, bool emptyItems, String outCounter)
        {
            for (int i = 0; i < creditMemo.GetLinkedTxnCount(); i++)
            {
                ctx.SetOutput("transactionid#", creditMemo.GetLinkedTxnOwnerHasKey(i));
                ctx.SetOutput("transactiontype#", creditMemo.GetLinkedTxnOwnerLacksValue(i));
                ctx.SetOutput("transactiondate#", creditMemo.GetLinkedTxnOrdinal(i));
                ctx.SetOutput("transactionreferencenumber#", creditMemo.GetLinkedTxnMarkModified(i));
                ctx.SetOutput("transactionlinktype#", creditMemo.GetLinkedTxnIsModified(i));
                ctx.SetOutput("transactionamount#", creditMemo.GetLinkedTxnMarkForced(i));

                if (emptyItems)
                {
                    PushTransactionLocal(ctx, creditMemo);
                    ctx.SetOutput("rows@next", outCounter);
                    ctx.PushItem();
                }
            }
        }

        /// <summary>
        /// Writes the line items. With emptyItems each line becomes its own full row with the
        /// header fields repeated; otherwise the values are only staged as # fields.
        /// </summary>
        private void PushItemLocal(RSBContext ctx, ECreditMemo creditMemo, bool emptyItems, String outCounter)
        {
            for (int i = 0; i < creditMemo.GetLineItemCount(); i++)
            {
                ctx.SetOutput("itemid#", creditMemo.GetLineStandardOwnerHasId(i));
                ctx.SetOutput("itemname#", creditMemo.GetLineStandardOwner(i));
                ctx.SetOutput("itemgroup#", creditMemo.GetLineItemGroupName(i));
                ctx.SetOutput("itemgroupid#", creditMemo.GetLineItemGroupRef(i));
                ctx.SetOutput("itemdescription#", creditMemo.GetLineStandardOwnerHasName(i));
                ctx.SetOutput("itemquantity#", creditMemo.GetLineStandardOwnerHasKey(i));
                ctx.SetOutput("itemunitofmeasure#", creditMemo.GetLineStandardOwnerLacksValue(i));
                ctx.SetOutput("itemrate#", creditMemo.GetLineOwner(i));
                ctx.SetOutput("itemratepercent#", creditMemo.GetLineOwnerHasId(i));
                ctx.SetOutput("itemamount#", creditMemo.GetLineIsModified(i));
                ctx.SetOutput("itemclass#", creditMemo.GetLineOrdinal(i));
                ctx.SetOutput("itemclassid#", creditMemo.GetLineMarkModified(i));
                ctx.SetOutput("itemtaxcode#", creditMemo.GetLineMarkForced(i));
                ctx.SetOutput("itemtaxcodeid#", creditMemo.GetLineIsForced(i));
                ctx.SetOutput("itemoverrideaccount#", creditMemo.GetLinePresence(i));
                ctx.SetOutput("itemoverrideaccountid#", creditMemo.GetLineFieldName(i));
                ctx.SetOutput("itemservicedate#", creditMemo.GetLineOwnerHasName(i));
                ctx.SetOutput("itemother1#", creditMemo.GetLineOwnerHasKey(i));
                ctx.SetOutput("itemother2#", creditMemo.GetLineOwnerLacksValue(i));

                if (emptyItems)
                {
                    PushTransactionLocal(ctx, creditMemo);
                    ctx.SetOutput("rows@next", outCounter);
                    ctx.PushItem();
                }
            }
        }

        /// <summary>
        /// Appends the outgoing request to logfile when one is given. Each entry is a CRLF, a
        /// timestamp, a tab, the verbosity (default "2"), a tab, and then the text.
        /// </summary>
        protected internal void LogRequest(RSBContext ctx, ECreditMemo eobj)
        {
            String logFile = ctx.GetInput("logfile");
            if (!StringHelper.IsNullOrEmpty(logFile))
            {
                String vb = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(vb)) vb = "2";
                string curTime = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                string toWrite = "\r\n" + curTime + "\t" + vb + "\t";
                if (GetJobType() == 1)
                {
                    toWrite += "Update request:\r\n" + eobj.getLogRequestData() + "\r\n";
                }
                else if (GetJobType() == 0)
                {
                    toWrite += "Add request:\r\n" + eobj.getLogRequestData() + "\r\n";
                }
                else
                {
                    toWrite += StringHelper.GetTypeName(this) + " request sent\r\n";
                }
                StringHelper.LogToFile(ctx, toWrite, logFile);
            }
        }

    #endregion

}
}
