/*
 * Describes the inputs and outputs of estimate operations and moves data between request inputs
 * and an EEstimate object. GetJobType picks the mode: 1 updates an existing estimate and 0 adds a
 * new one. In either mode, GetOtherData copies header inputs, GetItemData adds, edits or removes
 * line items, and UpdateCustomFields writes custom fields. After the call, PushEstimate logs the
 * response and emits output rows through PushMainData, PushLines and PushLinks. In update mode
 * GetItemData must read the estimate's existing lines before it changes anything, because that
 * snapshot decides which lines the deleteabsentlines option removes.
 */
namespace MelmeTro
{
	using System;
	using System.Data;
	using System.Web;
	using System.Timers;
	using System.Transactions;

	using nsoftware.InQB;
	using QbXml.Transactions;

	namespace QbOps
	{
		/// <summary>
		/// Holds the estimate-specific steps of a QBBase-derived operation. Every method here
		/// receives the request context and the EEstimate it works on, and keeps no per-call state
		/// in fields. Update and add paths are told apart only by GetJobType, so subclasses must
		/// answer 1 or 0 there for line items and request logging to take their mode-specific
		/// branches.
		/// </summary>
		public class EstimateBase : QBBase
		{
			/// <summary>
			/// Output descriptors, built once when the type is initialized and shared by all
			/// instances. Names ending in # are per-row values, set once for each line item, group
			/// sub-item or linked transaction that PushLines and PushLinks emit. The billing and
			/// shipping address entries come from GetOutputAddrInfo, and the item and header custom
			/// field descriptors are appended from OutItemCustomField and OutCustomField.
			/// </summary>
			public static String OutEstimateInfo = 
				"<output name=referencenumber " +
				"				desc='Transaction reference number.'/>" +
				"<output name=id " +
				"                desc='Transaction ID.'/>" +
				"<output name=customername " +		
				"             	desc='Customer name this transaction is recorded under.'/>" +
				"<output name=customerid " +		
				"             	desc='Customer name this transaction is recorded under.'/>" +
				"<output name=date " +					
				"              	desc='Transaction date.'/>" +	
				"<output name=memo " +		
				"              	desc='Memo regarding this transaction.'/>" +
				"<output name=totalamount " +		
				"          	 	desc='Total amount for this transaction.'/>" +
				"<output name=message " +		
				"           	 	desc='Message to customer.'/>" +
				"<output name=messageid " +		
				"          		desc='Message to customer.'/>" +
				"<output name=salesrep " +	
				"           	desc='Reference to (initials of) sales rep.'/>" +
				"<output name=salesrepid " +	
				"              	desc='Reference to (initials of) sales rep.'/>" +
				"<output name=class " +		
				"            	desc='A reference to the class of transaction.'/>" +
				"<output name=classid " +		
				"              	desc='A reference to the class of transaction.'/>" +
				"<output name=fob " +		
				"              	desc='Freight on board.'/>" +
				"<output name=other " +		
				"            	desc='Other field for any extra data on the estimate.'/>" +
				GetOutputAddrInfo("billing", "Estimate", "billing ") +
				GetOutputAddrInfo("shipping", "Estimate", "shipping ") +
				"<output name=subtotal " +	
				"         		desc='Gross subtotal. This does not include tax/amount already paid.'/>" +
				"<output name=tax " +		
				"              	desc='Total sales tax applied to this transaction.'/>" +
				"<output name=taxagency " +		
				"            	desc='Agency or group that sales tax is paid to.'/>" +
				"<output name=taxagencyid " +		
				"          	 	desc='Agency or group that sales tax is paid to.'/>" +
				"<output name=exchangerate " +		
				"           	desc='Indicates the exchange rate for the transaction.'/>" +
				"<output name=taxpercent " +	
				"           	desc='Percentage charged for sales tax.'/>" +
				"<output name=itemcount " +	
				"           	desc='The count of line items.'/>" +
				"<output name=itemid# " +	
				"           	desc='The item identifier.'/>" +
				"<output name=itemlineid# " +
				"				desc='The line id of the item. This lineId can be used to update this item.'/>" +
				"<output name=itemunitofmeasure# " +	
				"   			desc='Unit of measure describing the Quantity.'/>" +
				"<output name=itemclass# " +		
				"            	desc='Reference to the class of the item.'/>" +
				"<output name=itemclassid# " +		
				"          		desc='Reference to the class of the item.'/>" +
				"<output name=itemservicedate# " +
				"           	desc='For Items that represent a service, ServiceDate refers to the date of service.'/>" +
				"<output name=itemoverrideaccount# " +
				"        		desc='An account which will override the default account for the line item.'/>" +
				"<output name=itemoverrideaccountid# " +
				"				desc='An account which will override the default account for the line item.'/>" +
				"<output name=itemratepercent# " +
				"            	desc='A markup or discount percentage. If RatePercent is specified instead of Rate, then this line item represents a percentage markup or discount, to be applied to the previous Item or Item group.'/>" +
				"<output name=itemname# " +	
				"          		desc='The item name.'/>" +
				"<output name=itemid# " +	
				"            	desc='The item name.'/>" +
				"<output name=itemgroup# " +	
				"           	desc='Item group name. Reference to a group of line items this item is part of.'/>" +
				"<output name=itemgroupid# " +
				"          		desc='Item group name. Reference to a group of line items this item is part of.'/>" +
				"<output name=itemdescription# " +
				"          		desc='A description of the item.'/>" +
				"<output name=itemquantity# " +
				"           	desc='The quantity of the Item or ItemGroup specified in this line.'/>" +
				"<output name=itemrate# " +
				"               desc='The unit rate charged for this item.'/>" +
				"<output name=itemtaxcode# " +
				"           	desc='Sales tax information for this item (taxable or non-taxable).'/>" +
				"<output name=itemtaxcodeid# " +
				"          		desc='Sales tax information for this item (taxable or non-taxable).'/>" +
				"<output name=itemamount# " +
				"            	desc='Total amount for this item.'/>" +
				"<output name=itemmarkuprate#" +
				"        		desc='Item markup rate, to be applied over the base purchase cost.'/>" +
				"<output name=itemmarkupratepercent#" +
				"   			desc='Item markup rate, to be applied over the base purchase cost.'/>" +
				"<output name=itemother1# " +
				"            	desc='Standard QuickBooks Custom Field available for transaction line items.'/>" +
				"<output name=itemother2# " +
				"            	desc='Standard QuickBooks Custom Field available for transaction line items.'/>" +
				"<output name=iteminventorysiteid# " +
				"           	desc='The inventory site id of this item. This needs QBXML version at least 10.0.'/>" +
				"<output name=iteminventorysitename# " +
				"           	desc='The inventory site name of this item. This needs QBXML version at least 10.0.'/>" +
				OutItemCustomField +
				"<output name=transactionid#" +					
				"          		desc='ID of a linked transaction.'/>" +
				"<output name=transactiontype#" +					
				"          		desc='Type of a linked transaction.'/>" +
				"<output name=transactionreferencenumber#" +					
				"          		desc='Reference number of a linked transaction.'/>" +
				"<output name=transactionlinktype#" +					
				"          		desc='Indicates the nature of a link between the transactions (based on amount value or quantity).'/>" +
				"<output name=transactionamount#" +					
				"          		desc='Amount of a linked transaction.'/>" +
				"<output name=transactiondate#" +					
				"          		desc='Date of a linked transaction.'/>" +
				"<output name=template" +					
				"           	desc='Template used by this transaction.'/>" +
				"<output name=templateid" +					
				"         		desc='Template used by this transaction.'/>" +
				"<output name=isactive" +					
				"           	desc='Whether or not the estimate is active.'/>" +
				"<output name=istobeemailed" +					
				"           	desc='Whether or not this email is to be emailed.'/>" +
				"<output name=istaxincluded" +					
				"           	desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
				"<output name=ponumber" +					
				"           	desc='The purchase order number.'/>" +
				"<output name=terms" +					
				"           	desc='A reference to terms of payment, predefined within QuickBooks.'/>" +
				"<output name=termsid" +					
				"           	desc='A reference to terms of payment, predefined within QuickBooks.'/>" +
				"<output name=duedate" +					
				"           	desc='Date when credit is due.'/>" +
				"<output name=customersalestaxname" +					
				"    		desc='Name of the sales tax associated with the customer.'/>" +
				"<output name=customersalestaxid" +					
				"      		 	desc='Id of the sales tax associated with the customer.'/>" +
				"<output name=timecreated" +					
				"            	desc='The time the estimate was created.'/>" +
				"<output name=timemodified" +					
				"           	desc='The time the estimate was modified.'/>" +
				"<output name=txnnumber" +					
				"           	desc='The transaction number.'/>" +
				"<output name=editsequence" +
				"           	desc='An identifier for this copy of the object, used for versioning.'/>" +
				OutCustomField;	

			/// <summary>
			/// Builds the input descriptor string on each call rather than caching it, because the
			/// line-item part depends on GetJobType. Header inputs come first, including address
			/// inputs from GetInputAddrInfo. Per-line inputs ending in # follow, and then the
			/// inputs that exist only for updates. Being virtual, a subclass can extend or replace
			/// the whole set.
			/// </summary>
			protected internal virtual String GetInEstimateInfo()
			{
				String ret =
					"<input name=ponumber " +
					"				desc='The Purchase Order number.'/>" +
					"<input name=terms " +
					"				desc='Terms of payment, predefined within QuickBooks (in Terms List).'/>" +
					"<input name=termsid " +
					"				desc='Terms of payment, predefined within QuickBooks (in Terms List).'/>" +
					"<input name=duedate " +
					"				desc='Date when credit is due (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
					"<input name=date " +			
					"				desc='Transaction date (in yyyy-MM-dd, MM-dd-yy, MM-dd-yyyy, MM/dd/yy, or MM/dd/yyyy format).'/>" +
					GetInputAddrInfo("billing", "Estimate", "billing ") +
					GetInputAddrInfo("shipping", "Estimate", "shipping ") +
					"<input name=memo " +	
					"				desc='Memo regarding this transaction.'/>" +
					"<input name=fob " +	
					"				desc='Freight on board.'/>" +
					"<input name=other" +	
					"				desc='Other field for any extra data on the estimate.'/>" +
					"<input name=isactive " +		
					"               desc='Boolean indicating whether this object is currently enabled for use by QuickBooks.' />" +
					"<input name=istaxincluded " +
					"            	desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
					"<input name=taxagency " +	
					"           	desc='Agency or group that sales tax is paid to.'/>" +
					"<input name=taxagencyid " +
					"				desc='Agency or group that sales tax is paid to.'/>" +
					"<input name=message " +	
					"				desc='Message to vendor/customer to appear in the invoice/salesreceipt/creditmemo. This must " +
					"exist in QuickBooks (in Customer Message list).'/>" +
					"<input name=messageid " +	
					"				desc='Message to vendor/customer to appear in the invoice/salesreceipt/creditmemo. This must " +
					"exist in QuickBooks (in Customer Message list).'/>" +
					"<input name=salesrep " +	
					"				desc='Reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" +
					"<input name=salesrepid " +	
					"				desc='Reference to (initials of) sales rep. This must exist in QuickBooks (in Sales Rep List).'/>" +
					"<input name=class" +	
					"		 		desc='A reference to the class of transaction.'/>" +
					"<input name=classid " +
					"		 		desc='A reference to the class of transaction.'/>" +	
					"<input name=template" +
					"               desc='Template used by this transaction.'/>" +
					"<input name=templateid" +
					"               desc='Template used by this transaction.'/>" +
					"<input name=includelinkedtxns " +	
					"               desc='Indicates whether to include linked transactions in the response.' />";
				// Per-line inputs are indexed: GetItemData reads the idx-th value of each name, so
				// position 0 of itemname pairs with position 0 of itemquantity, and so on.
				ret +=
					"<input name=itemname# " +	
					"               desc='Item name. Item must exist in QuickBooks (in Item list).'/>" +
					"<input name=itemid# " +	
					"               desc='Item name. Item must exist in QuickBooks (in Item list).'/>" +
					"<input name=itemunitofmeasure# " +	
					"			  	desc='Unit of measure describing the Quantity. Requires QuickBooks 2008 or higher.'/>" +
					"<input name=itemratepercent# " +
					"				desc='A markup or discount percentage. If RatePercent is specified instead of Rate, then this line item represents a percentage markup or discount, to be applied to the previous Item or Item group.'/>" +
					"<input name=itemclass# " +		
					"               desc='Reference to the class of the item.'/>" +
					"<input name=itemclassid# " +		
					"               desc='Reference to the class of the item.'/>" +
					"<input name=itemservicedate# " +
					"               desc='For Items that represent a service, ServiceDate refers to the date of service.'/>" +
					"<input name=itemoverrideaccount# " +
					"           	desc='An account which will override the default account for the line item.'/>" +
					"<input name=itemoverrideaccountid# " +
					"        		desc='An account which will override the default account for the line item.'/>" +
					"<input name=itemgroup# " +	
					"               desc='Item group name. Reference to a group of line items this item is part of. This must exist in QuickBooks.'/>" +
					"<input name=itemgroupid# " +	
					"               desc='Item group name. Reference to a group of line items this item is part of. This must exist in QuickBooks.'/>" +
					"<input name=itemdescription# " +	
					"               desc='A description of the item.'/>" +
					"<input name=itemrate# " +	
					"               desc='The unit rate charged for this item. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
					"<input name=itemother1# " +	
					"               desc='Standard QuickBooks Custom Field available for transaction line items. Requires QBXML Version 6.0 or higher.'/>" +
					"<input name=itemother2# " +	
					"               desc='Standard QuickBooks Custom Field available for transaction line items. Requires QBXML Version 6.0 or higher.'/>" +
					"<input name=iteminventorysiteid# " +	
					"              	desc='The inventory site id of this item. This needs QBXML version at least 10.0.'/>" +
					"<input name=iteminventorysitename# " +	
					"            	desc='The inventory site name of this item. This needs QBXML version at least 10.0.'/>" +
					"<input name=itemamount# " +	
					"               desc='Item amount. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
					"<input name=itemtaxcode# " +	
					"               desc='Item tax code name (TAX or NON or any other custom tax code the user has defined in QuickBooks).'/>" +
					"<input name=itemtaxcodeid# " +	
					"               desc='Item tax code name (TAX or NON or any other custom tax code the user has defined in QuickBooks).'/>" +
					"<input name=itemquantity# " +
					"				desc='The quantity of the Item or ItemGroup specified in this line.'/>";
				// itemlineid# is offered only when updating, because GetItemData uses it to locate
				// an existing line, while an add clears all lines and builds new ones.
				if (GetJobType() == 1)
					ret += "<input name=itemlineid# " +
						"               desc='The line id of the item. This lineId used to update this item.' />";
				else 
					ret += "";
				// item_behavior# is also update-only. GetItemData throws for any update line that
				// lacks it, and it counts item_behavior values to decide how many lines to
				// process.
				if (GetJobType() == 1)
					ret +=
						"<input name=item_behavior# " +
						" desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>";
				else
					ret += "";
				// The markup inputs go last in both modes. GetItemData writes itemmarkuprate in
				// preference to itemmarkupratepercent when both are given.
				ret += 
					"<input name=itemmarkuprate# " +	
					"            	desc='Item markup rate, to be applied over the base purchase cost.'/>" +
					"<input name=itemmarkupratepercent# " +	
					"           	desc='Item markup rate, to be applied over the base purchase cost.'/>";
				// The result is the concatenation of the header block, the item block and the
				// mode-dependent extras, in that order.
				return ret;
			}

			/// <summary>
			/// Copies header-level inputs onto the estimate. Most fields are skipped only when the
			/// input is null, so an input given as an empty string is still passed on.
			/// includelinkedtxns and isactive are skipped when null or empty. Any exception raised
			/// while setting values is rethrown wrapped in a ProviderException.
			/// </summary>
			protected internal void GetOtherData(RSBContext ctx, EEstimate estimate)
			{
				try
				{
					if (ctx.GetInput("referencenumber") != null)
					{
						estimate.SetReferenceNumber(ctx.GetInput("referencenumber"));
					}																		

					if (!StringHelper.IsNullOrEmpty(ctx.GetInput("includelinkedtxns")))
					{
						// Fields without a typed setter are set through ProcessIR with a
						// "Name=value" string, here for example "IncludeLinkedTxns=true" when the
						// input is "true".
						estimate.ProcessIR("IncludeLinkedTxns=" + ctx.GetInput("includelinkedtxns"));
					}																		
					
					if (ctx.GetInput("date") != null)
					{
						// Dates go through NormalizeDate before they are stored, matching the
						// several date formats the input descriptors accept.
						estimate.SetDate(NormalizeDate(ctx.GetInput("date")));
					}

					if (ctx.GetInput("duedate") != null)
					{
						estimate.SetDueDate(NormalizeDate(ctx.GetInput("duedate")));
					}
		
					if (ctx.GetInput("terms") != null)
					{
						estimate.SetTerms(ctx.GetInput("terms"));
					}

					if (ctx.GetInput("termsid") != null)
					{
						estimate.SetTermsId(ctx.GetInput("termsid"));
					}

					if (ctx.GetInput("memo") != null)
					{
						estimate.SetMemo(ctx.GetInput("memo"));
					}

					if (ctx.GetInput("taxagency") != null)
					{
						estimate.SetTaxAgency(ctx.GetInput("taxagency"));
					}

					if (ctx.GetInput("taxagencyid") != null)
					{
						estimate.SetTaxAgencyId(ctx.GetInput("taxagencyid"));
					}
					
					if (!StringHelper.IsNullOrEmpty(ctx.GetInput("isactive")))
					{
						// The text is converted with RSBUtils.GetAsBool here, while istaxincluded
						// below uses StringHelper.GetAsBool with false as its second argument.
						estimate.SetIsActive(RSBUtils.GetAsBool(ctx.GetInput("isactive")));
					}

					if (ctx.GetInput("ponumber") != null)
					{
						estimate.SetPONumber(ctx.GetInput("ponumber"));
					}

					if (ctx.GetInput("fob") != null)
					{
						// The input value is concatenated as given, so the estimate receives
						// "FOB=" followed by the raw text.
						estimate.ProcessIR("FOB=" + ctx.GetInput("fob"));
					}

					if (ctx.GetInput("other") != null)
					{
						estimate.ProcessIR("Other=" + ctx.GetInput("other"));
					}

					if (ctx.GetInput("message") != null)
					{
						estimate.SetMessage(ctx.GetInput("message"));
					}

					if (ctx.GetInput("messageid") != null)
					{
						estimate.SetMessageId(ctx.GetInput("messageid"));
					}

					if (ctx.GetInput("salesrep") != null)
					{
						estimate.SetSalesRep(ctx.GetInput("salesrep"));
					}

					if (ctx.GetInput("salesrepid") != null)
					{
						estimate.SetSalesRepId(ctx.GetInput("salesrepid"));
					}

					if (ctx.GetInput("class") != null)
					{
						estimate.ProcessIR("ClassName=" + ctx.GetInput("class"));
					}

					if (ctx.GetInput("classid") != null)
					{
						estimate.ProcessIR("ClassId=" + ctx.GetInput("classid"));
					}

					if (ctx.GetInput("template") != null)
					{
						estimate.ProcessIR("TemplateName=" + ctx.GetInput("template"));
					}

					if (ctx.GetInput("templateid") != null)
					{
						estimate.ProcessIR("TemplateId=" + ctx.GetInput("templateid"));
					}

					if (ctx.GetInput("exchangerate") != null)
					{
						estimate.ProcessIR("ExchangeRate=" + ctx.GetInput("exchangerate"));
					}
					if (ctx.GetInput("istaxincluded") != null)
					{
						// The converted boolean is turned back into text by string concatenation
						// before ProcessIR sees it.
						estimate.ProcessIR("IsTaxIncluded=" + StringHelper.GetAsBool(ctx.GetInput("istaxincluded"),false));
					}
				}
				catch (Exception exception)
				{
					// Callers see a single exception type whether the failure came from reading an
					// input or from a setter.
					throw new ProviderException(exception);
				}
			}

			/// <summary>
			/// Applies line-item inputs to the estimate. In update mode (job type 1), existing
			/// lines are looked up by line id and each request line is added, deleted or updated
			/// according to its item_behavior. Group lines are collected into a LineItemGroupList
			/// and resolved after the main loop. In add mode (job type 0), all lines are cleared
			/// and one new line is appended per input position. Afterwards, an update may drop the
			/// original lines not named in the request, and it must leave at least one line.
			/// </summary>
			protected internal void GetItemData(RSBContext ctx, EEstimate estimate)
			{
				// Stays null in add mode. Only the update path fills it and reads it later for
				// deleteabsentlines.
				String[] lineids = null;
				LineItemGroupList groups = new LineItemGroupList();
				int inputCount=0;

				// Snapshots the value ReadItemWp returns for every current line, which is the same
				// value PushLines emits as itemlineid#, before any line is changed. Later removals
				// shift positions, so this array is the only record of the original set.
				if (GetJobType() == 1)
				{
					lineids = new String[estimate.ItemCount()];

					for (int index=0; index < estimate.ItemCount(); index++)
					{
						lineids[index] = estimate.ReadItemWp(index);						 
						// Only lines whose ReadItemWJ value (emitted as itemgroupid#) is non-empty
						// become group entries. Each entry is created with group index 2 from
						// ReadYWk and tagged with that line's ReadItemFlagWi value.
						if (!StringHelper.IsNullOrEmpty(estimate.ReadItemWJ(index)))
						{
							ELineItemGroups tmpGroup = new ELineItemGroups();  
							tmpGroup.SetGroupIndex(2);
							tmpGroup.CreateGroup(estimate.ReadYWk());
							tmpGroup.SetGroupTag(estimate.ReadItemFlagWi(index));
							groups.Add(tmpGroup);
						}
					}
					// In update mode, the number of request lines processed is the number of
					// item_behavior values, so per-line inputs beyond that count are ignored.
					inputCount = ctx.GetInputCount("item_behavior");
				}
				else if (GetJobType() == 0)
				{
					// In add mode, the count is the largest number of values among all item*
					// inputs. For example, three itemname values and two itemquantity values give
					// three lines.
					RSBItem item = ctx.GetInputItem();
					String[] itemNames = item.ListAttrs("item*");
				
					inputCount = 0;
					for (int ii=0; ii<itemNames.Length; ii++)
					{
						if ( (item.GetAttrCount(itemNames[ii])) > inputCount )
							inputCount = item.GetAttrCount(itemNames[ii]);					
					}
					// Clearing first means the estimate ends up with exactly the lines from this
					// request, in input order.
					estimate.ClearItems();
				}
				
				// Collects the line ids named for update or delete as a comma-terminated list, for
				// example "A,B,". The deleteabsentlines step uses it to tell which original lines
				// the request mentioned.
				String deleteItem = "";
				for (int idx=0; idx < inputCount; idx++)
				{
					// Every per-line input is read at the same position idx, so the n-th value of
					// each name describes the same line.
					String itemlineid = ctx.GetInput("itemlineid",idx);
					String itemUnitOfMeasure = ctx.GetInput("itemunitofmeasure",idx);
					String itemClass = ctx.GetInput("itemclass",idx);
					String itemClassId = ctx.GetInput("itemclassid",idx);
					String itemServicedate = ctx.GetInput("itemservicedate",idx);
					String itemOverrideaccount = ctx.GetInput("itemoverrideaccount",idx) ;
					String itemOverrideaccountid = ctx.GetInput("itemoverrideaccountid",idx) ;
					String itemRatepercent = ctx.GetInput("itemratepercent",idx) ;
					String itemName = ctx.GetInput("itemname",idx);
					String itemId = ctx.GetInput("itemid",idx);
					String itemGroup = ctx.GetInput("itemgroup",idx);
					String itemGroupId = ctx.GetInput("itemgroupid",idx);
					String itemDesc = ctx.GetInput("itemdescription",idx);
					String itemQuantity = ctx.GetInput("itemquantity",idx);
					String itemRate = ctx.GetInput("itemrate",idx);
					String itemTaxCode = ctx.GetInput("itemtaxcode",idx);
					String itemTaxCodeId = ctx.GetInput("itemtaxcodeid",idx);
					String itemAmount = ctx.GetInput("itemamount",idx);
					String itemMarkupRate = ctx.GetInput("itemmarkuprate",idx);
					String itemMarkupRatePercent = ctx.GetInput("itemmarkupratepercent",idx);
					String itemOther1 = ctx.GetInput("itemother1",idx);
					String itemOther2 = ctx.GetInput("itemother2",idx);
					String itemInventorySiteId = ctx.GetInput("iteminventorysiteid",idx);
					String itemInventorySiteName = ctx.GetInput("iteminventorysitename",idx);
					String itemBehavior = ctx.GetInput("item_behavior",idx);
					// Starts as the input position. On update it is replaced by the position of
					// the matched existing line, or by the end of the list for an ADD.
					int lineitemindex = idx;

					if (GetJobType() == 1)
					{
						// if item behavior is delete, remove the item
						if (StringHelper.IsNullOrEmpty(itemBehavior))
							throw new ProviderException("The item_behavior must be specified for Update items.");
						// When a group, group id or line id is given, UpdateGroup is tried against
						// the collected groups with group index 2. A true result means that call
						// handled the line, so nothing else is done for it here.
						if (!(StringHelper.IsNullOrEmpty(itemGroup) && StringHelper.IsNullOrEmpty(itemGroupId) && StringHelper.IsNullOrEmpty(itemlineid)))
						{							
							if (UpdateGroup(groups, 2, ctx, idx))
							{			
								continue;
							}
						}
						// Behavior values are compared after ToUpper, so "add", "Add" and "ADD"
						// behave alike.
						if (itemBehavior.ToUpper().Equals("ADD"))
						{
							// A new line carries the line id "-1". Its position is the line count
							// before AddItem, so with three existing lines the new one lands at
							// position 3.
							itemlineid = "-1";							
							// the number of the line items will be plus one when a new line item is added.
							lineitemindex = estimate.ItemCount();					
							// add a new item
							estimate.AddItem();														
						}
						else
						{
							// update or delete an item, use lineid
							if (!StringHelper.IsNullOrEmpty(itemlineid))
							{
								// The id is recorded before the lookup, so it is in the list even
								// if the lookup then throws.
								deleteItem += itemlineid + ",";								
								// Linear search by line id over the current lines. If nothing
								// matches, the loop leaves lineitemindex equal to ItemCount, which
								// the next check turns into an error.
								for(lineitemindex=0; lineitemindex<estimate.ItemCount(); lineitemindex++)
								{							
									if (itemlineid.Equals(estimate.ReadItemWp(lineitemindex)))
									{
										break;
									}
								}
								if (lineitemindex == estimate.ItemCount())
								{
									throw new ProviderException("The line item of lineid " + itemlineid + " can not be found.");
								}
							}
							else
							{
								// Any behavior other than ADD, including UPDATE, DELETE or an
								// unrecognized value, requires a line id.
								throw new ProviderException("The itemlineid must be specified for update or delete line items.");
							}
						}
						// Removing a line shifts every later line down by one. Each later
						// iteration searches by line id again, so positions found in earlier
						// iterations are never reused.
						if (itemBehavior.ToUpper().Equals("DELETE"))
						{
							// delete an item, use lineid
							estimate.RemoveItemAt(lineitemindex);								
							continue;
						}
						if (itemBehavior.ToUpper().Equals("UPDATE"))
						{		
							// For UPDATE, group and item references that were not supplied at all
							// (null) are taken from the existing line. The group-or-item choice
							// below then follows the line's current kind. An empty string is kept
							// as given and is not replaced.
							if (itemGroup == null)
							{
								itemGroup = estimate.ReadItemWv(lineitemindex);
							}
							if (itemGroupId == null)
							{
								itemGroupId = estimate.ReadItemWJ(lineitemindex);
							}
							if (itemName == null)
							{
								itemName = estimate.ReadItemNodeWi(lineitemindex);
							}

							if (itemId == null)
							{
								itemId = estimate.ReadItemNodeWw(lineitemindex);
							}
						}

						// The line id written is "-1" for an ADD and the matched id otherwise.
						// Behavior values other than ADD, DELETE and UPDATE also reach this write
						// and the field writes below.
						estimate.WriteItemIv(lineitemindex, itemlineid);
					}
					else if (GetJobType() == 0)
					{	
						// add the new line items
						estimate.AddItem();						
					}
					
					// isItem ends up true only when a group name or group id is present. A line
					// with neither group nor item reference stays false and takes the item branch.
					bool isItem = false;
					if (!StringHelper.IsNullOrEmpty(itemGroup) || !StringHelper.IsNullOrEmpty(itemGroupId))
					{
						isItem = true;
					}
					else if (!StringHelper.IsNullOrEmpty(itemName) || !StringHelper.IsNullOrEmpty(itemId))
					{
						isItem = false;
					}				

					// Quantity and unit of measure are written for both group lines and ordinary
					// item lines.
					if (!StringHelper.IsNullOrEmpty(itemQuantity))
					{
						estimate.WriteItemNodeIs(lineitemindex,itemQuantity);					
					}
					if (IsPresent(itemUnitOfMeasure))
					{
						estimate.WriteItemNodeIvAlt(lineitemindex,itemUnitOfMeasure);					
					}
					// itemgroup or item
					if (isItem)
					{
						if (!StringHelper.IsNullOrEmpty(itemGroup))
						{
							estimate.WriteItemIx(lineitemindex,itemGroup);																
						}
						if (!StringHelper.IsNullOrEmpty(itemGroupId))
						{
							estimate.WriteItemIL(lineitemindex,itemGroupId);																
						}
					}
					else
					{
						if (!StringHelper.IsNullOrEmpty(itemName))
						{
							estimate.WriteItemNodeIt(lineitemindex,itemName);																
						}
						if (!StringHelper.IsNullOrEmpty(itemId))
						{
							estimate.WriteItemNodeIa(lineitemindex,itemId);																
						}

						//description
						if (IsPresent(itemDesc))
						{
							estimate.WriteItemNodeIo(lineitemindex,itemDesc);
						}
						//class
						if (IsPresent(itemClass))
						{
							estimate.WriteItemNodeIJ(lineitemindex,itemClass);
						}
						//class id
						if (IsPresent(itemClassId))
						{
							estimate.WriteItemNodeIC(lineitemindex,itemClassId);
						}
						//service date
						if (IsPresent(itemServicedate))
						{
							// The service date is normalized the same way as header dates.
							estimate.WriteItemIt(lineitemindex,NormalizeDate(itemServicedate));
						}
						//override account
						if (IsPresent(itemOverrideaccount))
						{
							estimate.WriteItemIq(lineitemindex,itemOverrideaccount);
						}
						//override account id
						if (IsPresent(itemOverrideaccountid))
						{
							estimate.WriteItemIgAlt(lineitemindex,itemOverrideaccountid);
						}
						//amount
						if (!StringHelper.IsNullOrEmpty(itemAmount))
						{
							estimate.WriteItemIb(lineitemindex,itemAmount);						
						}
						//tax code
						if (IsPresent(itemTaxCode))
						{
							estimate.WriteItemID(lineitemindex,itemTaxCode);
						}
						//tax code id
						if (IsPresent(itemTaxCodeId))
						{
							estimate.WriteItemIy(lineitemindex,itemTaxCodeId);
						}
						//other1
						if (IsPresent(itemOther1))
						{
							estimate.WriteItemDIa(lineitemindex,itemOther1);
						}
						//other2
						if (IsPresent(itemOther2))
						{
							estimate.WriteItemDIo(lineitemindex,itemOther2);
						}

						// Inventory Site Id
						if (IsPresent(itemInventorySiteId))
						{
							// There is no typed setter for the inventory site, so an indexed
							// property path is used, for example
							// "LineItems[2].InventorySiteId=..." for the line at position 2.
							estimate.ProcessIR("LineItems["+lineitemindex+"].InventorySiteId="+itemInventorySiteId);
						}
						// Inventory Site Name
						if (IsPresent(itemInventorySiteName))
						{
							estimate.ProcessIR("LineItems["+lineitemindex+"].InventorySiteName="+itemInventorySiteName);
						}
						//rate and ratepercent is mutual exclude
						if (!StringHelper.IsNullOrEmpty(itemRate))
						{
							estimate.WriteItemIp(lineitemindex,itemRate);
						}
						else if (!StringHelper.IsNullOrEmpty(itemRatepercent))
						{
							estimate.WriteItemIu(lineitemindex,itemRatepercent);
						}
						//markuprate and markupratepercent is mutual exclude
						if (!StringHelper.IsNullOrEmpty(itemMarkupRate))
						{
							estimate.WriteItemIaAlt(lineitemindex,itemMarkupRate);
						}
						else if (!StringHelper.IsNullOrEmpty(itemMarkupRatePercent))
						{
							estimate.WriteItemIoAlt(lineitemindex,itemMarkupRatePercent);
						}
					}
							
					// An UPDATE that gives no amount recomputes the amount from the values that
					// PushLines emits as itemrate# and itemquantity#. For example, rate 2.50 and
					// quantity 4 store "10". If either value is negative, the stored amount is
					// left as it was.
					if ((GetJobType() == 1) && (itemBehavior.ToUpper().Equals("UPDATE")) 
						&& (StringHelper.IsNullOrEmpty(itemAmount)))
					{
						double price = 0.00; 
						double num = 0.00;
						
						price = ToDouble(estimate.ReadItemWi(lineitemindex));
                		num = ToDouble(estimate.ReadItemNodeWf(lineitemindex));
				        if (price >= 0.00 && num >=0.00)
				        {
					        estimate.WriteItemIb(lineitemindex,ToString(price*num));
        				}						
					}
				}
				
				// update lineid
				if (GetJobType() == 1)
				{
					// Resolves the collected group entries after all request lines are handled.
					// Entries titled "-1" become new lines appended at the end and carry their
					// tag. For any other entry, the tag is written to the existing line with the
					// matching id, and that id joins deleteItem so deleteabsentlines keeps the
					// line.
					for (int index=0; index < groups.Count(); index++)
					{
						// Read before AddItem, so it is the position the new line will occupy. It
						// also bounds the search to the lines that existed before any append.
						int newIndex = estimate.ItemCount();
						ELineItemGroups tmp = (ELineItemGroups)groups.GetItem(index);
						if (tmp.GetGroupTitle().Equals("-1"))
						{
							estimate.AddItem();
							estimate.WriteItemFlagIt(newIndex,tmp.GetGroupTag());
						}
						else
						{
							deleteItem += tmp.GetGroupTitle() + ",";
							for (int ind=0; ind<newIndex;ind++)
							{
								if (tmp.GetGroupTitle().Equals(estimate.ReadItemWp(ind)))
								{
									estimate.WriteItemFlagIt(ind,tmp.GetGroupTag());
									break;
								}
							}
						}
					}
					// The option is lower-cased first, so any value containing "estimatelineitems"
					// in any letter case turns on removal of the original lines the request did
					// not mention.
					if ((GetJobType() == 1) && (!StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines"))))
					{
						String option = ctx.GetInput("deleteabsentlines").ToLower();
						if (option.Contains("estimatelineitems")) 
						{
							for (int i=0;i < lineids.Length;i++)
							{
								String id = lineids[i];
								if (("," + deleteItem).IndexOf("," + id + ",") == -1) 
								{
									// Searches by id rather than by the snapshot position, because
									// earlier deletions may have shifted the line.
									for (int index=0; index<estimate.ItemCount(); index++)
									{
										if (id.Equals(estimate.ReadItemWp(index)))
										{
											estimate.RemoveItemAt(index);
											break;					
										}
									}
								}
							}
						}
					}
					// An update that ends with no lines is rejected. The whole estimate must be
					// deleted through its transaction id instead.
					if (estimate.ItemCount() == 0)
					{
						throw new ProviderException("You may not delete the " +
							"last Line Item in a Transaction. If you need to delete " +
							"the transaction, perform a delete using the Transaction Id.");
					}
				}	
			}
			
			/// <summary>
			/// Writes the custom fields named in customfield_name, pairing each with the
			/// customfield_value at the same position. Names that are null or empty are skipped,
			/// and a missing value is stored as an empty string. WriteIK is called with the
			/// estimate's id once before the loop when any names were given, and again after it
			/// when at least one field was set.
			/// </summary>
			protected internal void UpdateCustomFields(RSBContext ctx, EEstimate estimate)
			{
				int cfcount = ctx.GetInputCount("customfield_name");
				bool firsttime = false;
				if (cfcount > 0)
				{
					estimate.WriteIK(estimate.GetId());
				}
				for (int index=0; index < cfcount; index++)
				{
					String tmp = ctx.GetInput("customfield_name", index);
					if (!StringHelper.IsNullOrEmpty(tmp))
					{
						String cvalue = ctx.GetInput("customfield_value", index);
						cvalue = cvalue == null ? "" : cvalue;
						estimate.SetCustomField(tmp, cvalue);
						firsttime = true;
					}
				}
				if (firsttime)
				{
					estimate.WriteIK(estimate.GetId());
				}
			}

			/// <summary>
			/// Same as the three-argument form, with an empty string as the rows@next value.
			/// </summary>
			protected internal void PushEstimate(RSBContext ctx, EEstimate estimate)
			{
				PushEstimate(ctx,estimate,"");
			}

			/// <summary>
			/// Logs the response, then chooses the row layout from the outputitem input. "lineitem"
			/// pushes one row per line or group sub-item, and "linkedtxn" pushes one row per linked
			/// transaction. Each of those rows repeats the header fields and is pushed inside the
			/// helper, so an estimate with no lines or links produces no rows in those modes. Any
			/// other value, including none, sets header, line and link values and pushes a single
			/// row.
			/// </summary>
			protected internal void PushEstimate(RSBContext ctx, EEstimate estimate,String outCounter)
			{
				LogResponse(ctx, estimate);

				// push result				
				String outputitem = ctx.GetInput("outputitem");
				
				if (!StringHelper.IsNullOrEmpty(outputitem) && outputitem.Equals("lineitem"))
				{
					PushLines(ctx, estimate, true, outCounter);
				}				
				else if (!StringHelper.IsNullOrEmpty(outputitem) && outputitem.Equals("linkedtxn"))
				{
					PushLinks(ctx, estimate, true, outCounter);
				}
				else
				{
					PushMainData(ctx, estimate);
					PushLines(ctx, estimate, false, outCounter);
					PushLinks(ctx, estimate, false, outCounter);
					// outCounter is copied into rows@next on every pushed row, in this branch and
					// in the helpers.
					ctx.SetOutput("rows@next", outCounter);
					ctx.PushItem();
				}
			}

			/// <summary>
			/// Sets the header outputs for the current row. Dates and the created and modified
			/// times are set only when non-empty, while most other fields are set as returned.
			/// istobeemailed and the header custom fields are read from ReadWN, the same text
			/// LogResponse records as the response.
			/// </summary>
			private void PushMainData(RSBContext ctx, EEstimate estimate)
		{
			ctx.SetOutput("id", estimate.GetId());
			ctx.SetOutput("referencenumber", estimate.GetReferenceNumber());
			ctx.SetOutput("customername", estimate.GetCustomerName());
			ctx.SetOutput("customerid", estimate.GetCustomerId());
			if (!StringHelper.IsNullOrEmpty(estimate.GetDate()))
			{
				ctx.SetOutput("date", estimate.GetDate());
			}
			if (!StringHelper.IsNullOrEmpty(estimate.GetDueDate()))
			{
				ctx.SetOutput("duedate", estimate.GetDueDate());
			}
			ctx.SetOutput("ponumber", estimate.GetPONumber());
			ctx.SetOutput("terms", estimate.GetTerms());
			ctx.SetOutput("termsid", estimate.GetTermsId());
			ctx.SetOutput("memo", estimate.GetMemo());
			ctx.SetOutput("isactive", "" + estimate.GetIsActive());			
			ctx.SetOutput("istaxincluded", estimate.ProcessIR("IsTaxIncluded"));			
			ctx.SetOutput("message", estimate.GetMessage());
			ctx.SetOutput("messageid", estimate.GetMessageId());
			ctx.SetOutput("salesrep", estimate.GetSalesRep());
			ctx.SetOutput("salesrepid", estimate.GetSalesRepId());
			ctx.SetOutput("class", estimate.ProcessIR("ClassName"));
			ctx.SetOutput("classid", estimate.ProcessIR("ClassId"));
			ctx.SetOutput("template", estimate.ProcessIR("TemplateName"));
			ctx.SetOutput("templateid", estimate.ProcessIR("TemplateId"));
			ctx.SetOutput("totalamount", estimate.GetTotalAmount());
			OutputAddress(ctx, "billing", estimate.GetBillingAddress());
			OutputAddress(ctx, "shipping", estimate.ProcessIR("ShippingAddress"));
			ctx.SetOutput("subtotal", estimate.GetSubtotal());
			ctx.SetOutput("fob", estimate.ProcessIR("FOB"));
			ctx.SetOutput("other", estimate.ProcessIR("Other"));
			ctx.SetOutput("tax", estimate.GetTax());
			ctx.SetOutput("taxagency", estimate.GetTaxAgency());
			ctx.SetOutput("taxagencyid", estimate.GetTaxAgencyId());
			ctx.SetOutput("taxpercent", estimate.ProcessIR("SalesTaxPercentage"));	
			ctx.SetOutput("exchangerate", estimate.ProcessIR("ExchangeRate"));	
			if (!StringHelper.IsNullOrEmpty(estimate.ProcessIR("TimeCreated")))
			{
				ctx.SetOutput("timecreated", estimate.ProcessIR("TimeCreated"));	
			}
			if (!StringHelper.IsNullOrEmpty(estimate.ProcessIR("TimeModified")))
			{
				ctx.SetOutput("timemodified", estimate.ProcessIR("TimeModified"));	
			}
			ctx.SetOutput("txnnumber", estimate.ProcessIR("TransactionNumber"));
			ctx.SetOutput("customersalestaxname", estimate.ProcessIR("CustomerSalesTaxName"));
			ctx.SetOutput("customersalestaxid", estimate.ProcessIR("CustomerSalesTaxId"));
			// A separate EQBObject is loaded from ReadWN to read IsToBeEmailed, with
			// EnforceMaxLength=False passed through GetResolvedName before the text is set.
			EQBObject eqb = new EQBObject();
			eqb.GetResolvedName("EnforceMaxLength=False");
			eqb.SetAddress(estimate.ReadWN());
			ctx.SetOutput("istobeemailed", eqb.GetValue("IsToBeEmailed"));
			ctx.SetOutput("editsequence", estimate.ProcessIR("EditSequence"));
			int atrCount = estimate.EntryCount();
			// The link count and line count are emitted as decimal text through string
			// concatenation, so zero becomes "0".
			ctx.SetOutput("transactioncount", "" + atrCount);
			int itemCount = estimate.ItemCount();
			ctx.SetOutput("itemcount", "" + itemCount);

			ParseCustomField(ctx, estimate.ReadWN());
		}

		/// <summary>
		/// Emits one set of linked-transaction values per entry. A null reference number, type or
		/// amount becomes an empty string, and the date is set only when non-empty. When bpush is
		/// true, the header is set again and the row is pushed for each entry.
		/// </summary>
		private void PushLinks(RSBContext ctx, EEstimate estimate, bool bpush,String counter)
		{
			for (int i=0; i<estimate.EntryCount(); i++)
			{
				ctx.SetOutput("transactionid#", estimate.ReadEntryWf(i));				
				if (!StringHelper.IsNullOrEmpty(estimate.ReadEntryWu(i)))
				{
					ctx.SetOutput("transactiondate#", estimate.ReadEntryWu(i));				
				}
				ctx.SetOutput("transactionlinktype#", estimate.ReadEntryWm(i));				
				ctx.SetOutput("transactionreferencenumber#", estimate.ReadEntryWh(i)==null ? "":estimate.ReadEntryWh(i));				
				ctx.SetOutput("transactiontype#", estimate.ReadEntryWp(i) == null ? "":estimate.ReadEntryWp(i));				
				ctx.SetOutput("transactionamount#", estimate.ReadEntryWt(i) == null ? "":estimate.ReadEntryWt(i));		
		
				if (bpush)
				{
			
					PushMainData(ctx, estimate);
					ctx.SetOutput("rows@next", counter);
					ctx.PushItem();
				}
			}
		}

		/// <summary>
		/// Emits line-item values. An ordinary line yields one row with its own amount and custom
		/// fields. A line with a non-empty group (the value emitted as itemgroup#) yields a group
		/// row followed by one row per sub-item of that group. For example, in lineitem mode an
		/// estimate with one plain line and one two-item group pushes 1 + 1 + 2 = 4 rows.
		/// </summary>
		private void PushLines(RSBContext ctx, EEstimate estimate, bool bpush,String counter)
		{		
			for (int i=0; i<estimate.ItemCount(); i++)
			{
				ctx.SetOutput("itemid#", estimate.ReadItemNodeWw(i));
				ctx.SetOutput("itemlineid#", estimate.ReadItemWp(i));
				ctx.SetOutput("itemname#", estimate.ReadItemNodeWi(i));
				ctx.SetOutput("itemgroup#", estimate.ReadItemWv(i));
				ctx.SetOutput("itemgroupid#", estimate.ReadItemWJ(i));
				//unit of measure
				ctx.SetOutput("itemunitofmeasure#", estimate.ReadItemNodeWpAlt(i));
				//rate percent
				ctx.SetOutput("itemratepercent#", estimate.ReadItemWw(i));
				//class
				ctx.SetOutput("itemclass#", estimate.ReadItemNodeWu(i));
				//class id
				ctx.SetOutput("itemclassid#", estimate.ReadItemNodeWh(i));
				//service date
				ctx.SetOutput("itemservicedate#", estimate.ReadItemWr(i));
				//override account
				ctx.SetOutput("itemoverrideaccount#", estimate.ReadItemWO(i));
				//override account id
				ctx.SetOutput("itemoverrideaccountid#", estimate.ReadItemWs(i));
				ctx.SetOutput("itemdescription#", estimate.ReadItemNodeWr(i));
				ctx.SetOutput("itemquantity#", estimate.ReadItemNodeWf(i));
				ctx.SetOutput("itemrate#", estimate.ReadItemWi(i));
				ctx.SetOutput("itemtaxcode#", estimate.ReadItemNodeWt(i));
				ctx.SetOutput("itemtaxcodeid#", estimate.ReadItemWA(i));
				ctx.SetOutput("itemother1#", estimate.ReadItemDWf(i));
				ctx.SetOutput("itemother2#", estimate.ReadItemDWp(i));
				ctx.SetOutput("itemmarkuprate#", estimate.ReadItemWfAlt(i));
				ctx.SetOutput("itemmarkupratepercent#", estimate.ReadItemWpAlt(i));
				ctx.SetOutput("iteminventorysiteid#", estimate.ProcessIR("LineItems["+i+"].InventorySiteId"));
				ctx.SetOutput("iteminventorysitename#", estimate.ProcessIR("LineItems["+i+"].InventorySiteName"));
 
 				// A non-empty group value marks a group line. Its sub-items are rebuilt from
 				// ReadYWk with group index 2 and the line's ReadItemFlagWi tag, the same way
 				// GetItemData builds its group entries.
 				String itemNameGroup = estimate.ReadItemWv(i);
 				if (!StringHelper.IsNullOrEmpty(itemNameGroup))
 				{
					ELineItemGroups tmp = new ELineItemGroups();
					tmp.SetGroupIndex(2);
					tmp.CreateGroup(estimate.ReadYWk());
					tmp.SetGroupTag(estimate.ReadItemFlagWi(i));
					// On the group row, itemamount# comes from the group's GetGroupAlias rather
					// than from the line. GetItemCustomField gets an extra true argument here that
					// the other two calls do not pass.
					ctx.SetOutput("itemamount#",tmp.GetGroupAlias());
					ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, estimate.ReadItemFlagWi(i), true));
					if (bpush)
					{
						PushMainData(ctx, estimate);
						ctx.SetOutput("rows@next", counter);
						ctx.PushItem();
					}
					
					// Each sub-item row overwrites every per-line output, so no value from the
					// group row or a previous sub-item carries over.
					for (int j=0; j<tmp.GetItemCount(); j++)
					{
						ctx.SetOutput("itemamount#", tmp.GetItemDescription(j));
						ctx.SetOutput("itemid#", tmp.GetItemSku(j));
						ctx.SetOutput("itemlineid#", tmp.GetItemWeight(j));
						ctx.SetOutput("itemname#", tmp.GetItemBarcode(j));
						ctx.SetOutput("itemgroup#", tmp.GetGroupValue());
						ctx.SetOutput("itemgroupid#", tmp.GetGroupName());
						//unit of measure
						ctx.SetOutput("itemunitofmeasure#", tmp.GetItemOwner(j));
						//rate percent
						ctx.SetOutput("itemratepercent#", tmp.GetItemRank(j));
						//class
						ctx.SetOutput("itemclass#", tmp.GetItemCode(j));
						//class id
						ctx.SetOutput("itemclassid#", tmp.GetItemUnit(j));
						//service date
						ctx.SetOutput("itemservicedate#", tmp.GetItemPriority(j));
						//override account
						ctx.SetOutput("itemoverrideaccount#", tmp.GetItemFormat(j));
						//override account id
						ctx.SetOutput("itemoverrideaccountid#", tmp.GetItemStyle(j));
						ctx.SetOutput("itemdescription#", tmp.GetItemLabel(j));
						ctx.SetOutput("itemquantity#", tmp.GetItemOption(j));
						ctx.SetOutput("itemrate#", tmp.GetItemGroupKey(j));
						ctx.SetOutput("itemtaxcode#", tmp.GetItemStatus(j));
						ctx.SetOutput("itemtaxcodeid#", tmp.GetItemLevel(j));
						ctx.SetOutput("itemother1#", tmp.GetItemColor(j));
						ctx.SetOutput("itemother2#", tmp.GetItemSize(j));
						// Sub-items have no markup source, so both markup outputs are set to empty
						// strings.
						ctx.SetOutput("itemmarkuprate#", "");
						ctx.SetOutput("itemmarkupratepercent#", "");
						// Sub-item custom fields are looked up by the sub-item's GetItemCaption
						// value instead of a line's ReadItemFlagWi.
						ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, tmp.GetItemCaption(j)));
						if (bpush)
						{
							PushMainData(ctx, estimate);
							ctx.SetOutput("rows@next", counter);
							ctx.PushItem();
						}			


					}
				}
 				else
 				{
 					// An ordinary line takes its custom fields from its ReadItemFlagWi value and
 					// its amount from ReadItemNodeWm.
 					ctx.SetOutput("itemcustomfield#", GetItemCustomField(ctx, estimate.ReadItemFlagWi(i)));
					ctx.SetOutput("itemamount#", estimate.ReadItemNodeWm(i));
					if (bpush)
					{
						PushMainData(ctx, estimate);
						ctx.SetOutput("rows@next", counter);
						ctx.PushItem();
					}					
 				}
			}
		}

			/// <summary>
			/// Appends the outgoing request to the file named by logfile. Nothing happens when
			/// logfile is null or empty. Each entry starts with a CRLF, the formatted time, a tab,
			/// the verbosity and another tab, with verbosity defaulting to "2". Updates and adds
			/// include GetRequestXml, and any other job type logs only this object's type name.
			/// </summary>
			protected internal void LogRequest(RSBContext ctx, EEstimate eobj)
			{
				String logfile = ctx.GetInput("logfile");			
				if (!StringHelper.IsNullOrEmpty(logfile))
				{
					String verbosity = ctx.GetInput("verbosity");			
					if (StringHelper.IsNullOrEmpty(verbosity))
					{
						verbosity = "2";
					}

					String date = StringHelper.FormatLogDate(StringHelper.GetTimeAsLong(), StringHelper.LogTimeFormat);
					String log = "\r\n"+ date +"\t"+verbosity+"\t";	
					if (GetJobType() == 1)
					{				
						log += "Update request:\r\n" + eobj.GetRequestXml() + "\r\n";
					}
					else if (GetJobType() == 0)
					{
						log += "Add request:\r\n" + eobj.GetRequestXml() + "\r\n";
					}
					else
					{
						log += StringHelper.GetTypeName(this) + " request sent:\r\n";
					}
					StringHelper.LogToFile(ctx,log,logfile);
				}		
			}

			/// <summary>
			/// Writes the response text from ReadWN in the same entry layout as LogRequest,
			/// labelled Response, and only when logfile is set. PushEstimate calls it before any
			/// output is set.
			/// </summary>
			protected internal void LogResponse(RSBContext ctx, EEstimate eobj)
			{
				String logfile = ctx.GetInput("logfile");			
				if (!StringHelper.IsNullOrEmpty(logfile))
				{
					String verbosity = ctx.GetInput("verbosity");			
					if (StringHelper.IsNullOrEmpty(verbosity))
					{
						verbosity = "2";
					}					
					String date = StringHelper.FormatLogDate(StringHelper.GetTimeAsLong(), StringHelper.LogTimeFormat);
					StringHelper.LogToFile(ctx,"\r\n"+ date +"\t"+verbosity+"\tResponse:\r\n" + 
						eobj.ReadWN() + "\r\n",
						logfile);
				}		
			}

			/// <summary>
			/// When recordtofile is non-empty, ProcessIR receives the filename wrapped in double
			/// quotes, for example RecordToFile="out.xml".
			/// </summary>
			protected internal void CheckRecordToFile(RSBContext ctx, EEstimate eobj)
			{
				String filename = ctx.GetInput("recordtofile");
				if (!StringHelper.IsNullOrEmpty(filename))
				{
					eobj.ProcessIR("RecordToFile=\"" + filename + "\"");
				}
			}
		}
	}
}
