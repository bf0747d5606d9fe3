/*
 * Describes check transactions to a caller and moves check data between named inputs and outputs
 * and an ECheck object. The descriptor strings and the GetIn* methods list the accepted outputs
 * and inputs. GetData copies check-level inputs onto the ECheck, then edits its item lines and
 * expense lines. On modify jobs those lines are matched by line id and changed with ADD, UPDATE or
 * DELETE behaviors, so the ECheck must already hold the existing lines when GetData runs.
 * PushCheck writes the ECheck back as output rows, one per check or one per line. LogRequest and
 * LogResponse add the request and response text to an optional log file.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// The CheckBase class handles operations on Checks in QuickBooks.
	/// </summary>
	public class CheckBase : QBBase
	{

		#region Outputs
		/// <summary>
		/// Built once when the type is initialised, by joining fixed descriptors with the inherited
		/// address descriptors from GetOutputAddrInfo and with OutCustomField. The names match the
		/// keys that PushOutCheck sets.
		/// </summary>
		public static readonly string OutCheckInfo =
				"<output name=id " +
				"desc='ID of the Check.'/>" +
				"<output name=account " +
				"desc='The name of the account that funds are being drawn from.'/>" +
				"<output name=accountid " +
				"desc='The id of the account that funds are being drawn from.'/>" +
				"<output name=amount " +
				"desc='Amount of the transaction.'/>" +
				"<output name=memo " +
				"desc='Date when payment is due.'/>" +
				"<output name=payee " +
				"desc='The name of the payee for the Check.'/>" +
				"<output name=payeeid " +
				"desc='The id of the payee for the Check.'/>" +
				"<output name=referencenumber " +
				"desc='Reference number for the transaction.'/>" +
				"<output name=istobeprinted " +
				"desc='Boolean indicating whether or not the transaction is to be printed.'/>" +
				"<output name=date " +
				"desc='Date of the transaction.'/>" +
				"<output name=txnnumber " +
				"desc='The transaction number.'/>" +
				"<output name=timecreated " +
				"desc='The time the check was created.'/>" +
				"<output name=timemodified " +
				"desc='The time the check was modified.'/>" +
				"<output name=currencyname " +
				"desc='The name of the type of currency being used.'/>" +
				"<output name=currencyid " +
				"desc='The unique id of the type of currency being used.'/>" +
				"<output name=exchangerate " +
				"desc='Indicates the exchange rate for the transaction.' />" +
				"<output name=istaxincluded " +
				"desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
				GetOutputAddrInfo("","Check") +
				OutCustomField;

		/// <summary>
		/// Names ending in "#" are per-line outputs. PushOutItemLine sets every one of them for
		/// each item line and for each member of an item group.
		/// </summary>
		public static readonly string OutItemLineInfo =
				"<output name=itemcount " +
				"desc='The count of line items.'/>" +
				"<output name=itemname# " +
				"desc='The item name.'/>" +
				"<output name=itemid# " +
				"desc='The item id.'/>" +
				"<output name=itemgroup# " +
				"desc='Item group name. Reference to a group of line items this item is part of.'/>" +
				"<output name=itemgroupid# " +
				"desc='Item group id. Reference to a group of line items this item is part of.'/>" +
				"<output name=itemdescription# " +
				"desc='A description of the item.'/>" +
				"<output name=itemquantity# " +
				"desc='The quantity of items or item group.'/>" +
				"<output name=itemtaxcode# " +
				"desc='Sales tax information for this item.'/>" +
				"<output name=itemtaxcodeid# " +
				"desc='Sales tax information for this item.'/>" +
				"<output name=itemamount# " +
				"desc='Total amount for this item.'/>" +
				"<output name=itemunitofmeasure# " +
				"desc='Unit of measure describing the Quantity.'/>" +
				"<output name=itemcost# " +
				"desc='Unit cost for item.'/>" +
				"<output name=itemcustomer# " +
				"desc='The name of the customer who ordered the item.'/>" +
				"<output name=itemcustomerid# " +
				"desc='The id of the customer who ordered the item.'/>" +
				"<output name=itemclass# " +
				"desc='The class name of this item.'/>" +
				"<output name=itemclassid# " +
				"desc='The class id of this item.'/>" +
				"<output name=itemoverrideaccount# " +
				"desc='An account which will override the default account for the line item.' />" +
				"<output name=itemoverrideaccountid# " +
				"desc='An account which will override the default account for the line item.' />" +
				"<output name=itemlineid# " +
				"desc='The line id of the item. This lineId can be used to update this item.'/>" +
				"<output name=itembillablestatus# " +
				"desc='Billing status of this item.'/>";
		/// <summary>
		/// Per-line expense outputs, set by PushOutExpenseLine. expenseitemcount is set by
		/// PushOutCheck from the number of expense records.
		/// </summary>
		public static readonly string OutExpenseLineInfo=
				"<output name=expenseitemcount " +
				"desc='The number of expense items associated with the Check.'/>" +
				"<output name=expensememo# " +
				"desc='A memo for this expense line.'/>" +
				"<output name=expenseaccount# " +
				"desc='The account that this expense line is being charged to.'/>" +
				"<output name=expenseaccountid# " +
				"desc='The account that this expense line is being charged to.'/>" +
				"<output name=expenseamount# " +
				"desc='The total amount of this expense line.'/>" +
				"<output name=expensebillablestatus# " +
				"desc='The billing status of this expense line.'/>" +
				"<output name=expensecustomer# " +
				"desc='The customer associated with this expense line.'/>" +
				"<output name=expensecustomerid# " +
				"desc='The customer associated with this expense line.'/>" +
				"<output name=expenseclass# " +
				"desc='The class name of this expense.'/>" +
				"<output name=expenseclassid# " +
				"desc='The class name of this expense.'/>" +
				"<output name=expensetaxcode# " +
				"desc='Sales tax information for this item.'/>" +
				"<output name=expensetaxcodeid# " +
				"desc='Sales tax information for this item.'/>" +
				"<output name=expenselineid# " +
				"desc='The line id of this item. The lineId can be used to update this item.'/> ";
		#endregion

		/// <summary>
		/// Gets the line item input values.
		/// </summary>
		protected internal virtual string GetInItemLineInfo()
		{
			// itemlineid and item_behavior are listed only when GetJobType() returns 1.
			// GetLineItemsData reads item_behavior on modify jobs and throws for any line that
			// does not supply it.
			string info =
				"<input name=itemname# " +
				"desc='The name of the kind of item.' />" +
				"<input name=itemid# " +
				"desc='The id of the kind of item.' />" +
				"<input name=itemgroup# " +
				"desc='The name of the group of line items.' />" +
				"<input name=itemgroupid# " +
				"desc='The id of the group of line items.' />" +
				"<input name=itemdescription# " +
				"desc='A description of the item.' />" +
				"<input name=itemquantity# " +
				"desc='The quantity of items or item group.' />" +
				"<input name=itemtaxcode# " +
				"desc='Sales tax information for this item. Needs QBXML Version 6.0 or higher.' />" +
				"<input name=itemtaxcodeid# " +
				"desc='Sales tax information for this item. Needs QBXML Version 6.0 or higher.' />" +
				"<input name=itemamount# " +
				"desc='The total amount of this item.' />" +
				"<input name=itemunitofmeasure# " +
				"desc='Unit of measure describing the Quantity. Needs QBXML Version 7.0 or higher' />" +
				"<input name=itemoverrideaccount# " +
				"desc='An account which will override the default account for the line item.' />" +
				"<input name=itemoverrideaccountid# " +
				"desc='An account which will override the default account for the line item.' />" +
				"<input name=itemcost# " +
				"desc='Unit cost for an item.' />" +
				"<input name=itemcustomer# " +
				"desc='The name of the customer who ordered the item. ' />" +
				"<input name=itemcustomerid# " +
				"desc='The id of the customer who ordered the item. ' />" +
				"<input name=itemclass# " +
				"desc='The class of item.' />" +
				"<input name=itemclassid# " +
				"desc='The class of item.' />" +
				(	GetJobType()==1 ? 
				"<input name=itemlineid# " +
				"desc='The line id of the item. This lineId used to update this item.' />" : "") +
				(	GetJobType() == 1 ? 
				"<input name=item_behavior# " +
				"desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' " +
				"values='ADD,DELETE,UPDATE'/>" : "") +
				"<input name=itembillablestatus# " +
				"desc='Billing status of this item.' " +
				"values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />";
			return info ;
		}

		/// <summary>
		/// Gets the expense line item input values.
		/// </summary>
		protected internal virtual string GetInExpenseLineInfo()
		{
			// expensebehavior is listed only when GetJobType() returns 1, while expenselineid is
			// always listed. GetExpenseLineItemsData reads the behavior only on modify jobs and
			// throws when it is missing.
			string info =
				"<input name=expenseaccount# " +
				"desc='The account that this expense line is being charged to.'/>" +
				"<input name=expenseaccountid# " +
				"desc='The account that this expense line is being charged to.'/>" +
				"<input name=expensememo# " +
				"desc='A memo for this expense line.'/>" +
				"<input name=expenseamount# " +
				"desc='The total amount of this expense line.' />" +
				"<input name=expensebillablestatus# " +
				"desc='The billing status of this expense line. ' "+ 
				"values='EMPTY,BILLABLE,NOTBILLABLE,HASBEENBILLED' />" +
				"<input name=expensecustomer# " +
				"desc='The customer associated with this expense line.' />" +
				"<input name=expensecustomerid# " +
				"desc='The customer associated with this expense line.' />" +
				"<input name=expenseclass# " +
				"desc='The class name of this expense. ' />" +
				"<input name=expenseclassid# " +
				"desc='The class id of this expense. ' />" +
				"<input name=expensetaxcode# " +
				"desc='Sales tax information for this item. Only available in international editions of QuickBooks.' />" +
				"<input name=expensetaxcodeid# " +
				"desc='Sales tax information for this item. Only available in international editions of QuickBooks.' />" +
				(	GetJobType() == 1 ? 
				"<input name=expensebehavior# " +
				"desc='The behavior for the expense. This is required for updating expenses. There are three behaviors: Add, Delete and Update.' " +
				"values='ADD,DELETE,UPDATE'/>" : "") +
				"<input name=expenselineid# " +
				"desc='The line id of this item. The lineId can be used to update this item.'/> ";
			return info ;
		}

		/// <summary>
		/// Gets the Check input values.
		/// </summary>
		protected internal virtual string GetInCheckInfo()
		{
			// Lists the check-level inputs that GetData reads, with the address inputs from
			// GetInputAddrInfo added at the end.
			string info=
				"<input name=account " +
				"desc='The name of the account funds are being drawn from.' />" +
				"<input name=accountid " +
				"desc='The id of the account funds are being drawn from.'/>" +
				"<input name=date " +
				"desc='Date of transaction.' />" +
				"<input name=memo " +
				"desc='Memo for the check.'/>" +
				"<input name=payee " +
				"desc='The name of the payee of check.'/>" +
				"<input name=payeeid " +
				"desc='The id of the payee of check.'/>" +
				"<input name=referencenumber " +
				"desc='Reference number for the transaction.'/>" +
				"<input name=istobeprinted " +
				"desc='Boolean indicating whether or not the transaction is to be printed.' />" +
				"<input name=applychecktotxnid " +
				"desc='Identifies the transaction to be paid by this check.' />" +
				"<input name=applychecktotxnamount " +
				"desc='The amount of the transaction to be paid by this check.' />" +
				"<input name=currencyname " +
				"desc='The name of the type of currency being used.'/>" +
				"<input name=currencyid " +
				"desc='The unique id of the type of currency being used.'/>" +
				"<input name=exchangerate " +
				"desc='Indicates the exchange rate for the transaction.' />" +
				"<input name=istaxincluded " +
				"desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
				GetInputAddrInfo("","Check");
			return info;
		}

		/// <summary>
		/// Gets Check parameters from input.
		/// </summary>
		/// <param name="ctx">The MIRORELContext object.</param>
		/// <param name="check">The ECheck object.</param>
		protected internal void GetData(MIRORELContext ctx ,ECheck check)
		{
			// Each check-level input is copied only when IsPresent accepts it, so an input that is
			// left out keeps whatever value the ECheck already holds. This matters on modify jobs,
			// where the ECheck carries the current values. Each input goes to the same ECheck slot
			// that PushOutCheck reads back. For example, payee is stored with SetSenderCity and
			// output from GetSenderCity.
			string tinput;

			// Read fields from input

			//Account
			tinput = ctx.GetInput("account");
			if(IsPresent(tinput))
			{
				check.SetSecondaryText(tinput);
			}

			//AccountId
			tinput = ctx.GetInput("accountid");
			if(IsPresent(tinput))
			{
				check.SetPrimaryText(tinput);
			}

			//Address
			check.SetTertiaryText(this.InputAddress(ctx,"",check.GetTertiaryText()));

			//memo 
			tinput = ctx.GetInput("memo");
			if(IsPresent(tinput))
			{
				check.SetSenderName(tinput);
			}

			//payee 
			tinput = ctx.GetInput("payee");
			if(IsPresent(tinput))
			{
				check.SetSenderCity(tinput);
			}

			//payeeid 
			tinput = ctx.GetInput("payeeid");
			if(IsPresent(tinput))
			{
				check.SetSenderAddress(tinput);
			}

			//referencenumber 
			tinput = ctx.GetInput("referencenumber");
			if(IsPresent(tinput))
			{
				check.SetSenderFax(tinput);
			}

			//istobeprinted 
			tinput = ctx.GetInput("istobeprinted");
			if(IsPresent(tinput))
			{
				// istobeprinted is converted with MIRORELUtils.GetAsBool. istaxincluded below uses
				// StringHelper.GetAsBool with a default of false.
				check.SetIsActive(MIRORELUtils.GetAsBool(tinput));
			}

			//istaxincluded 
			tinput = ctx.GetInput("istaxincluded");
			if(IsPresent(tinput))
			{
				// Settings without a dedicated setter are passed as "Name=value" strings.
				// PushOutCheck reads the same names back by calling GetConfigValue with the bare
				// name.
				check.GetConfigValue("IsTaxIncluded=" + StringHelper.GetAsBool(tinput,false));
			}	

			//currencyname 
			tinput = ctx.GetInput("currencyname");
			if(IsPresent(tinput))
			{
				check.GetConfigValue("CurrencyName=" + tinput);
			}	

			//currencyid 
			tinput = ctx.GetInput("currencyid");
			if(IsPresent(tinput))
			{
				check.GetConfigValue("CurrencyId=" + tinput);
			}	

			//exchangerate 
			tinput = ctx.GetInput("exchangerate");
			if(IsPresent(tinput))
			{
				check.GetConfigValue("ExchangeRate=" + tinput);
			}	

			//applychecktotxnid 
			tinput = ctx.GetInput("applychecktotxnid");
			if(IsPresent(tinput))
			{
				check.GetConfigValue("ApplyCheckToTxnId=" + tinput);
			}	

			//applychecktotxnamount 
			tinput = ctx.GetInput("applychecktotxnamount");
			if(IsPresent(tinput))
			{
				check.GetConfigValue("ApplyCheckToTxnAmount=" + tinput);
			}	

			//date 
			tinput = ctx.GetInput("date");
			if(IsPresent(tinput))
			{
				// The date is normalised before it is stored. PushOutCheck outputs it only when
				// the stored value is non-empty.
				check.SetSenderWebsite(NormalizeDate(tinput));
			}

			// Tricky part here, it is allowed to have more than one item lines, 
			// each item lines has many attributes such as item etc.
			// Same thing for expense lines.
			GetLineItemsData(ctx,check);

			// Both line kinds must be processed before the check below, because that check looks
			// at the item and expense counts together.
			GetExpenseLineItemsData(ctx,check);

			// On a modify job, throws when no item lines and no expense lines remain. For example,
			// a check with one item line and no expense lines whose only line is sent with
			// item_behavior DELETE ends with both counts at 0 and is rejected here.
			if(	GetJobType()==EJobType.JT_MOD && 
				check.GetRecordCount() == 0 && 
				check.GetEntryCount() == 0)
			{
				throw new ProviderException("You may not delete the last Line Item in a Transaction. " +
					"If you need to delete the transaction, perform a delete using the Transaction Id.");
			}
		}

		/// <summary>
		/// Sets the custom field values from input.
		/// </summary>
		/// <param name="ctx">The MIRORELContext.</param>
		/// <param name="check">The ECheck.</param>
		protected internal void UpdateCustomFields(MIRORELContext ctx ,ECheck check)
		{
			// customfield_name[i] is paired with customfield_value[i] by position. Names that are
			// null or empty are skipped together with their values.
			int count=ctx.GetInputCount("customfield_name");
			bool customfieldchange=false;
			int i;

			if(count>0)
			{
				// The check id, which PushOutCheck outputs as id, is passed to SetLicenseKey as
				// soon as any custom field names arrive. It is passed again after the loop only if
				// at least one field was actually set.
				check.SetLicenseKey(check.GetSenderEmail());
			}

			for(i=0;i<count;i++)
			{
				string fieldname=ctx.GetInput("customfield_name",i);
				if(!StringHelper.IsNullOrEmpty(fieldname))
				{
					string fieldvalue=ctx.GetInput("customfield_value",i);
					// A missing value becomes an empty string, so a named field is set to empty
					// rather than skipped.
					fieldvalue = fieldvalue == null?"":fieldvalue;
					check.SetNamedValue(fieldname,fieldvalue);
					customfieldchange =true;
				}
			}

			if(customfieldchange)
			{
				check.SetLicenseKey(check.GetSenderEmail());
			}
		}

		/// <summary>
		/// Push out check.
		/// </summary>
		/// <param name="ctx">The MIRORELContext.</param>
		/// <param name="check">The ECheck</param>
		protected internal void PushCheck(MIRORELContext ctx ,ECheck check)
		{
			// Uses an empty string as the rows@next value.
			PushCheck(ctx,check,"");
		}

		/// <summary>
		/// Logs the response first, then lays out the rows according to the outputitem input,
		/// compared case-sensitively. "expenseitem" gives one row per expense line and "lineitem"
		/// gives one row per item line or group member, each row repeating the check fields. Any
		/// other value gives one row carrying the check and all line outputs. For example, a check
		/// with two expense lines and outputitem=expenseitem pushes two rows.
		/// </summary>
		protected internal void PushCheck(MIRORELContext ctx ,ECheck check, string outCounter)
		{
			LogResponse(ctx,check);
			string outputItem = ctx.GetInput("outputitem");
			if(!StringHelper.IsNullOrEmpty(outputItem) && outputItem.Equals("expenseitem"))
			{
				PushOutExpenseLine(ctx, check, true, outCounter);
			}
			else if(!StringHelper.IsNullOrEmpty(outputItem) && outputItem.Equals("lineitem"))
			{
				PushOutItemLine(ctx, check, true, outCounter);
			}
			else
			{
				PushOutCheck(ctx,check);
				PushOutExpenseLine(ctx,check,false, outCounter);
				PushOutItemLine(ctx,check,false, outCounter);
				// rows@next is set just before PushItem so that it belongs to this row.
				ctx.SetOutput("rows@next", outCounter);
				ctx.PushItem();
			}
		}

		/// <summary>
		/// Reads back the ECheck slots that GetData fills. istaxincluded and exchangerate fall back
		/// to an empty string when the value is null, while currencyname and currencyid are passed
		/// as returned. date, timecreated and timemodified are set only when non-empty. Custom
		/// fields are parsed from GetSenderPostalCode, which is also the text LogResponse writes as
		/// the response.
		/// </summary>
		private void PushOutCheck(MIRORELContext res ,ECheck check)
		{
			res.SetOutput("id",check.GetSenderEmail());
			res.SetOutput("account",check.GetSecondaryText());
			res.SetOutput("accountid",check.GetPrimaryText());
			OutputAddress(res, "", check.GetTertiaryText());
			res.SetOutput("amount",check.GetQuaternaryText());
			res.SetOutput("memo",check.GetSenderName());
			res.SetOutput("payee",check.GetSenderCity());
			res.SetOutput("payeeid",check.GetSenderAddress());
			res.SetOutput("referencenumber",check.GetSenderFax());
			res.SetOutput("istobeprinted",""+check.GetIsActive());
			res.SetOutput("istaxincluded",check.GetConfigValue("IsTaxIncluded")==null?"":check.GetConfigValue("IsTaxIncluded"));
			res.SetOutput("currencyname",check.GetConfigValue("CurrencyName"));
			res.SetOutput("currencyid",check.GetConfigValue("CurrencyId"));
			res.SetOutput("exchangerate", check.GetConfigValue("ExchangeRate")==null?"":check.GetConfigValue("ExchangeRate"));
			int num;
			int num2;

			if (!StringHelper.IsNullOrEmpty(check.GetSenderWebsite())) 
			{
				res.SetOutput ("date", check.GetSenderWebsite());
			}
			res.SetOutput("txnnumber", check.GetConfigValue("TransactionNumber"));
			if ((!StringHelper.IsNullOrEmpty(check.GetConfigValue ("TimeCreated")))) 
			{
				res.SetOutput("timecreated", check.GetConfigValue ("TimeCreated"));
			}
			if ((!StringHelper.IsNullOrEmpty(check.GetConfigValue ("TimeModified")))) 
			{
				res.SetOutput("timemodified", check.GetConfigValue ("TimeModified"));
			}
			// These counts cover top-level item entries and expense records only. Group members
			// that PushOutItemLine expands into extra rows are not included.
			num = check.GetEntryCount();
			res.SetOutput("itemcount", ""+num);
			num2 = check.GetRecordCount();
			res.SetOutput("expenseitemcount", ""+num2);
			ParseCustomField(res,check.GetSenderPostalCode());
		}

		/// <summary>
		/// When isitemOut is true, each expense line is followed by the check fields and a
		/// PushItem, giving one row per line. When it is false, only the line outputs are set and
		/// the caller pushes a single row.
		/// </summary>
		private void PushOutExpenseLine(MIRORELContext res ,ECheck check, bool isitemOut, string outCounter)
		{
			for(int i=0;i<check.GetRecordCount();i++)
			{
				res.SetOutput ("expensememo#", check.GetRecordHash (i));
				res.SetOutput ("expenseaccount#", check.GetRecordCode (i));
				res.SetOutput ("expenseaccountid#", check.GetRecordName (i));
				res.SetOutput ("expenseamount#", check.GetRecordMemo (i));
				// Billable status is stored in converted form. FormatBillableStatus turns it back
				// into text here, and ParseBillableStatus does the reverse on input.
				res.SetOutput ("expensebillablestatus#", BillableStatusMapper.FormatBillableStatus (check.GetRecordLength (i)));
				res.SetOutput ("expensecustomer#", check.GetRecordNote (i));
				res.SetOutput ("expensecustomerid#", check.GetRecordStatus (i));
				res.SetOutput ("expenseclass#", check.GetRecordFormat (i));
				res.SetOutput ("expenseclassid#", check.GetRecordType (i));
				res.SetOutput ("expensetaxcode#", check.GetRecordTarget (i));
				res.SetOutput ("expensetaxcodeid#", check.GetRecordSource (i));
				res.SetOutput ("expenselineid#", check.GetExtendedRecordCode (i));
				if(isitemOut)
				{
					PushOutCheck(res, check);
					res.SetOutput("rows@next", outCounter);
					res.PushItem();
				}
			}
		}

		/// <summary>
		/// A line whose group (GetEntryReference) is non-empty is expanded. An ELineItemGroups is
		/// built from GetSenderPhone and that line's GetEntryAddress, and its alias becomes the
		/// group row's amount. Each member then writes its own values over the same outputs. With
		/// isitemOut true, a group of three members yields four rows: one for the group and one per
		/// member.
		/// </summary>
		private void PushOutItemLine(MIRORELContext res, ECheck check, bool isitemOut, string outCounter)
		{
			for(int i=0;i<check.GetEntryCount();i++)
			{
				res.SetOutput("itemname#", check.GetEntryCity(i));
				res.SetOutput("itemid#",check.GetEntryRegion(i));
				res.SetOutput("itemlineid#",check.GetEntryName(i));
				res.SetOutput("itemgroup#",check.GetEntryReference(i));
				res.SetOutput("itemgroupid#",check.GetEntryDescription(i));
				res.SetOutput("itemdescription#",check.GetEntryCountry(i));
				res.SetOutput("itemquantity#",check.GetEntryPostalCode(i));
				res.SetOutput("itemtaxcode#",check.GetEntryRoutingNumber(i));
				res.SetOutput("itemtaxcodeid#",check.GetEntryAccountNumber(i));
				res.SetOutput("itemunitofmeasure#",check.GetEntryPhone(i));
				res.SetOutput("itemoverrideaccount#",check.GetEntryAmount(i));
				res.SetOutput("itemoverrideaccountid#",check.GetEntryDate(i));
				res.SetOutput("itemcost#",check.GetEntryEmail(i));
				res.SetOutput("itemcustomer#",check.GetEntryWebsite(i));
				res.SetOutput("itemcustomerid#",check.GetEntryTaxId(i));
				res.SetOutput("itemclass#",check.GetEntryBankCode(i));
				res.SetOutput("itemclassid#",check.GetEntryAccountType(i));
				res.SetOutput("itembillablestatus#",BillableStatusMapper.FormatBillableStatus(check.GetEntryCheckNumber(i)));

				string thisGroup=check.GetEntryReference(i);
				if(!StringHelper.IsNullOrEmpty(thisGroup))
				{
					ELineItemGroups lig=new ELineItemGroups();
					lig.SetGroupIndex(0);
					lig.CreateGroup(check.GetSenderPhone());
					lig.SetGroupTag(check.GetEntryAddress(i));
					// Sets the amount for the group row only. The member loop below replaces it
					// with each member's own value.
					res.SetOutput("itemamount#",lig.GetGroupAlias());
					if(isitemOut)
					{
						PushOutCheck(res,check);
						res.SetOutput("rows@next",outCounter);
						res.PushItem();
					}
					// Member rows take the group name and id from the group object rather than
					// from the parent line.
					for(int item=0;item<lig.GetItemCount();item++)
					{
						res.SetOutput("itemamount#",lig.GetItemDescription(item));
						res.SetOutput("itemname#",lig.GetItemBarcode(item));
						res.SetOutput("itemid#",lig.GetItemSku(item));
						res.SetOutput("itemlineid#",lig.GetItemWeight(item));
						res.SetOutput("itemgroup#",lig.GetGroupValue());
						res.SetOutput("itemgroupid#",lig.GetGroupName());
						res.SetOutput("itemdescription#",lig.GetItemLabel(item));
						res.SetOutput("itemquantity#",lig.GetItemOption(item));
						res.SetOutput("itemtaxcode#",lig.GetItemStatus(item));
						res.SetOutput("itemtaxcodeid#",lig.GetItemLevel(item));
						res.SetOutput("itemunitofmeasure#",lig.GetItemOwner(item));
						res.SetOutput("itemoverrideaccount#",lig.GetItemFormat(item));
						res.SetOutput("itemoverrideaccountid#",lig.GetItemStyle(item));
						res.SetOutput("itemcost#",lig.GetItemAmount(item));
						res.SetOutput("itemcustomer#",lig.GetItemTag(item));
						res.SetOutput("itemcustomerid#",lig.GetItemNote(item));
						res.SetOutput("itemclass#",lig.GetItemCode(item));
						res.SetOutput("itemclassid#",lig.GetItemUnit(item));
						res.SetOutput("itembillablestatus#",BillableStatusMapper.FormatBillableStatus(lig.GetItemQuantity(item)));
						if(isitemOut)
						{
							PushOutCheck(res,check);
							res.SetOutput("rows@next",outCounter);
							res.PushItem();
						}
					}
				}
				else
				{
					// A plain line's amount comes from GetEntryFax. GetData fills that slot from
					// itemamount, or from cost times quantity on an UPDATE that gives no amount.
					res.SetOutput("itemamount#",check.GetEntryFax(i));
					if(isitemOut)
					{
						PushOutCheck(res,check);
						res.SetOutput("rows@next",outCounter);
						res.PushItem();
					}
				}
			}
		}
		/// <summary>
		/// Sets how many input rows to process. On a modify job this is the number of item_behavior
		/// values. On an add job it is the largest count of any item* input, and the existing
		/// entries are cleared. Each row then edits one entry. Group rows on a modify job are
		/// collected in groups and written back after the loop.
		/// </summary>
		private void GetLineItemsData(MIRORELContext res,ECheck check)
		{
			string[] oldlinelist=null;
			LineItemGroupList groups = new LineItemGroupList();
			int count=0;
			// If this is an update, we need to get all child line item id's first, so we know which
			// line items should be updated
			if(GetJobType()==EJobType.JT_MOD)
			{
				// Takes a snapshot of the line ids before any change. The deleteabsentlines pass
				// at the end uses it to find lines that the input did not mention.
				oldlinelist = new string[check.GetEntryCount()];

				for(int i=0;i<check.GetEntryCount();i++)
				{
					oldlinelist[i]=check.GetEntryName(i);
					// Here a line counts as a group when GetEntryDescription, which stores
					// itemgroupid, is non-empty. Its group object is kept for UpdateGroup and for
					// the write-back after the loop.
					if(!StringHelper.IsNullOrEmpty(check.GetEntryDescription(i)))
					{
						ELineItemGroups lig = new ELineItemGroups();
						lig.SetGroupIndex(0);
						lig.CreateGroup(check.GetSenderPhone());
						lig.SetGroupTag(check.GetEntryAddress(i));
						groups.Add(lig);
					}
				}

				// get behaviors
				count=res.GetInputCount("item_behavior");
			}
			else if(GetJobType()==EJobType.JT_ADD)
			{
				// the number of item lines is the highest count of any item input
				MIRORELItem input = res.GetInputItem();
				// For example, itemname given three times and itemamount twice gives a count of 3.
				// Rows beyond an input's own count read that input at a position it does not have.
				string[] attrs = input.ListAttrs("item*");
				count = 0;
				for(int i=0;i<attrs.Length;i++)
				{
					if(input.GetAttrCount(attrs[i])>count)
					{
						count = input.GetAttrCount(attrs[i]);
					}
				}
				// Clearing first means the j-th AddEntry in the loop creates entry j, which
				// matches index = j.
				check.ClearEntries();
			}

			// Holds a comma-terminated list of the line ids the input mentions, such as "12,5,".
			// The later search adds a leading comma to both sides, so id 2 looks for ",2," in
			// ",12,5," and does not match 12.
			string handledlines="";
			for(int j=0;j<count;j++)
			{
				string itemlineid=res.GetInput("itemlineid",j);
				string itemname=res.GetInput("itemname",j);
				string itemid=res.GetInput("itemid",j);
				string itemdescription=res.GetInput("itemdescription",j);
				string itemqty=res.GetInput("itemquantity",j);
				string itemunitofmeasure=res.GetInput("itemunitofmeasure",j);
				string itemcost=res.GetInput("itemcost",j);
				string itemamount=res.GetInput("itemamount",j);
				string itemcustomer=res.GetInput("itemcustomer",j);
				string itemcustomerid=res.GetInput("itemcustomerid",j);
				string itemclass=res.GetInput("itemclass",j);
				string itemclassid=res.GetInput("itemclassid",j);
				string itemtaxcode=res.GetInput("itemtaxcode",j);
				string itemtaxcodeid=res.GetInput("itemtaxcodeid",j);
				string itembillablestatus=res.GetInput("itembillablestatus",j);
				string itemoverrideaccount=res.GetInput("itemoverrideaccount",j);
				string itemoverrideaccountid=res.GetInput("itemoverrideaccountid",j);
				string itemgroup = res.GetInput("itemgroup",j);
				string itemgroupid = res.GetInput("itemgroupid",j);
				// the behavior
				string itembehavior=res.GetInput("item_behavior",j);

				// index starts as j for add jobs. On modify jobs it is replaced by the new entry's
				// position or by the position of the matching line id.
				int index=j;
				if(GetJobType()==EJobType.JT_MOD)
				{
					if(StringHelper.IsNullOrEmpty(itembehavior))
					{
						throw new ProviderException("The item_behavior must be specified for Update items.");
					}
					// If any of group, group id or line id is given, UpdateGroup gets the row
					// first. When it returns true, the row counts as handled and none of the steps
					// below run for it.
					if(!(StringHelper.IsNullOrEmpty(itemgroup) && StringHelper.IsNullOrEmpty(itemgroupid) && StringHelper.IsNullOrEmpty(itemlineid)))
					{
						if(UpdateGroup(groups,0,res,j))
						{
							continue;
						}
					}
					// add
					if(itembehavior.ToUpper().Equals("ADD"))
					{
						// A new line on a modify job gets the line id "-1", and index points to
						// the entry that AddEntry is about to create.
						itemlineid="-1";
						index = check.GetEntryCount();
						check.AddEntry();
					}
					else
					{
						if(StringHelper.IsNullOrEmpty(itemlineid))
						{
							throw new ProviderException("The itemlineid must be specified for update or delete line items.");
						}
						// The id is recorded before the lookup. If the lookup fails, the exception
						// below stops the whole request.
						handledlines += itemlineid + ",";
						bool found=false;

						// The match uses the current lines, so index stays right after an earlier
						// DELETE in the same request.
						for(int i=0;i<check.GetEntryCount();i++)
						{
							if(itemlineid.Equals(check.GetEntryName(i)))
							{
								index=i;
								found=true;
								break;
							}
						}
						if(!found){
							throw new ProviderException("The line item of lineid "+itemlineid+" can not be found.");
						}
					}
					// delete
					if(itembehavior.ToUpper().Equals("DELETE"))
					{
						// continue skips SetEntryName and the field writes, which would otherwise
						// address an entry that no longer exists.
						check.RemoveEntry(index);
						continue;
					}						
					// update
					if (itembehavior.ToUpper().Equals("UPDATE"))
					{
						// even for update, if group id and group name is set to null,
						// use old group settings.
						if(itemgroup==null)
						{
							// Only null values fall back to the stored ones. An input given as an
							// empty string is kept and then ignored by the empty checks below, so
							// the stored value is left as it is.
							itemgroup = check.GetEntryReference(index);
						}
						if(itemgroupid==null)
						{
							itemgroupid = check.GetEntryDescription(index);
						}
						if(itemname==null)
						{
							itemname = check.GetEntryCity(index);
						}
						if(itemid==null)
						{
							itemid = check.GetEntryRegion(index);
						}
					}
					// Writes the line id back to the entry. For ADD rows this is "-1". Behaviors
					// other than ADD, DELETE and UPDATE also reach this point and are treated as
					// an update, without the fallbacks above.
					check.SetEntryName(index, itemlineid);
				}
				else if(GetJobType()==EJobType.JT_ADD)
				{
					check.AddEntry();
				}
				// if group id or group name is set up, do not write out other line item details.
				// otherwise QB will return error 3100.
				bool targetisgroup = false;
				// Group fields take precedence: when itemgroup or itemgroupid is non-empty, only
				// the group, quantity and unit of measure are written. For example, itemgroup "G"
				// with itemname "X" stores only the group. If neither group nor item is given, the
				// item branch still runs.
				if(!StringHelper.IsNullOrEmpty(itemgroup) || !StringHelper.IsNullOrEmpty(itemgroupid))
				{
					targetisgroup = true;
				}
				else if(!StringHelper.IsNullOrEmpty(itemname) || !StringHelper.IsNullOrEmpty(itemid))
				{
					targetisgroup = false;
				}

				// item quantity
				if(!StringHelper.IsNullOrEmpty(itemqty))
				{
					// Quantity and unit of measure are written for groups and for items alike.
					check.SetEntryPostalCode(index,itemqty);
				}
				// IsPresent is used where a field may be cleared, while StringHelper.IsNullOrEmpty
				// guards fields that are only set when they have a value; the exact difference
				// rests on IsPresent.
				if(IsPresent(itemunitofmeasure))
				{
					check.SetEntryPhone(index,itemunitofmeasure);
				}

				if(targetisgroup)
				{
					// item group
					if(!StringHelper.IsNullOrEmpty(itemgroup))
					{
						check.SetEntryReference(index,itemgroup);		
					}
					// item group id
					if(!StringHelper.IsNullOrEmpty(itemgroupid))
					{
						check.SetEntryDescription(index, itemgroupid);
					}
				}
				else
				{
					// item name
					if(!StringHelper.IsNullOrEmpty(itemname))
					{
						check.SetEntryCity(index, itemname);
					}
					// item list id
					if(!StringHelper.IsNullOrEmpty(itemid))
					{
						check.SetEntryRegion(index, itemid);
					}
					// item description
					if(IsPresent(itemdescription))
					{
						check.SetEntryCountry(index,itemdescription);
					}
					// item cost
					if(!StringHelper.IsNullOrEmpty(itemcost))
					{
						check.SetEntryEmail(index, itemcost);
					}
					// item amount
					if(!StringHelper.IsNullOrEmpty(itemamount))
					{
						check.SetEntryFax(index, itemamount);
					}
					// item customer
					if(IsPresent(itemcustomer))
					{
						check.SetEntryWebsite(index, itemcustomer);
					}
					// item customer id
					if(IsPresent(itemcustomerid))
					{
						check.SetEntryTaxId(index, itemcustomerid);
					}
					// item class
					if(IsPresent(itemclass))
					{
						check.SetEntryBankCode(index, itemclass);
					}
					// item class id
					if(IsPresent(itemclassid))
					{
						check.SetEntryAccountType(index, itemclassid);
					}
					// item taxcode
					if(IsPresent(itemtaxcode))
					{
						check.SetEntryRoutingNumber(index, itemtaxcode);
					}
					// item taxcode id
					if(IsPresent(itemtaxcodeid))
					{
						check.SetEntryAccountNumber(index, itemtaxcodeid);
					}

					// Text such as BILLABLE is converted with ParseBillableStatus before it is
					// stored.
					if(!StringHelper.IsNullOrEmpty(itembillablestatus))
					{
						check.SetEntryCheckNumber(index, BillableStatusMapper.ParseBillableStatus(itembillablestatus));
					}
					// item overrideaccount
					if(IsPresent(itemoverrideaccount))
					{
						check.SetEntryAmount(index, itemoverrideaccount);
					}
					// item overrideaccountid
					if(IsPresent(itemoverrideaccountid))
					{
						check.SetEntryDate(index, itemoverrideaccountid);
					}
				}

				// when updating a transaction, item may not give amount as gui 
				// is not using item side amount
				if( GetJobType()==EJobType.JT_MOD &&
					itembehavior.ToUpper().Equals("UPDATE") &&
					StringHelper.IsNullOrEmpty(itemamount))
				{
					// update amount based on the cost and quantity
					double cost=0,qty=0;
					cost=ToDouble(check.GetEntryEmail(index));
					qty=ToDouble(check.GetEntryPostalCode(index));
					if (cost>=0 && qty>=0)
					{
						check.SetEntryFax(index, ToString(cost*qty));
					}
				}
			}

			// After the loop, the groups collected on a modify job are written back. A group
			// titled "-1" gets a new entry. Any other title is matched to an existing line id and
			// added to handledlines, so the deleteabsentlines pass keeps that line.
			if(GetJobType()==EJobType.JT_MOD)
			{
				// write the line item groups back to their lines
				for(int n=0;n<groups.GetCount();n++)
				{
					// The count is taken before AddEntry, so it is the index of the entry that
					// AddEntry appends.
					int linecount = check.GetEntryCount();
					ELineItemGroups lig = (ELineItemGroups)groups.GetItem(n);
					string grouplineid = lig.GetGroupTitle();
					if(grouplineid.Equals("-1"))
					{
						check.AddEntry();
						check.SetEntryAddress(linecount, lig.GetGroupTag());
					}
					else
					{
						handledlines += grouplineid + ",";
						for(int i=0;i<linecount;i++)
						{
							if(grouplineid.Equals(check.GetEntryName(i)))
							{
								check.SetEntryAddress(i, lig.GetGroupTag());
								break;
							}
						}
					}
				}

				// remove the old lines that were not named in the input
				if(!StringHelper.IsNullOrEmpty(res.GetInput("deleteabsentlines")))
				{
					// The option is matched by substring after lowercasing. For example,
					// "CheckLineItems,CheckExpenseLines" turns on removal for both item lines and
					// expense lines.
					string deleteabsentlines = res.GetInput("deleteabsentlines").ToLower();
					if(deleteabsentlines.Contains("checklineitems"))
					{
						for(int n=0;n<oldlinelist.Length;n++)
						{
							string oldlineid = oldlinelist[n];
							// Each snapshot id not listed in handledlines is removed. It is
							// searched for in the current entries because deletes earlier in the
							// request have shifted the positions.
							if(("," + handledlines).IndexOf("," + oldlineid + ",") == -1)
							{
								for(int i=0;i<check.GetEntryCount();i++)
								{
									if(oldlineid.Equals(check.GetEntryName(i)))
									{
										check.RemoveEntry(i);
										break;
									}
								}
							}
						}
					}
				}

				// Sets the clear flag through the "Name=value" config form when the input had rows
				// but every item line is now gone.
				if(count>0 && check.GetEntryCount()==0)
				{
					check.GetConfigValue("ClearItemLinesFlag=True");
				}
			}
		}

		/// <summary>
		/// Follows the same steps as GetLineItemsData for expense records, keyed by
		/// GetExtendedRecordCode. There is no group handling, no fallback to stored values on
		/// UPDATE and no amount recomputation.
		/// </summary>
		private void GetExpenseLineItemsData(MIRORELContext res,ECheck check)
		{
			string[] oldlinelist=null;
			int count=0;
			// If this is an update, we need to get all child line item id's first, so we know which
			// line items should be updated
			if(GetJobType()==EJobType.JT_MOD)
			{
				// Snapshot of the expense line ids, used only by the deleteabsentlines pass.
				oldlinelist = new string[check.GetRecordCount()];

				for(int i=0;i<check.GetRecordCount();i++)
				{
					oldlinelist[i]=check.GetExtendedRecordCode(i);
				}

				// get behaviors
				count=res.GetInputCount("expensebehavior");
			}
			else if(GetJobType()==EJobType.JT_ADD)
			{
				// the number of expense lines is the highest count of any expense input
				MIRORELItem input = res.GetInputItem();
				// The count is the largest count of any expense* input. For example,
				// expenseaccount given twice and expenseamount three times gives 3.
				string[] attrs = input.ListAttrs("expense*");
				count = 0;
				for(int i=0;i<attrs.Length;i++)
				{
					if(input.GetAttrCount(attrs[i])>count)
					{
						count = input.GetAttrCount(attrs[i]);
					}
				}
				// Clearing keeps index = j in line with the record created by each AddRecord
				// below.
				check.ClearRecords();
			}

			string handledlines="";
			for(int j=0;j<count;j++)
			{
				string expenseaccount=res.GetInput("expenseaccount",j);
				string expenseaccountid=res.GetInput("expenseaccountid",j);
				string expensememo=res.GetInput("expensememo",j);
				string expenseamount=res.GetInput("expenseamount",j);
				string expensebillablestatus=res.GetInput("expensebillablestatus",j);
				string expensecustomer=res.GetInput("expensecustomer",j);
				string expensecustomerid=res.GetInput("expensecustomerid",j);
				string expenseclass=res.GetInput("expenseclass",j);
				string expenseclassid=res.GetInput("expenseclassid",j);
				string expensetaxcode=res.GetInput("expensetaxcode",j);
				string expensetaxcodeid=res.GetInput("expensetaxcodeid",j);
				string expenselineid=res.GetInput("expenselineid",j);

				string expensebehavior=res.GetInput("expensebehavior",j);

				int index=j;

				if(GetJobType()==EJobType.JT_MOD)
				{
					if(StringHelper.IsNullOrEmpty(expensebehavior))
					{
						throw new ProviderException("The expensebehavior must be specified for Update items.");
					}
					// add
					if(expensebehavior.ToUpper().Equals("ADD"))
					{
						// New expense lines get the id "-1" and are written at the position
						// AddRecord appends.
						expenselineid="-1";
						index = check.GetRecordCount();
						check.AddRecord();
					}
					else
					{
						if(StringHelper.IsNullOrEmpty(expenselineid))
						{
							throw new ProviderException("The expenselineid must be specified for update or delete line items.");
						}
						handledlines += expenselineid + ",";
						bool found=false;

						// Matches use the current lines, so a DELETE earlier in the same request
						// does not misplace later lines.
						for(int i=0;i<check.GetRecordCount();i++)
						{
							if(expenselineid.Equals(check.GetExtendedRecordCode(i)))
							{
								index=i;
								found=true;
								break;
							}
						}
						if(!found){
							throw new ProviderException("The expense item of lineid "+expenselineid+" can not be found.");
						}
					}
					// delete
					if(expensebehavior.ToUpper().Equals("DELETE"))
					{
						// Removes the record and skips the id and field writes for it.
						check.RemoveRecord(index);
						continue;
					}
					else
					{
						// Runs for UPDATE and for any behavior other than ADD or DELETE.
						check.SetExtendedRecordCode (index, expenselineid);
					}
				}
				else if(GetJobType()==EJobType.JT_ADD)
				{
					check.AddRecord();
				}
				// update all primitive items
				// expense account
				if(!StringHelper.IsNullOrEmpty(expenseaccount))
				{
					// Account and amount are written only when non-empty. The IsPresent fields
					// below follow the rule explained in GetLineItemsData.
					check.SetRecordCode (index, expenseaccount);
				}
				// expense account id
				if(!StringHelper.IsNullOrEmpty(expenseaccountid))
				{
					check.SetRecordName (index, expenseaccountid);
				}
				// expense memo
				if(IsPresent(expensememo))
				{
					check.SetRecordHash (index, expensememo);
				}
				// expense amount
				if(!StringHelper.IsNullOrEmpty(expenseamount))
				{
					check.SetRecordMemo (index, expenseamount);
				}
				// expense billable status
				if(!StringHelper.IsNullOrEmpty(expensebillablestatus))
				{
					check.SetRecordLength (index, BillableStatusMapper.ParseBillableStatus(expensebillablestatus));
				}
				// expense customer
				if(IsPresent(expensecustomer))
				{
					check.SetRecordNote (index, expensecustomer);
				}
				// expense customer id
				if(IsPresent(expensecustomerid))
				{
					check.SetRecordStatus (index, expensecustomerid);
				}
				// expense class
				if(IsPresent(expenseclass))
				{
					check.SetRecordFormat (index, expenseclass);
				}
				// expense class id
				if(IsPresent(expenseclassid))
				{
					check.SetRecordType (index, expenseclassid);
				}
				// expense tax code
				if(IsPresent(expensetaxcode))
				{
					check.SetRecordTarget (index, expensetaxcode);
				}
				// expense tax code id
				if(IsPresent(expensetaxcodeid))
				{
					check.SetRecordSource (index, expensetaxcodeid);
				}
			}

			// remove the old lines that were not named in the input
			if(GetJobType()==EJobType.JT_MOD && !StringHelper.IsNullOrEmpty(res.GetInput("deleteabsentlines")))
			{
				string deleteabsentlines = res.GetInput("deleteabsentlines").ToLower();
				if(deleteabsentlines.Contains("checkexpenselines"))
				{
					for(int n=0;n<oldlinelist.Length;n++)
					{
						string oldlineid = oldlinelist[n];
						if(("," + handledlines).IndexOf("," + oldlineid + ",") == -1)
						{
							for(int i=0;i<check.GetRecordCount();i++)
							{
								if(oldlineid.Equals(check.GetExtendedRecordCode(i)))
								{
									check.RemoveRecord(i);
									break;
								}
							}
						}
					}
				}
			}

			// Sets the clear flag when the input had expense rows but none remain after
			// processing.
			if(GetJobType()==EJobType.JT_MOD && count>0 && check.GetRecordCount()==0)
			{
				check.GetConfigValue("ClearExpenseLinesFlag=True");
			}
		}

		/// <summary>
		/// Ouput the current request to the output file
		/// </summary>
		/// <param name="ctx">The MIRORELContext context.</param>
		/// <param name="eobj">The ECheck context.</param>
		protected internal void LogRequest(MIRORELContext ctx ,ECheck eobj)
		{
			// find output file
			string lfile = ctx.GetInput("logfile");
			// Writes to the log only when the logfile input is non-empty, and verbosity defaults
			// to "2". Each entry is a new line holding the timestamp, a tab, the verbosity and a
			// tab. Add and modify jobs then append the GetSenderCountry text, while other jobs
			// append only the type name.
			if (!StringHelper.IsNullOrEmpty(lfile)) 
			{
				// find verbosity
				string ver = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrEmpty(ver))
				{
					ver = "2";
				}
				string stamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
				string log = "\r\n" + stamp + "\t" + ver + "\t";
				if(GetJobType()==EJobType.JT_MOD)
				{
					log += "Update request:\r\n"+eobj.GetSenderCountry()+"\r\n";
				}
				else if(GetJobType()==EJobType.JT_ADD)
				{
					log += "Add request:\r\n"+eobj.GetSenderCountry()+"\r\n";
				}
				else
				{
					log +=StringHelper.GetTypeName(this)+" request sent\r\n";
				}
				StringHelper.LogToFile(ctx, log, lfile);
			}
		}

		/// <summary>
		/// Ouput the current response to the output file
		/// </summary>
		/// <param name="ctx">The MIRORELContext context.</param>
		/// <param name="eobj">The ECheck context.</param>
		protected internal void LogResponse (MIRORELContext ctx, ECheck eobj)
		{
			// find output file
			string lfile = ctx.GetInput("logfile");
			
			// Uses the same header format as LogRequest, with GetSenderPostalCode as the response
			// body. PushCheck calls this method before writing any outputs.
			if (!StringHelper.IsNullOrEmpty(lfile)) 
			{
				// find verbosity
				string ver = ctx.GetInput ("verbosity");
				
				if (StringHelper.IsNullOrEmpty(ver))
				{
					ver = "2";
				}				

				string stamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
				StringHelper.LogToFile (ctx, "\r\n"+stamp+"\t"+ver+"\tResponse:\r\n" + eobj.GetSenderPostalCode() + "\r\n", lfile);
			}
		}

		/// <summary>
		/// Get record to file value and set it in eobj.
		/// </summary>
		/// <param name="ctx">The MIRORELContext.</param>
		/// <param name="eobj">The ECheck.</param>
		protected internal void CheckRecordToFile(MIRORELContext ctx, ECheck eobj)
		{
			// The recordtofile path is wrapped in double quotes inside the "RecordToFile="
			// setting.
			string rfile = ctx.GetInput ("recordtofile");
			if(!StringHelper.IsNullOrEmpty(rfile))
			{
				eobj.GetConfigValue("RecordToFile=\""+rfile+"\"");
			}
		}

		#region Constructors
		public CheckBase() {}
		#endregion
	}
}
