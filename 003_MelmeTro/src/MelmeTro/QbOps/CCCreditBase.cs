/*
 * Builds the input and output field descriptions for a credit card credit, copies request inputs
 * into an ECCCredit object, and writes that object back out as output rows. GetData is the entry
 * for requests: it sets header fields and then runs the item-line reader and the expense-line
 * reader. When GetJobType() is 0 (logged as an add), each line list is cleared and rebuilt in
 * input order. When it is 1 (logged as an update), existing lines are matched by line id and
 * added, deleted or changed per line behavior, and lines left unreferenced can be removed.
 * PushCCCredit logs the response and emits one row for the whole transaction, one row per expense
 * line, or one row per item line, depending on the outputitem input.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps{
	/// <summary>
	/// Holds no fields of its own; all state lives in the ECCCredit passed to each method and in
	/// the RSBContext inputs and outputs.
	/// </summary>
	public class CCCreditBase : QBBase
	{
		/// <summary>
		/// Returns the item-line input descriptors as one string; the '#' suffix marks fields that
		/// repeat once per line.
		/// </summary>
		protected internal virtual string GetInItemLineInfo()
	    {
				// itemlineid and item_behavior are listed only when GetJobType() is 1, because
				// only the update path in GetItemData reads a behavior and looks lines up by id.
				string input =  "<input name=itemname#     				    desc='The name of the kind of item.' />" +
								"<input name=itemid#     				            desc='The id of the kind of item.' />" +
								"<input name=itemgroup#     				        desc='The name of the group of line items.' />" +
								"<input name=itemgroupid#     				      desc='The id of the group of line items.' />" +
								"<input name=itemdescription#     				  desc='A description of the item.' />" +
								"<input name=itemquantity#     				      desc='The quantity of items or item group.' />" +
								"<input name=itemtaxcode#     			    	  desc='Sales tax information for this item. This requires QBXML Version 6.0 or higher.' />" +
								"<input name=itemtaxcodeid#     				    desc='Sales tax information for this item. This requires QBXML Version 6.0 or higher.' />" +
								"<input name=itemamount#     				        desc='The total amount of this item.' />" +
								"<input name=itemunitofmeasure#     				desc='Unit of measure describing the Quantity. This requires QBXML Version 7.0 or higher.' />" +
								"<input name=itemoverrideaccount#     			desc='An account which will override the default account for the line item.' />" +
								"<input name=itemoverrideaccountid#     		desc='An account which will override the default account for the line item.' />" +
								"<input name=itemcost#     				          desc='Unit cost for an item.' />" +
								"<input name=itemcustomer#     				      desc='The name of the customer who ordered the item. ' />" +
								"<input name=itemcustomerid#     				    desc='The unique id of the customer who ordered the item. ' />" +
								"<input name=itemclass#     				        desc='The class of item.' />" +
								"<input name=itemclassid#     				      desc='Unique id for the class of item.' />" +
								(GetJobType()==1?"<input name=itemlineid#     desc='The line id of the item. This lineId used to update this item.' />":"") +
								(GetJobType()==1?"<input name=item_behavior#   desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>":"") +
								"<input name=itembillablestatus#     				desc='Billing status of this item.' values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />";

			return input;
		}

		/// <summary>
		/// Returns the expense-line input descriptors; expensebehavior appears only for job type 1,
		/// while expenselineid is listed in every mode.
		/// </summary>
		protected internal virtual string GetInExpenseLineInfo()
		{
				string input =	  "<input name=expenseaccount#            desc='The account that this expense is being charged to.'/>" +
								  "<input name=expenseaccountid#               desc='The account that this expense is being charged to.'/>" +
								  "<input name=expensememo#                    desc='A memo for this expense line.'/>" +
								  "<input name=expenseamount#     	           desc='The total amount of this expense line.' />" +
								  "<input name=expensebillablestatus#     		 desc='The billing status of this expense line. '  values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />" +
								  "<input name=expensecustomer#     				   desc='The customer associated with this expense line.' />" +
								  "<input name=expensecustomerid#     				 desc='The unique id of the customer associated with this expense line.' />" +
								  "<input name=expenseclass#     				       desc='The class name of this expense. ' />" +
								  "<input name=expenseclassid#     				     desc='The class name of this expense. ' />" +
								  "<input name=expensetaxcode#     				     desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
								  "<input name=expensetaxcodeid#     				   desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
								  (GetJobType()==1?"<input name=expensebehavior#  desc='The behavior for the expense. This is required for updating expenses. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>":"") +
								  "<input name=expenselineid#                  desc='The line id of this item. The lineId can be used to update this item.'/> ";

			return input;
		}

		/// <summary>
		/// Combines the header inputs with the custom-field, expense-line and item-line
		/// descriptors, so an override of either line method changes this list too.
		/// </summary>
		protected internal virtual string GetInCCCreditInfo()
		{
				string input = 	  "<input name=accountid             desc='The account id, reference to the bank or credit card company.'/>" +
								  "<input name=accountname                desc='The account name, reference to the bank or credit card company.'/>" +
								  "<input name=memo                       desc='Memo to appear on internal reports only.'/>" +
								  "<input name=payeeid                    desc='The payee id, reference to entity from whom merchandise was purchased.'/>" +
								  "<input name=payeename                  desc='The payee name, reference to entity from whom merchandise was purchased.'/>" +
								  "<input name=referencenumber            desc='Reference number for the transaction.'/>" +
								  "<input name=date                       desc='The date of the transaction. The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02.' />" +
								  "<input name=exchangerate               desc='Exchange Rate is the market price for which this currency can be exchanged for the currency used by the QuickBooks company file as the &apos;home&apos; currency.'/>" +
								  "<input name=istaxincluded              desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +

								  QBBase.InCustomField+
								  GetInExpenseLineInfo()+
								  GetInItemLineInfo();

			return input;
		}
		// ====================================================================================
		// Transacactions utilities
		// ====================================================================================
		protected internal void GetData(RSBContext ctx, ECCCredit credit)
		{
				// Tax1Total, Tax2Total, ExchangeRate and IsTaxIncluded are not set through
				// setters; each is passed to TranslateCode as a "Name=value" string, the same call
				// PushCCCreditInfo makes with a bare name to read values back.
				string strAccountId, strAccountName, strMemo, strPayeeId, strPayeeName, strReferenceNumber, strDate, Tax1Total, Tax2Total, ExchangeRate, IsTaxIncluded;
				strAccountId = ctx.GetInput("accountid");
				// Each header input is copied only when IsPresent accepts it, so an input that is
				// left out keeps the value already on the object, which is the stored value during
				// an update.
				if (IsPresent(strAccountId)){
					credit.SetPrimaryName(strAccountId);
				}
				strAccountName = ctx.GetInput("accountname");
				if (IsPresent(strAccountName)){
					credit.SetSecondaryName(strAccountName);
				}
				strMemo = ctx.GetInput("memo");
				if (IsPresent(strMemo)){
					credit.SetCardNumber(strMemo);
				}
				strPayeeId = ctx.GetInput("payeeid");
				if (IsPresent(strPayeeId)){
					credit.SetCardHolder(strPayeeId);
				}
				strPayeeName = ctx.GetInput("payeename");
				if (IsPresent(strPayeeName)){
					credit.SetCardExpiry(strPayeeName);
				}
				strReferenceNumber = ctx.GetInput("referencenumber");
				if (IsPresent(strReferenceNumber)){
					credit.SetCardAlias(strReferenceNumber);
				}
				strDate = ctx.GetInput("date");
				if (IsPresent(strDate)){
					// The date goes through NormalizeDate before it is stored, and
					// PushCCCreditInfo returns this stored form as the date output.
					credit.SetCardDigest(NormalizeDate(strDate));
				}

				Tax1Total = ctx.GetInput("tax1total");
				if (IsPresent(Tax1Total)){
					credit.TranslateCode("Tax1Total=" + Tax1Total);
				}

				Tax2Total = ctx.GetInput("tax2total");
				if (IsPresent(Tax2Total)){
					credit.TranslateCode("Tax2Total=" + Tax2Total);
				}

				ExchangeRate = ctx.GetInput("exchangerate");
				if (IsPresent(ExchangeRate)){
					credit.TranslateCode("ExchangeRate=" + ExchangeRate);
				}

				IsTaxIncluded = ctx.GetInput("istaxincluded");
				if (IsPresent(IsTaxIncluded)){
					// The flag is sent as the parsed boolean rather than the raw input text, with
					// false used when the text cannot be read as a boolean.
					credit.TranslateCode("IsTaxIncluded=" + StringHelper.GetAsBool(IsTaxIncluded, false));
				}			

				// Item lines are read before expense lines; both readers must finish before the
				// empty-transaction check below.
				GetItemData(ctx, credit);
				GetExpenseItemData(ctx, credit);

				// During an update this throws whenever both line lists end up empty, whether the
				// inputs deleted every line or the transaction had none and none were supplied.
				if (GetJobType()==1 && credit.GetEntryCount()==0 && credit.GetRecordCount() == 0){
					throw new ProviderException("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
				}
		}

		// Get the item lines data
		private void GetItemData(RSBContext ctx, ECCCredit credit){
				// In update mode lineids holds the ids of the lines that existed before any input
				// was applied; deleteabsentlines later compares against this list.
				string[] lineids = null;
				// Despite its name this list holds item-line groups: one entry for each existing
				// item line that has a group id, keyed by that line's record key.
				LineItemGroupList expenseGroups = new LineItemGroupList();
		
				//firstly get the related lines count
				int cnt=0;
				// Update mode sizes the loop by the number of item_behavior values, because every
				// updated line must carry a behavior.
				if (GetJobType()==1){
						//get all linetxid and refid
						lineids = new string[credit.GetRecordCount()];
						for(int i=0; i<credit.GetRecordCount(); i++){
							lineids[i] = credit.GetRecordTag(i);
							// A line with a non-empty GetRecordVendor value is a group line; its
							// group is rebuilt from GetCardCountry and the line's key so
							// UpdateGroup can change it in place.
							if (!StringHelper.IsNullOrEmpty(credit.GetRecordVendor(i))){
								ELineItemGroups grp = new ELineItemGroups();
								grp.SetGroupIndex(0);
								grp.CreateGroup(credit.GetCardCountry());
								grp.SetGroupTag(credit.GetRecordKey(i));
								
								expenseGroups.Add(grp);
							}
						}
						cnt = ctx.GetInputCount("item_behavior"); // UPDATE
				}else if (GetJobType()==0){
						RSBItem item = ctx.GetInputItem();
						// Add mode sizes the loop by the longest repeated item attribute; for
						// example, with three itemname values and two itemquantity values cnt is
						// 3, and the third line gets no quantity.
						string[] attrnames = item.ListAttrs("item*");

						cnt=0;
						for(int i=0; i<attrnames.Length; i++){
							if (item.GetAttrCount(attrnames[i]) > cnt){
								cnt = item.GetAttrCount(attrnames[i]);
							}
						}//for

						// Clearing first means the AddRecord call made for each row puts row i at
						// index i, which is why linePos can stay equal to i in add mode.
						credit.ClearRecords();
				}

				// Collects each referenced existing line id followed by a comma, for example
				// "12-A,15-B,", for the deleteabsentlines check.
				string strLineIDs = "";
				for (int i=0; i<cnt; i++){
						string lineid = ctx.GetInput("itemlineid", i);

						string itemname = ctx.GetInput("itemname", i);
						string itemref = ctx.GetInput("itemid", i);
						string desc = ctx.GetInput("itemdescription", i);
						string qty = ctx.GetInput("itemquantity", i);
						string qtyaUOM = ctx.GetInput("itemunitofmeasure", i);
						string cost = ctx.GetInput("itemcost", i);
						string amount = ctx.GetInput("itemamount", i);
						string cust = ctx.GetInput("itemcustomer", i);
						string custid = ctx.GetInput("itemcustomerid", i);
						string cls = ctx.GetInput("itemclass", i);
						string clsid = ctx.GetInput("itemclassid", i);
						string taxcode = ctx.GetInput("itemtaxcode", i);
						string taxcodeid = ctx.GetInput("itemtaxcodeid", i);
						string billstatus = ctx.GetInput("itembillablestatus", i);
						
						string overrideaccount = ctx.GetInput("itemoverrideaccount", i);
						string overrideaccountid = ctx.GetInput("itemoverrideaccountid", i);
						
						string group = ctx.GetInput("itemgroup", i);
						string groupid = ctx.GetInput("itemgroupid", i);
						
						string behavior = ctx.GetInput("item_behavior", i);

						// linePos starts as the input row index and is changed during updates to
						// the matching or newly added record.
						int linePos = i;
				if (GetJobType()==1){
						// behavior cannot be null past this check, so the ToUpper calls below are
						// only reached in update mode, where they are safe from a null value.
						if(StringHelper.IsNullOrEmpty(behavior))
						{
							throw new ProviderException("The item_behavior must be specified for Update items.");
						}
						
						if (!StringHelper.IsNullOrEmpty(group) || !StringHelper.IsNullOrEmpty(groupid) || !StringHelper.IsNullOrEmpty(lineid)){
							// When UpdateGroup reports that the row was handled as a group change,
							// the rest of the per-line processing is skipped for that row.
							if (UpdateGroup(expenseGroups, 0, ctx, i)){
								continue;
							}
						}//group
					
						if (behavior.ToUpper().Equals("ADD")){
							lineid = "-1";
							// The count taken before AddRecord is the index of the new record;
							// with 4 existing lines the new one is at index 4. Its tag becomes
							// "-1" below.
							linePos = credit.GetRecordCount();
							credit.AddRecord();
						}else if (!StringHelper.IsNullOrEmpty(lineid)){
						    // Only existing lines are added to strLineIDs; added lines never are,
						    // so they cannot protect older lines from deleteabsentlines.
						    strLineIDs = strLineIDs + lineid+",";
							
						    int j=0;
							for(; j<credit.GetRecordCount(); j++){
								if (lineid.Equals(credit.GetRecordTag(j))){
									linePos = j;
									break;
								}
							}//for

							// Reaching the end of the live list without a break means no existing
							// line has this id.
							if (j == credit.GetRecordCount()){
								throw new ProviderException("The line item of lineid " + lineid + " can not be found.");
							}
						}else{
							throw new ProviderException("The itemlineid must be specified for update or delete line items.");
						}//add

						if (behavior.ToUpper().Equals("DELETE")){
							// Removing shifts later records down, but later rows look their line
							// up by tag again, so their positions stay correct.
							credit.RemoveRecordAt(linePos);
							continue;
						}
					
						if (behavior.ToUpper().Equals("UPDATE")){
							// Only null, meaning an input that was not supplied, is filled from
							// the stored line; an empty string is kept and blocks the matching
							// setter below.
							if (group == null){ group = credit.GetRecordProduct(linePos); }
							if (groupid==null){ groupid = credit.GetRecordVendor(linePos); }
							if (itemname==null){ itemname = credit.GetRecordAmount(linePos); }
							if (itemref==null){ itemref = credit.GetRecordDate(linePos); }
						}//UPDATE

						// Writes back the matched id, or "-1" for a newly added line.
						credit.SetRecordTag(linePos, lineid);
				}else if (GetJobType() == 0){
						credit.AddRecord();
				}

						// Group fields take priority: when either group name or group id is set,
						// item-specific fields such as name, cost and amount are not written for
						// that line.
						bool bGroup = false;
						if (!StringHelper.IsNullOrEmpty(group) || !StringHelper.IsNullOrEmpty(groupid)){
							bGroup = true;
						}else{
							if (!StringHelper.IsNullOrEmpty(itemname) || !StringHelper.IsNullOrEmpty(itemref) ){
								bGroup = false;
							}
						}

						// Quantity and unit of measure are set on both group lines and plain item
						// lines.
						if (!StringHelper.IsNullOrEmpty(qty)){
							credit.SetRecordNumber(linePos, qty);
						}
						if(IsPresent(qtyaUOM))
						{
							credit.SetRecordHolder(linePos, qtyaUOM);
						}
						if (bGroup){
							if (!StringHelper.IsNullOrEmpty(group)){
								credit.SetRecordProduct(linePos, group);
							}
							if (!StringHelper.IsNullOrEmpty(groupid)){
								credit.SetRecordVendor(linePos, groupid);
							}
						}else{
							if (!StringHelper.IsNullOrEmpty(itemname)){
								credit.SetRecordAmount(linePos, itemname);
							}
							if (!StringHelper.IsNullOrEmpty(itemref)){
								credit.SetRecordDate(linePos, itemref);
							}
							if (IsPresent(desc)){
								credit.SetRecordTime(linePos, desc);
							}
							if (!StringHelper.IsNullOrEmpty(cost)){
								credit.SetRecordCode(linePos, cost);
							}
							if (!StringHelper.IsNullOrEmpty(amount)){
								credit.SetRecordMemo(linePos, amount);
							}
							if (IsPresent(cust)){
								credit.SetRecordStatus(linePos, cust);
							}
							if (IsPresent(custid)){
								credit.SetRecordReference(linePos, custid);
							}
							if (IsPresent(cls)){
								credit.SetRecordDescription(linePos, cls);
							}
							if (IsPresent(clsid)){
								credit.SetRecordCurrency(linePos, clsid);
							}
							if (IsPresent(taxcode)){
								credit.SetRecordChannel(linePos, taxcode);
							}

							if (IsPresent(taxcodeid)){
								credit.SetRecordSource(linePos, taxcodeid);
							}
							if(IsPresent(overrideaccount))
							{
								credit.SetRecordCategory(linePos, overrideaccount);
							}
							if(IsPresent(overrideaccountid))
							{
								credit.SetRecordRegion(linePos, overrideaccountid);
							}

							// The billable status text is converted by BillableStatusMapper before
							// it is stored, and PushItems converts it back with
							// FormatBillableStatus.
							if (!StringHelper.IsNullOrEmpty(billstatus)){
							credit.SetRecordQuantity(linePos, BillableStatusMapper.ParseBillableStatus(billstatus));
							}
						}
						
						// New amount
						if (GetJobType() == 1 && behavior.ToUpper().Equals("UPDATE") && StringHelper.IsNullOrEmpty(amount) ){
							//Automatically calculate amount only when amount is not specified in this update call.
							Double dblQty  = 0;
							// For an UPDATE line with no amount given, the amount is recomputed
							// from the stored quantity and cost; with quantity 3 and cost 2.5 the
							// stored amount becomes 7.5. ADD lines are never recomputed.
							Double dblCost = 0;
							dblQty =ToDouble(credit.GetRecordNumber(linePos));
							dblCost=ToDouble(credit.GetRecordCode(linePos));
							// The product is written only when both values are zero or more;
							// otherwise the stored amount is left unchanged.
							if (dblQty>=0 && dblCost>=0)
							{
								credit.SetRecordMemo(linePos, ToString(dblQty * dblCost));
							}
						}
				}//for

				
			// Group changes are applied after all single lines have been processed, so added or
			// deleted lines have already shifted the record indexes the search below relies on.
			if (GetJobType()==1){
							for(int i=0; i<expenseGroups.GetCount(); i++){
								// The count is read before AddRecord, so it equals the index of
								// the record that AddRecord creates.
								int iItemLineCount = credit.GetRecordCount();
								ELineItemGroups item = (ELineItemGroups)expenseGroups.GetItem(i);

								string lineID = item.GetGroupTitle();

								// A group titled "-1" becomes a new record that carries only the
								// group's key; any other group updates the key on the existing
								// line with its id.
								if (lineID.Equals("-1")){
									credit.AddRecord();									
									credit.SetRecordKey(iItemLineCount, item.GetGroupTag());

									continue;
								}

								// Group line ids are added to strLineIDs so that deleteabsentlines
								// keeps these lines.
								strLineIDs = strLineIDs + lineID+",";
								for(int j=0; j<iItemLineCount; j++){
									if (lineID.Equals(credit.GetRecordTag(j))){
										//Update group
										credit.SetRecordKey(j, item.GetGroupTag());
										break;
									}
								}
							}//for each group
					// deleteabsentlines is matched case-insensitively by substring, so a single
					// value can name both the item and the expense lists.
					if (GetJobType()==1 && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines"))){
						string strDeleteAbsent = ctx.GetInput("deleteabsentlines").ToLower();
						
						if(strDeleteAbsent.Contains("creditcardcreditlineitems"))
						{
							// Only lines that existed before this update are candidates; for
							// example, with strLineIDs "7-B," and original ids 5-A and 7-B, only
							// 5-A is removed.
							for(int i=0; i<lineids.Length; i++){
								string lineid = lineids[i];

								// An existing line is kept when its id is one of the
								// comma-joined referenced ids.
								if (("," + strLineIDs).IndexOf("," + lineid + ",") != -1){
									continue;
								}

								for(int j=0; j<credit.GetRecordCount(); j++){
									if (lineid.Equals(credit.GetRecordTag(j))){
										credit.RemoveRecordAt(j);
										break;
									}
								}
							}//for
						}
					}
					// When lines were supplied but none remain, the object is told to clear its
					// item lines through TranslateCode instead of being sent an empty list.
					if(cnt > 0 && credit.GetRecordCount()==0)
					{
						credit.TranslateCode("ClearItemLinesFlag=True");
					}

			}//if
		}//function

		/// <summary>
		/// Expense-line counterpart of GetItemData with the same add, update, delete and
		/// deleteabsentlines flow, but without group lines, without UPDATE fill-in from stored
		/// values, and without amount recomputation.
		/// </summary>
		private void GetExpenseItemData(RSBContext ctx, ECCCredit credit){
				string[] lineids = null;

				int cnt=0;
				// In update mode the pre-existing expense line ids are taken first, before any
				// input adds or removes entries.
				if ( GetJobType() == 1 ){
						//get all lineids first
						lineids = new string[credit.GetEntryCount()];
						for(int i=0; i< credit.GetEntryCount(); i++){
							lineids[i] = credit.GetEntryTag(i);
						}
						cnt = ctx.GetInputCount("expensebehavior");
				}else if (GetJobType()==0){
						// As with item lines, the count in add mode is the longest repeated
						// "expense*" attribute, and entries are cleared so row i becomes entry i.
						RSBItem item = ctx.GetInputItem();
						string[] attrnames = item.ListAttrs("expense*");

						cnt=0;
						for(int i=0; i<attrnames.Length; i++){
							if (item.GetAttrCount(attrnames[i]) > cnt){
								cnt = item.GetAttrCount(attrnames[i]);
							}
						}//for

						credit.ClearEntries();
				}//if

				
				// Holds each referenced existing expense line id followed by a comma, for the
				// deleteabsentlines check below.
				string strLineIDs = "";
				for (int i=0; i<cnt; i++){
					string xaccount, xaccountid, xmemo, xamount, xbillablestatus, xcustomer, xcustomerid, xclass, xclassid, xexpensetaxcode, xexpensetaxcodeid, xlineid, xbehavior; 
					xaccount = ctx.GetInput("expenseaccount", i);
					xaccountid = ctx.GetInput("expenseaccountid", i);
					xmemo = ctx.GetInput("expensememo", i);
					xamount = ctx.GetInput("expenseamount", i);
					xbillablestatus = ctx.GetInput("expensebillablestatus", i);
					xcustomer = ctx.GetInput("expensecustomer", i);
					xcustomerid = ctx.GetInput("expensecustomerid", i);
					xclass = ctx.GetInput("expenseclass", i);
					xclassid = ctx.GetInput("expenseclassid", i);
					xexpensetaxcode = ctx.GetInput("expensetaxcode", i);
					xexpensetaxcodeid = ctx.GetInput("expensetaxcodeid", i);
					xlineid = ctx.GetInput("expenselineid", i);
					xbehavior = ctx.GetInput("expensebehavior", i);

					int p = i;
					if (GetJobType() == 1){
						if(StringHelper.IsNullOrEmpty(xbehavior))
						{
							throw new ProviderException("The expensebehavior must be specified for Update items.");
						}

						// The new entry's index is the entry count taken before AddEntry, and its
						// tag is set to "-1".
						if (xbehavior.ToUpper().Equals("ADD")){
							xlineid = "-1";
							p = credit.GetEntryCount();
							credit.AddEntry();
						}else if (!StringHelper.IsNullOrEmpty(xlineid)){
							strLineIDs = strLineIDs + xlineid+",";

						    int j;
							for(j=0; j< credit.GetEntryCount(); j++){
								if (xlineid.Equals(credit.GetEntryTag(j))){
									p = j;
									break;
								}
							}
							// j reaches the entry count only when no existing entry carries this
							// id.
							if (j == credit.GetEntryCount()){
								throw new ProviderException("The expense item of lineid " + xlineid + " can not be found.");
							}
						}else{
							throw new ProviderException("The expenselineid must be specified for update or delete line items.");
						}//Add
						
						// DELETE still needs a valid expenselineid, which the branch above has
						// already checked.
						if(xbehavior.ToUpper().Equals("DELETE"))
						{
							credit.RemoveEntryAt(p);
							continue;
						} 

						// In update mode every surviving entry gets its tag written back, either
						// the matched id or "-1" for a new entry.
						credit.SetEntryTag(p, xlineid);
					}else if (GetJobType() == 0){
						credit.AddEntry();
					}

					// Set data with given expense item position
					if(!StringHelper.IsNullOrEmpty(xaccount))
					{
						credit.SetEntryCode(p, xaccount);
					}
					if(!StringHelper.IsNullOrEmpty(xaccountid))
					{
						credit.SetEntryValue(p, xaccountid);
					}
					if(IsPresent(xmemo))
					{
						credit.SetEntryTitle(p, xmemo);
					}
					if(!StringHelper.IsNullOrEmpty(xamount))
					{
						credit.SetEntryLabel(p, xamount);
					}
					if(!StringHelper.IsNullOrEmpty(xbillablestatus))
					{
						credit.SetEntryLength(p, BillableStatusMapper.ParseBillableStatus(xbillablestatus));
					}
					
					if (IsPresent(xcustomer))
					{
						credit.SetEntryNote(p, xcustomer);
					}

					if (IsPresent(xcustomerid))
					{
						credit.SetEntrySuffix(p, xcustomerid);
					}

					if (IsPresent(xclass))
					{
						credit.SetEntryPrefix(p, xclass);
					}
					if (IsPresent(xclassid))
					{
						credit.SetEntryFormat(p, xclassid);
					}

					if (IsPresent(xexpensetaxcode))
					{
						credit.SetRecordValue(p, xexpensetaxcode);
					}
					if (IsPresent(xexpensetaxcodeid))
					{
						credit.SetEntryOwner(p, xexpensetaxcodeid);
					}
				}//for 

			    if (GetJobType()==1 && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines"))){

						string strDeleteAbsent = ctx.GetInput("deleteabsentlines").ToLower();
						
						// The same comma-wrapped membership test as the item version removes
						// original expense lines whose ids were not referenced.
						if(strDeleteAbsent.Contains("creditcardcreditexpenseitems"))
						{
							for(int i=0; i< lineids.Length; i++){
								string lineid = lineids[i];

								if (("," + strLineIDs).IndexOf("," + lineid + ",") != -1){
									continue;
								}

								for(int j=0; j< credit.GetEntryCount(); j++){
									if (lineid.Equals(credit.GetEntryTag(j))){
										credit.RemoveEntryAt(j);
										break;
									}
								}
							}//for
						}
					}
					// The expense list is cleared only when expense input rows existed and all
					// resulting entries were removed.
					if(GetJobType()==1 && cnt > 0 && credit.GetEntryCount()==0)
					{
						credit.TranslateCode("ClearExpenseLinesFlag=True");
					}
		}

		/// <summary>
		/// Applies custom field name and value pairs; a name that is empty is skipped together with
		/// its value at the same index.
		/// </summary>
		protected internal void UpdateCustomFields(RSBContext ctx, ECCCredit credit){
			int cnt = ctx.GetInputCount("customfield_name");
			bool bModified = false;
			// SetCardNote is called with the current GetCardMask value once up front whenever any
			// names are supplied, and again after at least one pair was set.
			if (cnt > 0){
				credit.SetCardNote(credit.GetCardMask());
			}

			for (int i=0; i<cnt; i++){
				string fname, fvalue;
				fname = ctx.GetInput("customfield_name", i);
				if (!StringHelper.IsNullOrEmpty(fname)){
					
					fvalue = ctx.GetInput("customfield_value", i);
					// A missing value is stored as an empty string rather than null, so the name
					// is still sent.
					fvalue = fvalue!=null?fvalue:"";

					credit.SetCardPair(fname, fvalue);
					bModified = true;
				}
			}

			if (bModified){
				credit.SetCardNote(credit.GetCardMask());
			}
		}

		/// <summary>
		/// Uses an empty rows@next counter.
		/// </summary>
		protected internal void PushCCCredit(RSBContext ctx, ECCCredit credit){
			PushCCCredit(ctx, credit, "");
		}

		/// <summary>
		/// Writes the response to the log before any output, then picks the output shape from
		/// outputitem.
		/// </summary>
		protected internal void PushCCCredit(RSBContext ctx, ECCCredit credit, string outCounter){
				LogResponse(ctx, credit);

				string info = ctx.GetInput("outputitem");
				// The comparisons are exact and case-sensitive; any value other than "lineitem" or
				// "expenseitem", including none, gives a single row holding the header plus every
				// line field.
				if (StringHelper.IsNullOrEmpty(info) || !info.Equals("lineitem")){
					if (StringHelper.IsNullOrEmpty(info) || !info.Equals("expenseitem")){
						PushCCCreditInfo(ctx, credit);
						PushExpenseItems(ctx, credit, false, outCounter);
						PushItems(ctx, credit, false, outCounter);
						ctx.SetOutput("rows@next", outCounter);
						ctx.PushItem();
					}else{
						// "expenseitem" emits one row per expense line, each repeating the header
						// fields.
						PushExpenseItems(ctx, credit, true, outCounter);
					}
				}else{
					// "lineitem" emits one row per item line and one more per line inside each
					// group.
					PushItems(ctx, credit, true, outCounter);
				}
		}

		/// <summary>
		/// Writes the header outputs; the caller decides when the row is pushed.
		/// </summary>
		private void PushCCCreditInfo(RSBContext ctx, ECCCredit credit){
				// Global data
				ctx.SetOutput("id", credit.GetCardMask());
				ctx.SetOutput("accountid", credit.GetPrimaryName());
				ctx.SetOutput("accountname", credit.GetSecondaryName());
				ctx.SetOutput("memo", credit.GetCardNumber());
				ctx.SetOutput("payeeid", credit.GetCardHolder());
				ctx.SetOutput("payeename", credit.GetCardExpiry());
				ctx.SetOutput("referencenumber", credit.GetCardAlias());
				// Date, timemodified and timecreated are written only when non-empty, while the
				// other header fields are always written, even if empty.
				if (!StringHelper.IsNullOrEmpty(credit.GetCardDigest())){
					ctx.SetOutput("date", credit.GetCardDigest());
				}
				ctx.SetOutput("amount", credit.GetTertiaryName());
				// Bare names passed to TranslateCode read back values that GetData set with
				// "Name=value".
				ctx.SetOutput("exchangerate", credit.TranslateCode("ExchangeRate"));
				ctx.SetOutput("istaxincluded", credit.TranslateCode("IsTaxIncluded"));
				if (!StringHelper.IsNullOrEmpty(credit.TranslateCode("TimeModified"))){
					ctx.SetOutput("timemodified", credit.TranslateCode("TimeModified"));
				}
				if (!StringHelper.IsNullOrEmpty(credit.TranslateCode("TimeCreated"))){
					ctx.SetOutput("timecreated", credit.TranslateCode("TimeCreated"));
				}


				// The counts are taken from the object's lists after any update, not from the
				// request inputs.
				int cnt=credit.GetRecordCount();
				ctx.SetOutput("itemcount" ,"" + cnt);
				int expenseCount = credit.GetEntryCount();
				ctx.SetOutput("expenseitemcount", "" + expenseCount);
				
				// Custom fields are parsed from the same GetCardIssuer value that LogResponse
				// writes to the log.
				ParseCustomField(ctx, credit.GetCardIssuer());
		}

		/// <summary>
		/// When bNeedPushCCCreditInfo is false the values are only set and the caller pushes a
		/// single row; when true each expense line is pushed as its own row with the header
		/// repeated.
		/// </summary>
		private void PushExpenseItems(RSBContext ctx, ECCCredit credit, bool bNeedPushCCCreditInfo, string outCounter){
				for(int i=0; i< credit.GetEntryCount(); i++){
					    ctx.SetOutput("expensememo#", credit.GetEntryTitle(i));
						ctx.SetOutput("expenseaccount#", credit.GetEntryCode(i));
						ctx.SetOutput("expenseaccountid#", credit.GetEntryValue(i));
						ctx.SetOutput("expenseamount#", credit.GetEntryLabel(i));
						ctx.SetOutput("expensebillablestatus#", BillableStatusMapper.FormatBillableStatus(credit.GetEntryLength(i)));
						ctx.SetOutput("expensecustomer#", credit.GetEntryNote(i));
						ctx.SetOutput("expensecustomerid#", credit.GetEntrySuffix(i));
						ctx.SetOutput("expenseclass#", credit.GetEntryPrefix(i));
						ctx.SetOutput("expenseclassid#", credit.GetEntryFormat(i));
						ctx.SetOutput("expensetaxcode#", credit.GetRecordValue(i));
						ctx.SetOutput("expensetaxcodeid#", credit.GetEntryOwner(i));
						ctx.SetOutput("expenselineid#", credit.GetEntryTag(i));

						if (bNeedPushCCCreditInfo){
							PushCCCreditInfo(ctx, credit);
							ctx.SetOutput("rows@next", outCounter);
							ctx.PushItem();
						}
				}
		}

		/// <summary>
		/// Writes item-line outputs; a group line is expanded into the group's own row followed by
		/// rows for the lines it contains.
		/// </summary>
		private void PushItems(RSBContext ctx, ECCCredit credit, bool bNeedPushCCCreditInfo, string outCounter)
		{
				for(int i=0; i<credit.GetRecordCount(); i++){
						ctx.SetOutput("itemname#", credit.GetRecordAmount(i));
						ctx.SetOutput("itemid#", credit.GetRecordDate(i));
						ctx.SetOutput("itemlineid#", credit.GetRecordTag(i));
						ctx.SetOutput("itemgroup#", credit.GetRecordProduct(i));
						ctx.SetOutput("itemgroupid#", credit.GetRecordVendor(i));

						ctx.SetOutput("itemdescription#", credit.GetRecordTime(i));
						ctx.SetOutput("itemquantity#", credit.GetRecordNumber(i));
						ctx.SetOutput("itemtaxcode#", credit.GetRecordChannel(i));
						ctx.SetOutput("itemtaxcodeid#", credit.GetRecordSource(i));
						ctx.SetOutput("itemunitofmeasure#", credit.GetRecordHolder(i));

						ctx.SetOutput("itemoverrideaccount#", credit.GetRecordCategory(i));
						ctx.SetOutput("itemoverrideaccountid#", credit.GetRecordRegion(i));
						
						ctx.SetOutput("itemcost#", credit.GetRecordCode(i));
						ctx.SetOutput("itemcustomer#", credit.GetRecordStatus(i));
						ctx.SetOutput("itemcustomerid#", credit.GetRecordReference(i));
						ctx.SetOutput("itemclass#", credit.GetRecordDescription(i));
						ctx.SetOutput("itemclassid#", credit.GetRecordCurrency(i));

						ctx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(credit.GetRecordQuantity(i)));

						// A line with a non-empty group name is treated as a group, and its
						// contents are rebuilt from GetCardCountry and the line's key, the same
						// way GetItemData rebuilds groups for updates.
						string group =credit.GetRecordProduct(i);
						if (!StringHelper.IsNullOrEmpty(group)){
							ELineItemGroups grp = new ELineItemGroups();
							grp.SetGroupIndex(0);
							grp.CreateGroup(credit.GetCardCountry());
							grp.SetGroupTag(credit.GetRecordKey(i));

							// A group line's amount comes from the rebuilt group rather than from
							// GetRecordMemo, which plain lines use.
							ctx.SetOutput("itemamount#", grp.GetGroupAlias());

							// In per-line mode the group row is pushed before its inner lines, so
							// a group holding 2 lines gives 3 rows.
							if (bNeedPushCCCreditInfo){
								PushCCCreditInfo(ctx, credit);
								ctx.SetOutput("rows@next", outCounter);
								ctx.PushItem();
							}

							// Each inner line overwrites the item fields set for the group row,
							// and the group name and id are repeated on each of them.
							for(int j=0; j< grp.GetItemCount(); j++){
								ctx.SetOutput("itemamount#", grp.GetItemDescription(j));
								ctx.SetOutput("itemname#", grp.GetItemBarcode(j));
								ctx.SetOutput("itemid#", grp.GetItemSku(j));
								ctx.SetOutput("itemlineid#", grp.GetItemWeight(j));

								ctx.SetOutput("itemgroup#", grp.GetGroupValue());
								ctx.SetOutput("itemgroupid#", grp.GetGroupName());

								ctx.SetOutput("itemdescription#", grp.GetItemLabel(j));
								ctx.SetOutput("itemquantity#", grp.GetItemOption(j));
								ctx.SetOutput("itemtaxcode#", grp.GetItemStatus(j));
								ctx.SetOutput("itemtaxcodeid#", grp.GetItemLevel(j));
								ctx.SetOutput("itemunitofmeasure#", grp.GetItemOwner(j));

								ctx.SetOutput("itemoverrideaccount#", grp.GetItemFormat(j));
								ctx.SetOutput("itemoverrideaccountid#", grp.GetItemStyle(j));
								
								ctx.SetOutput("itemcost#", grp.GetItemAmount(j));
								ctx.SetOutput("itemcustomer#", grp.GetItemTag(j));
								ctx.SetOutput("itemcustomerid#", grp.GetItemNote(j));
								ctx.SetOutput("itemclass#", grp.GetItemCode(j));
								ctx.SetOutput("itemclassid#", grp.GetItemUnit(j));

								ctx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(grp.GetItemQuantity(j)));

								if (bNeedPushCCCreditInfo){
									PushCCCreditInfo(ctx, credit);
									ctx.SetOutput("rows@next", outCounter);
									ctx.PushItem();
								}
							}//for each item line of group

						}else{	
							// Plain item lines report the amount stored by GetItemData, including
							// any value recomputed from quantity times cost.
							ctx.SetOutput("itemamount#", credit.GetRecordMemo(i));
							if (bNeedPushCCCreditInfo){
								PushCCCreditInfo(ctx, credit);
								ctx.SetOutput("rows@next", outCounter);
								ctx.PushItem();
							}
						}//if group
				}//for
		}//function

		/// <summary>
		/// Appends a request entry to the file named by the logfile input; without that input
		/// nothing is written.
		/// </summary>
		protected internal void LogRequest(RSBContext ctx, ECCCredit eobj){
				string logfile = ctx.GetInput("logfile");
				if (!StringHelper.IsNullOrEmpty(logfile)){
					string verbosity = ctx.GetInput("verbosity");
					// An empty or missing verbosity is logged as "2"; the value is only written
					// into the entry and does not filter it.
					if (StringHelper.IsNullOrEmpty(verbosity)){
						verbosity = "2";
					}
					string timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
					string message = "\r\n" + timestamp + "\t" + verbosity + "\t";
					// Job type 1 logs "Update request" and 0 logs "Add request", each followed by
					// GetCardType; any other job type logs only the class name.
					if (GetJobType()==1){
						message = message + "Update request:\r\n" + eobj.GetCardType() + "\r\n";
					}else if (GetJobType()==0){
						message = message + "Add request\r\n" + eobj.GetCardType() + "\r\n";
					}else{
						message = message + StringHelper.GetTypeName(this) + " request sent\r\n";
					}
					StringHelper.LogToFile(ctx, message, logfile);
				}
		}

		/// <summary>
		/// Appends the GetCardIssuer value to the log file when a logfile input is given, using the
		/// same timestamp and verbosity layout as LogRequest.
		/// </summary>
		protected internal void LogResponse(RSBContext ctx, ECCCredit eobj){
				string logfile = ctx.GetInput("logfile");
				if (!StringHelper.IsNullOrEmpty(logfile)){
					string verbosity = ctx.GetInput("verbosity");
					if (StringHelper.IsNullOrEmpty(verbosity)){
						verbosity = "2";
					}
					string timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
					StringHelper.LogToFile(ctx, "\r\n" + timestamp + "\t" + verbosity + "\tResponse:\r\n" + eobj.GetCardIssuer() + "\r\n", logfile);
				}
		}

		/// <summary>
		/// Output descriptors for item lines; itemcount is a single value, and the '#' fields
		/// repeat once per line, matching the names PushItems writes.
		/// </summary>
		public static readonly string OutItemLineInfo =
								"<output name=itemcount                      desc='The count of line items.'/>" +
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
								"<output name=itemoverrideaccount#           desc='An account which will override the default account for the line item.' />" +
								"<output name=itemoverrideaccountid#         desc='An account which will override the default account for the line item.' />" +
								"<output name=itemcost#                      desc='Unit cost for item.'/>" +
								"<output name=itemcustomer#                  desc='The name of the customer who ordered the item.'/>" +
								"<output name=itemcustomerid#                desc='The unique id of the customer who ordered the item..'/>" +
								"<output name=itemclass#                     desc='The class name of the item.'/>" +
								"<output name=itemclassid#                   desc='The class name of the item.'/>" +
								"<output name=itemlineid#                    desc='The line id of the item. This lineId can be used to update this item.'/>" +
								"<output name=itembillablestatus#            desc='Billing status of this item.'/>";

		/// <summary>
		/// Output descriptors for expense lines, matching the names PushExpenseItems writes, plus
		/// the expenseitemcount total.
		/// </summary>
		public static readonly string OutExpenseLineInfo =
								"<output name=expenseitemcount     \t         desc='The count of expense lines.'/>" +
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
		/// Static initializers run in textual order, so OutExpenseLineInfo and OutItemLineInfo must
		/// stay declared above this field; if moved below it, they would still be null here and be
		/// concatenated as empty text.
		/// </summary>
		public static readonly string OutCCCreditInfo =
								"<output name=id           \t\t            desc='The refId of the record.'/>" +
								"<output name=accountid                   desc='The account id, reference to the bank or credit card company.'/>" +
								"<output name=accountname                 desc='The account name, reference to the bank or credit card company.'/>" +
								"<output name=memo                        desc='Memo to appear on internal reports only.'/>" +
								"<output name=payeeid                     desc='The payee id, reference to entity from whom merchandise was purchased.'/>" +
								"<output name=payeename                   desc='The payee name, reference to entity from whom merchandise was purchased.'/>" +
								"<output name=referencenumber             desc='Reference number for the transaction.'/>" +
								"<output name=date                        desc='Date of transaction.'/>" +
								"<output name=amount                      desc='The amount of transaction.'/>" +
								"<output name=istaxincluded               desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
								"<output name=exchangerate                desc='Exchange Rate is the market price for which this currency can be exchanged for the currency used by the QuickBooks company file as the &apos;home&apos; currency.'/>" +
								"<output name=timemodified                desc='When the transaction was modified.'/>" +
								"<output name=timecreated                 desc='When the transaction was created.'/>" +
								QBBase.OutCustomField +
								OutExpenseLineInfo +
								OutItemLineInfo;
	}

}
