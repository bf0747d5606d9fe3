/*
 * Moves sales order data between the request/response context and an nsoftware.InQB.ESalesOrder,
 * in both directions. On the read path, PushSalesOrder first logs the response. It then writes
 * order-level columns (PushMetaData), linked transactions (PushLinkedTxnInfo) and line items
 * (PushItemInfo) into ctx, pushing one row per order or, when outputitem asks for it, one row per
 * line item or linked transaction. On the write path, GetOtherData copies header inputs onto the
 * order, and GetItemData appends, matches, updates or removes its line items; GetJobType() chooses
 * between add (0) and update (1) handling. OutSalesOrderInfo and GetInSalesOrderInfo hold the
 * column descriptions, and the logging helpers append timestamped request or response text to the
 * file named by the logfile input.
 */
using System;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// Converts an eobject into target representations (usually by using the data
	/// in the MIRORELContext to control the custom columns/tables).
	/// </summary>
	public class SalesOrderBase : QBBase
	{

		/// <summary>
		/// Describes every output column the read path can produce. It is built once, when the
		/// class is initialised, from literal entries plus the shared address and custom field
		/// fragments from QBBase. A name ending in # marks a per-line column that takes a value for
		/// each line item or linked transaction, matching the # names written by PushItemInfo and
		/// PushLinkedTxnInfo.
		/// </summary>
		public static string OutSalesOrderInfo = "<output name=referencenumber           desc='Transaction reference number.'/>" + 
            "<output name=id                      desc='Transaction ID.'/>" +  
            "<output name=customername            desc='Customer name this transaction is recorded under.'/>" + 
            "<output name=customerid              desc='Customer id this transaction is recorded under.'/>" +  
            "<output name=date                    desc='Transaction date.'/>" +  
            "<output name=shipmethod                 desc='Shipping method.'/>" +
            "<output name=shipmethodid               desc='Shipping method.'/>" +
            "<output name=shipdate                desc='Shipping date.'/>" + 
            "<output name=memo                    desc='Memo regarding this transaction.'/>" + 
            "<output name=fob                     desc='Freight on board.' />" +
            "<output name=totalamount             desc='Total amount for this transaction.'/>" +  
            "<output name=message                 desc='A reference to a predefined message that will appear to the customer.'/>" + 
			"<output name=messageid               desc='A reference to a predefined message that will appear to the customer.'/>" + 
            "<output name=salesrep            desc='Reference to (initials of) sales rep.'/>" +  
            "<output name=salesrepid              desc='Reference to (initials of) sales rep.'/>" + 
            "<output name=class                   desc='A reference to the class of transaction.'/>" + 
            "<output name=classid                 desc='A reference to the class of transaction.'/>" +
            QBBase.GetOutputAddrInfo("billing", "SalesOrder", "billing ") + 
            QBBase.GetOutputAddrInfo("shipping", "SalesOrder", "shipping ") +
			"<output name=subtotal                desc='Gross subtotal. This doesnt include tax/amount already paid.'/>" + 
            "<output name=tax                     desc='Total sales tax applied to this transaction.'/>" + 
            "<output name=taxagency               desc='Agency or group that sales tax is paid to.'/>" + 
            "<output name=taxagencyid             desc='Agency or group that sales tax is paid to.'/>" + 
			"<output name=taxpercent              desc='Percentage charged for sales tax.'/>" + 
            "<output name=itemcount               desc='The count of line items.'/>" +  
            "<output name=itemid#                 desc='Item id.'/>" + 
            "<output name=itemname#               desc='Item name.'/>" +
            "<output name=itemunitofmeasure#      desc='Unit of measure describing the Quantity.'/>" +
            "<output name=itemratepercent#        desc='A markup or discount percentage.'/>" +  
            "<output name=itemclass#              desc='Reference to the class of the item.'/>" +
            "<output name=itemclassid#            desc='Reference to the class of the item.'/>" + 
            "<output name=iteminvoicedamount#     desc='The amount of this sales order line that has been invoiced.'/>" +
            "<output name=itemmanuallyclosed#     desc='Manually closed of the item.'/>" +
            "<output name=itemlineid#             desc='The line id of the item. This lineId can be used to update this item.'/>" +
            "<output name=itemgroup#              desc='Item group name. Reference to a group of line items this item is part of.'/>" + 
            "<output name=itemgroupid#            desc='Item group id. Reference to a group of line items this item is part of.'/>" + 
            "<output name=itemdescription#        desc='Item description.'/>" + 
            "<output name=itemquantity#           desc='Item quantity.'/>" +  
            "<output name=itemrate#               desc='Item rate.'/>" + 
            "<output name=itemother1#             desc='Standard QuickBooks Custom Field available for transaction line items.'/>" + 
            "<output name=itemother2#             desc='Standard QuickBooks Custom Field available for transaction line items.'/>" +
            "<output name=itemtaxcode#            desc='Sales tax information for this item (taxable or non-taxable).'/>" +
            "<output name=itemtaxcodeid#          desc='Sales tax information for this item (taxable or non-taxable).'/>" +
			"<output name=iteminventorysiteid#    desc='The inventory site id of this item. This needs QBXML version at least 10.0.'/>" +
			"<output name=iteminventorysitename#  desc='The inventory site name of this item. This needs QBXML version at least 10.0.'/>" + 
            "<output name=itemserialnumber#       desc='The serial number of this item. This needs QBXML version at least 11.0.'/>" + 
            "<output name=itemlotnumber#          desc='The lot number of this item. This needs QBXML version at least 11.0.'/>" + 
            QBBase.OutItemCustomField + 
            "<output name=itemamount#             desc='Total amount for this item.'/>" + 
            "<output name=transactionid#          desc='ID of a linked transaction.'/>" + 
            "<output name=transactiontype#        desc='Type of a linked transaction.'/>" +
            "<output name=transactionreferencenumber#            desc='Reference number of a linked transaction.'/>" + 
            "<output name=transactionlinktype#     desc='Indicates the nature of a link between the transactions (based on amount value or quantity).'/>" +
            "<output name=transactionamount#       desc='Amount of a linked transaction.'/>" +
            "<output name=transactiondate#         desc='Date of a linked transaction.'/>" + 
            "<output name=template                 desc='Template used by this transaction.'/>" + 
            "<output name=templateid               desc='Template used by this transaction.'/>" + 
            "<output name=ponumber                 desc='Purchase Order number.'/>" + 
            "<output name=txnnumber                desc='The transaction number.'/>" + 
            "<output name=terms                    desc='Payment terms.'/>" +  
            "<output name=termsid                  desc='Payment terms.'/>" + 
            "<output name=other                    desc='Pre-defined QuickBooks Custom Field.' />" +  
            "<output name=duedate                  desc='Date when payment is due.'/>" + 
            "<output name=includelinkedtxns        desc='Indicates whether to include linked transactions in the response.'/>" + 
            "<output name=customertaxcode          desc='The tax code specific to this customer.'/>" + 
            "<output name=customertaxcodeid        desc='The tax code specific to this customer.'/>" + 
            "<output name=istobeprinted            desc='Whether this invoice is to be printed.'/>" +
            "<output name=istobeemailed            desc='Whether this invoice is to be emailed.'/>" +
			"<output name=ismanuallyclosed         desc='Whether this Sales Order is manually closed.'/>" +
			"<output name=isfullyinvoiced          desc='Whether this Sales Order is fully invoiced.'/>" +
            "<output name=istaxincluded            desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" + 
            "<output name=timecreated              desc='The time the Sales Order was created.'/>" + 
            "<output name=timemodified             desc='The time the Sales Order was modified.'/>" + 
            "<output name=editsequence             desc='An identifier for this copy of the object, used for versioning.'/>" +
            QBBase.OutCustomField;
		
		/// <summary>
		/// Builds the input column descriptions anew on each call. Four entries (ismanuallyclosed,
		/// itemlineid#, item_behavior# and itemmanuallyclosed#) are included only when GetJobType()
		/// returns 1 and become empty strings otherwise. Because the method is virtual, a derived
		/// class can return a different set.
		/// </summary>
		protected internal virtual string GetInSalesOrderInfo()
		{
			string inSalesOrderInfo =  "<input name=ponumber                  desc='Purchase Order number.'/>" +  
                "<input name=terms                     desc='Terms of payment, predefined within QuickBooks (Terms List).'/>" +  
                "<input name=termsid                   desc='Terms of payment, predefined within QuickBooks (Terms List).'/>" +  
                "<input name=duedate                   desc='Date when payment is due (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +  
                "<input name=includelinkedtxns         desc='Indicates whether to include linked transactions in the response.'/>" +
                "<input name=istobeprinted             desc='Whether this invoice is to be printed.' />" +
                "<input name=istobeemailed             desc='Whether this invoice is to be emailed.'/>" +
                "<input name=istaxincluded             desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
                "<input name=other                     desc='Pre-defined QuickBooks Custom Field.' />" +  
                "<input name=fob                       desc='Freight on board.' />" +
                "<input name=taxagency                 desc='Agency or group that sales tax is paid to.'/>" +
                "<input name=taxagencyid               desc='Agency or group that sales tax is paid to.'/>" +
				((this.GetJobType()==1)?"<input name=ismanuallyclosed          desc='Whether this Sales Order is manually closed.' />":"") +  
                "<input name=date                      desc='Transaction date (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +  
                "<input name=shipmethod                   desc='Shipping method. This must exist in QuickBooks (in Ship Via List).'/>" +
                "<input name=shipmethodid                 desc='Shipping method. This must exist in QuickBooks (in Ship Via List).'/>" +
                "<input name=shipdate                  desc='Shipping date (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" + 
                QBBase.GetInputAddrInfo("billing", "SalesOrder", "billing ") + 
                QBBase.GetInputAddrInfo("shipping", "SalesOrder", "shipping ") + 
                "<input name=memo                      desc='Memo regarding this transaction.'/>" + 
                "<input name=message                   desc='Message to customer to appear in the invoice/salesreceipt/creditmemo. This must exist in QuickBooks (in Customer Message list).'/>" +  
				"<input name=messageid                 desc='Message to customer to appear in the invoice/salesreceipt/creditmemo. This must exist in QuickBooks (in Customer Message list).'/>" +  
                "<input name=salesrep                  desc='Reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" + 
                "<input name=salesrepid                desc='Reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" + 
                "<input name=class                     desc='A reference to the class of transaction.'/>" + 
                "<input name=classid                   desc='A reference to the class of transaction.'/>" +
                "<input name=template                  desc='Template used by this transaction.'/>" + 
                "<input name=templateid                desc='Template used by this transaction.'/>" + 
                "<input name=itemname#                 desc='The name of the item. The item must exist in QuickBooks (in Item list).'/>" +
				((this.GetJobType()==1)?"<input name=itemlineid#              desc='The line id of the item. This lineId can be used to update this item.'/>":"") +
				((this.GetJobType()==1)?"<input name=item_behavior#  desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>":"") + 
                "<input name=itemunitofmeasure#        desc='Unit of measure describing the Quantity. Requires QBXML Version 7.0 or higher.'/>" +  
                "<input name=itemratepercent#          desc='A markup or discount percentage.'/>" +
				"<input name=itemclass#                desc='Reference to the class of the item.'/>" +
				"<input name=itemclassid#              desc='Reference to the class of the item.'/>" +
				((this.GetJobType()==1)?"<input name=itemmanuallyclosed#      desc='Manually closed of the item.' />":"") +
                "<input name=itemgroup#                desc='Item group name. Reference to a group of line items this item is part of. This must exist in QuickBooks.'/>" + 
                "<input name=itemgroupid#              desc='Item group id. Reference to a group of line items this item is part of. This must exist in QuickBooks.'/>" + 
                "<input name=itemdescription#          desc='Item description.'/>" + 
                "<input name=itemother1#               desc='Standard QuickBooks Custom Field available for transaction line items. Requires QBXML Version 6.0 or higher.'/>" + 
                "<input name=itemother2#               desc='Standard QuickBooks Custom Field available for transaction line items. Requires QBXML Version 6.0 or higher.'/>" + 
                "<input name=itemrate#                 desc='Item rate. Enter in the form of dollars and cents (i.e. 1.00).'/>" +  
                "<input name=itemamount#               desc='Item amount. Enter in the form of dollars and cents (i.e. 1.00).'/>" + 
                "<input name=iteminventorysiteid#      desc='The inventory site id of this item. This needs QBXML version at least 10.0.'/>" + 
                "<input name=iteminventorysitename#    desc='The inventory site name of this item. This needs QBXML version at least 10.0.'/>" + 
                "<input name=itemserialnumber#         desc='The serial number of this item. This needs QBXML version at least 11.0. You can specify either itemserialnumber or itemlotnumber.'/>" + 
                "<input name=itemlotnumber#            desc='The lot number of this item. This needs QBXML version at least 11.0. You can specify either itemserialnumber or itemlotnumber.'/>" + 
                "<input name=itemtaxcode#              desc='Item tax code name (TAX or NON or any other custom tax code the user has defined in QuickBooks).'/>" + 
                "<input name=itemtaxcodeid#            desc='Item tax code id.'/>" +  
                "<input name=itempricelevel#           desc='Item price level name. This must exist in QuickBooks (Price Level list).'/>" +  
                "<input name=itempricelevelid#         desc='Item price level id. This must exist in QuickBooks (Price Level list).'/>" +  
                "<input name=itemquantity#             desc='Item quantity.'/>"; 
            return inSalesOrderInfo;
		}
		
		#region Push Common Methods
		
		/// <summary>
		/// This method will set the custom fields of the SalesOrder. 
		/// The input must contain name and value wherein the group is customfield 
		/// Only the custom fields that start with OTHER or DATEFIELD are supported.
		/// </summary>
		protected internal void  UpdateCustomFields(MIRORELContext ctx, nsoftware.InQB.ESalesOrder salesorder)
		{
			// The count of customfield_name values decides how many pairs are read, and
			// customfield_value is read at the same index, so the two inputs pair by position:
			// name[1] goes with value[1].
			int upscount = ctx.GetInputCount("customfield_name");
			bool gotupdate = false;
			if (upscount > 0)
			{
				// This runs only when at least one name was supplied, and it happens before any
				// field is set.
				salesorder.SetRemarks(salesorder.GetTerritory());
			}
			for (int i = 0; i < upscount; i++)
			{
				string fieldName = ctx.GetInput("customfield_name", i);
				// A blank or whitespace name is skipped along with its value at that index, and a
				// missing value for a real name is written as an empty string instead of null.
				if (!(StringHelper.IsNullOrWhiteSpace(fieldName)))
				{
					string fieldvalue = ctx.GetInput("customfield_value", i);
					fieldvalue = fieldvalue != null ? fieldvalue : "";
					salesorder.SetCustomField(fieldName, fieldvalue);
					gotupdate = true;
				}
			}
			// The second SetRemarks call happens only when some field was actually set, so a list
			// made up only of blank names leads to the first call alone.
			if (gotupdate)
			{
				salesorder.SetRemarks(salesorder.GetTerritory());
			}
		}
		
		/// <summary>
		/// This method will push the eobject into the output.
		/// </summary>
		protected internal void PushSalesOrder(MIRORELContext ctx, nsoftware.InQB.ESalesOrder salesorder)
		{
			// Passes an empty outer counter, so rows@next is set to an empty string on every row
			// pushed.
			PushSalesOrder(ctx, salesorder, "");
		}
		
		/// <summary>
		/// This method will push the eobject into the output with a outer counter wherein
		/// the rows loop would be included.
		/// </summary>
		protected internal void  PushSalesOrder(MIRORELContext ctx, nsoftware.InQB.ESalesOrder salesorder, string outCounter)
		{
			try
			{
				// The response is logged before any output is written, and only when a logfile
				// input is present.
				LogResponse(ctx, salesorder);
				string outputItem = ctx.GetInput("outputitem");
				// outputitem is compared case-sensitively with string.Equals, so a value such as
				// "LineItem" falls through to the default branch, which emits a single row for the
				// whole order.
				if (!(StringHelper.IsNullOrWhiteSpace(outputItem)) && outputItem.Equals("lineitem"))
				{
					//if we are supposed to work with lineitem of the result set. 
					//We will not loop the expanded columns in this case
					PushItemInfo(ctx, salesorder, true, outCounter);
				}
				else if (!(StringHelper.IsNullOrWhiteSpace(outputItem)) && outputItem.Equals("linkedtxn"))
				{
					//if we are supposed to work with linkedtxn of the result set. 
					//We will not loop the expanded columns in this case
					PushLinkedTxnInfo(ctx, salesorder, true, outCounter);
				}
				else
				{
					//Normal default behavior where we right down all the values we 
					//retreived for this result set into seperate columns
					PushMetaData(ctx, salesorder);
					// In the default branch the per-line writers are called with isLineItem false,
					// so they push no rows themselves, and exactly one PushItem happens below
					// after all columns are written.
					PushLinkedTxnInfo(ctx, salesorder, false, outCounter);
					PushItemInfo(ctx, salesorder, false, outCounter);
					
					//Now that we are done with one cycle of writing values, push it.
					ctx.SetOutput("rows@next", outCounter);
					ctx.PushItem();
				}
			}
			catch (System.Exception e)
			{
				// Any failure, including one that is already a ProviderException, is rethrown
				// wrapped in a new ProviderException.
				throw new ProviderException(e);
			}
		}

		/// <summary>
		/// Writes the order-level columns from the sales order getters and from LookupCode keys.
		/// PushLinkedTxnInfo and PushItemInfo call it again before every row they push in per-row
		/// mode, so each such row carries the full header.
		/// </summary>
		private void PushMetaData(MIRORELContext ctx, nsoftware.InQB.ESalesOrder salesorder)
		{
			ctx.SetOutput("id", salesorder.GetTerritory());
			ctx.SetOutput("referencenumber", salesorder.GetDepartment());
			ctx.SetOutput("customername", salesorder.GetPaymentTerms());
			ctx.SetOutput("customerid", salesorder.GetCustomerCode());
			// date, shipdate and duedate are written only when their source is non-blank, so an
			// empty value leaves the column unwritten instead of writing an empty date.
			if (!(StringHelper.IsNullOrWhiteSpace(salesorder.GetComments())))
				ctx.SetOutput("date", salesorder.GetComments());
			
			if (!(StringHelper.IsNullOrWhiteSpace(salesorder.GetBranch())))
				ctx.SetOutput("shipdate", salesorder.GetBranch());
			
			if (!(StringHelper.IsNullOrWhiteSpace(salesorder.GetShipMethod())))
				ctx.SetOutput("duedate", salesorder.GetShipMethod());
			ctx.SetOutput("other", salesorder.ut());
			// This boolean is turned into text by StringHelper.BoolToString, while isfullyinvoiced
			// and istobeprinted below get their text by plain string concatenation.
			ctx.SetOutput("includelinkedtxns", StringHelper.BoolToString(salesorder.GetIsTaxable()));
			ctx.SetOutput("shipmethod", salesorder.GetChannel());
			ctx.SetOutput("shipmethodid", salesorder.GetWarehouse());
			ctx.SetOutput("memo", salesorder.GetOrderDate());
			ctx.SetOutput("fob", salesorder.LookupCode("FOB"));
			ctx.SetOutput("salesrep", salesorder.GetCostCenter());
			ctx.SetOutput("salesrepid", salesorder.GetProjectCode());
			ctx.SetOutput("class", salesorder.LookupCode("ClassName"));
			ctx.SetOutput("classid", salesorder.LookupCode("ClassId"));
			ctx.SetOutput("ponumber", salesorder.GetOrderReference());
			ctx.SetOutput("terms", salesorder.GetDescription());
			ctx.SetOutput("termsid", salesorder.GetReferenceCode());
			ctx.SetOutput("template", salesorder.LookupCode("TemplateName"));
			ctx.SetOutput("templateid", salesorder.LookupCode("TemplateId"));
			ctx.SetOutput("currencyname", salesorder.LookupCode("CurrencyName"));
			ctx.SetOutput("currencyid", salesorder.LookupCode("CurrencyId"));
			ctx.SetOutput("exchangerate", salesorder.LookupCode("ExchangeRate"));
			ctx.SetOutput("istaxincluded", salesorder.LookupCode("IsTaxIncluded"));
			ctx.SetOutput("istobeemailed", salesorder.LookupCode("IsToBeEmailed"));
			ctx.SetOutput("totalamountinhomecurrency", salesorder.LookupCode("TotalAmountInHomeCurrency"));
			ctx.SetOutput("tax", salesorder.GetApprover());
			ctx.SetOutput("taxagency", salesorder.GetContactPhone());
			ctx.SetOutput("taxagencyid", salesorder.GetContactEmail());
			ctx.SetOutput("taxpercent", salesorder.LookupCode("SalesTaxPercentage"));
			ctx.SetOutput("customertaxcode", salesorder.LookupCode("CustomerSalesTaxName"));
			ctx.SetOutput("customertaxcodeid", salesorder.LookupCode("CustomerSalesTaxId"));
			ctx.SetOutput("txnnumber", salesorder.LookupCode("TransactionNumber"));
			// TimeCreated and TimeModified are each looked up twice, once to test for blank and
			// once to write.
			if (!(StringHelper.IsNullOrWhiteSpace(salesorder.LookupCode("TimeCreated"))))
				ctx.SetOutput("timecreated", salesorder.LookupCode("TimeCreated"));
			if (!(StringHelper.IsNullOrWhiteSpace(salesorder.LookupCode("TimeModified"))))
				ctx.SetOutput("timemodified", salesorder.LookupCode("TimeModified"));
			ctx.SetOutput("isfullyinvoiced", "" + salesorder.GetIsPosted());
			// The numeric code maps 0 to "Not Set", 1 to "True", 2 to "False" and 3 to "3". Any
			// other value, such as 4, leaves ismanuallyclosed unwritten. The line-level mapping in
			// PushItemInfo spells the first case "NotSet" and prints every other number.
			if (salesorder.GetDiscountPercent()==0)
				ctx.SetOutput("ismanuallyclosed", "Not Set");
			else if (salesorder.GetDiscountPercent()==1)
				ctx.SetOutput("ismanuallyclosed", "True");
			else if (salesorder.GetDiscountPercent()==2)
				ctx.SetOutput("ismanuallyclosed", "False");
			else if (salesorder.GetDiscountPercent()==3)
				ctx.SetOutput("ismanuallyclosed", "" + salesorder.GetDiscountPercent());
			ctx.SetOutput("istobeprinted", "" + salesorder.GetIsClosed());
			// A new EQBObject is configured with EnforceMaxLength=False through GetResolvedName
			// and loaded from GetSalesRep(). istobeemailed is then written from its IsToBeEmailed
			// value, after the earlier LookupCode write of the same column.
			nsoftware.InQB.EQBObject tb = new nsoftware.InQB.EQBObject();
			tb.GetResolvedName("EnforceMaxLength=False");
			tb.SetAddress(salesorder.GetSalesRep());
			ctx.SetOutput("istobeemailed", tb.GetValue("IsToBeEmailed"));
			// The billing columns are taken from GetShippingAddress() and the shipping columns
			// from GetPriority().
			OutputAddress(ctx, "billing", salesorder.GetShippingAddress());
			OutputAddress(ctx, "shipping", salesorder.GetPriority());
			ctx.SetOutput("itemcount", "" + salesorder.GetItemCount());
			ctx.SetOutput("subtotal", salesorder.GetContactName());
			ctx.SetOutput("totalamount", salesorder.GetBillingAddress());
			ctx.SetOutput("message", salesorder.GetCurrency());
			ctx.SetOutput("messageid", salesorder.GetCustomerName());
			// transactioncount is the number of charge entries, the same count PushLinkedTxnInfo
			// loops over.
			int transcount = salesorder.GetChargeCount();
			ctx.SetOutput("transactioncount", "" + transcount);
			ctx.SetOutput("editsequence", salesorder.LookupCode("EditSequence"));
			
			//Output custom fields
			string transoutput = salesorder.GetSalesRep();
			// The same GetSalesRep() text that LogResponse writes as the response is parsed here
			// for custom field columns.
			ParseCustomField(ctx, transoutput);
		}

		/// <summary>
		/// Writes one set of transaction# columns for each charge entry i; with zero entries it
		/// writes nothing. transactiondate# is written only when non-blank. In per-row mode each
		/// entry becomes its own row with the full header from PushMetaData; otherwise no row is
		/// pushed here and the caller pushes once.
		/// </summary>
		private void PushLinkedTxnInfo(MIRORELContext ctx, nsoftware.InQB.ESalesOrder salesorder, bool isLineItem, string outCounter)
		{
			for (int i = 0; i < salesorder.GetChargeCount(); i++)
			{
				ctx.SetOutput("transactionid#", salesorder.GetChargeRate(i));
				if (!(StringHelper.IsNullOrWhiteSpace(salesorder.GetChargeCode(i))))
					ctx.SetOutput("transactiondate#", salesorder.GetChargeCode(i));
				ctx.SetOutput("transactionlinktype#", salesorder.GetChargeLabel(i));
				ctx.SetOutput("transactionreferencenumber#", salesorder.GetChargeNote(i));
				ctx.SetOutput("transactiontype#", salesorder.GetChargeAmount(i));
				ctx.SetOutput("transactionamount#", salesorder.GetChargeType(i));
				
				if (isLineItem)
				{
					PushMetaData(ctx, salesorder);
					ctx.SetOutput("rows@next", outCounter);
					ctx.PushItem();
				}
			}
		}

		/// <summary>
		/// Writes line-item columns for each of the GetItemCount() lines, with itemcount written
		/// first. A line whose GetLineRevision() is non-blank is treated as a group: its sub-items
		/// are expanded from an ELineItemGroups object, and in per-row mode the group line and each
		/// sub-item are pushed as separate rows. Any other line writes its custom field and amount
		/// directly and, in per-row mode, pushes one row.
		/// </summary>
		private void PushItemInfo(MIRORELContext ctx, nsoftware.InQB.ESalesOrder salesorder, bool isLineItem, string outCounter)
		{
			int itemcount = salesorder.GetItemCount();
			ctx.SetOutput("itemcount", "" + itemcount);
			for (int i = 0; i < itemcount; i++)
			{
				// Line columns are read by index from the order's line getters, which GetItemData
				// fills from the matching inputs. For example, itemquantity# comes from
				// GetLineDescription(i), which GetItemData sets from itemquantity.
				ctx.SetOutput("itemid#", salesorder.GetLineUnit(i));
				ctx.SetOutput("itemname#", salesorder.GetLineNote(i));
				ctx.SetOutput("itemlineid#", salesorder.GetLineOption(i));
				ctx.SetOutput("itemgroup#", salesorder.GetLineRevision(i));
				ctx.SetOutput("itemgroupid#", salesorder.GetLineVersion(i));
				ctx.SetOutput("itemquantity#", salesorder.GetLineDescription(i));
				ctx.SetOutput("itemrate#", salesorder.GetLineLabel(i));
				ctx.SetOutput("itemother1#", salesorder.GetLineLot(i));
				ctx.SetOutput("itemother2#", salesorder.GetLineSerial(i));
				ctx.SetOutput("itemdescription#", salesorder.GetLineCode(i));
				ctx.SetOutput("itemtaxcode#", salesorder.GetLineGrade(i));
				ctx.SetOutput("itemtaxcodeid#", salesorder.GetLineBatch(i));
				ctx.SetOutput("itemunitofmeasure#", salesorder.GetLineSku(i));
				ctx.SetOutput("itemratepercent#", salesorder.GetLineColor(i));
				ctx.SetOutput("itemclass#", salesorder.GetLineMaterial(i));
				ctx.SetOutput("itemclassid#", salesorder.GetLineFinish(i));
				ctx.SetOutput("iteminvoicedamount#", salesorder.GetLineOrigin(i));
				// These four values have no getter of their own and are read through an indexed
				// key, such as LineItems[2].SerialNumber for the third line.
				ctx.SetOutput("iteminventorysiteid#", salesorder.LookupCode("LineItems[" + i + "].InventorySiteId"));
				ctx.SetOutput("iteminventorysitename#", salesorder.LookupCode("LineItems[" + i + "].InventorySiteName"));
				ctx.SetOutput("itemserialnumber#", salesorder.LookupCode("LineItems[" + i + "].SerialNumber"));
				ctx.SetOutput("itemlotnumber#", salesorder.LookupCode("LineItems[" + i + "].LotNumber"));
				{
					// Maps the line's numeric code to text: 0 gives "NotSet", 1 gives "True", 2
					// gives "False", and any other value gives its digits, so 7 gives "7".
					// GetItemData stores 1 or 2 here from itemmanuallyclosed.
					int ibools = salesorder.GetLineQuantity(i);
					if (ibools == 0)
						ctx.SetOutput("itemmanuallyclosed#", "NotSet");
					else if (ibools == 1)
						ctx.SetOutput("itemmanuallyclosed#", "True");
					else if (ibools == 2)
						ctx.SetOutput("itemmanuallyclosed#", "False");
					else
						ctx.SetOutput("itemmanuallyclosed#", "" + ibools);
				}
                // The group test reuses GetLineRevision(), the same value already written to
                // itemgroup# above.
                string group = salesorder.GetLineRevision(i);
                if (!StringHelper.IsNullOrWhiteSpace(group))
				{
					// The group object is built from the order's GetRegion() data with group index
					// 5 and this line's tag. GetItemData uses the same three steps when it
					// collects existing groups, so both paths see the same group contents.
					nsoftware.InQB.ELineItemGroups qlg = new nsoftware.InQB.ELineItemGroups();
					qlg.SetGroupIndex(5);
					qlg.CreateGroup(salesorder.GetRegion());
					qlg.SetGroupTag(salesorder.GetLineTag(i));
					// For a group line, itemamount# comes from the group alias, and the custom
					// field call passes true as its third argument, unlike the calls for plain
					// items and sub-items.
					ctx.SetOutput("itemamount#", qlg.GetGroupAlias());
					ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, salesorder.GetLineTag(i), true));
					// The group line itself is pushed before its sub-items, so in per-row mode a
					// group with 2 sub-items yields 3 rows.
					if (isLineItem)
					{
						PushMetaData(ctx, salesorder);
						ctx.SetOutput("rows@next", outCounter);
						ctx.PushItem();
					}
					// Each sub-item overwrites the item# columns. itemgroup# and itemgroupid# take
					// the group's value and name for every sub-item, and iteminvoicedamount# is
					// set to an empty string.
					for (int j = 0; j < qlg.GetItemCount(); j++)
					{
						ctx.SetOutput("itemamount#", qlg.GetItemDescription(j));
						ctx.SetOutput("itemid#", qlg.GetItemSku(j));
						ctx.SetOutput("itemname#", qlg.GetItemBarcode(j));
						ctx.SetOutput("itemlineid#", qlg.GetItemWeight(j));
						ctx.SetOutput("itemgroup#", qlg.GetGroupValue());
						ctx.SetOutput("itemgroupid#", qlg.GetGroupName());
						ctx.SetOutput("itemquantity#", qlg.GetItemOption(j));
						ctx.SetOutput("itemrate#", qlg.GetItemGroupKey(j));
						ctx.SetOutput("itemother1#", qlg.GetItemColor(j));
						ctx.SetOutput("itemother2#", qlg.GetItemSize(j));
						ctx.SetOutput("itemdescription#", qlg.GetItemLabel(j));
						ctx.SetOutput("itemtaxcode#", qlg.GetItemStatus(j));
						ctx.SetOutput("itemtaxcodeid#", qlg.GetItemLevel(j));
						ctx.SetOutput("itemunitofmeasure#", qlg.GetItemOwner(j));
						ctx.SetOutput("itemratepercent#", qlg.GetItemRank(j));
						ctx.SetOutput("itemclass#", qlg.GetItemCode(j));
						ctx.SetOutput("itemclassid#", qlg.GetItemUnit(j));
						ctx.SetOutput("iteminvoicedamount#", "");
						{
							// Uses the same 0/1/2/other mapping as the line-level code above, here
							// read from the sub-item's GetItemIndex(j).
							int ibools = qlg.GetItemIndex(j);
							if (ibools == 0)
								ctx.SetOutput("itemmanuallyclosed#", "NotSet");
							else if (ibools == 1)
								ctx.SetOutput("itemmanuallyclosed#", "True");
							else if (ibools == 2)
								ctx.SetOutput("itemmanuallyclosed#", "False");
							else
								ctx.SetOutput("itemmanuallyclosed#", "" + ibools);
						}
						ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, qlg.GetItemCaption(j)));
						if (isLineItem)
						{
							PushMetaData(ctx, salesorder);
							ctx.SetOutput("rows@next", outCounter);
							ctx.PushItem();
						}
					}
				}
				else
				{
					// A non-group line writes its custom field from the line tag and its amount
					// from GetLineStyle(), which GetItemData sets from itemamount or from the
					// rate-times-quantity recompute.
					ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, salesorder.GetLineTag(i)));
					ctx.SetOutput("itemamount#", salesorder.GetLineStyle(i));
					if (isLineItem)
					{
						PushMetaData(ctx, salesorder);
						ctx.SetOutput("rows@next", outCounter);
						ctx.PushItem();
					}
				}
			}
		}
		#endregion
		
		#region Get Common methods
		
		/// <summary>
		/// The method that process the common aggregates.
		/// </summary>
		/// <param name="ctx"></param>
		/// <param name="salesorder"></param>
		protected internal void GetOtherData(MIRORELContext ctx, nsoftware.InQB.ESalesOrder salesorder)
		{
			// Copies header inputs onto the order. Text inputs are applied whenever GetInput
			// returns non-null, so an empty string is still written. The boolean inputs
			// includelinkedtxns, istobeprinted and ismanuallyclosed are applied only when
			// non-blank. Any exception is rethrown wrapped in ProviderException.
			try
			{
				
				if (ctx.GetInput("referencenumber") != null)
				{
					salesorder.SetShipMethod(ctx.GetInput("referencenumber"));
				}
				
				if (ctx.GetInput("date") != null)
				{
					// date, shipdate and duedate are passed through NormalizeDate before being
					// stored; every other text input in this method is stored as given.
					salesorder.SetReferenceCode(NormalizeDate(ctx.GetInput("date")));
				}
				
				if (ctx.GetInput("shipdate") != null)
				{
					salesorder.SetApprover(NormalizeDate(ctx.GetInput("shipdate")));
				}
				
				if (ctx.GetInput("duedate") != null)
				{
					salesorder.SetCurrency(NormalizeDate(ctx.GetInput("duedate")));
				}
				
				if (ctx.GetInput("taxagency") != null)
				{
					salesorder.SetContactName(ctx.GetInput("taxagency"));
				}
				
				if (ctx.GetInput("taxagencyid") != null)
				{
					salesorder.SetPriorityCode(ctx.GetInput("taxagencyid"));
				}
				
				if (ctx.GetInput("other") != null)
				{
					salesorder.SetOrderDateText(ctx.GetInput("other"));
				}
				
				if (!StringHelper.IsNullOrWhiteSpace(ctx.GetInput("includelinkedtxns")))
				{
					salesorder.SetIsTaxable(MIRORELUtils.GetAsBool(ctx.GetInput("includelinkedtxns")));
				}
				
				if (!StringHelper.IsNullOrWhiteSpace(ctx.GetInput("istobeprinted")))
				{
					salesorder.SetIsPosted(MIRORELUtils.GetAsBool(ctx.GetInput("istobeprinted")));
				}
				
				if (ctx.GetInput("shipmethod") != null)
				{
					salesorder.SetWarehouseCode(ctx.GetInput("shipmethod"));
				}
				
				if (ctx.GetInput("shipmethodid") != null)
				{
					salesorder.SetBranchCode(ctx.GetInput("shipmethodid"));
				}
				
				if (ctx.GetInput("terms") != null)
				{
					salesorder.SetContactPhone(ctx.GetInput("terms"));
				}
				
				if (ctx.GetInput("termsid") != null)
				{
					salesorder.SetContactEmail(ctx.GetInput("termsid"));
				}
				
				if (ctx.GetInput("memo") != null)
				{
					salesorder.SetPaymentTerms(ctx.GetInput("memo"));
				}
				if (ctx.GetInput("fob") != null)
				{
					// FOB has no setter of its own here, so the value goes to LookupCode as a
					// Name=value string. The class, template, tax, exchange rate, tax-included,
					// emailed and home-currency inputs below use the same form.
					salesorder.LookupCode("FOB=" + ctx.GetInput("fob"));
				}
				
				if (ctx.GetInput("ponumber") != null)
				{
					salesorder.SetOrderReference(ctx.GetInput("ponumber"));
				}
				
				if (ctx.GetInput("message") != null)
				{
					salesorder.SetCustomerCode(ctx.GetInput("message"));
				}
				
				if (ctx.GetInput("messageid") != null)
				{
					salesorder.SetShippingAddress(ctx.GetInput("messageid"));
				}
				
				if (ctx.GetInput("salesrep") != null)
				{
					salesorder.SetCostCenter(ctx.GetInput("salesrep"));
				}
				
				if (ctx.GetInput("salesrepid") != null)
				{
					salesorder.SetProjectCode(ctx.GetInput("salesrepid"));
				}
				
				if (ctx.GetInput("class") != null)
				{
					salesorder.LookupCode("ClassName=" + ctx.GetInput("class"));
				}
				
				if (ctx.GetInput("classid") != null)
				{
					salesorder.LookupCode("ClassId=" + ctx.GetInput("classid"));
				}
				
				if (ctx.GetInput("template") != null)
				{
					salesorder.LookupCode("TemplateName=" + ctx.GetInput("template"));
				}
				
				if (ctx.GetInput("templateid") != null)
				{
					salesorder.LookupCode("TemplateId=" + ctx.GetInput("templateid"));
				}
				
				if (ctx.GetInput("customersalestaxname") != null)
				{
					salesorder.LookupCode("CustomerSalesTaxName=" + ctx.GetInput("customersalestaxname"));
				}
				
				if (ctx.GetInput("customersalestaxid") != null)
				{
					salesorder.LookupCode("CustomerSalesTaxId=" + ctx.GetInput("customersalestaxid"));
				}
				
				if (ctx.GetInput("exchangerate") != null)
				{
					salesorder.LookupCode("ExchangeRate=" + ctx.GetInput("exchangerate"));
				}
				
				if (ctx.GetInput("istaxincluded") != null)
				{
					salesorder.LookupCode("IsTaxIncluded=" + ctx.GetInput("istaxincluded"));
				}
				
				if (ctx.GetInput("istobeemailed") != null)
				{
					// istobeemailed is converted by StringHelper.GetAsBool with false as the
					// second argument, so the text sent is the resulting boolean rather than the
					// raw input.
					salesorder.LookupCode("IsToBeEmailed=" + StringHelper.GetAsBool(ctx.GetInput("istobeemailed"), false));
				}
				
				if (ctx.GetInput("totalamountinhomecurrency") != null)
				{
					salesorder.LookupCode("TotalAmountInHomeCurrency=" + ctx.GetInput("totalamountinhomecurrency"));
				}
				
				// A true value stores 1 and any other parsed value stores 2. An absent or blank
				// input leaves the setting untouched.
				if (!StringHelper.IsNullOrWhiteSpace(ctx.GetInput("ismanuallyclosed")))
				{
					if (MIRORELUtils.GetAsBool(ctx.GetInput("ismanuallyclosed")))
						salesorder.SetLinePriority(1);
					else
						salesorder.SetLinePriority(2);
				}
			}
			catch (System.Exception e)
			{
				throw new ProviderException(e);
			}
		}
		
		/// <summary>
		/// This method will take the lineitems information supplied
		/// and set it on the eobject that was passed over.
		/// </summary>
		/// <param name="ctx"></param>
		/// <param name="salesorder"></param>
		protected internal void GetItemData(MIRORELContext ctx, nsoftware.InQB.ESalesOrder salesorder)
		{
			
			//List that would contain line of item groups 
			string[] itemLineIds = null;
			// Applies the item input lists to the order's lines. For updates (job type 1),
			// existing group lines are collected first so that UpdateGroup can use them. Each row
			// must then carry item_behavior and is matched to an existing line by itemlineid, and
			// lines the request leaves out can be removed through deleteabsentlines. For adds (job
			// type 0), all lines are cleared and one line is appended per input row.
			LineItemGroupList groupLines = new LineItemGroupList();
			int itemcount = 0;
			if (GetJobType() == 1)
			{
				//If its an update lineitem, mark all the existing lineitems on salesorder to 
				//be deleted. Unless we Match it and then update it.
				itemLineIds = new string[salesorder.GetItemCount()];
				for (int i = 0; i < salesorder.GetItemCount(); i++)
				{
					itemLineIds[i] = salesorder.GetLineOption(i);
					// Only lines with a non-blank GetLineVersion() become group entries, each with
					// its own ELineItemGroups built the same way as in PushItemInfo.
					if (!StringHelper.IsNullOrWhiteSpace(salesorder.GetLineVersion(i)))
					{
						nsoftware.InQB.ELineItemGroups qlg = new nsoftware.InQB.ELineItemGroups();
						qlg.SetGroupIndex(5);
						qlg.CreateGroup(salesorder.GetRegion());
						qlg.SetGroupTag(salesorder.GetLineTag(i));
						groupLines.Add(qlg);
                    }
				}
				// For updates the number of rows is the count of item_behavior values, so item
				// inputs beyond that count are not read.
				itemcount = ctx.GetInputCount("item_behavior");
			}
			else if (GetJobType() == 0)
			{
				MIRORELItem currentItem = ctx.GetInputItem();
				// For adds the row count is the length of the longest item* list; three itemname
				// values and two itemquantity values give three rows.
				string[] name = currentItem.ListAttrs("item*");
				for (int i = 0; i < name.Length; i++)
				{
					if (currentItem.GetAttrCount(name[i]) > itemcount)
						itemcount = currentItem.GetAttrCount(name[i]);
				}
				//Clear the lineitems if it was a AddUpdate and if they dont intend to update
				salesorder.ClearItems();
			}
			
			// itemlineids collects every existing line id that this request touches, as a
			// comma-terminated list such as "12-A,15-B,", and the delete pass keeps every line
			// named in it.
			string itemlineids = "";
			//iterate through the itemids
			for (int i = 0; i < itemcount; i++)
			{
				//Get the item information
				string name = ctx.GetInput("itemname", i);
				string id = ctx.GetInput("itemid", i);
				string itemunitofmeasure = ctx.GetInput("itemunitofmeasure", i);
				string itemratepercent = ctx.GetInput("itemratepercent", i);
				string itemclass = ctx.GetInput("itemclass", i);
				string itemclassid = ctx.GetInput("itemclassid", i);
				string itemmanuallyclosed = ctx.GetInput("itemmanuallyclosed", i);
				string lineid = ctx.GetInput("itemlineid", i);
				string group = ctx.GetInput("itemgroup", i);
				string groupid = ctx.GetInput("itemgroupid", i);
				string desc = ctx.GetInput("itemdescription", i);
				string quantity = ctx.GetInput("itemquantity", i);
				string rate = ctx.GetInput("itemrate", i);
				string other1 = ctx.GetInput("itemother1", i);
				string other2 = ctx.GetInput("itemother2", i);
				string pricelevel = ctx.GetInput("itempricelevel", i);
				string pricelevelid = ctx.GetInput("itempricelevelid", i);
				string taxcode = ctx.GetInput("itemtaxcode", i);
				string taxcodeid = ctx.GetInput("itemtaxcodeid", i);
				string itemAmount = ctx.GetInput("itemamount", i);
				string invSiteId = ctx.GetInput("iteminventorysiteid", i);
				string invSiteName = ctx.GetInput("iteminventorysitename", i);
				string itemserialnumber = ctx.GetInput("itemserialnumber", i);
				string itemLotNumber = ctx.GetInput("itemlotnumber", i);
				string itemBehavior = ctx.GetInput("item_behavior", i);
				// currentLineId starts as the input index. For add jobs that is the index of the
				// line appended for this row, since ClearItems emptied the order first; update
				// rows reassign it below.
				int currentLineId = i;
				
				//If this is an update and the ItemLineId is supplied validate it
				if (GetJobType() == 1)
				{
					//Normally the behavior 
					if (StringHelper.IsNullOrWhiteSpace(itemBehavior))
					{
						// Every update row must name its behavior, and a blank value stops the
						// whole request.
						throw new ProviderException("The item_behavior must be specified for Update items.");
					}
					
					// When any of group, groupid or lineid is given, UpdateGroup gets the row
					// first. If it returns true, the row is done and none of the handling below
					// runs for it.
					if (!(StringHelper.IsNullOrWhiteSpace(group) && StringHelper.IsNullOrWhiteSpace(groupid) && StringHelper.IsNullOrWhiteSpace(lineid)))
					{
						//if its one of the groupitems in the qlg go and update it
						if (UpdateGroup(groupLines, 5, ctx, i))
						{
							continue;
						}
					}
					
					//We need to remember the Ids that are supplied so that remaining 
					//items that were not in this list should be deleted
					//Add the itemmatch to the itemLineIds that are to be deleted 
					//if the itemLineId is provided
					if (itemBehavior.ToUpper().Equals("ADD"))
					{
						// ADD ignores any supplied line id and marks the line as new with "-1".
						// The new line's index is the count before AddItem, so an order with 4
						// lines gets index 4.
						lineid = "-1";
						currentLineId = salesorder.GetItemCount();
						//create a new line
						salesorder.AddItem();
					}
					else if (!StringHelper.IsNullOrWhiteSpace(lineid))
					{
						// The id is recorded as touched before the lookup, so the delete pass will
						// not remove this line even when it is updated rather than deleted.
						itemlineids = itemlineids + lineid + ",";
						int j = 0;
						// Lines may have been removed earlier in this request, so the line is found
						// by its line id among the order's current lines.
						for (; j < salesorder.GetItemCount(); j++)
						{
							if (lineid.Equals(salesorder.GetLineOption(j)))
							{
								currentLineId = j;
								break;
							}
						}
						// If the loop ends without a match, j equals the line count and the
						// request fails, naming the id that was not found.
						if (j == salesorder.GetItemCount())
						{
							throw new ProviderException("The line item of lineid " + lineid + " can not be found.");
						}
					}
					else
					{
						// Every behavior other than ADD needs an itemlineid, and without one the
						// request fails.
						throw new ProviderException("The itemlineid must be specified for update or delete line items.");
					}
					
					//delete if it was ItemBehavior was delete
					if (itemBehavior.ToUpper().Equals("DELETE"))
					{
						// A deleted line gets no field updates. Its id is already in itemlineids,
						// so the delete pass does not try to remove it again.
						salesorder.RemoveItemAt(currentLineId);
						continue;
					}
					
					//Update, take the previous item unless the ItemTxnId is not specified
					if (itemBehavior.ToUpper().Equals("UPDATE"))
					{
						// Only null values, not blank ones, fall back to the line's existing
						// group, groupid, name and id. So an UPDATE that supplies only
						// itemquantity keeps the existing item name, and the row is still
						// classified as an item below.
						if (group == null)
							group = salesorder.GetLineRevision(currentLineId);
						
						if (groupid == null)
							groupid = salesorder.GetLineVersion(currentLineId);
						
						if (name == null)
							name = salesorder.GetLineNote(currentLineId);
						
						if (id == null)
							id = salesorder.GetLineUnit(currentLineId);
					}
					// The matched id, or "-1" for ADD, is written back as the line's id.
					salesorder.SetLineOption(currentLineId, lineid);
				}
				else if (GetJobType() == 0)
				{
					//Add
					//create a new line
					salesorder.AddItem();
				}
				
				// A non-blank group or groupid makes the row a group line; otherwise it is treated
				// as an item line. Quantity and unit of measure are set in both cases, while the
				// remaining fields are set only for items.
				bool issubtlineitem = false;
				
				//check if the given item was a line item group
				if (!(StringHelper.IsNullOrWhiteSpace(group) && StringHelper.IsNullOrWhiteSpace(groupid)))
				{
					issubtlineitem = true;
				}
				else if (!(StringHelper.IsNullOrWhiteSpace(name) && StringHelper.IsNullOrWhiteSpace(id)))
				{
					//An item with a name or id is not a group
					issubtlineitem = false;
				}
				
				//input lineitem(s).
				if (!StringHelper.IsNullOrWhiteSpace(quantity))
				{
					salesorder.SetLineDescription(currentLineId, quantity);
				}
				if (IsPresent(itemunitofmeasure))
				{
					salesorder.SetLineSku(currentLineId, itemunitofmeasure);
				}
				//if its a subline item and there is no line id then assume its a group
				if (issubtlineitem)
				{
					// A group line is given only the non-blank values among group and groupid, so
					// an update can change one without clearing the other.
					if (!StringHelper.IsNullOrWhiteSpace(group))
					{
						salesorder.SetLineRevision(currentLineId, group);
					}
					if (!StringHelper.IsNullOrWhiteSpace(groupid))
					{
						salesorder.SetLineVersion(currentLineId, groupid);
					}
				}
				else     //else always assume its an item and not a group
				{
					if (!StringHelper.IsNullOrWhiteSpace(name))
					{
						salesorder.SetLineNote(currentLineId, name);
					}
					if (!StringHelper.IsNullOrWhiteSpace(id))
					{
						salesorder.SetLineUnit(currentLineId, id);
					}
					if (IsPresent(desc))
					{
						salesorder.SetLineCode(currentLineId, desc);
					}
					if (IsPresent(itemclass))
					{
						salesorder.SetLineMaterial(currentLineId, itemclass);
					}
					if (IsPresent(itemclassid))
					{
						salesorder.SetLineFinish(currentLineId, itemclassid);
					}
					// itemamount is applied only when non-blank; for UPDATE rows a blank value
					// leaves the amount to the recompute step after this block.
					if (!(StringHelper.IsNullOrWhiteSpace(itemAmount)))
					{
						salesorder.SetLineStyle(currentLineId, itemAmount);
					}
					if (IsPresent(taxcode))
					{
						salesorder.SetLineGrade(currentLineId, taxcode);
					}
					if (IsPresent(taxcodeid))
					{
						salesorder.SetLineBatch(currentLineId, taxcodeid);
					}
					if (IsPresent(other1))
					{
						salesorder.SetLineLot(currentLineId, other1);
					}
					if (IsPresent(other2))
					{
						salesorder.SetLineSerial(currentLineId, other2);
					}
					if (IsPresent(invSiteId))
					{
						salesorder.LookupCode("LineItems[" + currentLineId + "].InventorySiteId=" + invSiteId);
					}
					if (IsPresent(invSiteName))
					{
						salesorder.LookupCode("LineItems[" + currentLineId + "].InventorySiteName=" + invSiteName);
					}
					if (IsPresent(itemserialnumber))
					{
						salesorder.LookupCode("LineItems[" + currentLineId + "].SerialNumber=" + itemserialnumber);
					}
					if (IsPresent(itemLotNumber))
					{
						salesorder.LookupCode("LineItems[" + currentLineId + "].LotNumber=" + itemLotNumber);
					}
					
					if (IsPresent(itemmanuallyclosed))
					{
						// True stores 1 and anything else stores 2, the values PushItemInfo reads
						// back from GetLineQuantity as "True" and "False".
						if (MIRORELUtils.GetAsBool(itemmanuallyclosed))
							salesorder.SetLineQuantity(currentLineId, 1);
						else
							salesorder.SetLineQuantity(currentLineId, 2);
					}
					
					// Only one pricing input is applied, in this order of precedence: itemrate,
					// then itemratepercent, then itempricelevel, then itempricelevelid. A row with
					// both itemrate 5.00 and itemratepercent 10 sets only the rate.
					if (!StringHelper.IsNullOrWhiteSpace(rate))
					{
						salesorder.SetLineLabel(currentLineId, rate);
					}
					else if (!StringHelper.IsNullOrWhiteSpace(itemratepercent))
					{
						salesorder.SetLineColor(currentLineId, itemratepercent);
					}
					else if (!StringHelper.IsNullOrWhiteSpace(pricelevel))
					{
						salesorder.SetLineSize(currentLineId, pricelevel);
					}
					else if (!StringHelper.IsNullOrWhiteSpace(pricelevelid))
					{
						salesorder.SetLineWeight(currentLineId, pricelevelid);
					}
				}
				
				// For an UPDATE row with no itemamount, the amount is recomputed from the line's
				// current rate and quantity; rate 2.50 and quantity 4 give 10. It is written only
				// when neither parsed value is negative.
				if ((GetJobType() == 1)
                    && (itemBehavior.ToUpper().Equals("UPDATE"))
                    && StringHelper.IsNullOrWhiteSpace(itemAmount))
				{
					double mulrate = 0;
					double mulquant = 0;
					mulrate = ToDouble(salesorder.GetLineLabel(currentLineId));
					mulquant = ToDouble(salesorder.GetLineDescription(currentLineId));
					if ((mulrate >= 0) && (mulquant >= 0))
					{
						salesorder.SetLineStyle(currentLineId, ToString(mulrate * mulquant));
					}
				}
			}
			
			// After all rows are handled, the collected groups are applied back to the order. A
			// group whose title is "-1" gets a new line carrying its tag. Any other title is
			// treated as a line id: it is recorded as touched, and its tag is written to the
			// matching line.
			if (GetJobType() == 1)
			{
				//Now go and update the groups that were collected from the existing line items
				for (int i = 0; i < groupLines.GetCount(); i++)
				{
					// idx is the line count before any append in this step. For a new group it is
					// the new line's index, and for an existing group it bounds the search.
					int idx = salesorder.GetItemCount();
					nsoftware.InQB.ELineItemGroups qlg = (nsoftware.InQB.ELineItemGroups) groupLines.GetItem(i);
					string curlineid = qlg.GetGroupTitle();
					// "-1" is the same text the ADD branch writes as the id of a new line.
					if (curlineid.Equals("-1"))
					{
						salesorder.AddItem();
						salesorder.SetLineTag(idx, qlg.GetGroupTag());
					}
					else
					{
						itemlineids = itemlineids + curlineid + ",";
						for (int j = 0; j < idx; j++)
						{
							if (curlineid.Equals(salesorder.GetLineOption(j)))
							{
								salesorder.SetLineTag(j, qlg.GetGroupTag());
								break;
							}
						}
					}
				}
				
				//Now delete all items that were not received in the input parameters
				if (GetJobType() == 1 && !StringHelper.IsNullOrWhiteSpace(ctx.GetInput("deleteabsentlines")))
				{
					// The delete pass runs only when deleteabsentlines, lowercased, contains
					// "salesorderlineitems". The match is therefore case-insensitive, and the
					// value may name other lists as well.
					string temp = ctx.GetInput("deleteabsentlines").ToLower();
					if (temp.Contains("salesorderlineitems"))
					{
						// Each original line id not found in the comma-joined list of ids touched
						// by this request is removed from the order. The match is on whole ids, so
						// an id contained inside another supplied id does not count as present.
						for (int i = 0; i < itemLineIds.Length; i++)
						{
							string itemLineId = itemLineIds[i];
							if (("," + itemlineids).IndexOf("," + itemLineId + ",") == - 1)
							{
								// The line is looked up by id among the order's current lines, and
								// only the first match is removed.
								for (int j = 0; j < salesorder.GetItemCount(); j++)
								{
									if (itemLineId.Equals(salesorder.GetLineOption(j)))
									{
										salesorder.RemoveItemAt(j);
										break;
									}
								}
							}
						}
					}
				}
				
				// This final check applies to updates only. An order left with no lines fails the
				// request, for example when every row was DELETE or the delete pass removed the
				// rest.
				if (salesorder.GetItemCount() == 0)
				{
					throw new ProviderException("You may not delete the last Line Item in a Transaction. " + "If you need to delete the transaction, perform a delete using the Transaction Id.");
				}
			}
		}
		#endregion
	
		#region Logging and commonly used methods
		
		/// <summary>
		/// This method will log the request that is about to be sent to Qb
		/// </summary>
		/// <param name="ctx"></param>
		/// <param name="eobj"></param>
		protected internal void LogRequest(MIRORELContext ctx, nsoftware.InQB.ESalesOrder eobj)
		{
			// Writes the outgoing request to the file named by logfile and does nothing when that
			// input is blank. Each entry starts on a new line with the UTC time, a tab, the
			// verbosity ("2" when not given) and another tab. Then comes the request text from
			// GetNotes() for update (1) or add (0) jobs, or only the class name for any other job
			// type.
			string logfile = ctx.GetInput("logfile");
			if (!(StringHelper.IsNullOrWhiteSpace(logfile)))
			{
				string verb = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrWhiteSpace(verb))
				{
					verb = "2";
				}
				//Prepend the time and the verbosity
				string prefix = StringHelper.FormatDate(StringHelper.GetUtcDateTime(), StringHelper.LogTimeFormat);
				string data = "\r\n" + prefix + "\t" + verb + "\t";
				if (GetJobType() == 1)
				{
					data = data + "Update request:\r\n" + eobj.GetNotes() + "\r\n";
				}
				else if (GetJobType() == 0)
				{
					data = data + "Add request:\r\n" + eobj.GetNotes() + "\r\n";
				}
				else
				{
					data = data + StringHelper.GetTypeName(this) + " request sent\r\n";
				}
				//Just write to the file here.
				StringHelper.LogToFile(ctx, data, logfile);
			}
		}

		/// <summary>
		/// This method will log the response that came back
		/// </summary>
		/// <param name="ctx"></param>
		/// <param name="eobj"></param>
		protected internal void LogResponse(MIRORELContext ctx, nsoftware.InQB.ESalesOrder eobj)
		{
			// Uses the same entry layout as LogRequest, with the response text taken from
			// GetSalesRep(), the text PushMetaData also parses for custom fields.
			string logfile = ctx.GetInput("logfile");
			if (!(StringHelper.IsNullOrWhiteSpace(logfile)))
			{
				string verb = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrWhiteSpace(verb))
				{
					verb = "2";
				}
				//Prepend the time and the verbosity
				string prefix = StringHelper.FormatDate(StringHelper.GetUtcDateTime(), StringHelper.LogTimeFormat);
				StringHelper.LogToFile(ctx, "\r\n" + prefix + "\t" + verb + "\t" + "Response:\r\n" + eobj.GetSalesRep() + "\r\n", logfile);
			}
		}
		
		/// <summary>
		/// This helper method will processs the "RecordToFile" input and set it on the eobj.
		/// </summary>
		/// <param name="ctx"></param>
		/// <param name="eobj"></param>
		protected internal void CheckRecordToFile(MIRORELContext ctx, nsoftware.InQB.ESalesOrder eobj)
		{
			// A non-blank recordtofile value is wrapped in double quotes and passed to LookupCode
			// as RecordToFile="value"; a blank or missing value leaves the setting untouched.
			string recordToFile = ctx.GetInput("recordtofile");
			if (!(StringHelper.IsNullOrWhiteSpace(recordToFile)))
			{
				eobj.LookupCode("RecordToFile=\"" + recordToFile + "\"");
			}
		}
		#endregion
	}
}
