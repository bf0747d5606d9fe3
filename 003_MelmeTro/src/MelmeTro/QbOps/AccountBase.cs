/*
 * Moves account data between the operation's named inputs and outputs and an EAccount object.
 * GetData copies each supplied input onto the account before a request, and PushAccount reads the
 * account back into outputs and emits them as one item. The two static strings describe those
 * inputs and outputs, and operations such as AddAccount append them to their Info text. LogRequest
 * and LogResponse write timestamped entries only when a logfile input is given, and PushAccount
 * calls LogResponse itself. The account type travels as an integer code, and the same name-to-code
 * table appears in both directions, so the two tables must be changed together.
 */
using System;
using System.Data.RSBusUtils;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps{
	/// <summary>
	/// Summary description for AccountBase.
	/// </summary>
	public class AccountBase : QBBase{
		/// <summary>
		/// Input descriptors that an operation appends to its Info text, one per input that GetData
		/// reads. GetData matches the type values case-insensitively. It only applies
		/// specialaccounttype when a type is also supplied.
		/// </summary>
		public static string InAccountInfo = "<input name=name           \t\t    desc='The name of the Account.'/>"+
			"<input name=number                 desc='The number of the account.'/>"+
			"<input name=bankaccount            desc='The bank account number for the account (or an identifying note).'/>"+
			"<input name=description            desc='A textual description for the account.'/>"+
			"<input name=isactive               desc='This property indicates whether the account is currently enabled for use by QuickBooks.'/>"+
			"<input name=openingbalance         desc='The opening balance of the account (by default zero). Note that this property is only used when adding new accounts to QuickBooks.'/>" +
			"<input name=openingdate            desc='The opening balance date of the account. Note that this property is only used when adding new accounts to QuickBooks.'/>" +            
			"<input name=parentid               desc='This is a reference to a parent Account. If Parent is set to a nonempty string, then this Account is a sub-account or job of its Parent.'/>" +
			"<input name=parentname             desc='This is a reference to a parent Account. If Parent is set to a nonempty string, then this Account is a sub-account of its Parent.'/>" +			
			"<input name=currencyname           desc='The name of the type of currency being used.'/>" +
			"<input name=currencyid             desc='The unique id of the type of currency being used.'/>" +			
			"<input name=type     \t\t\t\t      desc='The type of account. You must set this property before adding an account to QuickBooks.' "+
			"values='ACCOUNTSPAYABLE,ACCOUNTSRECEIVABLE,BANK,COSTOFGOODSSOLD,CREDITCARD,EQUITY,EXPENSE,FIXEDASSET,INCOME,LONGTERMLIABILITY,OTHERASSET,OTHERCURRENTASSET,OTHERCURRENTLIABILITY,OTHEREXPENSE,OTHERINCOME,NONPOSTING' />" +
			"<input name=taxlineid     \t\t\t\t  desc='The id of the line on the tax form this account is associated with, if any. Check the CompanyInfo to see which tax form is associated with the company file.' />" +
			"<input name=specialaccounttype     desc='The special account type in QuickBooks if applicable.' "+
			"values='AccountsPayable, AccountsReceivable, CondenseItemAdjustmentExpenses, CostOfGoodsSold, DirectDepositLiabilities, Estimates, ExchangeGainLoss, InventoryAssets, ItemReceiptAccount, OpeningBalanceEquity, PayrollExpenses, PayrollLiabilities, PettyCash, PurchaseOrders, ReconciliationDifferences, RetainedEarnings, SalesOrders, SalesTaxPayable, UncategorizedExpenses, UncategorizedIncome, UndepositedFunds' />";

		/// <summary>
		/// Output descriptors for the values PushAccount sets. PushAccount sets timecreated and
		/// timemodified only when they are non-empty, and sets taxlineid and taxlinename only when
		/// their closing tag appears in the tax line info.
		/// </summary>
		public static string OutAccountInfo    = "<output name=name           \t\t     desc='The name of the Account.'/>"+
			"<output name=fullname       \t\t     desc='The full name of the Account including parents.'/>"+
			"<output name=number                 desc='The number of the account.'/>"+
			"<output name=balance                desc='The balance of the account, including sub-accounts.'/>"+
			"<output name=accountbalance         desc='The balance of this account only. Does not include sub-accounts.'/>"+
			"<output name=bankaccount            desc='The bank account number for the account (or an identifying note).'/>"+
			"<output name=description            desc='A textual description for the account.'/>"+
			"<output name=isactive               desc='This property indicates whether the object is currently enabled for use by QuickBooks.'/>"+
			"<output name=parentid               desc='This is a reference to a parent Account. If parentid is set to a nonempty string, then this Account is a sub-account or job of its parent.'/>" +
			"<output name=parentname             desc='This is a reference to a parent Account. If parentname is set to a nonempty string, then this Account is a sub-account of its Parent.'/>" +			
			"<output name=id                  \t desc='The unique identifier for the account.'/>"+
			"<output name=sublevel               desc='The number of ancestors this Account has.'/>"+
			"<output name=editsequence           desc='An identifier for this copy of the object, used for versioning.'/>"+
			"<output name=type     \t\t\t\t       desc='The type of account.'/>" +
			"<output name=specialaccounttype     desc='The special account type associated with this account, if applicable.'/>" +
			"<output name=currencyname           desc='The name of the type of currency being used.'/>" +
			"<output name=currencyid             desc='The unique id of the type of currency being used.'/>" +			
			"<output name=cashflowclassification  desc='Indicates how the account is classified for cash flow reporting.' value='None, Operating, Investing, Financing, NotApplicable.'/>" +
			"<output name=taxlineid              desc='The id of the line on the tax form this account is associated with, if any. Check the CompanyInfo to see which tax form is associated with the company file.'/>" +
			"<output name=taxlinename            desc='The name of the line on the tax form this account is associated with, if any. Check the CompanyInfo to see which tax form is associated with the company file.'/>" +			
			"<output name=timecreated            desc='The time the customer was created.'/>"+
			"<output name=timemodified           desc='The time the customer was modified.'/>";

		/// <summary>
		/// Copies inputs onto acct. Most inputs are applied whenever they are non-null, so an empty
		/// string is still passed through. isactive and type are skipped when empty as well. Any
		/// exception raised here, including one from a setter, is rethrown wrapped in a
		/// ProviderException.
		/// </summary>
		internal protected void GetData(RSBContext ctx, EAccount acct){
			try{
				string accountType;

				// Each input goes through a fixed setter, and PushAccount reads it back through
				// the matching getter: bankaccount uses SetDescription/GetDescription, name uses
				// SetAccountNumber/GetAccountNumber, number uses SetAccountName/GetAccountName,
				// and description uses SetPassword/GetPassword. Changing one side of a pair
				// without the other would move values between outputs.
				if (ctx.GetInput("bankaccount") != null) 
					acct.SetDescription(ctx.GetInput("bankaccount"));

				if (ctx.GetInput("name") != null) 
					acct.SetAccountNumber(ctx.GetInput("name"));

				if (ctx.GetInput("number") != null) 
					acct.SetAccountName(ctx.GetInput("number"));

				if (ctx.GetInput("description") != null) 
					acct.SetPassword(ctx.GetInput("description"));

				// GetAsBool is only reached for a non-empty value, so an empty isactive leaves the
				// account's current flag as it is.
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("isactive"))){
					acct.SetIsActive(RSBUtils.GetAsBool(ctx.GetInput("isactive")));
				}
				
				// openingbalance is stored through SetEmail. GetEmail is the getter PushAccount
				// later reads for the parentid output.
				if (ctx.GetInput("openingbalance") != null) 
					acct.SetEmail(ctx.GetInput("openingbalance"));
					
				// The opening date passes through NormalizeDate before it is stored through
				// SetPhone.
				if (ctx.GetInput("openingdate") != null) 
					acct.SetPhone(NormalizeDate(ctx.GetInput("openingdate")));

				// parentid is stored through SetNotes. parentname is stored through SetWebsite,
				// which PushAccount reads back for the parentname output.
				if (ctx.GetInput("parentid") != null) 
					acct.SetNotes(ctx.GetInput("parentid"));

				if (ctx.GetInput("parentname") != null) 
					acct.SetWebsite(ctx.GetInput("parentname"));

				accountType = ctx.GetInput("type");

				// The type is lowercased and compared against fixed names, which map to codes 1 to
				// 16. For example, 'Bank' becomes 'bank' and sets 3. nonposting maps to 16 even
				// though it is tested before otherasset (11). A name not in the list sets no type
				// at all and raises no error.
				if (!StringHelper.IsNullOrEmpty(accountType)){
					accountType = accountType.ToLower();

					if (accountType.Equals("accountspayable"))
						acct.SetAccountType(1);
					else if (accountType.Equals("accountsreceivable"))
						acct.SetAccountType(2);
					else if (accountType.Equals("bank"))
						acct.SetAccountType(3);
					else if (accountType.Equals("costofgoodssold"))
						acct.SetAccountType(4);
					else if (accountType.Equals("creditcard"))
						acct.SetAccountType(5);
					else if (accountType.Equals("equity"))
						acct.SetAccountType(6);
					else if (accountType.Equals("expense"))
						acct.SetAccountType(7);
					else if (accountType.Equals("fixedasset"))
						acct.SetAccountType(8);
					else if (accountType.Equals("income"))
						acct.SetAccountType(9);
					else if (accountType.Equals("longtermliability"))
						acct.SetAccountType(10);
					else if (accountType.Equals("nonposting"))
						acct.SetAccountType(16);
					else if (accountType.Equals("otherasset"))
						acct.SetAccountType(11);
					else if (accountType.Equals("othercurrentasset"))
						acct.SetAccountType(12);
					else if (accountType.Equals("othercurrentliability"))
						acct.SetAccountType(13);
					else if (accountType.Equals("otherexpense"))
						acct.SetAccountType(14);
					else if (accountType.Equals("otherincome"))
						acct.SetAccountType(15);
					
					// This sits inside the type block, so specialaccounttype is ignored unless a
					// non-empty type is also given. The value is passed as a
					// 'SpecialAccountType=value' command string.
					if (ctx.GetInput("specialaccounttype") != null)
						acct.ExecuteCommand("SpecialAccountType=" + ctx.GetInput("specialaccounttype"));
				}
				
				// Properties without a dedicated setter are assigned by sending 'Property=value'
				// to ExecuteCommand whenever the input is present. PushAccount reads them back by
				// sending just the property name.
				if (ctx.GetInput("currencyname")!= null)
					acct.ExecuteCommand("CurrencyName=" + ctx.GetInput("currencyname"));

				if (ctx.GetInput("currencyid")!= null)
					acct.ExecuteCommand("CurrencyId=" + ctx.GetInput("currencyid"));					
				
				if (ctx.GetInput("taxlineid") != null)
					acct.ExecuteCommand("TaxLineID=" + ctx.GetInput("taxlineid"));				
			}catch(Exception ex){throw new ProviderException(ex);}
		}

		/// <summary>
		/// Logs the response, sets every account output, and then calls ctx.PushItem as the last
		/// step, so each call yields one item carrying all the outputs set above it.
		/// </summary>
		internal protected void PushAccount(RSBContext ctx, EAccount acct){

			LogResponse(ctx, acct);

			ctx.SetOutput("bankaccount", acct.GetDescription());
			// The id output is read from GetParentAccount. The other outputs use the getters
			// paired with GetData's setters.
			ctx.SetOutput("id", acct.GetParentAccount());
			ctx.SetOutput("name", acct.GetAccountNumber());
			// Properties with no dedicated getter are read by passing their bare name to
			// ExecuteCommand.
			ctx.SetOutput("fullname", acct.ExecuteCommand("FullName"));
			ctx.SetOutput("number", acct.GetAccountName());
			ctx.SetOutput("description", acct.GetPassword());
			ctx.SetOutput("sublevel", acct.ExecuteCommand("Sublevel"));
			ctx.SetOutput("editsequence", acct.ExecuteCommand("EditSequence"));

			// Each timestamp is fetched twice, once for the emptiness test and once for the value.
			// When the value is empty the output is not set at all.
			if (!StringHelper.IsNullOrEmpty(acct.ExecuteCommand("TimeCreated")))
				ctx.SetOutput("timecreated", acct.ExecuteCommand("TimeCreated"));
			if (!StringHelper.IsNullOrEmpty(acct.ExecuteCommand("TimeModified")))
				ctx.SetOutput("timemodified", acct.ExecuteCommand("TimeModified"));

			// balance comes from GetCompany, while accountbalance comes from the
			// NonInclusiveBalance property.
			ctx.SetOutput("balance", acct.GetCompany());
			ctx.SetOutput("accountbalance", acct.ExecuteCommand("NonInclusiveBalance"));
			// The boolean is written in its string form, 'True' or 'False'.
			ctx.SetOutput("isactive", "" + acct.GetIsActive());
			ctx.SetOutput("parentid", acct.GetEmail());
			ctx.SetOutput("parentname", acct.GetWebsite());

			// The guid is built from GetAccountNumber, the getter paired with the name input in
			// GetData.
			ctx.SetOutput("rss:guid", "QuickBoooks Account: " + acct.GetAccountNumber());

			// Any code outside 1 to 16, including an unset type, leaves the default 'UNSPECIFIED'.
			string accountType = "UNSPECIFIED";

			// This is the reverse of GetData's table. For example, code 16 yields NONPOSTING and
			// code 11 yields OTHERASSET.
			switch (acct.GetAccountType()){
				case 1: accountType = "ACCOUNTSPAYABLE"; break;
				case 2: accountType = "ACCOUNTSRECEIVABLE"; break;
				case 3: accountType = "BANK"; break;
				case 4: accountType = "COSTOFGOODSSOLD"; break;
				case 5: accountType = "CREDITCARD"; break;
				case 6: accountType = "EQUITY"; break;
				case 7: accountType = "EXPENSE"; break;
				case 8: accountType = "FIXEDASSET"; break;
				case 9: accountType = "INCOME"; break;
				case 10: accountType = "LONGTERMLIABILITY"; break;
				case 16: accountType = "NONPOSTING"; break;
				case 11: accountType = "OTHERASSET"; break;
				case 12: accountType = "OTHERCURRENTASSET"; break;
				case 13: accountType = "OTHERCURRENTLIABILITY"; break;
				case 14: accountType = "OTHEREXPENSE"; break;
				case 15: accountType = "OTHERINCOME"; break;
			}

			ctx.SetOutput("type", accountType);
			ctx.SetOutput("specialaccounttype", acct.ExecuteCommand("SpecialAccountType"));
			ctx.SetOutput("cashflowclassification", acct.ExecuteCommand("CashFlowClassification"));
			ctx.SetOutput("currencyname", acct.ExecuteCommand("CurrencyName"));
			ctx.SetOutput("currencyid", acct.ExecuteCommand("CurrencyId"));

			// TaxLineInfo comes back as an XML fragment, and the id and name are cut out by string
			// search. The offsets 11 and 13 are the lengths of '<TaxLineID>' and '<TaxLineName>'.
			// For example, with '<TaxLineID>5</TaxLineID>' the opening tag is at 0 and the closing
			// tag at 12, so the substring starts at 11 with length 12-0-11 = 1, giving '5'.
			if (!StringHelper.IsNullOrEmpty(acct.ExecuteCommand("TaxLineInfo"))){
				string TaxInfo = acct.ExecuteCommand("TaxLineInfo");
				// Only the closing tag is tested, and the opening tag is assumed to come before
				// it.
				if (TaxInfo.IndexOf("</TaxLineID>") > -1){
					ctx.SetOutput("taxlineid",  TaxInfo.Substring(TaxInfo.IndexOf("<TaxLineID>")+11, TaxInfo.IndexOf("</TaxLineID>") - TaxInfo.IndexOf("<TaxLineID>") - 11));
				}
				if (TaxInfo.IndexOf("</TaxLineName>") > -1){
					ctx.SetOutput("taxlinename",  TaxInfo.Substring(TaxInfo.IndexOf("<TaxLineName>")+13, TaxInfo.IndexOf("</TaxLineName>") - TaxInfo.IndexOf("<TaxLineName>") - 13));
				}
			}		
			ctx.PushItem();
		}

		/// <summary>
		/// Writes a request entry only when the logfile input is set. Job type 1 is logged as an
		/// update and 0 as an add, each followed by the request text from GetTaxId. Any other job
		/// type logs only the operation name.
		/// </summary>
		internal protected void LogRequest(RSBContext ctx, EAccount eobj){
			string logfile = ctx.GetInput("logfile");

			if (!StringHelper.IsNullOrEmpty(logfile)){
				String verbosity = ctx.GetInput("verbosity");

				// verbosity defaults to '2' and is written as a column of the entry. It does not
				// filter what gets written.
				if (StringHelper.IsNullOrEmpty(verbosity))
					verbosity = "2";

				// Each entry starts on a new line with the current time, a tab, the verbosity and
				// another tab.
				string Line1 = "\r\n" + System.DateTime.Now + "\t" + verbosity + "\t";

				if (this.GetJobType() == 1)
					Line1 += "Update request:\r\n" + eobj.GetTaxId() + "\r\n";
				else if (this.GetJobType() == 0)
					Line1 += "Add request:\r\n" + eobj.GetTaxId() + "\r\n";
				else
					Line1 += this.GetName() + " request sent\r\n";

				StringHelper.LogToFile(ctx, Line1, logfile);
			}
		}

		/// <summary>
		/// Uses the same entry format as LogRequest, with the response text taken from GetCurrency.
		/// PushAccount calls it before setting any output.
		/// </summary>
		internal protected void LogResponse(RSBContext ctx, EAccount eobj){
			string logfile = ctx.GetInput("logfile");

			if (!StringHelper.IsNullOrEmpty(logfile)){
				String verbosity = ctx.GetInput("verbosity");

				if (StringHelper.IsNullOrEmpty(verbosity))
					verbosity = "2";

				string Line1 = "\r\n" + System.DateTime.Now + "\t" + verbosity + "\tResponse:\r\n" + eobj.GetCurrency() + "\r\n";
				StringHelper.LogToFile(ctx, Line1, logfile);
			}
		}
	}
}
