/*
 * Describes a purchase order as input and output descriptor strings, fills an EPurchaseOrder from
 * request inputs held in an RSBContext, and writes the order's values back out as output rows.
 * GetOtherData, GetShipAddress, GetItemData and UpdateCustomFields each read named inputs from the
 * context and store them through the purchase order's setters, and SetPOOutputInfo and the line
 * and linked-transaction writers read the same accessors back under the matching output names.
 * GetJobType() selects between two modes: when it returns 1, request line items are merged into
 * the order's existing lines by line id and item_behavior, and when it returns 0, the lines are
 * cleared and one new line is appended per input index. PushPurchaseOrder logs the response text
 * and then emits one row, or one row per line item or linked transaction, depending on the
 * outputitem input. Failures inside most methods are rethrown wrapped in ProviderException.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;
namespace MelmeTro.QbOps
{
	/// <summary>
	/// Inherits address, date and custom-field helpers from QBBase, such as GetOutputAddrInfo,
	/// InputAddress, OutputAddress, NormalizeDate and OpenQBConnection; the members here mostly
	/// connect context inputs and outputs to EPurchaseOrder accessors.
	/// </summary>
	public class PurchaseOrderBase : QBBase
	{
		/// <summary>
		/// Output descriptor list shared by every instance; it starts empty so the static
		/// constructor's appends produce exactly the list and nothing else. Names ending in # are
		/// the ones written once per line item or per linked transaction by the output methods
		/// below.
		/// </summary>
		public static String OutPOInfo = "";
		/// <summary>
		/// Runs once, before the type is first used, and fixes the order of the descriptor list:
		/// header fields, vendor address, shipping address, line item fields, item custom fields,
		/// transaction metadata, linked transactions and then custom fields. OutItemCustomField,
		/// OutLinkedTxInfo and OutCustomField are not declared in this class, so they come from the
		/// class hierarchy.
		/// </summary>
		static PurchaseOrderBase()
		{
			OutPOInfo += "<output name=referencenumber            desc='Purchase Order number.'/>" +
			"<output name=id                       desc='Transaction ID.'/>" +
			"<output name=date                     desc='Transaction date.'/>" +
			"<output name=duedate                  desc='Date when payment is due.'/>" +
			"<output name=shipmethod                  desc='Shipping method.'/>" +
			"<output name=shipmethodid                desc='Shipping method.'/>" +
			"<output name=shiptoentityname         desc='Reference to entity to whom shipment is to be made.'/>" +
			"<output name=shiptoentityid           desc='Reference to entity to whom shipment is to be made.'/>" +
			"<output name=includelinkedtxns        desc='If you set IncludeLinkedTxns to true, then the returned object will include a list of all the transactions linked to the queried object.' />" +
			"<output name=expecteddate             desc='Date when the shipment is expected.'/>" +
			"<output name=memo                     desc='Memo regarding this transaction.'/>" +
			"<output name=fob                      desc='Freight on board.'/>" +
			"<output name=istobeemailed            desc='Indicates whether the transaction is to be emailed.'/>" +
			"<output name=istaxincluded            desc='Indicates whether the dollar amounts in the line items include tax or not.'/>" +
			"<output name=salestaxcodename         desc='The type of sales tax that will be charged for this Purchase Order.'/>" +
			"<output name=salestaxcodeid           desc='The type of sales tax that will be charged for this Purchase Order.'/>" +
			"<output name=currencyname             desc='Name of the currency code used for this vendor. Requires QBXML Version 8.0 or higher.'/>" +
			"<output name=currencyid               desc='Id of the currency code used for this vendor. Requires QBXML Version 8.0 or higher.'/>" +
			"<output name=exchangerate             desc='Indicates the exchange rate for the transaction.'/>" +
			"<output name=other1                   desc='Pre-defined QuickBooks Custom Field.'/>" +
			"<output name=other2                   desc='Pre-defined QuickBooks Custom Field.'/>" +
			"<output name=terms                    desc='Payment terms.'/>" +
			"<output name=termsid                  desc='Payment terms.'/>" +
			"<output name=totalamount              desc='Total amount for this Purchase Order.'/>" +
			"<output name=message                  desc='Message to the vendor.'/>" +
			"<output name=class                    desc='A reference to the class of transaction.'/>" +
			"<output name=classid                  desc='A reference to the class of transaction.'/>" +
			"<output name=istobeprinted            desc='Indicates whether or not the transaction is to be printed.'/>" +
			"<output name=isfullyreceived          desc='Indicates whether all of the items in the purchase order have been received.'/>" +
			"<output name=ismanuallyclosed         desc='Whether the purchase order is manually closed.' />" +
			"<output name=vendorname               desc='Vendor name this Purchase Order is issued to.'/>" +
			"<output name=vendorid                 desc='Id of the vendor this Purchase Order is issued to.'/>" +
			"<output name=vendormessage            desc='Message to appear to vendor.'/>";
			
			// The "vendor" and "shipping" prefixes used here match the OutputAddress calls in
			// SetPOOutputInfo, so the listed address outputs line up with the ones actually
			// written.
			OutPOInfo += GetOutputAddrInfo("vendor", "PurchaseOrder", "vendor ");
			
			OutPOInfo += GetOutputAddrInfo("shipping", "PurchaseOrder", "shipping ");
			
			// The item fields use a trailing # because SetItemLineOutputInfo writes them once for
			// each line and for each sub-item of a group line.
			OutPOInfo += "<output name=itemcount               desc='The count of line items.'/>" +
			"<output name=itemid#                 desc='Item ID.'/>" +
			"<output name=itemname#               desc='Item name.'/>" +
			"<output name=itemlineid#             desc='The line id of the item. This lineId can be used to update this item.'/>" +
			"<output name=itemgroup#              desc='Item group name.'/>" +
			"<output name=itemgroupid#            desc='Item group id.'/>" +
			"<output name=itemdescription#        desc='Item description.'/>" +
			"<output name=itemquantity#           desc='Item quantity.'/>" +
			"<output name=itemunitofmeasure#      desc='Unit of measure describing the Quantity.'/>" +
			"<output name=itemclass#              desc='Reference to the class of the item.'/>" +
			"<output name=itemclassid#            desc='Reference to the class of the item.'/>" +
			"<output name=itemoverrideaccount#    desc='An account which will override the default account for the line item.'/>" +
			"<output name=itemoverrideaccountid#  desc='An account which will override the default account for the line item.'/>" +
			"<output name=itempartnumber#         desc='The part number used by the manufacturer of the item.'/>" +
			"<output name=itemreceivedquantity#   desc='The quantity that has been received against this purchase order.'/>" +
			"<output name=itemrate#               desc='Item rate.'/>" +
			"<output name=itemamount#             desc='Total amount for this item.'/>" +
			"<output name=itemservicedate#        desc='Item date of service.'/>" +
			"<output name=itemother1#             desc='Standard QuickBooks Custom Field available for transaction line items.'/>" +
			"<output name=itemother2#             desc='Standard QuickBooks Custom Field available for transaction line items.'/>" +
			"<output name=itemmanuallyclosed#     desc='Manually Closed.'/>" +
			"<output name=itemcustomer#           desc='The name of the customer who ordered the item.'/>" +
			"<output name=itemcustomerid#         desc='The id of the customer who ordered the item.'/>";
			
			OutPOInfo += OutItemCustomField;
			
			OutPOInfo += "<output name=txnnumber               desc='The transaction number.'/>" +
			"<output name=template                desc='Template used by this transaction.'/>" +
			"<output name=templateid              desc='Template used by this transaction.'/>" +
			"<output name=editsequence            desc='An identifier for this copy of the object, used for versioning.'/>" +
			"<output name=timecreated             desc='The time the Purchase Order was created.'/>" +
			"<output name=timemodified            desc='The time the Purchase Order was modified.'/>";

			OutPOInfo += OutLinkedTxInfo;
			
			OutPOInfo += OutCustomField;
		}
		
		/// <summary>
		/// Rebuilt on each call rather than cached, because the text depends on GetJobType(): when
		/// it returns 1, the list also offers ismanuallyclosed, itemmanuallyclosed#, itemlineid#
		/// and item_behavior#, the last limited to ADD, DELETE and UPDATE. The default 'Net 30' for
		/// terms is only declared in the descriptor; nothing in this class applies it. Virtual, so
		/// a subclass can replace the list.
		/// </summary>
		protected internal virtual String GetInPurchaseOrderInfo()
		{
			string inPOInfo;
			// The concatenation starts with an empty literal so that the conditional
			// ismanuallyclosed entry can be appended by the trailing ternary.
			inPOInfo = "" +
"<input name=date                 desc='Transaction date (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
"<input name=duedate                   desc='Date when payment is due (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
"<input name=expecteddate              desc='Date when the shipment is expected (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
"<input name=shipmethod                desc='Shipping method. This must exist in QuickBooks (in Ship Via List).'/>" +
"<input name=shipmethodid              desc='Shipping method. This must exist in QuickBooks (in Ship Via List).'/>" +
"<input name=shiptoentityname          desc='Reference to entity to whom shipment is to be made.'/>" +
"<input name=shiptoentityid            desc='Reference to entity to whom shipment is to be made.'/>" +
"<input name=includelinkedtxns         desc='If you set IncludeLinkedTxns to true, then the returned object will include a list of all the transactions linked to the queried object.' />" +
"<input name=istobeprinted             desc='Boolean indicating whether or not the transaction is to be printed.' />" +
    ((GetJobType() == 1)? "<input name=ismanuallyclosed            desc='Whether the purchase order is manually closed.' />" : "");
			// The vendor and shipping address inputs are spliced in through GetInputAddrInfo with
			// the same prefixes that InputAddress and OutputAddress use elsewhere in this class.
			inPOInfo += "<input name=vendorname                desc='Vendor name this Purchase Order is to be issued to. Vendor must exist in QuickBooks (in Vendor list). Either vendorname or vendorid must be specified.'/>" +
"<input name=vendorid                  desc='Vendor id this Purchase Order is to be issued to. Vendor must exist in QuickBooks (in Vendor list). Either vendorname or vendorid must be specified.'/>" +
"<input name=vendormessage             desc='Message to appear to vendor.'/>"
 + GetInputAddrInfo("vendor", "PurchaseOrder", "vendor ") +
GetInputAddrInfo("shipping", "PurchaseOrder", "shipping ") +
"<input name=memo                      desc='Memo regarding this Purchase Order.'/>" +
"<input name=fob                       desc='Freight on board.'/>" +
"<input name=istobeemailed             desc='Indicates whether the transaction is to be emailed.'/>" +
"<input name=istaxincluded             desc='Indicates whether the dollar amounts in the line items include tax or not.'/>" +
"<input name=salestaxcodename          desc='The type of sales tax that will be charged for this Purchase Order.'/>" +
"<input name=salestaxcodeid            desc='The type of sales tax that will be charged for this Purchase Order.'/>" +
"<input name=currencyname              desc='Name of the currency code used for this purchaseorder. Requires QBXML Version 8.0 or higher.'/>" +
"<input name=currencyid                desc='Id of the currency code used for this purchaseorder. Requires QBXML Version 8.0 or higher.'/>" +
"<input name=exchangerate              desc='Indicates the exchange rate for the transaction.'/>" +
"<input name=other1                    desc='Pre-defined QuickBooks Custom Field. Requires QBXML Version 6.0 or higher.'/>" +
"<input name=other2                    desc='Pre-defined QuickBooks Custom Field. Requires QBXML Version 6.0 or higher.'/>" +
"<input name=terms                     desc='Terms of payment, predefined within QuickBooks (in Terms List).' default='Net 30'/>" +
"<input name=termsid                   desc='Terms of payment, predefined within QuickBooks (in Terms List).' />" +
"<input name=message                   desc='Message to the vendor to appear in the Purchase Order.'/>" +
"<input name=class                     desc='A reference to the class of transaction.'/>" +
"<input name=classid                   desc='A reference to the class of transaction.'/>" +
"<input name=template                  desc='Template used by this transaction.'/>" +
"<input name=templateid                desc='Template used by this transaction.'/>" +
"<input name=itemname#                 desc='The name of the item. The item must exist in QuickBooks (in Item list).'/>" +
"<input name=itemid#                   desc='The id of the item. The item must exist in QuickBooks (in Item list).'/>" +
"<input name=itemgroup#                desc='Item group name. Reference to a group of line items this item is part of.'/>" +
"<input name=itemgroupid#              desc='Item group id. Reference to a group of line items this item is part of.'/>" +
"<input name=itemdescription#          desc='Item description.'/>" +
"<input name=itemrate#                 desc='Item rate. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
"<input name=itemamount#               desc='Item amount. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
"<input name=itemquantity#             desc='The quanity of items or item groups.'/>" +
"<input name=itemother1#               desc='Standard QuickBooks Custom Field available for transaction line items. Requires QBXML Version 6.0 or higher.'/>" +
"<input name=itemother2#               desc='Standard QuickBooks Custom Field available for transaction line items. Requires QBXML Version 6.0 or higher.'/>" +
  ((GetJobType() == 1)? "<input name=itemmanuallyclosed#      desc='Manually Closed.' />" : "") +
"<input name=itemunitofmeasure#        desc='Unit of measure describing the Quantity. Requires QuickBooks 2008 or higher.'/>" +
"<input name=itemclass#                desc='Reference to the class of the item.'/>" +
"<input name=itemclassid#              desc='Reference to the class of the item.'/>" +
"<input name=itemoverrideaccount#      desc='An account which will override the default account for the line item.'/>" +
"<input name=itemoverrideaccountid#    desc='An account which will override the default account for the line item.'/>" +
"<input name=itempartnumber#          desc='The part number used by the manufacturer of the item.'/>" +
"<input name=itemservicedate#          desc='Item date of service (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
  ((GetJobType() == 1)? "<input name=itemlineid#        desc='The line id of the item. This lineId used to update this item.' />" : "") +
  ((GetJobType() == 1)? "<input name=item_behavior#      desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "") +
"<input name=itemcustomer#             desc='The name of the customer who ordered the item. This customer must exist in QuickBooks.'/>" +
"<input name=itemcustomerid#           desc='The id of the customer who ordered the item. This customer must exist in QuickBooks.'/>";
			// The caller receives the whole descriptor as one concatenated string with no
			// separators beyond the tags themselves.
			return inPOInfo;
		}
		
		/// <summary>
		/// Loads the aggregate address text into an EAddress and, unless its Address2 value,
		/// lowercased, already equals name, shifts its fields: the state becomes the name (prefixed
		/// with ", " when a postal code is present), the city becomes the country, Address2 becomes
		/// the postal code and name becomes the state. The resulting Address1 text replaces the
		/// aggregate, the shipping inputs are merged onto it by InputAddress, and that merged text
		/// is returned. Any exception is rethrown as ProviderException.
		/// </summary>
		protected internal String InputShipAddress(RSBContext ctx, String name, String aggregate) {
			EAddress address;
			try {
				String newaggr;

				address = new EAddress();
				address.SetAddress1(aggregate);
				// When Address2 already matches name, the rearrangement is skipped and the
				// original aggregate goes to InputAddress unchanged.
				if (!(address.GetAddress2().ToLower().Equals(name))) {
					// The postal code is tested before it is overwritten two lines below, so the
					// ", " prefix choice reflects the incoming postal code.
					if (address.GetPostalCode().Equals("")) {
						address.SetName((address.GetState()));
					} else {
						address.SetName((", " + address.GetState()));
					}
					address.SetCountry(address.GetCity());
					address.SetPostalCode(address.GetAddress2());
					address.SetState(name);
					newaggr = address.GetAddress1();
					aggregate = newaggr;
				}
				// The merged result is stored back into Address1 so that the same getter returns
				// it on the next line.
				address.SetAddress1(InputAddress(ctx, "shipping", aggregate));
				return address.GetAddress1();
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
		}
		
		/// <summary>
		/// Chooses the ship-to address text and stores it with purchaseorder.SetVersion, which
		/// SetPOOutputInfo later reads for the shipping address outputs. With no shiptoname input,
		/// shiptoentityname decides: for the "add" operation the address comes from the company
		/// record, for any other operation the shipping inputs are merged onto the order's current
		/// address, and if shiptoentityname is empty the address is cleared. A non-empty shiptoname
		/// is looked up in turn against several lists and the first match supplies the address.
		/// </summary>
		protected internal void GetShipAddress(RSBContext ctx, EPurchaseOrder purchaseorder, String operation) {
			EObjSearch qbo;
			ECompany eCo;
			ECustomer eCust;
			EVendor eVend;
			EEmployee eEmp;
			EQBObject eOther;
			String qbxmlversion;
			
			// The search object is created and configured before the try, so a failure in these
			// first calls is neither wrapped in ProviderException nor followed by the StartSearch
			// call in the finally block.
			qbo = new EObjSearch();
			qbo.ExecuteSearch("EnforceMaxLength=False");
			qbxmlversion = ctx.GetInput("qbxmlversion");
			qbo.SetSearchPath(qbxmlversion);
			try {
				// Null means shiptoname was not supplied at all; an explicitly empty shiptoname
				// matches neither branch, so the order's ship-to address is left untouched.
				if (ctx.GetInput("shiptoname") == null) {
					if (!(StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoentityname")))) {
						if (operation.Equals("add")) {
							eCo = new ECompany();
							// The company object gets the conn input as its name only when conn is
							// non-empty; otherwise it keeps its own default.
							if (!(StringHelper.IsNullOrEmpty(ctx.GetInput("conn")))) {
								eCo.SetCompanyName(ctx.GetInput("conn"));
							}
							eCo.GetConfigValue("AuthFlags=15");
							eCo.GetConfigValue("EnforceMaxLength=False");
							eCo.ResetSession();
							// The company values are passed through InputShipAddress, so the field
							// rearrangement there applies before the shipping inputs are merged.
							purchaseorder.SetVersion(InputShipAddress(ctx, eCo.GetCompanyAddress(), eCo.GetBankName()));
						} else {
							// For operations other than "add", the existing ship-to text is kept
							// as the base and only the shipping inputs given in the request change
							// it.
							purchaseorder.SetVersion(InputAddress(ctx, "shipping", purchaseorder.GetVersion()));
						}
					} else {
						// A null or empty shiptoentityname with no shiptoname clears the ship-to
						// address to an empty string.
						purchaseorder.SetVersion("");
					}
				} else if (!(ctx.GetInput("shiptoname").Equals(""))) {
					if (!(StringHelper.IsNullOrEmpty(ctx.GetInput("conn")))) {
						qbo.SetSearchText(ctx.GetInput("conn"));
					}
					qbo.SetSearchPath(qbxmlversion);
					qbo.ExecuteSearch("AuthFlags=15");
					
					// The connection is opened after the search path and authorization settings
					// are applied, and before the filter is set, so those settings take effect for
					// the lookups that follow.
					OpenQBConnection(ctx, qbo);
					qbo.ExecuteSearch("IgnoreQBOEWarnings=True");
					// The same shiptoname value is used as both the filter scope and the filter
					// key for every lookup below.
					qbo.SetFilterScope(ctx.GetInput("shiptoname"));
					qbo.SetFilterKey(ctx.GetInput("shiptoname"));
					
					eCust = new ECustomer();
					eCust.SetConfig("EnforceMaxLength=False");
					qbo.SetStartIndex(12);
					qbo.StopSearch();
					
					// The lookups run as a fallback chain, each with a different start index and
					// the last with the "OtherName" folder; a later one runs only when the
					// previous one returned no items, so a name found in several lists is resolved
					// by the first list that matches.
					if (qbo.GetSearchItemCount() == 0) {
						eVend = new EVendor();
						eVend.SetConfig("EnforceMaxLength=False");
						qbo.SetStartIndex(1);
						qbo.StopSearch();
						
						if (qbo.GetSearchItemCount() == 0) {
							eEmp = new EEmployee();
							eEmp.TransformEmployee("EnforceMaxLength=False");
							// The employee lookup reapplies conn, the search path and the
							// connection before searching, which the vendor lookup above does not.
							if (!(StringHelper.IsNullOrEmpty(ctx.GetInput("conn")))) {
								qbo.SetSearchText(ctx.GetInput("conn"));
							}
							qbo.SetSearchPath(qbxmlversion);
							OpenQBConnection(ctx, qbo);
							qbo.ExecuteSearch("IgnoreQBOEWarnings=True");
							qbo.SetStartIndex(2);
							qbo.StopSearch();
							
							if (qbo.GetSearchItemCount() == 0) {
								qbo.SetStartIndex(101);
								qbo.SetSearchFolder("OtherName");
								qbo.StopSearch();
								
								if (qbo.GetSearchItemCount() == 0) {
									// Reached only when all four lookups return zero items; the
									// message names the four lists in the order they are tried.
									throw new ProviderException("Ship to name must already exist in QuickBooks (under either Customer list, Vendor list, Employee list or Other list).");
								}
								eOther = new EQBObject();
								eOther.GetResolvedName("EnforceMaxLength=False");
								// Only the first result name is used; any further matches are
								// ignored.
								eOther.SetAddress(qbo.GetResultName(0));
								// The address is taken from the "OtherNameAddress" value of the
								// resolved object and then merged with the shipping inputs.
								purchaseorder.SetVersion(InputAddress(ctx, "shipping", eOther.GetValue("OtherNameAddress")));
							} else {
								eEmp.SetDivision(qbo.GetResultName(0));
								// Employee values go through InputShipAddress, so they are
								// rearranged before merging, while the customer and vendor
								// branches pass their address straight to InputAddress.
								purchaseorder.SetVersion(InputShipAddress(ctx, eEmp.GetTitle(), eEmp.GetLastName()));
							}
						} else {
							eVend.SetID(qbo.GetResultName(0));
							purchaseorder.SetVersion(InputAddress(ctx, "shipping", eVend.GetAddress()));
						}
					} else {
						eCust.SetID(qbo.GetResultName(0));
						purchaseorder.SetVersion(InputAddress(ctx, "shipping", eCust.GetShipAddress()));
					}
				}
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
			finally {
				// The cleanup call runs on success and on failure, and its own exception is
				// discarded so that it cannot replace a ProviderException already being thrown.
				try
				{
					qbo.StartSearch();
				}
				catch (Exception)
				{
					// eat it
				}
			}
		}
		
		/// <summary>
		/// Copies header inputs onto the purchase order, each through a fixed setter or a
		/// "Key=value" string passed to ResolveName; SetPOOutputInfo reads the same setters back,
		/// and ResolveName("Key") for the keyed values. Most inputs are applied when not null, so
		/// an empty string is stored as empty, while istobeprinted, includelinkedtxns,
		/// ismanuallyclosed, currencyname and currencyid need a non-empty value. Any exception is
		/// rethrown as ProviderException.
		/// </summary>
		protected internal void GetOtherData(RSBContext ctx, EPurchaseOrder purchaseorder) {
			try {
				if (ctx.GetInput("referencenumber") != null) {
					purchaseorder.SetHeader(ctx.GetInput("referencenumber"));
				}
				if (ctx.GetInput("vendorname") != null) {
					purchaseorder.SetShipMethod(ctx.GetInput("vendorname"));
				}
				if (ctx.GetInput("vendorid") != null) {
					purchaseorder.SetTemplate(ctx.GetInput("vendorid"));
				}
				if (ctx.GetInput("vendormessage") != null) {
					// The vendormessage input shares SetDueDateText with the message input below;
					// when both are given, message is applied later and its value is the one kept.
					purchaseorder.SetDueDateText(ctx.GetInput("vendormessage"));
				}
				if (ctx.GetInput("date") != null) {
					// The three date inputs are passed through NormalizeDate before being stored,
					// and SetPOOutputInfo writes them back only when the stored value is
					// non-empty.
					purchaseorder.SetAccountRef(NormalizeDate(ctx.GetInput("date")));
				}
				if (ctx.GetInput("duedate") != null) {
					purchaseorder.SetReference(NormalizeDate(ctx.GetInput("duedate")));
				}
				if (ctx.GetInput("expecteddate") != null) {
					purchaseorder.SetMemo(NormalizeDate(ctx.GetInput("expecteddate")));
				}
				if (ctx.GetInput("shipmethod") != null) {
					purchaseorder.SetSuffix(ctx.GetInput("shipmethod"));
				}
				if (ctx.GetInput("shipmethodid") != null) {
					purchaseorder.SetPrefix(ctx.GetInput("shipmethodid"));
				}
				if (ctx.GetInput("terms") != null) {
					purchaseorder.SetEmail(ctx.GetInput("terms"));
				}
				if (ctx.GetInput("termsid") != null) {
					purchaseorder.SetFax(ctx.GetInput("termsid"));
				}
				if (ctx.GetInput("memo") != null) {
					purchaseorder.SetCurrency(ctx.GetInput("memo"));
				}
				if (ctx.GetInput("fob") != null) {
					// Keyed values are sent as "Key=value" strings; for example fob "Origin"
					// becomes "FOB=Origin", which SetPOOutputInfo later reads with
					// ResolveName("FOB").
					purchaseorder.ResolveName("FOB=" + ctx.GetInput("fob"));
				}
				if (ctx.GetInput("istobeemailed") != null) {
					purchaseorder.ResolveName("IsToBeEmailed=" + ctx.GetInput("istobeemailed"));
				}
				if (ctx.GetInput("istaxincluded") != null) {
					purchaseorder.ResolveName("IsTaxIncluded=" + ctx.GetInput("istaxincluded"));
				}
				if (ctx.GetInput("salestaxcodename") != null) {
					purchaseorder.ResolveName("SalesTaxCodeName=" + ctx.GetInput("salestaxcodename"));
				}
				if (ctx.GetInput("salestaxcodeid") != null) {
					purchaseorder.ResolveName("SalesTaxCodeId=" + ctx.GetInput("salestaxcodeid"));
				}
				if (ctx.GetInput("exchangerate") != null) {
					purchaseorder.ResolveName("ExchangeRate=" + ctx.GetInput("exchangerate"));
				}
				if (ctx.GetInput("message") != null) {
					purchaseorder.SetDueDateText(ctx.GetInput("message"));
				}
				if (ctx.GetInput("template") != null) {
					purchaseorder.ResolveName("TemplateName=" + ctx.GetInput("template"));
				}
				if (ctx.GetInput("templateid") != null) {
					purchaseorder.ResolveName("TemplateId=" + ctx.GetInput("templateid"));
				}
				if (ctx.GetInput("class") != null) {
					purchaseorder.ResolveName("ClassName=" + ctx.GetInput("class"));
				}
				if (ctx.GetInput("classid") != null) {
					purchaseorder.ResolveName("ClassId=" + ctx.GetInput("classid"));
				}
				if (ctx.GetInput("shiptoentityname") != null) {
					purchaseorder.SetPhone(ctx.GetInput("shiptoentityname"));
				}
				if (ctx.GetInput("shiptoentityid") != null) {
					purchaseorder.SetContact(ctx.GetInput("shiptoentityid"));
				}
				if (ctx.GetInput("other1") != null) {
					purchaseorder.SetShipAddress(ctx.GetInput("other1"));
				}
				if (ctx.GetInput("other2") != null) {
					purchaseorder.SetBillAddress(ctx.GetInput("other2"));
				}
				if (!(StringHelper.IsNullOrEmpty(ctx.GetInput("istobeprinted")))) {
					// Boolean inputs are converted with RSBUtils.GetAsBool and stored as flags
					// rather than as text.
					purchaseorder.SetIsReadOnly(RSBUtils.GetAsBool(ctx.GetInput("istobeprinted")));
				}
				if (!(StringHelper.IsNullOrEmpty(ctx.GetInput("includelinkedtxns")))) {
					purchaseorder.SetIsClosed(RSBUtils.GetAsBool(ctx.GetInput("includelinkedtxns")));
				}
				if (!(StringHelper.IsNullOrEmpty(ctx.GetInput("ismanuallyclosed")))) {
					// Stored as 1 for true and 2 for false, the same codes SetPOOutputInfo turns
					// back into "True" and "False"; without this input the stored value is left as
					// it is.
					if (RSBUtils.GetAsBool(ctx.GetInput("ismanuallyclosed"))) {
						purchaseorder.SetPageCount(1);
					} else {
						purchaseorder.SetPageCount(2);
					}
				}
				if (!(StringHelper.IsNullOrEmpty(ctx.GetInput("currencyname")))) {
					purchaseorder.ResolveName("CurrencyName=" + ctx.GetInput("currencyname"));
				}
				if (!(StringHelper.IsNullOrEmpty(ctx.GetInput("currencyid")))) {
					purchaseorder.ResolveName("CurrencyId=" + ctx.GetInput("currencyid"));
				}
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
		}
		
		/// <summary>
		/// Applies the indexed item inputs to the order's line items. When GetJobType() returns 1,
		/// each index carries an item_behavior of ADD, DELETE or UPDATE and is matched to an
		/// existing line by itemlineid, and afterwards group lines are re-linked, optionally absent
		/// lines are removed, and an order left with no lines is rejected. When it returns 0, the
		/// lines are cleared and each index appends a new line. Group lines (with a group name or
		/// id) receive only the group fields plus quantity and unit of measure, and item lines
		/// receive all other item fields.
		/// </summary>
		protected internal void GetItemData(RSBContext ctx, EPurchaseOrder purchaseorder) {
			String[] lineItemIdArrayA = null;
			ELineItemGroups purchaseorderLineItemGroups = null;
			// Holds one group object per existing group line; UpdateGroup may change these objects
			// while the inputs are read, and they are written back onto the lines after the main
			// loop.
			LineItemGroupList purchaseorderLineItemGroupArray = new LineItemGroupList();
			RSBItem itemRow;
			String[] itemColArray;
			int maxItemCount = 0;
			int i;
			
			if (GetJobType() == 1) {
				// Captures the original line ids before any edits, so the deleteabsentlines pass
				// compares against the lines that existed when the request arrived.
				lineItemIdArrayA = new String[purchaseorder.GetLineCount()];
				for (i = 0; i < purchaseorder.GetLineCount(); i++) {
					lineItemIdArrayA[i] = purchaseorder.GetLineDescription(i);
					// Only lines with a non-empty group id get a group object, built from the
					// order's comments text and that line's code.
					if (!(StringHelper.IsNullOrEmpty(purchaseorder.GetLineTotal(i)))) {
						purchaseorderLineItemGroups = new ELineItemGroups();
						purchaseorderLineItemGroups.SetGroupIndex(4);
						purchaseorderLineItemGroups.CreateGroup(purchaseorder.GetComments());
						purchaseorderLineItemGroups.SetGroupTag(purchaseorder.GetLineCode(i));
						purchaseorderLineItemGroupArray.Add(purchaseorderLineItemGroups);
					}
				}
				// In this mode the loop bound is the number of item_behavior values, so item
				// inputs at indexes beyond that count are ignored.
				maxItemCount = ctx.GetInputCount("item_behavior");
			} else if (GetJobType() == 0) {
				itemRow = ctx.GetInputItem();
				// The loop bound is the largest value count over all input attributes starting
				// with "item"; for example three itemname values and two itemquantity values give
				// three lines, and the missing quantity of the third index reads as an unset
				// input.
				itemColArray = itemRow.ListAttrs("item*");
				maxItemCount = 0;
				for (i = 0; i < itemColArray.Length; i++) {
					if (itemRow.GetAttrCount(itemColArray[i]) > maxItemCount) {
						maxItemCount = itemRow.GetAttrCount(itemColArray[i]);
					}
				}
				// Clearing first means index i always addresses the line appended for it, which is
				// why lineItemLocation can stay equal to i in this mode.
				purchaseorder.ClearLines();
			}
			
			String invalidLineIdMsg = "";
			for (i = 0; i < maxItemCount; i++) {
				String itn = ctx.GetInput("itemname", i);
				String iti = ctx.GetInput("itemid", i);
				String itli = ctx.GetInput("itemlineid", i);
				String itg = ctx.GetInput("itemgroup", i);
				String itgi = ctx.GetInput("itemgroupid", i);
				String itd = ctx.GetInput("itemdescription", i);
				String itq = ctx.GetInput("itemquantity", i);
				String itu = ctx.GetInput("itemunitofmeasure", i);
				String itc = ctx.GetInput("itemclass", i);
				String itci = ctx.GetInput("itemclassid", i);
				String ito = ctx.GetInput("itemoverrideaccount", i);
				String itoi = ctx.GetInput("itemoverrideaccountid", i);
				String itp = ctx.GetInput("itempartnumber", i);
				String itr = ctx.GetInput("itemrate", i);
				String ita = ctx.GetInput("itemamount", i);
				String its = ctx.GetInput("itemservicedate", i);
				String ito1 = ctx.GetInput("itemother1", i);
				String ito2 = ctx.GetInput("itemother2", i);
				String ima = ctx.GetInput("itemmanuallyclosed", i);
				String ic = ctx.GetInput("itemcustomer", i);
				String ici = ctx.GetInput("itemcustomerid", i);
				String bh = ctx.GetInput("item_behavior", i);
				
				// Defaults to the input index; the update mode replaces it with the appended or
				// matched line position.
				int lineItemLocation = i;
				
				if (GetJobType() == 1) {
					// Every index needs a behavior in update mode, checked before anything else so
					// that the ToUpper calls below never see a null.
					if (StringHelper.IsNullOrEmpty(bh)) {
						throw new ProviderException("The item_behavior must be specified for Update items.");
					}
					
					if ((!StringHelper.IsNullOrEmpty(itg)) || (!StringHelper.IsNullOrEmpty(itgi)) || (!StringHelper.IsNullOrEmpty(itli))) {
						// When UpdateGroup returns true, the entry has been recorded against a
						// group object and no line is edited for this index.
						if (UpdateGroup(purchaseorderLineItemGroupArray, 4, ctx, i)) {
							continue;
						}
					}
					
					if (bh.ToUpper().Equals("ADD")) {
						// New lines get "-1" as their line id; the same marker on a group object
						// makes the post-loop pass append a line for it.
						itli = "-1";
						lineItemLocation = purchaseorder.GetLineCount();
						purchaseorder.AddLine();
					} else if (!StringHelper.IsNullOrEmpty(itli)) {
						// The id is recorded before the search, so lines that are updated or
						// deleted here count as referenced and survive the deleteabsentlines pass.
						invalidLineIdMsg += itli + ",";
						int j;
						for (j = 0; j < purchaseorder.GetLineCount(); j++) {
							if (itli.Equals(purchaseorder.GetLineDescription(j))) {
								lineItemLocation = j;
								break;
							}
						}
						// j equals the line count only when the search ran to the end without a
						// break, meaning no line has that id.
						if (j == purchaseorder.GetLineCount()) {
							throw new ProviderException("The line item of lineid " + itli + " can not be found.");
						}
					} else {
						throw new ProviderException("The itemlineid must be specified for update or delete line items.");
					}
					
					if (bh.ToUpper().Equals("DELETE")) {
						purchaseorder.RemoveLine(lineItemLocation);
						// A deleted line needs no field updates, so the rest of this index is
						// skipped.
						continue;
					} else if (bh.ToUpper().Equals("UPDATE")) {
						// Only null inputs are filled from the existing line; an input given as an
						// empty string stays empty and is not applied, and the group-or-item
						// decision below uses the carried-over values.
						if (itg == null) {
							itg = purchaseorder.GetLineCost(lineItemLocation);
						}
						
						if (itgi == null) {
							itgi = purchaseorder.GetLineTotal(lineItemLocation);
						}
						
						if (itn == null) {
							itn = purchaseorder.GetLineUnit(lineItemLocation);
						}
						
						if (iti == null) {
							iti = purchaseorder.GetLineNote(lineItemLocation);
						}
					}
					
					// Writes the line id back, which for ADD lines stores the "-1" marker.
					purchaseorder.SetLineDescription(lineItemLocation, itli);
				}else if (GetJobType() == 0) {
					purchaseorder.AddLine();
				}
				
				// A line is treated as a group when a group name or id is present; with neither
				// group nor item identifiers it falls through to the item branch with no name or
				// id set.
				bool groupOrItem = false;
				if ((!StringHelper.IsNullOrEmpty(itg)) || (!StringHelper.IsNullOrEmpty(itgi))) {
					groupOrItem = true;
				}
				else if ((!StringHelper.IsNullOrEmpty(iti)) || (!StringHelper.IsNullOrEmpty(itn))) {
					groupOrItem = false;
				}
				
				// Quantity and unit of measure apply to group lines and item lines alike, which is
				// why they are set before the split.
				if (!StringHelper.IsNullOrEmpty(itq)) {
					purchaseorder.SetLineAccount(lineItemLocation, itq);
				}

				if (IsPresent(itu)) {
					purchaseorder.SetLineDate(lineItemLocation, itu);
				}
				
				if (groupOrItem) {
					if (!StringHelper.IsNullOrEmpty(itg)) {
						purchaseorder.SetLineCost(lineItemLocation, itg);
					}
					if (!StringHelper.IsNullOrEmpty(itgi)) {
						purchaseorder.SetLineTotal(lineItemLocation, itgi);
					}
				} else {
					if (!StringHelper.IsNullOrEmpty(itn)) {
						purchaseorder.SetLineUnit(lineItemLocation, itn);
					}
					if (!StringHelper.IsNullOrEmpty(iti)) {
						purchaseorder.SetLineNote(lineItemLocation, iti);
					}
					if (IsPresent(itd)) {
						purchaseorder.SetLineTag(lineItemLocation, itd);
					}
					if (IsPresent(itc)) {
						purchaseorder.SetLineTaxCode(lineItemLocation, itc);
					}
					if (IsPresent(itci)) {
						purchaseorder.SetLineClass(lineItemLocation, itci);
					}
					if (IsPresent(ito)) {
						purchaseorder.SetLineDiscount(lineItemLocation, ito);
					}
					if (IsPresent(itoi)) {
						purchaseorder.SetLineDueDate(lineItemLocation, itoi);
					}
					if (IsPresent(itp)) {
						purchaseorder.SetLineFlag(lineItemLocation, itp);
					}
					if (!StringHelper.IsNullOrEmpty(itr)) {
						purchaseorder.SetLineItemName(lineItemLocation, itr);
					}
					if (!StringHelper.IsNullOrEmpty(ita)) {
						purchaseorder.SetLineSku(lineItemLocation, ita);
					}
					if (IsPresent(its)) {
						// The service date is passed through NormalizeDate before it is stored on
						// the line.
						purchaseorder.SetLineAmount(lineItemLocation, NormalizeDate(its));
					}
					if (IsPresent(ito1)) {
						purchaseorder.SetLineWarehouse(lineItemLocation, ito1);
					}
					if (IsPresent(ito2)) {
						purchaseorder.SetLineLocation(lineItemLocation, ito2);
					}
					if (IsPresent(ima)) {
						// Uses the same codes as the header flag: 1 for true, 2 for false.
						if (RSBUtils.GetAsBool(ima)) {
							purchaseorder.SetLineIndex(lineItemLocation, 1);
						} else {
							purchaseorder.SetLineIndex(lineItemLocation, 2);
						}
					}
					if (IsPresent(ic)) {
						purchaseorder.SetLineRate(lineItemLocation, ic);
					}
					if (IsPresent(ici)) {
						purchaseorder.SetLineQuantity(lineItemLocation, ici);
					}
				}
				
				// On UPDATE without an explicit itemamount, the amount is recomputed from the
				// line's stored quantity and rate; for example quantity 3 and rate 2.5 store
				// ToString(7.5). Negative values leave the existing amount in place.
				if ((GetJobType() == 1) && (bh.ToUpper().Equals("UPDATE")) && (StringHelper.IsNullOrEmpty(ita))) {
					double qty = 0;
					double rate = 0;
					
					qty = ToDouble(purchaseorder.GetLineAccount(lineItemLocation));
					rate = ToDouble(purchaseorder.GetLineItemName(lineItemLocation));
					if (qty >= 0 && rate >= 0) {
						purchaseorder.SetLineSku(lineItemLocation, ToString(qty * rate));
					}
				}
			}
			
			// The post-loop steps run only in update mode, after all individual line edits are
			// done.
			if (GetJobType() == 1) {
				int noOfLineItemGroups = purchaseorder.GetLineCount();
				int j;
				for (i = 0; i < purchaseorderLineItemGroupArray.GetCount(); i++) {
					// The line count is re-read for each group because appending a new group line
					// moves the end of the list.
					noOfLineItemGroups = purchaseorder.GetLineCount();
					purchaseorderLineItemGroups = (ELineItemGroups)purchaseorderLineItemGroupArray.GetItem(i);
					String itgl = purchaseorderLineItemGroups.GetGroupTitle();
					// A group object with title "-1" becomes a new line at the end; any other
					// title is matched to an existing line by line id and recorded as referenced.
					if (itgl.Equals("-1")) {
						purchaseorder.AddLine();
						purchaseorder.SetLineCode(noOfLineItemGroups, purchaseorderLineItemGroups.GetGroupTag());
					} else {
						invalidLineIdMsg += itgl + ",";
						for (j = 0; j < noOfLineItemGroups; j++) {
							if (itgl.Equals(purchaseorder.GetLineDescription(j))) {
								purchaseorder.SetLineCode(j, purchaseorderLineItemGroups.GetGroupTag());
								// Setting j to the bound ends the search after the first line with
								// a matching id.
								j = noOfLineItemGroups;
							}
						}
					}
				}
				
				if (GetJobType() == 1 && !StringHelper.IsNullOrEmpty((ctx.GetInput("deleteabsentlines")))) {
					String deleteAbsentLines = ctx.GetInput("deleteabsentlines").ToLower();
					
					// The lowercased input only has to contain the token, so several tokens can be
					// listed in one value.
					if (deleteAbsentLines.Contains("purchaseorderlineitems")) {
						for (i = 0; i < lineItemIdArrayA.Length; i++) {
							String id = lineItemIdArrayA[i];
							if (("," + invalidLineIdMsg).IndexOf("," + id + ",") == -1) {
								for (j = 0; j < purchaseorder.GetLineCount(); j++) {
									if (id.Equals(purchaseorder.GetLineDescription(j))) {
										purchaseorder.RemoveLine(j);
										break;
									}
								}
							}
						}
					}
				}
				
				// Any combination of deletes and absent-line removal that leaves no lines is
				// rejected here, after all edits have been made.
				if (purchaseorder.GetLineCount() == 0) {
					throw new ProviderException("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
				}
			}
		}
		
		/// <summary>
		/// Sets each named custom field from the paired customfield_value input at the same index,
		/// storing an empty string when the value is missing and skipping entries whose name is
		/// null or empty. SetLinkedNote is called with the order's footer value before the loop
		/// whenever names were given, and again after it only if at least one field was actually
		/// set.
		/// </summary>
		protected internal void UpdateCustomFields(RSBContext ctx, EPurchaseOrder purchaseorder) {
			int length = ctx.GetInputCount("customfield_name");
			bool isUpdated = false;
			if (length > 0) {
				purchaseorder.SetLinkedNote(purchaseorder.GetFooter());
			}
			for (int i = 0; i < length; i++) {
				String customFieldName = ctx.GetInput("customfield_name", i);
				if (!StringHelper.IsNullOrEmpty(customFieldName)) {
					String customFieldValue = ctx.GetInput("customfield_value", i);
					customFieldValue = customFieldValue != null ? customFieldValue : "";				
					purchaseorder.SetCustomField(customFieldName, customFieldValue);
					isUpdated = true;
				}
			}
			if (isUpdated) {
				purchaseorder.SetLinkedNote(purchaseorder.GetFooter());
			}
		}
		
		/// <summary>
		/// Same as the three-argument form with an empty row counter.
		/// </summary>
		protected internal void PushPurchaseOrder(RSBContext ctx, EPurchaseOrder purchaseorder) {
			PushPurchaseOrder(ctx, purchaseorder, "");
		}
		
		/// <summary>
		/// Logs the response, then picks the output shape from the outputitem input: "lineitem"
		/// pushes one row per line item or group sub-item, "linkedtxn" pushes one row per linked
		/// transaction, and any other value, or none, pushes a single row holding the header fields
		/// with the line and linked values in their # outputs. Each pushed row carries outCounter
		/// as rows@next.
		/// </summary>
		protected internal void PushPurchaseOrder(RSBContext ctx, EPurchaseOrder purchaseorder, String outCounter) {
			try
			{
				LogResponse(ctx, purchaseorder);
				String outItem = ctx.GetInput("outputitem");
				if ((StringHelper.IsNullOrEmpty(outItem)) || !outItem.Equals("lineitem")) {
					if ((StringHelper.IsNullOrEmpty(outItem)) || !outItem.Equals("linkedtxn")) {
						SetPOOutputInfo(ctx, purchaseorder);
						SetItemLineOutputInfo(ctx, purchaseorder, false, outCounter);
						SetLinkTxOutputInfo(ctx, purchaseorder, false, outCounter);
						ctx.SetOutput("rows@next", outCounter);
						ctx.PushItem();
					} else {
						SetLinkTxOutputInfo(ctx, purchaseorder, true, outCounter);
					}
				} else {
					SetItemLineOutputInfo(ctx, purchaseorder, true, outCounter);
				}
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
		}
		
		/// <summary>
		/// Writes the header outputs from the same accessors GetOtherData fills, so stored values
		/// are read back under their input names. The dates, time created and time modified are
		/// written only when non-empty, and ismanuallyclosed is turned from its code into "NotSet",
		/// "True", "False" or the raw number.
		/// </summary>
		private void SetPOOutputInfo(RSBContext ctx, nsoftware.InQB.EPurchaseOrder purchaseorder) {
			ctx.SetOutput("id", purchaseorder.GetFooter());
			ctx.SetOutput("referencenumber", purchaseorder.GetHeader());
			ctx.SetOutput("vendorname", purchaseorder.GetShipMethod());
			ctx.SetOutput("vendorid", purchaseorder.GetTemplate());
			ctx.SetOutput("vendormessage", purchaseorder.GetDueDateText());
			
			if (!(StringHelper.IsNullOrEmpty(purchaseorder.GetAccountRef()))) {
				ctx.SetOutput("date", purchaseorder.GetAccountRef());
			}
			if (!(StringHelper.IsNullOrEmpty(purchaseorder.GetReference()))) {
				ctx.SetOutput("duedate", purchaseorder.GetReference());
			}
			if (!(StringHelper.IsNullOrEmpty(purchaseorder.GetMemo()))) {
				ctx.SetOutput("expecteddate", purchaseorder.GetMemo());
			}
			
			ctx.SetOutput("shipmethod", purchaseorder.GetSuffix());
			ctx.SetOutput("shipmethodid", purchaseorder.GetPrefix());
			ctx.SetOutput("shiptoentityname", purchaseorder.GetPhone());
			ctx.SetOutput("shiptoentityid", purchaseorder.GetContact());
			ctx.SetOutput("terms", purchaseorder.GetEmail());
			ctx.SetOutput("termsid", purchaseorder.GetFax());
			ctx.SetOutput("memo", purchaseorder.GetCurrency());
			ctx.SetOutput("shipmethod", purchaseorder.GetSuffix());
			ctx.SetOutput("shipmethodid", purchaseorder.GetPrefix());
			ctx.SetOutput("message", purchaseorder.GetDueDateText());
			// Keyed values are read back with ResolveName and the bare key, the counterpart of the
			// "Key=value" form used when storing them.
			ctx.SetOutput("class", purchaseorder.ResolveName("ClassName"));
			ctx.SetOutput("classid", purchaseorder.ResolveName("ClassId"));
			ctx.SetOutput("itemcount", string.Concat(purchaseorder.GetLineCount()));
			ctx.SetOutput("totalamount", purchaseorder.GetWebsite());
			ctx.SetOutput("template", purchaseorder.ResolveName("TemplateName"));
			ctx.SetOutput("templateid", purchaseorder.ResolveName("TemplateId"));
			ctx.SetOutput("istobeprinted", string.Concat(purchaseorder.GetIsReadOnly()));
			ctx.SetOutput("includelinkedtxns", string.Concat(purchaseorder.GetIsClosed()));
			ctx.SetOutput("isfullyreceived", string.Concat(purchaseorder.GetIsPosted()));
			ctx.SetOutput("fob", purchaseorder.ResolveName("FOB"));
			ctx.SetOutput("istobeemailed", purchaseorder.ResolveName("IsToBeEmailed"));
			ctx.SetOutput("istaxincluded", purchaseorder.ResolveName("IsTaxIncluded"));
			ctx.SetOutput("salestaxcodename", purchaseorder.ResolveName("SalesTaxCodeName"));
			ctx.SetOutput("salestaxcodeid", purchaseorder.ResolveName("SalesTaxCodeId"));
			ctx.SetOutput("currencyname", purchaseorder.ResolveName("CurrencyName"));
			ctx.SetOutput("currencyid", purchaseorder.ResolveName("CurrencyId"));
			ctx.SetOutput("exchangerate", purchaseorder.ResolveName("ExchangeRate"));
			ctx.SetOutput("other1", purchaseorder.GetShipAddress());
			ctx.SetOutput("other2", purchaseorder.GetBillAddress());
			int IsManuallyClosed = purchaseorder.GetPageCount();
			// Codes 0, 1 and 2 become "NotSet", "True" and "False"; any other number is written as
			// its decimal text.
			if (IsManuallyClosed == 0) {
				ctx.SetOutput("ismanuallyclosed", "NotSet");
			} else if (IsManuallyClosed == 1) {
				ctx.SetOutput("ismanuallyclosed", "True");
			} else if (IsManuallyClosed == 2) {
				ctx.SetOutput("ismanuallyclosed", "False");
			} else {
				ctx.SetOutput("ismanuallyclosed", string.Concat(IsManuallyClosed));
			}
			
			// The response text held by GetPaymentMethod is parsed so that its IsToBeEmailed value
			// replaces the one written from ResolveName a few lines above.
			EQBObject eObj = new EQBObject();
			eObj.GetResolvedName("EnforceMaxLength=False");
			eObj.SetAddress(purchaseorder.GetPaymentMethod());
			ctx.SetOutput("istobeemailed", eObj.GetValue("IsToBeEmailed"));
			
			// The vendor and shipping addresses are expanded from the stored texts into outputs
			// with the matching prefixes; the shipping text is the one GetShipAddress stored with
			// SetVersion.
			OutputAddress(ctx, "vendor", purchaseorder.GetClassRef());
			OutputAddress(ctx, "shipping", purchaseorder.GetVersion());

			ctx.SetOutput("editsequence", purchaseorder.ResolveName("EditSequence"));
			ctx.SetOutput("txnnumber", purchaseorder.ResolveName("TransactionNumber"));
			if (!(StringHelper.IsNullOrEmpty(purchaseorder.ResolveName("TimeCreated")))) {
				ctx.SetOutput("timecreated", purchaseorder.ResolveName("TimeCreated"));
			}
			if (!(StringHelper.IsNullOrEmpty(purchaseorder.ResolveName("TimeModified")))) {
				ctx.SetOutput("timemodified", purchaseorder.ResolveName("TimeModified"));
			}
			
			int count = purchaseorder.GetLineCount();
			// The line count and linked transaction count are written as decimal text; itemcount
			// ends with the same value as the earlier write.
			ctx.SetOutput("itemcount", string.Concat(count));
			int linkedCount = purchaseorder.GetExtraCount();
			ctx.SetOutput("transactioncount", string.Concat(linkedCount));
			
			// Custom field outputs are parsed from the same response text used for IsToBeEmailed.
			ParseCustomField(ctx, purchaseorder.GetPaymentMethod());
		}
		
		/// <summary>
		/// Writes the # outputs for each linked transaction in order, and the transaction date only
		/// when it is non-empty. With onRow set, each transaction also gets the header outputs and
		/// is pushed as its own row; otherwise the values are left on the current row for the
		/// caller to push.
		/// </summary>
		private void SetLinkTxOutputInfo(RSBContext ctx, nsoftware.InQB.EPurchaseOrder purchaseorder, bool onRow, String outCounter) {
			for (int j = 0; j < purchaseorder.GetExtraCount(); j++) {
				ctx.SetOutput("transactionid#", purchaseorder.GetExtraGroup(j));
				if (!(StringHelper.IsNullOrEmpty(purchaseorder.GetExtraValue(j)))) {
					ctx.SetOutput("transactiondate#", purchaseorder.GetExtraValue(j));
				}
				ctx.SetOutput("transactionlinktype#", purchaseorder.GetExtraType(j));
				ctx.SetOutput("transactionreferencenumber#", purchaseorder.GetExtraKind(j));
				ctx.SetOutput("transactiontype#", purchaseorder.GetExtraOwner(j));
				ctx.SetOutput("transactionamount#", purchaseorder.GetExtraName(j));
				if (onRow) {
					SetPOOutputInfo(ctx, purchaseorder);
					ctx.SetOutput("rows@next", outCounter);
					ctx.PushItem();
				}
			}
		}
		
		/// <summary>
		/// Writes the # outputs for each line. A line with a group name is expanded through an
		/// ELineItemGroups built from the order's comments and the line's code: one entry for the
		/// group itself, whose amount comes from the group alias, then one entry per sub-item with
		/// group name and id repeated and part number and received quantity left empty. A plain
		/// line gets its amount from the line and its custom fields from the line code. With onRow
		/// set, each entry also gets the header outputs and is pushed as a separate row.
		/// </summary>
		private void SetItemLineOutputInfo(RSBContext ctx, nsoftware.InQB.EPurchaseOrder purchaseorder, bool onRow, String outCounter) {
			for (int j = 0; j < purchaseorder.GetLineCount(); j++) {
				ctx.SetOutput("itemid#", purchaseorder.GetLineNote(j));
				ctx.SetOutput("itemlineid#", purchaseorder.GetLineDescription(j));
				ctx.SetOutput("itemname#", purchaseorder.GetLineUnit(j));
				ctx.SetOutput("itemgroup#", purchaseorder.GetLineCost(j));
				ctx.SetOutput("itemgroupid#", purchaseorder.GetLineTotal(j));
				ctx.SetOutput("itemquantity#", purchaseorder.GetLineAccount(j));
				ctx.SetOutput("itemrate#", purchaseorder.GetLineItemName(j));
				ctx.SetOutput("itemunitofmeasure#", purchaseorder.GetLineDate(j));
				ctx.SetOutput("itemclass#", purchaseorder.GetLineTaxCode(j));
				ctx.SetOutput("itemclassid#", purchaseorder.GetLineClass(j));
				ctx.SetOutput("itemoverrideaccount#", purchaseorder.GetLineDiscount(j));
				ctx.SetOutput("itemoverrideaccountid#", purchaseorder.GetLineDueDate(j));
				ctx.SetOutput("itempartnumber#", purchaseorder.GetLineFlag(j));
				ctx.SetOutput("itemreceivedquantity#", purchaseorder.GetLineStatus(j));
				ctx.SetOutput("itemdescription#", purchaseorder.GetLineTag(j));
				ctx.SetOutput("itemservicedate#", purchaseorder.GetLineAmount(j));
				ctx.SetOutput("itemcustomer#", purchaseorder.GetLineRate(j));
				ctx.SetOutput("itemcustomerid#", purchaseorder.GetLineQuantity(j));
				ctx.SetOutput("itemother1#", purchaseorder.GetLineWarehouse(j));
				ctx.SetOutput("itemother2#", purchaseorder.GetLineLocation(j));
				
				int IsManuallyClosed = purchaseorder.GetLineIndex(j);
				if (IsManuallyClosed == 0) {
					ctx.SetOutput("itemismanuallyclosed#", "NotSet");
				} else if (IsManuallyClosed == 1) {
					ctx.SetOutput("itemismanuallyclosed#", "True");
				} else if (IsManuallyClosed == 2) {
					ctx.SetOutput("itemismanuallyclosed#", "False");
				} else {
					ctx.SetOutput("itemismanuallyclosed#", string.Concat(IsManuallyClosed));
				}
				
				String groupname = purchaseorder.GetLineCost(j);
				if (!StringHelper.IsNullOrEmpty(groupname)) {
					ELineItemGroups elig = new ELineItemGroups();
					elig.SetGroupIndex(4);
					elig.CreateGroup(purchaseorder.GetComments());
					elig.SetGroupTag(purchaseorder.GetLineCode(j));
					ctx.SetOutput("itemamount#", elig.GetGroupAlias());
					// The group entry's custom fields are read from the line code with the extra
					// true flag; sub-items below use their own caption without it.
					ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, purchaseorder.GetLineCode(j), true));
					if (onRow) {
						SetPOOutputInfo(ctx, purchaseorder);
						ctx.SetOutput("rows@next", outCounter);
						ctx.PushItem();
					}
					for (int i = 0; i < elig.GetItemCount(); i++) {
						ctx.SetOutput("itemamount#", elig.GetItemDescription(i));
						ctx.SetOutput("itemid#", elig.GetItemSku(i));
						ctx.SetOutput("itemlineid#", elig.GetItemWeight(i));
						ctx.SetOutput("itemname#", elig.GetItemBarcode(i));
						ctx.SetOutput("itemgroup#", elig.GetGroupValue());
						ctx.SetOutput("itemgroupid#", elig.GetGroupName());
						ctx.SetOutput("itemquantity#", elig.GetItemOption(i));
						ctx.SetOutput("itemrate#", elig.GetItemGroupKey(i));
						ctx.SetOutput("itemunitofmeasure#", elig.GetItemOwner(i));
						ctx.SetOutput("itemclass#", elig.GetItemCode(i));
						ctx.SetOutput("itemclassid#", elig.GetItemUnit(i));
						ctx.SetOutput("itemoverrideaccount#", elig.GetItemFormat(i));
						ctx.SetOutput("itemoverrideaccountid#", elig.GetItemStyle(i));
						ctx.SetOutput("itempartnumber#", "");
						ctx.SetOutput("itemreceivedquantity#", "");
						ctx.SetOutput("itemdescription#", elig.GetItemLabel(i));
						ctx.SetOutput("itemservicedate#", elig.GetItemPriority(i));
						ctx.SetOutput("itemcustomer#", elig.GetItemTag(i));
						ctx.SetOutput("itemcustomerid#", elig.GetItemNote(i));
						ctx.SetOutput("itemother1#", elig.GetItemColor(i));
						ctx.SetOutput("itemother2#", elig.GetItemSize(i));
						
						IsManuallyClosed = elig.GetItemIndex(i);
						if (IsManuallyClosed == 0) {
							ctx.SetOutput("itemmanuallyclosed#", "NotSet");
						} else if (IsManuallyClosed == 1) {
							ctx.SetOutput("itemmanuallyclosed#", "True");
						} else if (IsManuallyClosed == 2) {
							ctx.SetOutput("itemmanuallyclosed#", "False");
						} else {
							ctx.SetOutput("itemmanuallyclosed#", string.Concat(IsManuallyClosed));
						}
						ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, elig.GetItemCaption(i)));
						if (onRow) {
							SetPOOutputInfo(ctx, purchaseorder);
							ctx.SetOutput("rows@next", outCounter);
							ctx.PushItem();
						}
					}
				} else {
					ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, purchaseorder.GetLineCode(j)));
					ctx.SetOutput("itemamount#", purchaseorder.GetLineSku(j));
					if (onRow) {
						SetPOOutputInfo(ctx, purchaseorder);
						ctx.SetOutput("rows@next", outCounter);
						ctx.PushItem();
					}
				}
			}
		}
		
		/// <summary>
		/// Appends the request to the file named by the logfile input and does nothing when that
		/// input is empty. Each entry is a CRLF, the current time, a tab, the verbosity (default
		/// "2"), a tab, then "Update request" or "Add request" followed by the GetTerms text for
		/// job type 1 or 0; any other job type logs only the class name and "request sent".
		/// </summary>
		protected internal void LogRequest(RSBContext ctx, nsoftware.InQB.EPurchaseOrder eobj) {
			String logFile = ctx.GetInput("logfile");
			if (!(StringHelper.IsNullOrEmpty(logFile))) {
				String verbosity = ctx.GetInput("verbosity");
				if ((StringHelper.IsNullOrEmpty(verbosity))) {
					verbosity = "2";
				}
				String now = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), "");
				String msgToLog = "\r\n" + now + "\t" + verbosity + "\t";
				if (GetJobType() == 1) {
					msgToLog += "Update request:\r\n" + eobj.GetTerms() + "\r\n";
				} else if (GetJobType() == 0) {
					msgToLog += "Add request:\r\n" + eobj.GetTerms() + "\r\n";
				} else {
					msgToLog += StringHelper.GetTypeName(this) + " request sent\r\n";
				}
				StringHelper.LogToFile(ctx, msgToLog, logFile);
			}
		}
		
		/// <summary>
		/// Uses the same entry format as LogRequest but logs the GetPaymentMethod text, the same
		/// text SetPOOutputInfo parses for IsToBeEmailed and custom fields; PushPurchaseOrder calls
		/// it before writing any output.
		/// </summary>
		protected internal void LogResponse(RSBContext ctx, nsoftware.InQB.EPurchaseOrder eobj) {
			String logFile = ctx.GetInput("logfile");
			if (!(StringHelper.IsNullOrEmpty(logFile))) {
				String verbosity = ctx.GetInput("verbosity");
				if ((StringHelper.IsNullOrEmpty(verbosity))) {
					verbosity = "2";
				}
				String now = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), "");
				StringHelper.LogToFile(ctx, "\r\n" + now + "\t" + verbosity + "\tResponse:\r\n" + eobj.GetPaymentMethod() + "\r\n", logFile);
			}
		}
		
		/// <summary>
		/// When a recordtofile value is given, it is passed wrapped in double quotes, so out.xml
		/// becomes RecordToFile="out.xml"; without the input the purchase order is left unchanged.
		/// </summary>
		protected internal void CheckRecordToFile(RSBContext ctx, nsoftware.InQB.EPurchaseOrder eobj) {
			String recordToFile = ctx.GetInput("recordtofile");
			if (!(StringHelper.IsNullOrEmpty(recordToFile))) {
				eobj.ResolveName("RecordToFile=\"" + recordToFile + "\"");
			}
		}
	}
}
