/*
 * Maps request inputs onto an EItemReceipt and maps the receipt back to output rows, using the job
 * type from GetJobType to choose between the add and update paths. GetData copies the header
 * inputs. GetInItemLines and GetInExpenseLine then build or edit the two line lists, and an update
 * that leaves no lines of either kind is refused. On update, each line row names a behavior of
 * ADD, UPDATE or DELETE, line ids are matched against those already on the receipt, and an
 * optional pass removes lines the request did not name. PushItemReceipt writes either one row per
 * receipt or one row per line with the header repeated, and the Info members describe these inputs
 * and outputs, with '#' marking per-line values.
 */
using nsoftware.InQB;
using QbXml.Transactions;
using MelmeTro;
using System;
using System.Linq;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// Holds no fields of its own. Each method works on the RSBContext and EItemReceipt passed to
	/// it, plus the job type read through GetJobType.
	/// </summary>
	public class ItemReceiptBase : QBBase
	{
		/// <summary>
		/// Describes the header inputs. date is marked required only for ADD, and linktotxnid is
		/// listed only for ADD. For other job types the conditional pieces add an empty string.
		/// </summary>
		protected internal virtual string GetInItemReceiptInfo()
		{
		
			InfoBuilder table = new InfoBuilder();

			table.Append("<input name=vendorname             desc='Reference to the vendor for this transaction.'/>");
			table.Append("<input name=vendorid               desc='Reference to the vendor for this transaction.'/>");
			table.Append("<input name=date                   desc='Date of transaction.'  " + ((GetJobType() == JobType.ADD) ? "req=true" : "") + "/>");
			table.Append("<input name=referencenumber        desc='Reference number for the transaction.'/>");
			table.Append("<input name=accountspayable        desc='Reference to the Accounts Payable account.'/>");
			table.Append("<input name=accountspayableid      desc='Reference to the Accounts Payable account.'/>");
			table.Append("<input name=includelinkedtxns      desc='Indicates whether to include linked transactions in the response.' />");
			table.Append("<input name=memo                   desc='Memo of transaction.'/>");
			table.Append("<input name=exchangerate           desc='Indicates the exchange rate for the transaction.'/>");
			table.Append("<input name=istaxincluded           desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>");
			table.Append((GetJobType() == JobType.ADD) ? "<input name=linktotxnid  desc='An id for the purchase order that is being linked to this item receipt.' />" : "");
			String data = table.ToString();

			return data;
		}
		/// <summary>
		/// Per-line item inputs, read by index in GetInItemLines. itemlineid and item_behavior are
		/// listed only for UPDATE, which matches that loop: it demands item_behavior on every row
		/// it reads during an update.
		/// </summary>
		protected internal virtual string GetInItemLineInfo()
		{
			String data = "<input name=itemname#     				    desc='The name of the kind of item.' />" +
					"<input name=itemid#     				            desc='The id of the kind of item.' />" +
					"<input name=itemgroup#     				        desc='The name of the group of line items.' />" +
					"<input name=itemgroupid#     				      desc='The id of the group of line items.' />" +
					"<input name=itemdescription#     				  desc='A description of the item.' />" +
					"<input name=itemquantity#     				      desc='The quantity of items or item group.' />" +
					"<input name=itemtaxcode#     				    	  desc='Sales tax information for this item. This requires QBXML Version 6.0 or higher.' />" +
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
					((GetJobType() == JobType.UPDATE) ? "<input name=itemlineid#     desc='The line id of the item. This lineId used to update this item.' />" : "") +
					((GetJobType() == JobType.UPDATE) ? "<input name=item_behavior#   desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "") +
					"<input name=itembillablestatus#     				desc='Billing status of this item.' values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />" ;
			return data;
		}

		/// <summary>
		/// Per-line expense inputs, read by index in GetInExpenseLine. Only expensebehavior depends
		/// on the job type. expenselineid is listed for every job type, but only the update path
		/// uses its value.
		/// </summary>
		protected internal virtual string GetInExpenseLineInfo()
		{
			String data = "<input name=expenseaccount#            desc='The account that this expense line is being charged to.'/>" +
						"<input name=expenseaccountid#               desc='The account that this expense line is being charged to.'/>" +
						"<input name=expensememo#                    desc='A memo for this expense line.'/>" +
						"<input name=expenseamount#     				   desc='The total amount of this expense line.' />" +
						"<input name=expensebillablestatus#     		 desc='The billing status of this expense line. '  values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />" +
						"<input name=expensecustomer#     				   desc='The customer associated with this expense line.' />" +
						"<input name=expensecustomerid#     				 desc='The unique id of the customer associated with this expense line.' />" +
						"<input name=expenseclass#     				       desc='The class name of this expense. ' />" +
						"<input name=expenseclassid#     				     desc='The class name of this expense. ' />" +
						"<input name=expensetaxcode#     				     desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
						"<input name=expensetaxcodeid#     				   desc='Sales tax information for this item. Needs QuickBooks 2007 or higher.' />" +
						((GetJobType() == JobType.UPDATE) ? "<input name=expensebehavior#  desc='The behavior for the expense. This is required for updating expenses. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>"
									: "") +
						"<input name=expenselineid#                  desc='The line id of this item. The lineId can be used to update this item.'/> ";
			return data;
		}


		/// <summary>
		/// Copies the header inputs, then runs the item pass and the expense pass in that order,
		/// then checks what is left. Each header field is written only when IsPresent holds, so an
		/// absent input leaves the receipt's current value untouched.
		/// </summary>
		protected internal void GetData(RSBContext ctx, EItemReceipt itemReceipt)
		{

			string referenceNumber = ctx.GetInput("referencenumber");
			if (IsPresent(referenceNumber))
			{
				itemReceipt.SetAlias(referenceNumber);
			}

			string vendorName = ctx.GetInput("vendorname");
			if (IsPresent(vendorName))
			{
				itemReceipt.SetSource(vendorName);
			}

			string vendorId = ctx.GetInput("vendorid");
			if (IsPresent(vendorId))
			{
				itemReceipt.SetTag(vendorId);
			}

			string date = ctx.GetInput("date");
			if (IsPresent(date))
			{
				// The date is passed through NormalizeDate before it is stored with SetHint.
				// GetOutItemReceipt later writes GetHint back as the date output.
				itemReceipt.SetHint(NormalizeDate(date));
			}
			string accountsPayable = ctx.GetInput("accountspayable");
			if (IsPresent(accountsPayable))
			{
				itemReceipt.SetRefNumber(accountsPayable);
			}

			string accountsPayableId = ctx.GetInput("accountspayableid");
			if (IsPresent(accountsPayableId))
			{
				itemReceipt.SetTxnId(accountsPayableId);
			}

			string memo = ctx.GetInput("memo");
			if (IsPresent(memo))
			{
				itemReceipt.SetNote(memo);
			}

			string includeLinkedTxns = ctx.GetInput("includelinkedtxns");
			if (IsPresent(includeLinkedTxns))
			{
				// includelinkedtxns is parsed by RSBUtils.GetAsBool and stored with SetPrinted.
				// GetOutItemReceipt echoes it from GetPrinted.
				itemReceipt.SetPrinted(RSBUtils.GetAsBool(includeLinkedTxns));
			}

			string exchangeRate = ctx.GetInput("exchangerate");
			if (IsPresent(exchangeRate))
			{
				// The exchange rate has no setter call here. The raw input goes unparsed into a
				// 'name=value' string passed to Lookup, and GetOutItemReceipt reads it back with
				// Lookup("ExchangeRate").
				itemReceipt.Lookup("ExchangeRate=" + exchangeRate); 
			}

			string linkToTxnId = ctx.GetInput("linktotxnid");
			if (IsPresent(linkToTxnId))
			{
				// linktotxnid is listed only for ADD, yet it is stored here whenever it is
				// present, whatever the job type.
				itemReceipt.SetTxnMemo(linkToTxnId);
			}

			string isTaxIncluded = ctx.GetInput("istaxincluded");
			if (IsPresent(isTaxIncluded))
			{
				// Unlike includelinkedtxns, this uses StringHelper.GetAsBool with false as the
				// fallback. The result is concatenated into the IsTaxIncluded= string.
				itemReceipt.Lookup("IsTaxIncluded=" + (StringHelper.GetAsBool(isTaxIncluded,false)));
			}
			// Both passes must finish before the check below, because that check tests the item
			// count and the expense count together.
			GetInItemLines(ctx, itemReceipt);
			GetInExpenseLine(ctx, itemReceipt);

			// Applies only to UPDATE. When the two passes together removed every split and every
			// expense line, the request fails instead of going on with an empty transaction. An
			// ADD with no lines is not checked here.
			if (GetJobType() == JobType.UPDATE && itemReceipt.GetLineCount() == 0 && itemReceipt.GetSplitCount() == 0)
			{
				throw new ProviderException("You may not delete the last Line Item in a Transaction. If you need to delete the transaction, perform a delete using the Transaction Id.");
			}
		}


		/// <summary>
		/// Builds or edits the item lines, which are the receipt's splits. ADD clears the splits
		/// and appends one per input row, so row i maps to split i. UPDATE keeps the existing
		/// splits and handles each row by its item_behavior: ADD appends a split, while UPDATE and
		/// DELETE find the split whose GetSplitMemo equals itemlineid. Rows that UpdateGroup
		/// accepts are skipped in the loop, and the collected lineItemGroup entries are written
		/// back in the pass after it.
		/// </summary>
		void GetInItemLines(RSBContext ctx, EItemReceipt itemReceipt)
		{
			string[] lineIds = null;//record the existing lineids.
			LineItemGroupList lineItemGroup = new LineItemGroupList();
			int inputCount = 0;

			if (GetJobType() == JobType.UPDATE)
			{
				// This snapshots the line ids that exist before any edit. The delete-absent pass
				// goes by this snapshot, so later adds and removes on E do not change it.
				lineIds = new String[itemReceipt.GetSplitCount()];
				for (int i = 0; i < itemReceipt.GetSplitCount(); i++)
				{
					lineIds[i] = itemReceipt.GetSplitMemo(i);
					// An existing line whose GetSplitLimit is non-empty (where itemgroupid is
					// stored) gets an ELineItemGroups entry. The entry is built from GetFootnote
					// and that line's GetSplitCategory. UpdateGroup receives this list, and the
					// post-loop pass writes it back.
					if (!StringHelper.IsNullOrEmpty(itemReceipt.GetSplitLimit(i)))
					{
						ELineItemGroups l = new ELineItemGroups();
						l.SetGroupIndex(0);
						l.CreateGroup(itemReceipt.GetFootnote());
						l.SetGroupTag(itemReceipt.GetSplitCategory(i));
						lineItemGroup.Add(l);
					}
				}
				// On update, the row count is the number of item_behavior values. For example,
				// item_behavior with 2 values and itemname with 3 means only rows 0 and 1 are
				// read.
				inputCount = ctx.GetInputCount("item_behavior"); //indicate the item records size.

			}
			else if (GetJobType() == JobType.ADD)
			{
				RSBItem inputItem = ctx.GetInputItem();
				String[] inputAttrs = inputItem.ListAttrs("item*");
				// On add, the row count is the largest value count among all item* attributes. For
				// example, itemname with 3 values and itemquantity with 2 gives 3 rows.
				inputCount = 0; //reminder the max index of item in record.
				for (int i = 0; i < inputAttrs.Length; i++)
				{
					if (inputItem.GetAttrCount(inputAttrs[i]) > inputCount)
					{
						inputCount = inputItem.GetAttrCount(inputAttrs[i]);
					}
				}
				// Clearing first means an add never keeps splits that were already on the receipt.
				// Each loop row then appends exactly one split.
				itemReceipt.ClearSplits();
			}
			string updatedLineIds = "";
			for (int i = 0; i < inputCount; i++)
			{
				// Every field of row i is read into a local before the behavior is examined. This
				// lets the UPDATE branch fill gaps in these locals before they are copied.
				String inputLineId = ctx.GetInput("itemlineid", i);
				String inputItemName = ctx.GetInput("itemname", i);
				String inputItemId = ctx.GetInput("itemid", i);
				String inputItemDescription = ctx.GetInput("itemdescription", i);
				String inputItemQuantity = ctx.GetInput("itemquantity", i);
				String inputItemUnitOfMeasure = ctx.GetInput("itemunitofmeasure", i);
				String inputItemCost = ctx.GetInput("itemcost", i);
				String inputItemAmount = ctx.GetInput("itemamount", i);
				String inputItemCustomer = ctx.GetInput("itemcustomer", i);
				String inputItemCustomerid = ctx.GetInput("itemcustomerid", i);
				String inputItemClass = ctx.GetInput("itemclass", i);
				String inputItemClassId = ctx.GetInput("itemclassid", i);
				String inputItemTaxcode = ctx.GetInput("itemtaxcode", i);
				String inputItemTaxcodeId = ctx.GetInput("itemtaxcodeid", i);
				String inputItemBillablestatus = ctx.GetInput("itembillablestatus", i);
				String inputItemOverrideaccount = ctx.GetInput("itemoverrideaccount", i);
				String inputItemOverrideaccountId = ctx.GetInput("itemoverrideaccountid", i);
				String inputItemGroupName = ctx.GetInput("itemgroup", i);
				String inputItemGroupId = ctx.GetInput("itemgroupid", i);
				String inputBehavior = ctx.GetInput("item_behavior", i);
				// lineIndex starts as the row index, which is correct for ADD, where split i was
				// appended for row i. The update branch reassigns it.
				int lineIndex = i;

				if (GetJobType() == JobType.UPDATE)
				{

					// Every update row must name its behavior. The check comes before the group
					// test, so group rows need a behavior as well.
					if (StringHelper.IsNullOrEmpty(inputBehavior))
					{
						throw new ProviderException("The item_behavior must be specified for Update items.");
					}

					// A row that names a group or a line id is first offered to UpdateGroup with
					// the collected group list. When that returns true, the row is left to the
					// group pass after the loop. Otherwise it falls through to the handling below,
					// so a line id outside any group still reaches the lookup by id.
					if ((!StringHelper.IsNullOrEmpty(inputItemGroupName) || !StringHelper.IsNullOrEmpty(inputItemGroupId) || !StringHelper.IsNullOrEmpty(inputLineId)) && UpdateGroup(lineItemGroup, 0, ctx, i))
					{//it is the item of a lineitem group, so it is handled by the group update.
						continue;
					}
					else if (inputBehavior.ToUpper().Equals("ADD"))
					{
						// "-1" marks a new line. The SetSplitMemo call below writes it as the
						// split's id, and the group pass uses the same value to decide to append.
						// lineIndex is read before AddSplit, so it holds the old count, which is
						// the index the appended split takes.
						inputLineId = "-1";
						lineIndex = itemReceipt.GetSplitCount();
						itemReceipt.AddSplit();
					}
					else if (!StringHelper.IsNullOrEmpty(inputLineId))
					{
						// Ids sent for update or delete are collected as comma-joined text. The
						// delete-absent pass keeps any old line whose id is listed in this
						// text.
						updatedLineIds += inputLineId + ",";

						int j;
						// The first split whose id is equal wins.
						for (j = 0; j < itemReceipt.GetSplitCount(); j++)
						{
							if (inputLineId.Equals(itemReceipt.GetSplitMemo(j)))
							{
								lineIndex = j;
								break;
							}
						}
						// The loop only runs to the end when no current line matched, so an unknown
						// line id fails the whole request.
						if (j == itemReceipt.GetSplitCount())
						{
							throw new ProviderException("The line item of lineid " + inputLineId + " can not be found.");
						}
					}
					else
					{
						throw new ProviderException("The itemlineid must be specified for update or delete line items.");
					}


					// Behavior text is compared upper-cased, so 'delete' and 'Delete' both match.
					// DELETE removes the split at once and skips the field copying. Later rows
					// search for their ids in the shortened list, so their indexes come from that
					// search, not from row order.
					if (inputBehavior.ToUpper().Equals("DELETE"))
					{
						itemReceipt.RemoveSplit(lineIndex);
						continue;
					}
				
					if (inputBehavior.ToUpper().Equals("UPDATE"))
					{
						// Only a null input is filled in from the existing split, so the
						// group/item test below classifies the row by the line's current group or
						// item when the request omits them. An explicit empty value stays empty.
						if (inputItemGroupName == null)
						{
							inputItemGroupName = itemReceipt.GetSplitNumber(lineIndex);
						}
						if (inputItemGroupId == null)
						{
							inputItemGroupId = itemReceipt.GetSplitLimit(lineIndex);
						}
						if (inputItemName == null)
						{
							inputItemName = itemReceipt.GetSplitLabel(lineIndex);
						}
						if (inputItemId == null)
						{
							inputItemId = itemReceipt.GetSplitPayee(lineIndex);
						}
						
					}
					// The id is written back, so an added split carries "-1" and an updated one
					// keeps the id it was found by.
					itemReceipt.SetSplitMemo(lineIndex, inputLineId);
				}
				else if (GetJobType() == JobType.ADD)
				{
					itemReceipt.AddSplit();
				}
				// Group name or group id takes precedence. A row that names both a group and an
				// item is stored as a group line, and its description, cost, amount and other item
				// fields are not copied. When none of the four is set, isGroup stays false and the
				// item fields are still copied.
				bool isGroup = false;

				if (!StringHelper.IsNullOrEmpty(inputItemGroupName) || !StringHelper.IsNullOrEmpty(inputItemGroupId))
				{//if a group is set, it is a group line
					isGroup = true;
				}
				else if (!StringHelper.IsNullOrEmpty(inputItemName) || !StringHelper.IsNullOrEmpty(inputItemId))
				{//if item id or item is set, it is an ordinary one
					isGroup = false;
				}

				// Quantity and unit of measure are set for group and item lines alike, before the
				// branch.
				if (!StringHelper.IsNullOrEmpty(inputItemQuantity))
				{
					itemReceipt.SetSplitNote(lineIndex, inputItemQuantity);
				}

				if (IsPresent(inputItemUnitOfMeasure))
				{
					itemReceipt.SetSplitPercent(lineIndex, inputItemUnitOfMeasure);
				}

				if (isGroup)
				{
					if (!StringHelper.IsNullOrEmpty(inputItemGroupName))
					{
						itemReceipt.SetSplitNumber(lineIndex, inputItemGroupName);
					}

					if (!StringHelper.IsNullOrEmpty(inputItemGroupId))
					{
						itemReceipt.SetSplitLimit(lineIndex, inputItemGroupId);
					}
				}
				else
				{
					if (!StringHelper.IsNullOrEmpty(inputItemName))
					{
						itemReceipt.SetSplitLabel(lineIndex, inputItemName);
					}

					if (!StringHelper.IsNullOrEmpty(inputItemId))
					{
						itemReceipt.SetSplitPayee(lineIndex, inputItemId);
					}

					if (IsPresent(inputItemDescription))
					{
						itemReceipt.SetSplitDescription(lineIndex, inputItemDescription);
					}

					if (!StringHelper.IsNullOrEmpty(inputItemCost))
					{
						itemReceipt.SetSplitBalance(lineIndex, inputItemCost);
					}

					if (!StringHelper.IsNullOrEmpty(inputItemAmount))
					{
						itemReceipt.SetSplitStatus(lineIndex, inputItemAmount);
					}

					if (IsPresent(inputItemCustomer))
					{
						itemReceipt.SetSplitTerm(lineIndex, inputItemCustomer);
					}

					if (IsPresent(inputItemCustomerid))
					{
						itemReceipt.SetSplitRate(lineIndex, inputItemCustomerid);
					}

					if (IsPresent(inputItemClass))
					{
						itemReceipt.SetSplitOwner(lineIndex, inputItemClass);
					}

					if (IsPresent(inputItemClassId))
					{
						itemReceipt.SetSplitSource(lineIndex, inputItemClassId);
					}

					if (IsPresent(inputItemTaxcode))
					{
						itemReceipt.SetSplitTarget(lineIndex, inputItemTaxcode);
					}

					if (IsPresent(inputItemTaxcodeId))
					{
						itemReceipt.SetSplitCurrency(lineIndex, inputItemTaxcodeId);
					}

					if (!StringHelper.IsNullOrEmpty(inputItemBillablestatus))
					{
						// Billable status text is converted by BillableStatusMapper before it is
						// stored. The output side converts it back with FormatBillableStatus.
						itemReceipt.SetSplitOrder(lineIndex, BillableStatusMapper.ParseBillableStatus(inputItemBillablestatus));
					}

					if (IsPresent(inputItemOverrideaccount))
					{
						itemReceipt.SetSplitTotal(lineIndex, inputItemOverrideaccount);
					}

					if (IsPresent(inputItemOverrideaccountId))
					{
						itemReceipt.SetSplitWeight(lineIndex, inputItemOverrideaccountId);
					}
				}//end isGroup

				//	we need to calculate the amount if no inputItemAmount and update the itemqunatity or itemcost
				if (GetJobType() == JobType.UPDATE && inputBehavior.ToUpper().Equals("UPDATE") && StringHelper.IsNullOrEmpty(inputItemAmount))
				{
					// Runs only for UPDATE rows with no itemamount, and for group lines too. The
					// amount is rebuilt as the product of the split's stored quantity and cost,
					// which already include any values this row just set; for example, 4 and 2.5
					// give 10. When either value is negative, the old amount is kept.
					double dOldQty = 0.0;
					double dOldCost = 0.0;

					dOldQty = ToDouble(itemReceipt.GetSplitBalance(lineIndex));
					dOldCost = ToDouble(itemReceipt.GetSplitNote(lineIndex));
					if (dOldQty >= 0 && dOldCost >= 0)
					{
						//update the itemamount
						itemReceipt.SetSplitStatus(lineIndex, ToString(dOldQty * dOldCost));
					}

				}
			}//end for results loop


			// Group entries are written back only after the loop, once every delete has run, so
			// indexes are taken from the final list.
			if (GetJobType() == JobType.UPDATE)
			{
				// An entry titled "-1" becomes a new split at index count, the length read before
				// AddSplit. Any other title is recorded as touched, and its category is copied
				// onto the split with that id. A title with no matching split is passed over
				// without error.
				for (int i = 0; i < lineItemGroup.GetCount(); i++)
				{
					int count = itemReceipt.GetSplitCount();
					ELineItemGroups li = (ELineItemGroups)lineItemGroup.GetItem(i);
					String lineid = li.GetGroupTitle();
					if (lineid.Equals("-1"))
					{
						itemReceipt.AddSplit();
						itemReceipt.SetSplitCategory(count, li.GetGroupTag());
					}
					else
					{
						updatedLineIds += lineid + ",";
						for (int j = 0; j < count; j++)
						{
							if (lineid.Equals(itemReceipt.GetSplitMemo(j)))
							{
								itemReceipt.SetSplitCategory(j, li.GetGroupTag());
								break;
							}
						}
					}
				}



				// deleteabsentlines is matched by substring after lower-casing. A single value
				// naming both itemreceiptlineitems and itemreceiptexpenseitems therefore enables
				// the removal in both passes.
				if (GetJobType() == JobType.UPDATE && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")))
				{
					String inLower = ctx.GetInput("deleteabsentlines").ToLower();//deleteabsentlines
					if (inLower.Contains("itemreceiptlineitems"))
					{
						// Walks the snapshot taken before the loop, not the current list, so lines
						// added by this request are never candidates for removal.
						for (int i = 0; i < lineIds.Length; i++)
						{
							String lineId = lineIds[i];
							// The leading comma makes the search match whole ids only. With
							// updatedLineIds "12-A,7-B," the text searched is ",12-A,7-B,", so
							// ",7-B," is found and that line is kept, while ",2-A," is not found
							// and that line is removed.
							if (("," + updatedLineIds).IndexOf("," + lineId + ",") == -1)
							{
								// Each absent id removes at most one split, the first whose id
								// matches. An id already removed by a DELETE row finds no match,
								// and nothing happens.
								for (int j = 0; j < itemReceipt.GetSplitCount(); j++)
								{
									if (lineId.Equals(itemReceipt.GetSplitMemo(j)))
									{
										itemReceipt.RemoveSplit(j);
										break;
									}
								}
							}
						}
					}
				}
				// ClearItemLinesFlag is set only when item rows were given and no splits remain.
				// An update with no item rows leaves the flag alone.
				if (inputCount > 0 && itemReceipt.GetSplitCount() == 0)
				{
					itemReceipt.Lookup("ClearItemLinesFlag=True");
				}
			}
		}



		/// <summary>
		/// Follows the same scheme as the item pass, for expense lines, with GetLineDate holding
		/// each line's id. There is no group handling, UPDATE does not fill absent fields from the
		/// existing line, and no amount is recomputed.
		/// </summary>
		void GetInExpenseLine(RSBContext ctx, EItemReceipt itemReceipt)
		{
			string[] lineIds = null;//record the existing lineids.
			int inputCount = 0;
			if (GetJobType() == JobType.UPDATE)
			{
				lineIds = new String[itemReceipt.GetLineCount()];
				for (int i = 0; i < itemReceipt.GetLineCount(); i++)
				{
					lineIds[i] = itemReceipt.GetLineDate(i);
				}
				// On update, the row count is the number of expensebehavior values, so rows beyond
				// it are never read.
				inputCount = ctx.GetInputCount("expensebehavior"); //indicate the item records size.
			}
			else if (GetJobType() == JobType.ADD)
			{
				RSBItem inputItem = ctx.GetInputItem();
				String[] inputAttrs = inputItem.ListAttrs("expense*");
				// On add, the row count is the largest value count over the expense* attributes.
				// ClearLines runs first, so row i maps to line i.
				inputCount = 0; //reminder the max index of item in record.
				for (int i = 0; i < inputAttrs.Length; i++)
				{
					if (inputItem.GetAttrCount(inputAttrs[i]) > inputCount)
					{
						inputCount = inputItem.GetAttrCount(inputAttrs[i]);
					}
				}
				itemReceipt.ClearLines();
			}

			String updatedLineIds = "";
			for (int i = 0; i < inputCount; i++)
			{
				String in_expenseaccount = ctx.GetInput("expenseaccount", i);
				String in_expenseaccountid = ctx.GetInput("expenseaccountid", i);
				String in_expensememo = ctx.GetInput("expensememo", i);
				String in_expenseamount = ctx.GetInput("expenseamount", i);
				String in_expensebillablestatus = ctx.GetInput("expensebillablestatus", i);
				String in_expensecustomer = ctx.GetInput("expensecustomer", i);
				String in_expensecustomerid = ctx.GetInput("expensecustomerid", i);
				String in_expenseclass = ctx.GetInput("expenseclass", i);
				String in_expenseclassid = ctx.GetInput("expenseclassid", i);
				String in_expensetaxcode = ctx.GetInput("expensetaxcode", i);
				String in_expensetaxcodeid = ctx.GetInput("expensetaxcodeid", i);
				String inputLineId = ctx.GetInput("expenselineid", i);
				String inputBehavior = ctx.GetInput("expensebehavior", i);
				int lineIndex = i;

				if (GetJobType() == JobType.UPDATE)
				{

					if (StringHelper.IsNullOrEmpty(inputBehavior))
					{
						throw new ProviderException("The expensebehavior must be specified for Update items.");
					}
					if (inputBehavior.ToUpper().Equals("ADD"))
					{
						// As for items, a new line is appended at the old count. It gets "-1" as
						// its id at SetLineDate below.
						inputLineId = "-1";
						lineIndex = itemReceipt.GetLineCount();
						itemReceipt.AddLine();
					}
					else if (!StringHelper.IsNullOrEmpty(inputLineId))
					{
						updatedLineIds += inputLineId + ",";
						int j;
						for (j = 0; j < itemReceipt.GetLineCount(); j++)
						{
							if (inputLineId.Equals(itemReceipt.GetLineDate(j)))
							{
								lineIndex = j;
								break;
							}
						}
						// No current line matched, so the request fails.
						if (j == itemReceipt.GetLineCount())
						{
							throw new ProviderException("The expense item of lineid " + inputLineId + " can not be found.");
						}
					}
					else
					{
						throw new ProviderException("The expenselineid must be specified for update or delete line items.");
					}
					// A removal shifts the later lines, which is why each following UPDATE or
					// DELETE row finds its index by searching ids.
					if (inputBehavior.ToUpper().Equals("DELETE"))
					{
						itemReceipt.RemoveLine(lineIndex); //deletes the expense line instead of setting a flag.
						continue;
					}

					// Writes the id back, "-1" for an added line.
					itemReceipt.SetLineDate(lineIndex, inputLineId);
				}
				else if (GetJobType() == JobType.ADD)
				{
					itemReceipt.AddLine();
				}

				// Each field is written only when it is given, so an UPDATE row changes only the
				// fields it carries.
				if (!StringHelper.IsNullOrEmpty(in_expenseaccount))
				{
					itemReceipt.SetLineName(lineIndex, in_expenseaccount);
				}

				if (!StringHelper.IsNullOrEmpty(in_expenseaccountid))
				{
					itemReceipt.SetLineMemo(lineIndex, in_expenseaccountid);
				}

				if (IsPresent(in_expensememo))
				{
					itemReceipt.SetLineUnit(lineIndex, in_expensememo);
				}

				if (!StringHelper.IsNullOrEmpty(in_expenseamount))
				{
					itemReceipt.SetLineCode(lineIndex, in_expenseamount);
				}

				if (!StringHelper.IsNullOrEmpty(in_expensebillablestatus))
				{
					// Billable status is converted by BillableStatusMapper, the inverse of the
					// FormatBillableStatus call used on output.
					itemReceipt.SetLineQuantity(lineIndex, BillableStatusMapper.ParseBillableStatus(in_expensebillablestatus));
				}

				if (IsPresent(in_expensecustomer))
				{
					itemReceipt.SetLineReference(lineIndex, in_expensecustomer);
				}

				if (IsPresent(in_expensecustomerid))
				{
					itemReceipt.SetLineAmount(lineIndex, in_expensecustomerid);
				}

				if (IsPresent(in_expenseclass))
				{
					itemReceipt.SetLineAccount(lineIndex, in_expenseclass);
				}

				if (IsPresent(in_expenseclassid))
				{
					itemReceipt.SetLineClass(lineIndex, in_expenseclassid);
				}

				if (IsPresent(in_expensetaxcode))
				{
					itemReceipt.SetLinePrice(lineIndex, in_expensetaxcode);
				}


				if (IsPresent(in_expensetaxcodeid))
				{
					itemReceipt.SetLineTax(lineIndex, in_expensetaxcodeid);
				}
			}


			// Removes lines from the snapshot whose ids no UPDATE or DELETE row named, using the
			// same whole-id comma match as the item pass. It runs only when deleteabsentlines
			// contains itemreceiptexpenseitems.
			if (GetJobType() == JobType.UPDATE && !StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")))
			{
				String inLower = ctx.GetInput("deleteabsentlines").ToLower();//deleteabsentlines
				if (inLower.Contains("itemreceiptexpenseitems"))
				{
					for (int i = 0; i < lineIds.Length; i++)
					{
						String lineId = lineIds[i];
						if (("," + updatedLineIds).IndexOf("," + lineId + ",") == -1)
						{
							for (int j = 0; j < itemReceipt.GetLineCount(); j++)
							{
								if (lineId.Equals(itemReceipt.GetLineDate(j)))
								{
									itemReceipt.RemoveLine(j);
									break;
								}
							}
						}
					}
				}
			}

			// ClearExpenseLinesFlag is set only on update, and only when expense rows were given
			// and none survive.
			if (GetJobType() == JobType.UPDATE && inputCount > 0 && itemReceipt.GetLineCount() == 0)
			{
				itemReceipt.Lookup("ClearExpenseLinesFlag=True");
			}
		}


		/// <summary>
		/// Copies customfield_name/customfield_value pairs by index onto the receipt through Link.
		/// Pairs with an empty name are skipped, and a null value becomes an empty string.
		/// SetFilter is called with GetAlias once before the loop when any names were given, and
		/// once after only if at least one pair was linked.
		/// </summary>
		protected internal void UpdateCustomFields(RSBContext ctx, EItemReceipt itemReceipt)
		{
			int customfield_num = ctx.GetInputCount("customfield_name");

			bool flagx = false;
			if (customfield_num > 0)
			{
				itemReceipt.SetFilter(itemReceipt.GetAlias());
			}
			for (int i = 0; i < customfield_num; i++)
			{
				String name = ctx.GetInput("customfield_name", i);
				if (!StringHelper.IsNullOrEmpty(name))
				{
					String value = ctx.GetInput("customfield_value", i);
					value = value == null ? "" : value;
					itemReceipt.Link(name, value);
					flagx = true;
				}
			}
			if (flagx)
			{
				itemReceipt.SetFilter(itemReceipt.GetAlias());
			}
		}

		/// <summary>
		/// Shorthand with an empty outCounter, which then becomes every rows@next output.
		/// </summary>
		protected internal void PushItemReceipt(RSBContext ctx, EItemReceipt itemReceipt)
		{
			PushItemReceipt(ctx, itemReceipt, "");
		}


		/// <summary>
		/// Logs the response, then picks the row shape from outputitem, compared case-sensitively.
		/// lineitem, expenseitem or linkedtxn push one row per line of that kind, each carrying the
		/// header fields. Any other value, or none, fills the header and all three line kinds and
		/// pushes a single row. In the per-line modes, a receipt with no lines of the chosen kind
		/// pushes no row at all.
		/// </summary>
		protected internal void PushItemReceipt(RSBContext ctx, EItemReceipt itemReceipt, String outCounter)
		{
			LogResponse(ctx, itemReceipt);
			string outputItemLvl = ctx.GetInput("outputitem");
			if (!StringHelper.IsNullOrEmpty(outputItemLvl) && outputItemLvl.Equals("lineitem"))
			{
				GetOutItemLines(ctx, itemReceipt, true, outCounter);
			}
			else if (!StringHelper.IsNullOrEmpty(outputItemLvl) && outputItemLvl.Equals("expenseitem"))
			{
				GetOutExpenseLines(ctx, itemReceipt, true, outCounter);
			}
			else if (!StringHelper.IsNullOrEmpty(outputItemLvl) && outputItemLvl.Equals("linkedtxn"))
			{
				GetOutLinkedTxns(ctx, itemReceipt, true, outCounter);
			}
			else
			{
				GetOutItemReceipt(ctx, itemReceipt);
				GetOutLinkedTxns(ctx, itemReceipt, false, outCounter);
				GetOutExpenseLines(ctx, itemReceipt, false, outCounter);
				GetOutItemLines(ctx, itemReceipt, false, outCounter);
				// The combined row also gets outCounter as rows@next, set just before PushItem.
				ctx.SetOutput("rows@next", outCounter);
				ctx.PushItem();
			}
		}

		/// <summary>
		/// Writes the header outputs, with id taken from GetAlias. date, timecreated and
		/// timemodified are written only when non-empty; the other outputs are written as returned.
		/// transactioncount is GetTaxLineCount, the same count GetOutLinkedTxns iterates. Custom
		/// fields are parsed last, from GetCustomField.
		/// </summary>
		void GetOutItemReceipt(RSBContext ctx, EItemReceipt itemReceipt)
		{
			ctx.SetOutput("id", itemReceipt.GetAlias());
			ctx.SetOutput("referencenumber", itemReceipt.GetSecondaryNote());
			ctx.SetOutput("vendorname", itemReceipt.GetSource());
			ctx.SetOutput("vendorid", itemReceipt.GetTag());
			if (!StringHelper.IsNullOrEmpty(itemReceipt.GetHint()))
			{
				ctx.SetOutput("date", itemReceipt.GetHint());
			}
			ctx.SetOutput("accountspayable", itemReceipt.GetRefNumber());
			ctx.SetOutput("accountspayableid", itemReceipt.GetTxnDate());
			ctx.SetOutput("amount", itemReceipt.GetTxnId());
			ctx.SetOutput("memo", itemReceipt.GetNote());
			ctx.SetOutput("exchangerate", itemReceipt.Lookup("ExchangeRate"));
			ctx.SetOutput("includelinkedtxns", itemReceipt.GetPrinted() + "");
			if (!StringHelper.IsNullOrEmpty(itemReceipt.Lookup("TimeCreated")))
			{
				ctx.SetOutput("timecreated", itemReceipt.Lookup("TimeCreated"));
			}
			if (!StringHelper.IsNullOrEmpty(itemReceipt.Lookup("TimeModified")))
			{
				ctx.SetOutput("timemodified", itemReceipt.Lookup("TimeModified"));
			}
			ctx.SetOutput("editsequence", itemReceipt.Lookup("EditSequence"));
			ctx.SetOutput("istaxincluded", itemReceipt.Lookup("IsTaxIncluded"));
			ctx.SetOutput("txnnumber", itemReceipt.Lookup("TransactionNumber"));
			int count = itemReceipt.GetTaxLineCount();
			ctx.SetOutput("transactioncount", count + "");
			this.ParseCustomField(ctx, itemReceipt.GetCustomField());
		}

		/// <summary>
		/// Writes one set of transaction*# outputs for each entry counted by GetTaxLineCount. With
		/// isOutput, each entry is completed with the header and pushed as its own row. Without it,
		/// the values are only set and the caller pushes once.
		/// </summary>
		void GetOutLinkedTxns(RSBContext ctx, EItemReceipt itemReceipt, bool isOutput, String outCounter)
		{
			for (int i = 0; i < itemReceipt.GetTaxLineCount(); i++)
			{
				ctx.SetOutput("transactionid#", itemReceipt.GetTaxLineType(i));
				if (!StringHelper.IsNullOrEmpty(itemReceipt.GetTaxLineRate(i)))
				{
					ctx.SetOutput("transactiondate#", itemReceipt.GetTaxLineRate(i));
				}
				ctx.SetOutput("transactionlinktype#", itemReceipt.GetTaxLineAmount(i));
				ctx.SetOutput("transactionreferencenumber#", itemReceipt.GetTaxLineCode(i));
				ctx.SetOutput("transactiontype#", itemReceipt.GetTaxLineLabel(i));
				ctx.SetOutput("transactionamount#", itemReceipt.GetTaxLineName(i));
				if (isOutput)
				{
					GetOutItemReceipt(ctx, itemReceipt);
					ctx.SetOutput("rows@next", outCounter);
					ctx.PushItem();
				}
			}
		}

		/// <summary>
		/// Writes expenseitemcount and the expense*# outputs for each line, reading each output
		/// through the getter paired with the setter that GetInExpenseLine uses for the matching
		/// input. Row pushing follows isOutput, as in GetOutLinkedTxns.
		/// </summary>
		void GetOutExpenseLines(RSBContext ctx, EItemReceipt itemReceipt, bool isOutput, String outCounter)
		{
			int count = itemReceipt.GetLineCount();
			ctx.SetOutput("expenseitemcount", count + "");
			for (int i = 0; i < count; i++)
			{
				ctx.SetOutput("expensememo#", itemReceipt.GetLineUnit(i));
				ctx.SetOutput("expenseaccount#", itemReceipt.GetLineName(i));
				ctx.SetOutput("expenseaccountid#", itemReceipt.GetLineMemo(i));
				ctx.SetOutput("expenseamount#", itemReceipt.GetLineCode(i));
				ctx.SetOutput("expensebillablestatus#", BillableStatusMapper.FormatBillableStatus(itemReceipt.GetLineQuantity(i)));
				ctx.SetOutput("expensecustomer#", itemReceipt.GetLineReference(i));
				ctx.SetOutput("expensecustomerid#", itemReceipt.GetLineAmount(i));
				ctx.SetOutput("expenseclass#", itemReceipt.GetLineAccount(i));
				ctx.SetOutput("expenseclassid#", itemReceipt.GetLineClass(i));
				ctx.SetOutput("expensetaxcode#", itemReceipt.GetLinePrice(i));
				ctx.SetOutput("expensetaxcodeid#", itemReceipt.GetLineTax(i));
				ctx.SetOutput("expenselineid#", itemReceipt.GetLineDate(i));
				if (isOutput)
				{
					GetOutItemReceipt(ctx, itemReceipt);
					ctx.SetOutput("rows@next", outCounter);
					ctx.PushItem();
				}
			}
		}

		/// <summary>
		/// Writes itemcount and the item*# outputs for each split. A split with a group name is
		/// expanded: its itemamount is the group's GetGroupAlias, and in per-line mode the group
		/// row is pushed before one row per member. Each member row overwrites the item fields with
		/// its own values and with the group's name and id. Other splits take itemamount from
		/// GetSplitStatus, where the itemamount input is stored.
		/// </summary>
		void GetOutItemLines(RSBContext ctx, EItemReceipt itemReceipt, bool isOutput, String outCounter)
		{
			int count = itemReceipt.GetSplitCount();
			ctx.SetOutput("itemcount", count + "");
			for (int i = 0; i < count; i++)
			{
				ctx.SetOutput("itemname#", itemReceipt.GetSplitLabel(i));
				ctx.SetOutput("itemid#", itemReceipt.GetSplitPayee(i));
				ctx.SetOutput("itemlineid#", itemReceipt.GetSplitMemo(i));
				ctx.SetOutput("itemgroup#", itemReceipt.GetSplitNumber(i));
				ctx.SetOutput("itemgroupid#", itemReceipt.GetSplitLimit(i));
				ctx.SetOutput("itemdescription#", itemReceipt.GetSplitDescription(i));
				ctx.SetOutput("itemquantity#", itemReceipt.GetSplitNote(i));
				ctx.SetOutput("itemtaxcode#", itemReceipt.GetSplitTarget(i));
				ctx.SetOutput("itemtaxcodeid#", itemReceipt.GetSplitCurrency(i));
				ctx.SetOutput("itemunitofmeasure#", itemReceipt.GetSplitPercent(i));
				ctx.SetOutput("itemoverrideaccount#", itemReceipt.GetSplitTotal(i));
				ctx.SetOutput("itemoverrideaccountid#", itemReceipt.GetSplitWeight(i));
				ctx.SetOutput("itemcost#", itemReceipt.GetSplitBalance(i));
				ctx.SetOutput("itemcustomer#", itemReceipt.GetSplitTerm(i));
				ctx.SetOutput("itemcustomerid#", itemReceipt.GetSplitRate(i));
				ctx.SetOutput("itemclass#", itemReceipt.GetSplitOwner(i));
				ctx.SetOutput("itemclassid#", itemReceipt.GetSplitSource(i));
				ctx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(itemReceipt.GetSplitOrder(i)));


				String itemGroupName = itemReceipt.GetSplitNumber(i);
				if (!StringHelper.IsNullOrEmpty(itemGroupName))
				{//it is an item group
					// The group object is rebuilt from GetFootnote and the split's
					// GetSplitCategory, the same construction GetInItemLines uses for its
					// snapshot.
					ELineItemGroups lig = new ELineItemGroups();
					lig.SetGroupIndex(0);
					lig.CreateGroup(itemReceipt.GetFootnote());
					lig.SetGroupTag(itemReceipt.GetSplitCategory(i));
					ctx.SetOutput("itemamount#", lig.GetGroupAlias());

					if (isOutput)
					{
						GetOutItemReceipt(ctx, itemReceipt);
						ctx.SetOutput("rows@next", outCounter);
						ctx.PushItem();
					}

					for (int j = 0; j < lig.GetItemCount(); j++)
					{
						ctx.SetOutput("itemamount#", lig.GetItemDescription(j));
						ctx.SetOutput("itemname#", lig.GetItemBarcode(j));
						ctx.SetOutput("itemid#", lig.GetItemSku(j));
						ctx.SetOutput("itemlineid#", lig.GetItemWeight(j));
						ctx.SetOutput("itemgroup#", lig.GetGroupValue());
						ctx.SetOutput("itemgroupid#", lig.GetGroupName());
						ctx.SetOutput("itemdescription#", lig.GetItemLabel(j));
						ctx.SetOutput("itemquantity#", lig.GetItemOption(j));
						ctx.SetOutput("itemtaxcode#", lig.GetItemStatus(j));
						ctx.SetOutput("itemtaxcodeid#", lig.GetItemLevel(j));
						ctx.SetOutput("itemunitofmeasure#", lig.GetItemOwner(j));
						ctx.SetOutput("itemoverrideaccount#", lig.GetItemFormat(j));
						ctx.SetOutput("itemoverrideaccountid#", lig.GetItemStyle(j));
						ctx.SetOutput("itemcost#", lig.GetItemAmount(j));
						ctx.SetOutput("itemcustomer#", lig.GetItemTag(j));
						ctx.SetOutput("itemcustomerid#", lig.GetItemNote(j));
						ctx.SetOutput("itemclass#", lig.GetItemCode(j));
						ctx.SetOutput("itemclassid#", lig.GetItemUnit(j));
						ctx.SetOutput("itembillablestatus#", BillableStatusMapper.FormatBillableStatus(lig.GetItemQuantity(j)));
						if (isOutput)
						{
							GetOutItemReceipt(ctx, itemReceipt);
							ctx.SetOutput("rows@next", outCounter);
							ctx.PushItem();
						}
					}



				}
				else
				{//it is an item 
					ctx.SetOutput("itemamount#", itemReceipt.GetSplitStatus(i));
					if (isOutput)
					{
						GetOutItemReceipt(ctx, itemReceipt);
						ctx.SetOutput("rows@next", outCounter);
						ctx.PushItem();
					}
				}
			}
		}



		/// <summary>
		/// Appends a request entry to the file named by logfile, and does nothing when logfile is
		/// absent. Verbosity defaults to "2". Each entry is a CRLF, the formatted time, a tab, the
		/// verbosity and a tab. Then comes 'Update request:' or 'Add request:' followed by
		/// GetExternalId, or the type name and 'request sent' for other job types.
		/// </summary>
		protected internal void LogRequest(RSBContext ctx, EItemReceipt eobj)
		{
			string logFile = ctx.GetInput("logfile");
			if (!StringHelper.IsNullOrEmpty(logFile))
			{
				string verbosity = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrEmpty(verbosity))
				{
					verbosity = "2";
				}
				string time = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
				String reportStr = "\r\n" + time + "\t" + verbosity + "\t";
				if (GetJobType() == JobType.UPDATE)
				{
					reportStr += "Update request:\r\n" + eobj.GetExternalId() + "\r\n";
				}
				else if (GetJobType() == JobType.ADD)
				{
					reportStr += "Add request:\r\n" + eobj.GetExternalId() + "\r\n";
				}
				else
				{
					reportStr += StringHelper.GetTypeName(this) + " request sent\r\n";
				}

				StringHelper.LogToFile(ctx, reportStr, logFile);
			}

		}



		/// <summary>
		/// Uses the same entry layout as LogRequest, with 'Response:' and GetCustomField as the
		/// body. PushItemReceipt calls it before writing any output.
		/// </summary>
		protected internal void LogResponse(RSBContext ctx, EItemReceipt eobj)
		{
			string logFile = ctx.GetInput("logfile");
			if (!StringHelper.IsNullOrEmpty(logFile))
			{
				string verbosity = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrEmpty(verbosity))
				{
					verbosity = "2";
				}
				string time = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);

				StringHelper.LogToFile(ctx, "\r\n" + time +
								"\t" + verbosity + "\tResponse:\r\n"
								+ eobj.GetCustomField() + "\r\n",
								logFile);
			}
		}



		/// <summary>
		/// When recordtofile is given, its value is wrapped in double quotes inside a RecordToFile=
		/// string passed to Lookup. Without it, nothing is set.
		/// </summary>
		protected internal void CheckRecordToFile(RSBContext ctx, EItemReceipt eobj)
		{
			string recordToFile = ctx.GetInput("recordtofile");
			if (!StringHelper.IsNullOrEmpty(recordToFile))
			{
				eobj.Lookup("RecordToFile=\"" + recordToFile + "\"");
			}
		}

		/// <summary>
		/// Describes the header outputs that GetOutItemReceipt writes, followed by the shared
		/// custom-field outputs from QBBase.OutCustomField.
		/// </summary>
		public static readonly String OutItemReceiptInfo =
				"<output name=id           		              desc='The refId of the record.'/>" +
				"<output name=referencenumber             desc='Reference number for the transaction.'/>" +
				"<output name=vendorname                  desc='Vendor for this transaction'/>" +
				"<output name=vendorid                    desc='Vendor for this transaction'/>" +
				"<output name=date                        desc='Date of transaction.'/>" +
				"<output name=accountspayable             desc='Reference to the Accounts Payable account.'/>" +
				"<output name=accountspayableid           desc='Reference to the Accounts Payable account.'/>" +
				"<output name=amount                      desc='Amount of the transaction.'/>" +
				"<output name=includelinkedtxns           desc='Indicates whether to include linked transactions in the response.'/>" +
				"<output name=memo                        desc='Memo for the transaction.'/>" +
				"<output name=exchangerate                desc='Indicates the exchange rate for the transaction.'/>" +
				"<output name=txnnumber                   desc='The transaction number.'/>" +
				"<output name=timecreated                 desc='The time the transaction was created.'/>" +
				"<output name=timemodified                desc='The time the transaction was modified.'/>" +
				"<output name=editsequence                desc='An identifier for this copy of the object.'/>" +
				"<output name=istaxincluded            desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
				QBBase.OutCustomField;

		/// <summary>
		/// Describes the expense outputs that GetOutExpenseLines writes. The count comes first,
		/// then the per-line names.
		/// </summary>
		public static readonly String OutExpenseLineInfo =
			"<output name=expenseitemcount                 desc='The number of expense items'/>" +
			"<output name=expensememo#                   desc='A memo for this expense line.'/> " +
			"<output name=expenseaccount#                desc='The account that this expense line is being charged to.'/> " +
			"<output name=expenseaccountid#              desc='The account that this expense line is being charged to.'/> " +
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
		/// Describes the item outputs that GetOutItemLines writes. Group members reuse the same
		/// per-line names.
		/// </summary>
		public static readonly String OutItemLineInfo =
			"<output name=itemcount                        desc='The count of line items.'/>" +
			"<output name=itemname#                      desc='The item name.'/>" +
			"<output name=itemid#                        desc='The item id.'/>" +
			"<output name=itemgroup#                     desc='Item group name. Reference to a group of line items this item is part of.'/>" +
			"<output name=itemgroupid#                   desc='Item group id. Reference to a group of line items this item is part of.'/>" +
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
			"<output name=itemclass#                     desc='The class name of this item.'/>" +
			"<output name=itemclassid#                   desc='The class id of this item.'/>" +
			"<output name=itemlineid#                    desc='The line id of the item. This lineId can be used to update this item.'/>" +
			"<output name=itembillablestatus#            desc='Billing status of this item.'/>";

		/// <summary>
		/// Describes the linked-transaction outputs that GetOutLinkedTxns writes, one set per
		/// entry.
		/// </summary>
		public static readonly String OutLinkedTxnInfo =
			"<output name=transactionid#                   desc='ID of a linked transaction.'/>" +
			"<output name=transactiontype#                 desc='Type of a linked transaction.'/>" +
			"<output name=transactionreferencenumber#            desc='Reference number of a linked transaction.'/>" +
			"<output name=transactionlinktype#             desc='Indicates the nature of a link between the transactions (based on amount value or quantity).'/>" +
			"<output name=transactionamount#               desc='Amount of a linked transaction.'/>" +
			"<output name=transactiondate#                 desc='Date of a linked transaction.'/>";




	}
}
