/*
 * Turns named request inputs into an invoice add or update, and turns a loaded invoice back into
 * output rows. The static constructor builds the output column descriptors once, and
 * GetInItemLineInfo builds the input descriptors, adding the per-line behavior and line id inputs
 * only when GetJobType() returns 1 (update; 0 is add, as the log text in LogRequest shows). On the
 * request side, GetOtherData copies header fields, GetItemData builds or edits the line items, and
 * UpdateCustomFields attaches custom fields, all on the same EInvoice. On the response side,
 * PushInvoice logs the response and then shapes rows through PushTransactionLocal, PushRowLocal
 * and PushItemLocal according to the outputitem input. LogRequest, LogResponse and
 * CheckRecordToFile add optional file logging and recording around those steps.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlTypes;
using QbXml.Transactions;
using nsoftware.InQB;
namespace MelmeTro.QbOps
{
/// <summary>
/// Invoice operations built on QBBase, whose helpers (NormalizeDate, IsPresent, OutputAddress,
/// ParseCustomField, GetItemCustomField) it calls throughout. GetJobType() picks the mode: 1 runs
/// the update paths (line ids, item_behavior, deleteabsentlines) and 0 runs the add paths (clear
/// and rebuild all lines). Any other value skips both item branches in GetItemData and logs a
/// generic request line in LogRequest.
/// </summary>
public class InvoiceBase : QBBase
{
	/// <summary>
	/// Public, static and writable, filled once by the static constructor. Each entry names one
	/// output column. A trailing # marks a column that repeats once per line item or per linked
	/// transaction, which matches the indexed names PushItemLocal and PushRowLocal write, such as
	/// itemid# and transactionid#.
	/// </summary>
	public static string OutInvoiceInfo;

    /// <summary>
    /// The runtime runs a static constructor once, before the first use of the type, so
    /// OutInvoiceInfo is always populated before any code reads it through InvoiceBase.
    /// </summary>
    static InvoiceBase()
    {
        // The pieces are joined in order, so the column listing follows this sequence. The QBBase
        // calls splice in the billing and shipping address columns, and the QBBase fields add the
        // item-level and invoice-level custom field columns at their positions in the list.
        OutInvoiceInfo =
            "<output name=referencenumber            desc='The transaction reference number.'/>" +
            "<output name=id                       desc='The unique identifier for the invoice.'/>" +
            "<output name=customername             desc='The name of the customer on the invoice.'/>" +
            "<output name=customerid               desc='The id of the customer on the invoice.'/>" +
            "<output name=account                  desc='A reference to the Accounts Receivable account where the money received from this transaction will go.'/>" +
            "<output name=accountid                desc='A reference to the Accounts Receivable account where the money received from this transaction will go.'/>" +
            "<output name=includelinkedtxns        desc='Indicates whether to include linked transactions in the response.' />" +
            "<output name=linktotxnid              desc='The LinkToTxnId property allows you to link to an entire transaction, pulling in all of its line items.'/>" +
            "<output name=date                     desc='The date of the transaction.'/>" +
            "<output name=shipmethod                  desc='The shipping method associated with the invoice.'/>" +
            "<output name=shipmethodid                desc='The shipping method associated with the invoice.'/>" +
            "<output name=shipdate                 desc='The shipping date associated with the invoice.'/>" +
            "<output name=memo                     desc='A memo regarding this transaction.'/>" +
            "<output name=amount                  desc='The total amount for this invoice.'/>" +
            "<output name=fob                      desc='Freight on board.'/>" +
            "<output name=message                  desc='A message to the customer to appear in the invoice.'/>" +
            "<output name=messageid                desc='A message to the customer to appear in the invoice.'/>" +
            "<output name=salesrep                 desc='A reference to (initials of) sales rep.'/>" +
            "<output name=salesrepid               desc='A reference to (initials of) sales rep.'/>" +
            "<output name=class                    desc='A reference to the class of transaction.'/>" +
            "<output name=classid                  desc='A reference to the class of transaction.'/>" +
            QBBase.GetOutputAddrInfo("billing", "Invoice", "billing ") +
            QBBase.GetOutputAddrInfo("shipping", "Invoice", "shipping ") +
            "<output name=subtotal                 desc='The gross subtotal of the invoice. This does not include tax/amount already paid.'/>" +
            "<output name=tax                      desc='The total sales tax applied to this transaction.'/>" +
            "<output name=taxagency                desc='The agency or group sales tax is paid to.'/>" +
            "<output name=taxagencyid              desc='The agency or group sales tax is paid to.'/>" +
            "<output name=taxpercent               desc='The percentage charged for sales tax.'/>" +
            "<output name=itemcount                desc='The count of line items.'/>" +
            "<output name=itemid#                  desc='The item identifier.'/>" +
            "<output name=itemname#                desc='The item name.'/>" +
            "<output name=itemlineid#              desc='The line id of the item. This lineId can be used to update this item.'/>" +
            "<output name=itemunitofmeasure#       desc='Unit of measure describing the Quantity.'/>" +
            "<output name=itemclass#               desc='Reference to the class of the item.'/>" +
            "<output name=itemclassid#             desc='Reference to the class of the item.'/>" +
            "<output name=itemlinktotxnid#         desc='A link to an existing SalesOrder transaction.'/>" +
            "<output name=itemlinktotxnlineid#     desc='A link to a specific line of an existing SalesOrder transaction.'/>" +
            "<output name=itemoverrideaccount#     desc='An account which will override the default account for the line item.'/>" +
            "<output name=itemservicedate#         desc='For Items that represent a service, ServiceDate refers to the date of service.'/>" +
            "<output name=itemratepercent#         desc='A markup or discount percentage. If RatePercent is specified instead of Rate, then this line item represents a percentage markup or discount, to be applied to the previous Item or Item group.'/>" +
            "<output name=itemgroup#               desc='Item group name. Reference to a group of line items this item is part of.'/>" +
            "<output name=itemgroupid#             desc='Item group id. Reference to a group of line items this item is part of.'/>" +
            "<output name=itemdescription#         desc='A description of the item.'/>" +
            "<output name=itemquantity#            desc='The quantity of the Item or ItemGroup specified in this line.'/>" +
            "<output name=itemrate#                desc='The unit rate charged for this item.'/>" +
            "<output name=itemtaxcode#             desc='Sales tax information for this item (taxable or non-taxable).'/>" +
            "<output name=itemtaxcodeid#           desc='Sales tax information for this item (taxable or non-taxable).'/>" +
            "<output name=itemamount#              desc='Total amount for this item.'/>" +
            "<output name=itemother1#              desc='The Other1 field of this lineitem. QBXMLVersion must be set to 6.0 or higher.'/>" +
            "<output name=itemother2#              desc='The Other2 field of this lineitem. QBXMLVersion must be set to 6.0 or higher.'/>" +
            "<output name=iteminventorysiteid#     desc='The inventory site id of this item. This needs QBXML version at least 10.0.'/>" +
            "<output name=iteminventorysitename#   desc='The inventory site name of this item. This needs QBXML version at least 10.0.'/>" +
            "<output name=itemserialnumber#        desc='The serial number of this item. This needs QBXML version at least 11.0.'/>" +
            "<output name=itemlotnumber#           desc='The lot number of this item. This needs QBXML version at least 11.0.'/>" +
            QBBase.OutItemCustomField +
            "<output name=transactionid#                   desc='The ID of the linked transaction.'/>" +
            "<output name=transactiontype#                 desc='The type of the linked transaction.'/>" +
            "<output name=transactionreferencenumber#            desc='The reference number of the linked transaction.'/>" +
            "<output name=transactionlinktype#             desc='Indicates the nature of a link between the transactions (based on amount value or quantity).'/>" +
            "<output name=transactionamount#               desc='The amount of the linked transaction.'/>" +
            "<output name=transactiondate#                 desc='The date of the linked transaction.'/>" +
            "<output name=txnnumber                desc='The transaction number.'/>" +
            "<output name=template                 desc='The template used by this transaction.'/>" +
            "<output name=templateid               desc='The template used by this transaction.'/>" +
            "<output name=istaxincluded            desc='Determines if tax is included in the transaction amount.'/>" +
            "<output name=suggesteddiscountamount  desc='A suggested discount amount for the Invoice.'/>" +
            "<output name=suggesteddiscountdate    desc='A suggested discount date for the Invoice.'/>" +
            "<output name=exchangerate             desc='Currency exchange rate for this invoice.'/>" +
            "<output name=balanceinhomecurrency    desc='Balance remaining in units of the home currency.'/>" +
            "<output name=currencyname             desc='Name of the currency code used for this invoice.'/>" +
            "<output name=currencyid               desc='Id of the currency code used for this invoice.'/>" +
            "<output name=ponumber                 desc='The purchase order number.'/>" +
            "<output name=duedate                  desc='The date when payment is due.'/>" +
            "<output name=terms                    desc='The payment terms.'/>" +
            "<output name=appliedamount            desc='The total amount of applied credits and payments.'/>" +
            "<output name=balance                  desc='The unpaid amount for this sale.'/>" +
            "<output name=customertaxcode          desc='The tax code specific to this customer.'/>" +
            "<output name=customertaxcodeid        desc='The tax code specific to this customer.'/>" +
            "<output name=istobeprinted            desc='Whether this invoice is to be printed.'/>" +
            "<output name=istobeemailed            desc='Whether this invoice is to be emailed.'/>" +
            "<output name=ispaid                   desc='Whether this invoice has been paid in full.'/>" +
            "<output name=ispending                desc='The transaction status (whether this transaction has been completed or it is still pending).'/>" +
            "<output name=isfinancecharge          desc='Whether this invoice includes a finance charge.'/>" +
            "<output name=timecreated              desc='The time the invoice was created.'/>" +
            "<output name=timemodified             desc='The time the invoice was modified.'/>" +
            "<output name=editsequence             desc='An identifier for this copy of the object, used for versioning.'/>" +
            "<output name=other\t\t                 desc='Other data associated with the invoice. QBXMLVersion must be set to 6.0 or higher.'/>" +
            QBBase.OutCustomField;
    }

    #region DataOperations

        /// <summary>
        /// Virtual, so a derived operation can replace the input descriptor list. The list is built
        /// in two appends. The first covers header, tax, currency, template and both address
        /// blocks. The second covers memo, message, sales rep, class and every per-line item input.
        /// When GetJobType() is 0, the two conditional pieces become empty strings, so add requests
        /// list neither item_behavior# nor itemlineid#.
        /// </summary>
        protected internal virtual string GetInItemLineInfo()
        {
            // Starts empty so both appends concatenate onto a known value; the method never
            // returns null.
            string strReturn = "";
            // The address descriptors come from QBBase.GetInputAddrInfo with a prefix of billing
            // or shipping. This matches the prefixes OutputAddress is called with in
            // PushTransactionLocal.
            strReturn +=
                "<input name=ponumber             desc='The purchase order number.'/>" +
                "<input name=terms                     desc='The terms of payment, predefined within QuickBooks (Terms List).'/>" +
                "<input name=duedate                   desc='The date when payment is due (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
                "<input name=account                   desc='A reference to the Accounts Receivable account where the money received from this transaction will go.'/>" +
                "<input name=accountid                 desc='A reference to the Accounts Receivable account where the money received from this transaction will go.'/>" +
                "<input name=ispending                 desc='The transaction status (whether this transaction has been completed or it is still pending). True or False.'/>" +
                "<input name=isfinancecharge           desc='Indicates whether a finance-charge item has been added to this invoice.' values='NotSet,IsFinanceCharge,NotFinanceCharge' />" +
                "<input name=istobeemailed             desc='Whether this invoice is to be emailed.'/>" +
                "<input name=includelinkedtxns         desc='Indicates whether to include linked transactions in the response.' />" +
                "<input name=istobeprinted             desc='Whether this invoice is to be printed.'/>" +
                "<input name=linktotxnid               desc='The LinkToTxnId property allows you to link to an entire transaction, pulling in all of its line items.'/>" +
                "<input name=taxagency                 desc='The agency or group sales tax is paid to.'/>" +
                "<input name=taxagencyid               desc='The agency or group sales tax is paid to.'/>" +
                "<input name=customertaxcode           desc='The tax code specific to this customer.'/>" +
                "<input name=customertaxcodeid         desc='The tax code specific to this customer.'/>" +
                "<input name=istaxincluded             desc='Determines if tax is included in the transaction amount.'/>" +
                "<input name=template                  desc='A reference to a template specifying how to print the transaction.'/>" +
                "<input name=templateid                desc='A reference to a template specifying how to print the transaction.'/>" +
                "<input name=exchangerate              desc='Currency exchange rate for this invoice.'/>" +
                "<input name=balanceinhomecurrency     desc='Balance remaining in units of the home currency.'/>" +
                "<input name=currencyname              desc='Name of the currency code used for this invoice.'/>" +
                "<input name=currencyid                desc='Id of the currency code used for this invoice.'/>" +
                "<input name=fob                       desc='Freight on board.'/>" +
                "<input name=date                      desc='The transaction date (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
                "<input name=shipmethod                   desc='The shipping method associated with the invoice. This must exist in QuickBooks (in Ship Via List).'/>" +
                "<input name=shipmethodid                 desc='The shipping method associated with the invoice. This must exist in QuickBooks (in Ship Via List).'/>" +
                "<input name=shipdate                  desc='The shipping date associated with the invoice. (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
                QBBase.GetInputAddrInfo("billing", "Invoice", "billing ") +
                QBBase.GetInputAddrInfo("shipping", "Invoice", "shipping ");
            // The conditional item_behavior# and itemlineid# entries mirror GetItemData, which
            // throws in update mode when a row lacks item_behavior, or lacks itemlineid for
            // anything other than ADD.
            strReturn +=
                "<input name=memo                      desc='A memo regarding this transaction.'/>" +
                "<input name=template                  desc='The template of the invoice.' />" +
                "<input name=templateid                desc='The template of the invoice.' />" +
                "<input name=message                   desc='A message to customer to appear in the invoice. This must exist in QuickBooks (in Customer Message list).'/>" +
                "<input name=messageid                 desc='A message to customer to appear in the invoice. This must exist in QuickBooks (in Customer Message list).'/>" +
                "<input name=salesrep                  desc='A reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" +
                "<input name=salesrepid                desc='A reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" +
                "<input name=class                     desc='A reference to the class of transaction.'/>" +
                "<input name=classid                   desc='A reference to the class of transaction.'/>" +
                "<input name=other\t\t \t\t\t           desc='Other data associated with the invoice. QBXMLVersion must be set to 6.0 or higher.'/>" +
                (GetJobType() == 1 ? "<input name=item_behavior#  desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "") +
                (GetJobType() == 1 ? "<input name=itemlineid#              desc='The line id of the item. This lineId can be used to update this item.'/>" : "") +
                "<input name=itemunitofmeasure#       desc='Unit of measure describing the Quantity. QBXMLVersion must be set to 7.0 or higher.'/>" +
                "<input name=itemclass#               desc='Reference to the class of the item.'/>" +
                "<input name=itemclassid#             desc='Reference to the class of the item.'/>" +
                "<input name=itemlinktotxnid#         desc='A link to an existing SalesOrder transaction. QBXMLVersion must be set to 6.0 or higher.'/>" +
                "<input name=itemlinktotxnlineid#     desc='A link to a specific line of an existing SalesOrder transaction. QBXMLVersion must be set to 6.0 or higher.'/>" +
                "<input name=itemoverrideaccount#     desc='An account which will override the default account for the line item.'/>" +
                "<input name=itemoverrideaccountid#   desc='An account which will override the default account for the line item.'/>" +
                "<input name=itemservicedate#         desc='For Items that represent a service, ServiceDate refers to the date of service.'/>" +
                "<input name=itemratepercent#         desc='A markup or discount percentage. If RatePercent is specified instead of Rate, then this line item represents a percentage markup or discount, to be applied to the previous Item or Item group.'/>" +
                "<input name=itemname#                desc='The item name. Item must exist in QuickBooks (in Item list).'/>" +
                "<input name=itemid#                  desc='The item id. Item must exist in QuickBooks (in Item list).'/>" +
                "<input name=itemgroup#               desc='The item group name. Reference to a group of line items this item is part of. This must exist in QuickBooks.'/>" +
                "<input name=itemgroupid#             desc='The item group id. Reference to a group of line items this item is part of. This must exist in QuickBooks.'/>" +
                "<input name=itemdescription#         desc='A description of the item.'/>" +
                "<input name=itemrate#                desc='The unit rate charged for this item. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
                "<input name=itemamount#              desc='The total amount for the item. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
                "<input name=iteminventorysiteid#     desc='The inventory site id of this item. This needs QBXML version at least 10.0.'/>" +
                "<input name=iteminventorysitename#   desc='The inventory site name of this item. This needs QBXML version at least 10.0.'/>" +
                "<input name=itemserialnumber#        desc='The serial number of this item. This needs QBXML version at least 11.0. You can specify either itemserialnumber or itemlotnumber.'/>" +
                "<input name=itemlotnumber#           desc='The lot number of this item. This needs QBXML version at least 11.0. You can specify either itemserialnumber or itemlotnumber.'/>" +
                "<input name=itemtaxcode#             desc='The item tax code name (TAX or NON or any other custom tax code the user has defined in QuickBooks).'/>" +
                "<input name=itemtaxcodeid#           desc='The item tax code id.'/>" +
                "<input name=itempricelevel#          desc='The item price level name. This must exist in QuickBooks (Price Level list).'/>" +
                "<input name=itemquantity#            desc='The quantity of the Item or ItemGroup specified in this line.'/>" +
                "<input name=itemother1#              desc='The Other1 field of this lineitem. QBXMLVersion must be set to 6.0 or higher.'/>" +
                "<input name=itemother2#              desc='The Other2 field of this lineitem. QBXMLVersion must be set to 6.0 or higher.'/>";
            // Returns the joined descriptor text; nothing here reads context or invoice state
            // apart from GetJobType.
            return strReturn;
        }

        /// <summary>
        /// Copies the header inputs onto the invoice. Fields checked with != null also pass an
        /// empty string through, while fields checked with IsNullOrEmpty or IsPresent skip empty values.
        /// </summary>
        protected internal void GetOtherData(RSBContext ctx, EInvoice invoice)
        {
            // The reference number goes through SetEndpoint. UpdateCustomFields later passes
            // GetEndpoint to ApplyTemplate, so the value set here is what that call receives.
            if (ctx.GetInput("referencenumber") != null) invoice.SetEndpoint(ctx.GetInput("referencenumber"));
            // GetAsBool runs only on a non-empty value. An absent or empty ispending therefore
            // leaves the invoice flag as it was loaded, which matters in update mode.
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("ispending"))) invoice.SetIsPaid(RSBUtils.GetAsBool(ctx.GetInput("ispending")));
            // All three dates go through NormalizeDate before they are stored. The input
            // descriptors list the accepted forms, for example 2024-03-05 or 03/05/2024.
            if (ctx.GetInput("date") != null) invoice.SetSpecId(NormalizeDate(ctx.GetInput("date")));
            if (ctx.GetInput("shipdate") != null) invoice.SetTimeout(NormalizeDate(ctx.GetInput("shipdate")));
            if (ctx.GetInput("duedate") != null) invoice.SetBuyerTaxId(NormalizeDate(ctx.GetInput("duedate")));
            // The ship method can be given by name, by id, or by both. Each is stored in its own
            // slot, so supplying both sends both.
            if (ctx.GetInput("shipmethod") != null) invoice.SetSignatureAlgorithm(ctx.GetInput("shipmethod"));
            if (ctx.GetInput("shipmethodid") != null) invoice.SetHashAlgorithm(ctx.GetInput("shipmethodid"));
            if (ctx.GetInput("terms") != null) invoice.SetDocType(ctx.GetInput("terms"));
            if (ctx.GetInput("termsid") != null) invoice.SetSchema(ctx.GetInput("termsid"));
            if (ctx.GetInput("memo") != null) invoice.SetFooterText(ctx.GetInput("memo"));
            if (ctx.GetInput("ponumber") != null) invoice.SetAltReference(ctx.GetInput("ponumber"));
            // Fields with no dedicated setter are written through TransformText as a Name=value
            // string. PushTransactionLocal reads the same name back by calling TransformText with
            // only the name, for example TransformText("FOB").
            if (ctx.GetInput("fob") != null) invoice.TransformText("FOB=" + ctx.GetInput("fob"));
            if (ctx.GetInput("message") != null) invoice.SetSupplierTaxId(ctx.GetInput("message"));
            if (ctx.GetInput("messageid") != null) invoice.SetSupplierName(ctx.GetInput("messageid"));
            if (ctx.GetInput("salesrep") != null) invoice.SetInputFile(ctx.GetInput("salesrep"));
            if (ctx.GetInput("salesrepid") != null) invoice.SetOutputFile(ctx.GetInput("salesrepid"));
            // Class name and class id are separate assignments. Sending class alone leaves any
            // existing ClassId value untouched.
            if (ctx.GetInput("class") != null) invoice.TransformText("ClassName=" + ctx.GetInput("class"));
            if (ctx.GetInput("classid") != null) invoice.TransformText("ClassId=" + ctx.GetInput("classid"));
            if (ctx.GetInput("taxagency") != null) invoice.SetLanguageCode(ctx.GetInput("taxagency"));
            if (ctx.GetInput("taxagencyid") != null) invoice.SetCountryCode(ctx.GetInput("taxagencyid"));
            // Written as CustomerSalesTaxName; PushTransactionLocal reads it back under that name
            // to produce customertaxcode.
            if (ctx.GetInput("customertaxcode") != null)
                invoice.TransformText("CustomerSalesTaxName=" + ctx.GetInput("customertaxcode"));
            if (ctx.GetInput("customertaxcodeid") != null)
                invoice.TransformText("CustomerSalesTaxId=" + ctx.GetInput("customertaxcodeid"));
            // The whole-transaction link id is set here. Per-line links come from itemlinktotxnid
            // in GetItemData instead.
            if (ctx.GetInput("linktotxnid") != null) invoice.SetTermsText(ctx.GetInput("linktotxnid"));
            if (ctx.GetInput("account") != null) invoice.SetIssueDate(ctx.GetInput("account"));
            if (ctx.GetInput("accountid") != null) invoice.SetReference(ctx.GetInput("accountid"));
            // Stored with SetIsDraft. PushTransactionLocal outputs GetIsDraft as
            // includelinkedtxns, so the flag round-trips through that slot.
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("includelinkedtxns")))
                invoice.SetIsDraft(RSBUtils.GetAsBool(ctx.GetInput("includelinkedtxns")));
            // StringHelper.GetAsBool gets false as its fallback argument. The concatenation writes
            // the bool's string form, so the assignment becomes IsToBeEmailed=True or
            // IsToBeEmailed=False.
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("istobeemailed")))
                invoice.TransformText("IsToBeEmailed=" + StringHelper.GetAsBool(ctx.GetInput("istobeemailed"), false));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("istobeprinted")))
                invoice.SetIsArchived(RSBUtils.GetAsBool(ctx.GetInput("istobeprinted")));
            // IsPresent is used for the template fields instead of a null test, so how empty
            // values are treated here follows IsPresent's rule, not the pass-through rule of the
            // != null checks.
            if (IsPresent(ctx.GetInput("template")))
                invoice.SetProfile(ctx.GetInput("template"));
            if (IsPresent(ctx.GetInput("templateid")))
                invoice.SetVersionName(ctx.GetInput("templateid"));
            // These values are passed through as raw text with no parsing. For example,
            // exchangerate 1.25 becomes ExchangeRate=1.25, and a non-numeric value is not rejected
            // at this point.
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("istaxincluded")))
                invoice.TransformText("IsTaxIncluded=" + ctx.GetInput("istaxincluded"));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("exchangerate")))
                invoice.TransformText("ExchangeRate=" + ctx.GetInput("exchangerate"));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("balanceinhomecurrency")))
                invoice.TransformText("BalanceInHomeCurrency=" + ctx.GetInput("balanceinhomecurrency"));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("currencyname")))
                invoice.TransformText("CurrencyName=" + ctx.GetInput("currencyname"));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("currencyid")))
                invoice.TransformText("CurrencyId=" + ctx.GetInput("currencyid"));
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("other")))
                invoice.TransformText("Other=" + ctx.GetInput("other"));
            // Maps the three names listed in the descriptor values attribute to 0, 1 and 2.
            // PushTransactionLocal maps these numbers back to the same names. The comparison is
            // case-sensitive, so notset, an empty string or any other text leaves the stored value
            // unchanged.
            if (ctx.GetInput("isfinancecharge") != null)
            {
                string value = ctx.GetInput("isfinancecharge");
                if (value.Equals("NotSet"))
                {
                    invoice.SetPrecision(0);
                }
                else if (value.Equals("IsFinanceCharge"))
                {
                    invoice.SetPrecision(1);
                }
                else if (value.Equals("NotFinanceCharge"))
                {
                    invoice.SetPrecision(2);
                }
            }
        }

        /// <summary>
        /// Builds or edits the invoice lines from the indexed item inputs. In add mode it clears
        /// the lines and appends one per row. In update mode it snapshots the existing line ids and
        /// applies each row's ADD, UPDATE or DELETE. It then reattaches item groups, removes lines
        /// missing from the request when deleteabsentlines asks for it, and refuses to leave the
        /// invoice without lines.
        /// </summary>
        protected internal void GetItemData(RSBContext ctx, EInvoice invoice)
        {
            // Stays null in add mode. It is read only inside the update-only block after the loop,
            // so that path never meets a null array.
            string[] lineIds = null;
            // Holds one group record per existing group line, plus whatever UpdateGroup records.
            // The post-loop pass uses each record's title as a line id to find where its tag
            // belongs.
            LineItemGroupList itemGroups = new LineItemGroupList();
            // Number of request rows to process. It stays 0 for any job type other than 0 or 1, so
            // the main loop then does nothing.
            int n = 0;
            int i;

            // Update mode. The line ids are captured before any edits, so the deleteabsentlines
            // pass works against the lines as they were loaded. A line with an
            // item group id is also recorded as a group entry in itemGroups, so its nested lines
            // can be reattached after the main loop.
            if (GetJobType() == 1)
            {
                lineIds = new string[invoice.GetLineCount()];
                for (i = 0; i < invoice.GetLineCount(); i++)
                {
                    lineIds[i] = invoice.GetLineText(i);
                    // The test uses GetLineVolume, the slot GetItemData writes itemgroupid into.
                    // Each record is set up exactly as PushItemLocal sets one up (group index 3,
                    // created from GetAttachmentName, tagged with the line code).
                    if (!StringHelper.IsNullOrEmpty(invoice.GetLineVolume(i)))
                    {
                        ELineItemGroups iGrp = new ELineItemGroups();
                        iGrp.SetGroupIndex(3);
                        iGrp.CreateGroup(invoice.GetAttachmentName());
                        iGrp.SetGroupTag(invoice.GetLineCode(i));
                        itemGroups.Add(iGrp);
                    }
                }
                // In update mode the row count is the number of item_behavior values. For example,
                // three itemname values but only two item_behavior values means only rows 0 and 1
                // are read.
                n = ctx.GetInputCount("item_behavior");
            }
            else if (GetJobType() == 0)
            {
                // In add mode no behavior input is required, so the row count is the longest list
                // among all inputs whose names start with item.
                RSBItem items = ctx.GetInputItem();
                string[] attrs = items.ListAttrs("item*");
                n = 0;
                // Takes the maximum over attributes. For example, itemname with 3 values and
                // itemquantity with 2 gives n = 3, so a row can lack some fields.
                for (i = 0; i < attrs.Length; i++)
                {
                    if (items.GetAttrCount(attrs[i]) > n) n = items.GetAttrCount(attrs[i]);
                }
                // Clearing first means that in add mode line i is created by loop iteration i. No
                // add-mode iteration continues before its AddLine, so index stays equal to i.
                invoice.ClearLines();
            }

            // Comma-joined list of the line ids this request touched, for example "12-1,12-3,".
            // The deleteabsentlines pass checks it for whole ids.
            string keyLineIds = "";
            for (i = 0; i < n; i++)
            {
                // Every field is read at row index i. Absent fields are checked below with
                // IsNullOrEmpty or IsPresent before anything is written.
                string itemName = ctx.GetInput("itemname", i);
                string itemId = ctx.GetInput("itemid", i);
                string lineId = ctx.GetInput("itemlineid", i);
                string unitOfMeasure = ctx.GetInput("itemunitofmeasure", i);
                string itemClass = ctx.GetInput("itemclass", i);
                string itemClassId = ctx.GetInput("itemclassid", i);
                string linkToTxnId = ctx.GetInput("itemlinktotxnid", i);
                string linkToTxnLineId = ctx.GetInput("itemlinktotxnlineid", i);
                string overrideAccount = ctx.GetInput("itemoverrideaccount", i);
                string overrideAccountId = ctx.GetInput("itemoverrideaccountid", i);
                string serviceDate = ctx.GetInput("itemservicedate", i);
                string ratePercent = ctx.GetInput("itemratepercent", i);
                string priceLevel = ctx.GetInput("itempricelevel", i);
                string priceLevelId = ctx.GetInput("itempricelevelid", i);
                string itemGroup = ctx.GetInput("itemgroup", i);
                string itemGroupId = ctx.GetInput("itemgroupid", i);
                string description = ctx.GetInput("itemdescription", i);
                string quantity = ctx.GetInput("itemquantity", i);
                string rate = ctx.GetInput("itemrate", i);
                string taxCode = ctx.GetInput("itemtaxcode", i);
                string taxCodeId = ctx.GetInput("itemtaxcodeid", i);
                string amount = ctx.GetInput("itemamount", i);
                string other1 = ctx.GetInput("itemother1", i);
                string other2 = ctx.GetInput("itemother2", i);
                string inventorySiteId = ctx.GetInput("iteminventorysiteid", i);
                string inventorysiteName = ctx.GetInput("iteminventorysitename", i);
                string serialNumber = ctx.GetInput("itemserialnumber", i);
                string lotNumber = ctx.GetInput("itemlotnumber", i);
                string behavior = ctx.GetInput("item_behavior", i);

                // Defaults to the row number, which is the right line in add mode. In update mode
                // it is reassigned to the new last line for ADD, or to the matching line for an
                // id.
                int index = i;

                if (GetJobType() == 1)
                {
                    // In update mode every row needs a behavior, and the check runs before any
                    // line is touched. A bad row partway through throws after earlier rows have
                    // already changed the invoice.
                    if (StringHelper.IsNullOrEmpty(behavior)) throw new ProviderException("The item_behavior must be specified for Update items.");
                    // When a row names a group, a group id or a line id, UpdateGroup gets the
                    // first chance at it. A true result means the row is fully handled and the
                    // rest of this iteration is skipped.
                    if (!(StringHelper.IsNullOrEmpty(itemGroup) && StringHelper.IsNullOrEmpty(itemGroupId) && StringHelper.IsNullOrEmpty(lineId)))
                    {
                        if (UpdateGroup(itemGroups, 3, ctx, i))
                        {
                            continue;
                        }
                    }

                    // Behavior is upper-cased before comparing, so add, Add and ADD all match. ADD
                    // needs no itemlineid. The index is taken before AddLine, so with 4 lines the
                    // new line gets index 4 and the count becomes 5.
                    if (behavior.ToUpper().Equals("ADD"))
                    {
                        // The marker -1 is stored as the new line's id at the SetLineText step
                        // below. The post-loop group pass uses the same marker to mean a new group
                        // line.
                        lineId = "-1";
                        index = invoice.GetLineCount();
                        invoice.AddLine();
                    }
                    else if (!StringHelper.IsNullOrEmpty(lineId))
                    {
                        // The id is recorded before the search. Both UPDATE and DELETE rows
                        // therefore mark their id as touched, which keeps the deleteabsentlines
                        // pass from removing it again.
                        keyLineIds += lineId + ",";
                        // Lines are found by id on every row, not by a stored position. Lines
                        // removed or appended by earlier rows therefore cannot send a later id to
                        // the wrong line.
                        int j;
                        for (j = 0; j < invoice.GetLineCount(); j++)
                        {
                            if (lineId.Equals(invoice.GetLineText(j)))
                            {
                                index = j;
                                break;
                            }
                        }
                        // The loop only ends at the current line count when no id matched, so an
                        // unknown id fails the request instead of editing the wrong line.
                        if (j == invoice.GetLineCount()) throw new ProviderException("The line item of lineid " + lineId + " can not be found.");
                    }
                    else throw new ProviderException("The itemlineid must be specified for update or delete line items.");

                    if (behavior.ToUpper().Equals("DELETE"))
                    {
                        // Removes the matched line and skips all field edits for this row.
                        invoice.RemoveLine(index);
                        continue;
                    }

                    if (behavior.ToUpper().Equals("UPDATE"))
                    {
                        // Fills only null inputs from the current line; an empty string is not
                        // replaced. This keeps a group line classed as a group below even when the
                        // update row omits itemgroup and itemgroupid.
                        if (itemGroup == null) itemGroup = invoice.GetLineWeight(index);
                        if (itemGroupId == null) itemGroupId = invoice.GetLineVolume(index);
                        if (itemName == null) itemName = invoice.GetLineUnit(index);
                        if (itemId == null) itemId = invoice.GetLineQuantity(index);
                    }

                    // Runs for every update-mode row that reaches this point, including a behavior
                    // other than ADD, UPDATE or DELETE. Such a row still edits the found line but
                    // gets neither the fill-in above nor the amount recalculation.
                    invoice.SetLineText(index, lineId);
                }
                else if (GetJobType() == 0)
                {
                    // Appends the line that this iteration's index i refers to.
                    invoice.AddLine();
                }

                // Rows are classed by priority. Any group name or id makes a group line. Otherwise
                // any item name or id makes a regular line. Otherwise a linkToTxnId alone marks a
                // link-only line. The middle test only stops the third one from running.
                bool itemGroupUpdated = false;
                bool regularLineUpdated = false;
                if (!(StringHelper.IsNullOrEmpty(itemGroup) && StringHelper.IsNullOrEmpty(itemGroupId))) itemGroupUpdated = true;
                else if (!(StringHelper.IsNullOrEmpty(itemName) && StringHelper.IsNullOrEmpty(itemId))) itemGroupUpdated = false;
                else if (!StringHelper.IsNullOrEmpty(linkToTxnId)) regularLineUpdated = true;

                // Quantity and unit of measure are applied before the branch, so group, regular
                // and link-only lines all receive them.
                if (!StringHelper.IsNullOrEmpty(quantity)) invoice.SetLineAmount(index, quantity);
                if (IsPresent(unitOfMeasure)) invoice.SetLineTaxCode(index, unitOfMeasure);

                // A link-only line is handled this way only in add mode. It receives the link id,
                // link line id and amount, and then skips all item fields. In update mode such a
                // row falls through to the regular-line branch.
                if (regularLineUpdated && GetJobType() == 0)
                {
                    if (IsPresent(linkToTxnId)) invoice.SetLineCustom(index, linkToTxnId);
                    if (IsPresent(linkToTxnLineId)) invoice.SetLineComment(index, linkToTxnLineId);
                    if (!StringHelper.IsNullOrEmpty(amount)) invoice.SetLineReference(index, amount);
                    continue;
                }

                // Group lines take only the group name and id, plus the quantity and unit set
                // above. Description, rate, tax and the other item fields on the row are ignored.
                if (itemGroupUpdated)
                {
                    if (!StringHelper.IsNullOrEmpty(itemGroup)) invoice.SetLineWeight(index, itemGroup);
                    if (!StringHelper.IsNullOrEmpty(itemGroupId)) invoice.SetLineVolume(index, itemGroupId);
                }
                else
                {
                    // Fields tested with IsNullOrEmpty and fields tested with IsPresent share the
                    // same skip-if-absent intent. A value that is not written keeps the line's
                    // existing value in update mode.
                    if (!StringHelper.IsNullOrEmpty(itemName)) invoice.SetLineUnit(index, itemName);
                    if (!StringHelper.IsNullOrEmpty(itemId)) invoice.SetLineQuantity(index, itemId);
                    if (IsPresent(description)) invoice.SetLineRate(index, description);
                    if (IsPresent(itemClass)) invoice.SetLineTotal(index, itemClass);
                    if (IsPresent(itemClassId)) invoice.SetLineDate(index, itemClassId);
                    // Service dates go through NormalizeDate, like the header dates in
                    // GetOtherData.
                    if (IsPresent(serviceDate)) invoice.SetLineBasis(index, NormalizeDate(serviceDate));
                    if (IsPresent(overrideAccount)) invoice.SetLineSubtotal(index, overrideAccount);
                    if (IsPresent(overrideAccountId)) invoice.SetLineAllowance(index, overrideAccountId);
                    if (!StringHelper.IsNullOrEmpty(amount)) invoice.SetLineReference(index, amount);
                    if (IsPresent(taxCode)) invoice.SetLineCategory(index, taxCode);
                    if (IsPresent(taxCodeId)) invoice.SetLineCharge(index, taxCodeId);
                    if (IsPresent(other1)) invoice.SetLineTaxRate(index, other1);
                    if (IsPresent(other2)) invoice.SetLineUnitPrice(index, other2);
                    // Fields with no line setter use an indexed TransformText path. For example,
                    // index 2 and serial SN1 give LineItems[2].SerialNumber=SN1. PushItemLocal
                    // reads the same path back.
                    if (IsPresent(inventorySiteId)) invoice.TransformText("LineItems[" + index + "].InventorySiteId=" + inventorySiteId);
                    if (IsPresent(inventorysiteName)) invoice.TransformText("LineItems[" + index + "].InventorySiteName=" + inventorysiteName);
                    if (IsPresent(serialNumber)) invoice.TransformText("LineItems[" + index + "].SerialNumber=" + serialNumber);
                    if (IsPresent(lotNumber)) invoice.TransformText("LineItems[" + index + "].LotNumber=" + lotNumber);

                    // Only one pricing input is applied, chosen in this order: rate, then
                    // ratepercent, then price level name, then price level id. For example, an
                    // empty rate with ratepercent 10 writes only the percentage, even if a price
                    // level is also given.
                    if (!StringHelper.IsNullOrEmpty(rate))
                        invoice.SetLineDiscount(index, rate);
                    else if (!StringHelper.IsNullOrEmpty(ratePercent))
                        invoice.SetLineNotes(index, ratePercent);
                    else if (!StringHelper.IsNullOrEmpty(priceLevel))
                        invoice.SetLineNetAmount(index, priceLevel);
                    else if (!StringHelper.IsNullOrEmpty(priceLevelId))
                        invoice.SetLineGrossAmount(index, priceLevelId);

                    // if quantity and rate are updated but amount is not, calculate the amount
                    if (GetJobType() == 1 && behavior.ToUpper().Equals("UPDATE") && StringHelper.IsNullOrEmpty(amount))
                    {
                        // Reads the rate and quantity as they stand after this row's edits, so a
                        // new quantity with an unchanged stored rate still counts. For example,
                        // quantity 3 and rate 2.5 write ToString(7.5) as the amount. A negative
                        // value in either skips the write.
                        double qt = 0.0, rt = 0.0;
                        rt = ToDouble(invoice.GetLineDiscount(index));
                        qt = ToDouble(invoice.GetLineAmount(index));
                        if (qt >= 0.0 && rt >= 0.0)
                        {
                            invoice.SetLineReference(index, ToString((rt * qt)));
                        }
                    }
                }
            }

            // Runs after all rows, so group tags are attached to lines whose ids and positions are
            // already final.
            if (GetJobType() == 1)
            {
                for (i = 0; i < itemGroups.GetCount(); i++)
                {
                    // The current line count is taken at the start of each pass. It is both the
                    // position of a newly appended group line and the bound of the id search.
                    int index = invoice.GetLineCount();
                    ELineItemGroups iGrp = (ELineItemGroups)itemGroups.GetItem(i);
                    string lineId = iGrp.GetGroupTitle();
                    // A -1 title means a group line that has no id yet. A line is appended and
                    // given the group's tag, and the id is not added to keyLineIds.
                    if (lineId.Equals("-1"))
                    {
                        invoice.AddLine();
                        invoice.SetLineCode(index, iGrp.GetGroupTag());
                        continue;
                    }
                    // Recording the group's line id here keeps that line out of the
                    // deleteabsentlines removals below.
                    keyLineIds += lineId + ",";
                    int j;
                    // A title that matches no current line is skipped without error, unlike the
                    // row loop, which throws on an unknown id.
                    for (j = 0; j < index; j++)
                    {
                        if (lineId.Equals(invoice.GetLineText(j)))
                        {
                            invoice.SetLineCode(j, iGrp.GetGroupTag());
                            break;
                        }
                    }
                }

                // DeleteAbsent
                if (GetJobType() == 1 && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")))
                {
                    // The check is case-insensitive and a substring match, so any value containing
                    // invoicelineitems in any casing turns the removal on.
                    string arg = ctx.GetInput("deleteabsentlines").ToLower();
                    if (arg.Contains("invoicelineitems"))
                    {
                        // Walks the snapshot taken before any edits, so lines appended in this
                        // request are never candidates for removal.
                        for (i = 0; i < lineIds.Length; i++)
                        {
                            string lineId = lineIds[i];
                            // Whole-id test against the comma-joined list. A snapshot id is kept
                            // only when it is listed in keyLineIds.
                            if (("," + keyLineIds).IndexOf("," + lineId + ",") == -1)
                            {
                                // Example: keyLineIds 12-1,12-3, and snapshot ids 12-1, 12-2 and
                                // 12-3. The text ,12-1,12-3, lacks ,12-2, so only 12-2 is removed.
                                // The leading comma keeps an id such as 2-1 from matching inside
                                // 12-1.
                                for (int j = 0; j < invoice.GetLineCount(); j++)
                                {
                                    if (lineId.Equals(invoice.GetLineText(j)))
                                    {
                                        invoice.RemoveLine(j);
                                        break;
                                    }
                                }
                            }
                        }
                    }
                }

                // Checked after every add, delete and absent-line removal. A request that would
                // empty the invoice fails as a whole.
                if (invoice.GetLineCount() == 0) throw new ProviderException
                    ("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
            }
        }

        /// <summary>
        /// Adds name/value custom fields at matching indexes of customfield_name and
        /// customfield_value. When at least one name input exists, ApplyTemplate runs once before
        /// the loop, and it runs again after the loop when any field was actually added. Both calls
        /// receive the value of GetEndpoint.
        /// </summary>
        protected internal void UpdateCustomFields(RSBContext ctx, EInvoice invoice)
        {
            int cfcount = ctx.GetInputCount("customfield_name");
            bool flag = false;
            // The first ApplyTemplate runs whenever any customfield_name input exists, even if
            // every name turns out to be empty and no field is added.
            if (cfcount > 0) invoice.ApplyTemplate(invoice.GetEndpoint());

            for (int i = 0; i < cfcount; i++)
            {
                String cfName = ctx.GetInput("customfield_name", i);
                // Rows with an empty name are skipped entirely. For example, names A and empty
                // with values 1 and x add only A=1.
                if (!StringHelper.IsNullOrEmpty(cfName))
                {
                    String cfValue = ctx.GetInput("customfield_value", i);
                    // A missing value is sent as an empty string, so a name without a value still
                    // adds the field.
                    cfValue = (cfValue != null) ? cfValue : "";
                    invoice.AddField(cfName, cfValue);
                    flag = true;
                }
            }
            if (flag)
            {
                invoice.ApplyTemplate(invoice.GetEndpoint());
            }
        }

        /// <summary>
        /// Uses an empty counter, so rows@next is set to an empty string on every pushed row.
        /// </summary>
        protected internal void PushInvoice(RSBContext ctx, EInvoice invoice)
        {
            PushInvoice(ctx, invoice, "");
        }

        /// <summary>
        /// Logs the response first, then picks a row shape by outputitem, compared
        /// case-sensitively. lineitem pushes one row per item entry, and linkedtxn pushes one row
        /// per linked transaction. Any other value builds a single row from header,
        /// linked-transaction and item columns and pushes it once. Any exception, including a
        /// ProviderException from deeper calls, is wrapped in a new ProviderException.
        /// </summary>
        protected internal void PushInvoice(RSBContext ctx, EInvoice invoice, String outCounter)
        {
            try
            {
                LogResponse(ctx, invoice);

                string outputItem = ctx.GetInput("outputitem");

                if (!StringHelper.IsNullOrEmpty(outputItem) && outputItem.Equals("lineitem"))
                {
                    PushItemLocal(ctx, invoice, true, outCounter);
                }
                else if (!StringHelper.IsNullOrEmpty(outputItem) && outputItem.Equals("linkedtxn"))
                {
                    PushRowLocal(ctx, invoice, true, outCounter);
                }
                else
                {
                    // In the single-row shape the header is written first. The indexed columns
                    // from PushRowLocal and PushItemLocal are then written without pushing, so all
                    // of them land in the one PushItem below.
                    PushTransactionLocal(ctx, invoice);
                    PushRowLocal(ctx, invoice, false, outCounter);
                    PushItemLocal(ctx, invoice, false, outCounter);

                    ctx.SetOutput("rows@next", outCounter);
                    ctx.PushItem();
                }
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
        }

        /// <summary>
        /// Writes every invoice-level output column into the current row. Dates,
        /// suggesteddiscountdate, other, timecreated and timemodified are written only when
        /// non-empty, and all other columns are always written, even when empty. PushRowLocal and
        /// PushItemLocal call it again before each push in their per-row modes, so every row
        /// carries the full header.
        /// </summary>
        private void PushTransactionLocal(RSBContext ctx, EInvoice invoice)
        {
            ctx.SetOutput("id", invoice.GetEndpoint());
            ctx.SetOutput("referencenumber", invoice.GetRouting());
            ctx.SetOutput("customername", invoice.GetBuyerName());
            ctx.SetOutput("customerid", invoice.GetNote());
            if (!StringHelper.IsNullOrEmpty(invoice.GetSpecId())) ctx.SetOutput("date", invoice.GetSpecId());
            if (!StringHelper.IsNullOrEmpty(invoice.GetTimeout())) ctx.SetOutput("shipdate", invoice.GetTimeout());
            if (!StringHelper.IsNullOrEmpty(invoice.GetBuyerTaxId())) ctx.SetOutput("duedate", invoice.GetBuyerTaxId());
            ctx.SetOutput("shipmethod", invoice.GetSignatureAlgorithm());
            ctx.SetOutput("shipmethodid", invoice.GetHashAlgorithm());
            ctx.SetOutput("terms", invoice.GetDocType());
            ctx.SetOutput("termsid", invoice.GetSchema());
            ctx.SetOutput("memo", invoice.GetFooterText());
            ctx.SetOutput("salesrep", invoice.GetInputFile());
            ctx.SetOutput("salesrepid", invoice.GetOutputFile());
            ctx.SetOutput("class", invoice.TransformText("ClassName"));
            ctx.SetOutput("classid", invoice.TransformText("ClassId"));
            ctx.SetOutput("ponumber", invoice.GetAltReference());
            // Concatenating a bool with an empty string gives its text form, so these columns hold
            // True or False.
            ctx.SetOutput("ispending", "" + invoice.GetIsCancelled());
            ctx.SetOutput("ispaid", "" + invoice.GetIsPaid());
            ctx.SetOutput("account", invoice.GetIssueDate());
            ctx.SetOutput("accountid", invoice.GetReference());
            ctx.SetOutput("istaxincluded", invoice.TransformText("IsTaxIncluded"));
            ctx.SetOutput("suggesteddiscountamount", invoice.TransformText("SuggestedDiscountAmount"));
            if (!StringHelper.IsNullOrEmpty(invoice.TransformText("SuggestedDiscountDate"))) ctx.SetOutput("suggesteddiscountdate", invoice.TransformText("SuggestedDiscountDate"));

            ctx.SetOutput("exchangerate", invoice.TransformText("ExchangeRate"));
            ctx.SetOutput("balanceinhomecurrency", invoice.TransformText("BalanceInHomeCurrency"));
            ctx.SetOutput("currencyname", invoice.TransformText("CurrencyName"));
            ctx.SetOutput("currencyid", invoice.TransformText("CurrencyId"));
            ctx.SetOutput("fob", invoice.TransformText("FOB"));

            ctx.SetOutput("linktotxnid", invoice.GetTermsText());
            ctx.SetOutput("includelinkedtxns", "" + invoice.GetIsDraft());
            if (!StringHelper.IsNullOrEmpty(invoice.TransformText("other"))) ctx.SetOutput("other", invoice.TransformText("other"));

            // Reverses the mapping from GetOtherData. A value other than 0, 1 or 2 leaves
            // isfinancecharge unset for this row.
            if (invoice.GetPrecision() == 0)
                ctx.SetOutput("isfinancecharge", "NotSet");
            else if (invoice.GetPrecision() == 1)
                ctx.SetOutput("isfinancecharge", "IsFinanceCharge");
            else if (invoice.GetPrecision() == 2)
                ctx.SetOutput("isfinancecharge", "NotFinanceCharge");

            // The billing and shipping address columns come from two separate invoice values. The
            // prefixes match the descriptor blocks built from GetOutputAddrInfo.
            OutputAddress(ctx, "billing", invoice.GetCurrency());
            OutputAddress(ctx, "shipping", invoice.GetLocale());

            double subTotal = 0.0;
            double tax = 0.0;

            // Each part is parsed only when non-empty, with 0 as ParseDouble's fallback. For
            // example, subtotal 100.00 and tax 8.25 give amount 108.25, and a missing tax gives
            // amount equal to the subtotal.
            if (!invoice.GetCountryCode().Equals("")) subTotal = StringHelper.ParseDouble(invoice.GetCountryCode(), 0);
            if (!invoice.GetCertificate().Equals("")) tax = StringHelper.ParseDouble(invoice.GetCertificate(), 0);

            ctx.SetOutput("amount", "" + (subTotal + tax));
            ctx.SetOutput("message", invoice.GetSupplierTaxId());
            ctx.SetOutput("messageid", invoice.GetSupplierName());
            ctx.SetOutput("subtotal", invoice.GetCountryCode());
            ctx.SetOutput("balance", invoice.GetDueDate());
            ctx.SetOutput("tax", invoice.GetCertificate());
            ctx.SetOutput("taxagency", invoice.GetVersionName());
            ctx.SetOutput("taxagencyid", invoice.GetLanguageCode());
            ctx.SetOutput("taxpercent", invoice.TransformText("SalesTaxPercentage"));
            ctx.SetOutput("template", invoice.GetProfile());
            ctx.SetOutput("templateid", invoice.GetSchemaVersion());
            ctx.SetOutput("istobeprinted", "" + invoice.GetIsArchived());
            ctx.SetOutput("appliedamount", invoice.GetInvoiceNumber());
            ctx.SetOutput("customertaxcode", invoice.TransformText("CustomerSalesTaxName"));
            ctx.SetOutput("customertaxcodeid", invoice.TransformText("CustomerSalesTaxId"));
            ctx.SetOutput("txnnumber", invoice.TransformText("TransactionNumber"));
            if (!StringHelper.IsNullOrEmpty(invoice.TransformText("TimeCreated"))) ctx.SetOutput("timecreated", invoice.TransformText("TimeCreated"));
            if (!StringHelper.IsNullOrEmpty(invoice.TransformText("TimeModified"))) ctx.SetOutput("timemodified", invoice.TransformText("TimeModified"));
            ctx.SetOutput("istobeemailed", "" + StringHelper.GetAsBool(invoice.TransformText("IsToBeEmailed"), false));
            ctx.SetOutput("editsequence", invoice.TransformText("EditSequence"));

            // Linked transactions are counted by GetTaxCount, the same count PushRowLocal loops
            // over.
            int tCount = invoice.GetTaxCount();
            ctx.SetOutput("transactioncount", "" + tCount);

            // itemcount counts invoice lines. A group line counts once here, although
            // PushItemLocal writes an extra entry for each of its members.
            int count = invoice.GetLineCount();
            ctx.SetOutput("itemcount", "" + count);
			// Custom field columns are parsed from GetRemarks, the same text LogResponse writes to
			// the log file.
			ParseCustomField(ctx, invoice.GetRemarks());
        }

        /// <summary>
        /// Writes the six transaction# columns for each linked transaction. When emptyItems is
        /// true, each linked transaction also gets the full header and its own pushed row. When it
        /// is false, nothing is pushed here and the caller pushes once. An invoice with no linked
        /// transactions yields no rows in linkedtxn mode.
        /// </summary>
        private void PushRowLocal(RSBContext ctx, EInvoice invoice, bool emptyItems, String outCounter)
        {
            for (int i = 0; i < invoice.GetTaxCount(); i++)
            {
                ctx.SetOutput("transactionid#", invoice.GetTaxValue(i));
                ctx.SetOutput("transactiondate#", invoice.GetTaxType(i));
                ctx.SetOutput("transactionlinktype#", invoice.GetTaxRegion(i));
                // Null reference numbers and types are written as empty strings, so those columns
                // are always set.
                ctx.SetOutput("transactionreferencenumber#", invoice.GetTaxDate(i) ?? "");
                ctx.SetOutput("transactiontype#", invoice.GetTaxNote(i) ?? "");
                ctx.SetOutput("transactionamount#", invoice.GetTaxCategory(i));

                if (emptyItems)
                {
                    PushTransactionLocal(ctx, invoice);
                    ctx.SetOutput("rows@next", outCounter);
                    ctx.PushItem();
                }
            }
        }

        /// <summary>
        /// Writes item columns for every line. A group line produces one entry for the group itself
        /// and then one per member, with the member values overwriting the item columns. A regular
        /// line produces one entry. With emptyItems true, each entry gets the header and is pushed,
        /// so a regular line plus a two-member group gives 1 + 1 + 2 = 4 rows.
        /// </summary>
        private void PushItemLocal(RSBContext ctx, EInvoice invoice, bool emptyItems, String outCounter)
        {
            for (int i = 0; i < invoice.GetLineCount(); i++)
            {
                // lineitems in Invoice also contain ItemGroup information along with the regular line items.
                ctx.SetOutput("itemid#", invoice.GetLineQuantity(i));
                ctx.SetOutput("itemlineid#", invoice.GetLineText(i));
                ctx.SetOutput("itemname#", invoice.GetLineUnit(i));
                ctx.SetOutput("itemgroup#", invoice.GetLineWeight(i));
                ctx.SetOutput("itemgroupid#", invoice.GetLineVolume(i));

                ctx.SetOutput("itemquantity#", invoice.GetLineAmount(i));
                ctx.SetOutput("itemrate#", invoice.GetLineDiscount(i));
                ctx.SetOutput("itemdescription#", invoice.GetLineRate(i));
                ctx.SetOutput("itemtaxcode#", invoice.GetLineCategory(i));

                ctx.SetOutput("itemtaxcodeid#", invoice.GetLineCharge(i));
                ctx.SetOutput("itemunitofmeasure#", invoice.GetLineTaxCode(i));
                ctx.SetOutput("itemratepercent#", invoice.GetLineNotes(i));
                ctx.SetOutput("itemclass#", invoice.GetLineTotal(i));
                ctx.SetOutput("itemclassid#", invoice.GetLineDate(i));
                if (!StringHelper.IsNullOrEmpty(invoice.GetLineBasis(i))) ctx.SetOutput("itemservicedate#", invoice.GetLineBasis(i));
                ctx.SetOutput("itemoverrideaccount#", invoice.GetLineSubtotal(i));
                ctx.SetOutput("itemoverrideaccountid#", invoice.GetLineAllowance(i));
                ctx.SetOutput("itemlinktotxnid#", invoice.GetLineCustom(i));
                ctx.SetOutput("itemlinktotxnlineid#", invoice.GetLineComment(i));
                ctx.SetOutput("itemother1#", invoice.GetLineTaxRate(i));
                ctx.SetOutput("itemother2#", invoice.GetLineUnitPrice(i));
                ctx.SetOutput("iteminventorysiteid#", invoice.TransformText("LineItems[" + i + "].InventorySiteId"));
                ctx.SetOutput("iteminventorysitename#", invoice.TransformText("LineItems[" + i + "].InventorySiteName"));
                ctx.SetOutput("itemserialnumber#", invoice.TransformText("LineItems[" + i + "].SerialNumber"));
                ctx.SetOutput("itemlotnumber#", invoice.TransformText("LineItems[" + i + "].LotNumber"));

                // Here a line counts as a group when GetLineWeight, the itemgroup slot, is
                // non-empty, and its group record is built the same way as in the GetItemData
                // snapshot.
                String grp = invoice.GetLineWeight(i);
                if (!StringHelper.IsNullOrEmpty(grp))
                {
                    ELineItemGroups grps = new ELineItemGroups();
                    grps.SetGroupIndex(3);
                    grps.CreateGroup(invoice.GetAttachmentName());
                    grps.SetGroupTag(invoice.GetLineCode(i));
                    // The group entry's amount comes from the group record, not from
                    // GetLineReference. The true argument passed to GetItemCustomField is used
                    // only for this group entry.
                    ctx.SetOutput("itemamount#", grps.GetGroupAlias());
                    ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, invoice.GetLineCode(i), true));

                    if (emptyItems)
                    {
                        PushTransactionLocal(ctx, invoice);
                        ctx.SetOutput("rows@next", outCounter);
                        ctx.PushItem();
                    }

                    // Member entries reuse the group's name and id for itemgroup# and
                    // itemgroupid#. They take the link columns from the parent line, because the
                    // group record supplies no link fields.
                    for (int j = 0; j < grps.GetItemCount(); j++)
                    {
                        ctx.SetOutput("itemamount#", grps.GetItemDescription(j));
                        ctx.SetOutput("itemid#", grps.GetItemSku(j));
                        ctx.SetOutput("itemlineid#", grps.GetItemWeight(j));
                        ctx.SetOutput("itemname#", grps.GetItemBarcode(j));
                        ctx.SetOutput("itemgroup#", grps.GetGroupValue());
                        ctx.SetOutput("itemgroupid#", grps.GetGroupName());
                        ctx.SetOutput("itemquantity#", grps.GetItemOption(j));
                        ctx.SetOutput("itemrate#", grps.GetItemGroupKey(j));
                        ctx.SetOutput("itemdescription#", grps.GetItemLabel(j));
                        ctx.SetOutput("itemtaxcode#", grps.GetItemStatus(j));
                        ctx.SetOutput("itemunitofmeasure#", grps.GetItemOwner(j));
                        ctx.SetOutput("itemratepercent#", grps.GetItemRank(j));
                        ctx.SetOutput("itemclass#", grps.GetItemCode(j));
                        ctx.SetOutput("itemclassid#", grps.GetItemUnit(j));
                        ctx.SetOutput("itemservicedate#", grps.GetItemPriority(j));
                        ctx.SetOutput("itemoverrideaccount#", grps.GetItemFormat(j));
                        ctx.SetOutput("itemoverrideaccountid#", grps.GetItemStyle(j));
                        ctx.SetOutput("itemlinktotxnid#", invoice.GetLineCustom(i));
                        ctx.SetOutput("itemlinktotxnlineid#", invoice.GetLineComment(i));
                        ctx.SetOutput("itemother1#", grps.GetItemColor(j));
                        ctx.SetOutput("itemother2#", grps.GetItemSize(j));
                        ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, grps.GetItemCaption(j)));

                        if (emptyItems)
                        {
                            PushTransactionLocal(ctx, invoice);
                            ctx.SetOutput("rows@next", outCounter);
                            ctx.PushItem();
                        }

                    }
                }
                else // a regular line item
                {
                    // Regular lines take their amount from GetLineReference, the slot GetItemData
                    // writes itemamount into.
                    ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, invoice.GetLineCode(i)));
                    ctx.SetOutput("itemamount#", invoice.GetLineReference(i));

                    if (emptyItems)
                    {
                        PushTransactionLocal(ctx, invoice);
                        ctx.SetOutput("rows@next", outCounter);
                        ctx.PushItem();
                    }
                }
            }
        }

        /// <summary>
        /// Writes nothing unless logfile is given. Each entry is a blank line, the time, a tab, the
        /// verbosity (2 when none is given), a tab, and then a label. The label is Update request
        /// or Add request followed by the invoice signature, or the type name followed by request
        /// sent for any other job type.
        /// </summary>
        protected internal void LogRequest(RSBContext ctx, EInvoice eobj)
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
                    toWrite += "Update request:\r\n" + eobj.GetSignature() + "\r\n";
                }
                else if (GetJobType() == 0)
                {
                    toWrite += "Add request:\r\n" + eobj.GetSignature() + "\r\n";
                }
                else
                {
                    toWrite += StringHelper.GetTypeName(this) + " request sent\r\n";
                }
                StringHelper.LogToFile(ctx, toWrite, logFile);
            }
        }

        /// <summary>
        /// Uses the same header as LogRequest, followed by Response and the invoice remarks, so
        /// request and response entries line up in one file.
        /// </summary>
        protected internal void LogResponse(RSBContext ctx, EInvoice eobj)
        {
            String logFile = ctx.GetInput("logfile");
            if (!StringHelper.IsNullOrEmpty(logFile))
            {
                String vb = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(vb)) vb = "2";
                string curTime = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                string toWrite = "\r\n" + curTime + "\t" + vb + "\tResponse:\r\n" + eobj.GetRemarks() + "\r\n";
                StringHelper.LogToFile(ctx, toWrite, logFile);
            }
        }

        /// <summary>
        /// Only a non-empty recordtofile is applied. The value is wrapped in double quotes inside
        /// the assignment, so out.xml becomes RecordToFile="out.xml".
        /// </summary>
        protected internal void CheckRecordToFile(RSBContext ctx, EInvoice eobj)
        {
            String recordToFile = ctx.GetInput("recordtofile");
            if (!StringHelper.IsNullOrEmpty(recordToFile))
            {
                eobj.TransformText("RecordToFile=\"" + recordToFile + "\"");
            }
        }

    #endregion

}
}
