/*
 * Shared helpers for QuickBooks search operations that read request inputs from an RSBContext and
 * turn them into filter settings on an EObjSearch, plus a helper that pushes one raw XML record as
 * an output item. Each Set* method reads its own inputs and writes only to the search passed in,
 * so callers decide which filters apply and in what order. SetPaidStatus and SetAccountType both
 * write SetFilterDepth, so on the same search the later call wins. ResolveQueryType's values for
 * Account and Bill equal the SetStartIndex arguments hard-coded in SearchAccount and SearchBill.
 */
using System;

using nsoftware.InQB;
using nsoftware.IPWorks;

using System.Data.RSSBus;
using QbXml.Transactions;

namespace MelmeTro.QbOps {
	public class SearchBase : QBBase {
    /// <summary>
    /// The raw XML is stored in the xmlentry output first, then parsed so ParseObjTree can add
    /// fields from the path '/' followed by xmlp.GetOutput(); PushItem comes last so the raw text
    /// and the parsed fields go out as one item.
    /// </summary>
    public void PushXMLItem(RSBContext ctx, String xml){
      ctx.SetOutput("xmlentry", xml);

      XmlClient xmlp = new XmlClient();

      xmlp.SetFlag(true);
      xmlp.Navigate(xml);
      xmlp.SetSource("/");

      this.ParseObjTree(ctx, xmlp, ("/" + xmlp.GetOutput()));
      ctx.PushItem();
    }

    public void SetRefMatch(RSBContext ctx, EObjSearch search) {
      String refNumberStr = ctx.GetInput("referencenumber");
      String refMatch = ctx.GetInput("matchtype");

      // Without a reference number, neither the reference filter nor the ExecuteSearch settings
      // are applied.
      if (StringHelper.IsNullOrEmpty(refNumberStr))
        return;

      search.SetFilterFormat(refNumberStr);
      search.ExecuteSearch("AuthFlags=15");
      search.ExecuteSearch("EnforceMaxLength=False");

      // Exactly one reference setter runs; matchtype is compared case-sensitively, and anything
      // else, including empty or lower-case 'startswith', falls to SetFilterMode.
      if (!StringHelper.IsNullOrEmpty(refMatch) && refMatch.Equals("ENDSWITH"))
        search.SetFilterValue(refNumberStr);
      else if (!StringHelper.IsNullOrEmpty(refMatch) && refMatch.Equals("RANGEEND"))
        search.SetFilterFlag(refNumberStr);
      else if (!StringHelper.IsNullOrEmpty(refMatch) && refMatch.Equals("STARTSWITH"))
        search.SetFilterSource(refNumberStr);
      else if (!StringHelper.IsNullOrEmpty(refMatch) && refMatch.Equals("RANGESTART"))
        search.SetFilterLabel(refNumberStr);
      else 
        search.SetFilterMode(refNumberStr);
    }

    /// <summary>
    /// The value is upper-cased, so 'paid' and 'PAID' both give 2; ALL gives 1, UNPAID 3, anything
    /// else 0. The input must be non-null because ToUpper is called on it directly.
    /// </summary>
    public void SetPaidStatus(RSBContext ctx, EObjSearch search){
      String paidstatus = ctx.GetInput("paidstatus");

      if (paidstatus.ToUpper().Equals("ALL")) {
        search.SetFilterDepth(1);
      }
      else if (paidstatus.ToUpper().Equals("PAID")) {
        search.SetFilterDepth(2);
      }
      else if (paidstatus.ToUpper().Equals("UNPAID")) {
        search.SetFilterDepth(3);
      }
      else {
        search.SetFilterDepth(0);
      }
    }

    public void SetAccountType(RSBContext ctx, EObjSearch search) {
      String accounttype = ctx.GetInput("accounttype");

      // NOTSET maps to 0 and the 16 account types to 1 through 16, with the bank type spelled
      // BANKACCOUNT here; an unrecognized value makes no call and leaves whatever depth the search
      // already had.
      if (accounttype.ToUpper().Equals("NOTSET")) {
        search.SetFilterDepth(0);
      }
      else if (accounttype.ToUpper().Equals("ACCOUNTSPAYABLE")) {
        search.SetFilterDepth(1);
      }
      else if (accounttype.ToUpper().Equals("ACCOUNTSRECEIVABLE")) {
        search.SetFilterDepth(2);
      }
      else if (accounttype.ToUpper().Equals("BANKACCOUNT")) {
        search.SetFilterDepth(3);
      }
      else if (accounttype.ToUpper().Equals("COSTOFGOODSSOLD")) {
        search.SetFilterDepth(4);
      }
      else if (accounttype.ToUpper().Equals("CREDITCARD")) {
        search.SetFilterDepth(5);
      }
      else if (accounttype.ToUpper().Equals("EQUITY")) {
        search.SetFilterDepth(6);
      }
      else if (accounttype.ToUpper().Equals("EXPENSE")) {
        search.SetFilterDepth(7);
      }
      else if (accounttype.ToUpper().Equals("FIXEDASSET")) {
        search.SetFilterDepth(8);
      }
      else if (accounttype.ToUpper().Equals("INCOME")) {
        search.SetFilterDepth(9);
      }
      else if (accounttype.ToUpper().Equals("LONGTERMLIABILITY")) {
        search.SetFilterDepth(10);
      }
      else if (accounttype.ToUpper().Equals("OTHERASSET")) {
        search.SetFilterDepth(11);
      }
      else if (accounttype.ToUpper().Equals("OTHERCURRENTASSET")) {
        search.SetFilterDepth(12);
      }
      else if (accounttype.ToUpper().Equals("OTHERCURRENTLIABILITY")) {
        search.SetFilterDepth(13);
      }
      else if (accounttype.ToUpper().Equals("OTHEREXPENSE")) {
        search.SetFilterDepth(14);
      }
      else if (accounttype.ToUpper().Equals("OTHERINCOME")) {
        search.SetFilterDepth(15);
      }
      else if (accounttype.ToUpper().Equals("NONPOSTING")) {
        search.SetFilterDepth(16);
      }
    }

    public void SetEntityMatch(RSBContext ctx, EObjSearch search) {
      String nameStr = ctx.GetInput("name");
      String nameMatch = ctx.GetInput("namematch");

      // Same pattern as SetRefMatch but reads name and namematch (not namematchtype, which
      // SearchAccount reads): no name means no filter, and an empty or unrecognized namematch
      // falls back to SetFilterCategory.
      if (StringHelper.IsNullOrEmpty(nameStr))
        return;

      if (!StringHelper.IsNullOrEmpty(nameMatch) && nameMatch.Equals("ENDSWITH"))
        search.SetFilterTag(nameStr);
      else if (!StringHelper.IsNullOrEmpty(nameMatch) && nameMatch.Equals("RANGEEND"))
        search.SetFilterKey(nameStr);
      else if (!StringHelper.IsNullOrEmpty(nameMatch) && nameMatch.Equals("STARTSWITH"))
        search.SetFilterOrder(nameStr);
      else if (!StringHelper.IsNullOrEmpty(nameMatch) && nameMatch.Equals("RANGESTART"))
        search.SetFilterScope(nameStr);
      else 
        search.SetFilterCategory(nameStr);
    }

    /// <summary>
    /// Matches the exact name case-sensitively: 'Bill' gives 3 but 'bill' gives -1. Numbers run 1
    /// to 43 with no name for 9, then 100 and 101 for OtherTransaction and OtherList; -1 is
    /// returned for any name not listed.
    /// </summary>
    public Int32 ResolveQueryType(String type){
      switch (type) {
        case "Vendor":
          return 1;
        case "Employee":
          return 2;
        case "Bill":
          return 3;
        case "Invoice":
          return 4;
        case "CreditMemo":
          return 5;
        case "VendorCredit":
          return 6; 
        case "SalesReceipt":
          return 7;
        case "PurchaseOrder":
          return 8;
        case "CCCredit":
          return 10;
        case "CCCharge":
          return 11;
        case "Customer":
          return 12;
        case "Estimate":
          return 13;
        case "SalesOrder":
          return 14;
        case "TimeTracking":
          return 15;
        case "ReceivePayment":
          return 16;
        case "JournalEntry":
          return 17;
        case "Item":
          return 18;
        case "Account":
          return 19;
        case "Deposit":
          return 20;
        case "InventoryAdjustment":
          return 21;
        case "PriceLevel":
          return 22;
        case "Class":
          return 23;
        case "CustomerType":
          return 24;
        case "JobType":
          return 25;
        case "PaymentMethod":
          return 26;
        case "PayrollItemWage":
          return 27;
        case "SalesTaxCode":
          return 28;
        case "ShipMethod":
          return 29;
        case "SalesRep":
          return 30;
        case "VendorType":
          return 31;
        case "BillToPay":
          return 32;
        case "ItemAssembliesCanBuild":
          return 33;
        case "ListDeleted":
          return 34;
        case "Preferences":
          return 35;
        case "ReceivePaymentToDeposit":
          return 36;
        case "SalesTaxPaymentCheck":
          return 37;
        case "TxnDeleted":
          return 38;
        case "ItemReceipt":
          return 39;
        case "BillPaymentCheck":
          return 40;
        case "BillPaymentCharge":
          return 41;
        case "StatementCharge":
          return 42;
        case "VehicleMileage":
          return 43;
        case "OtherTransaction":
          return 100;
        case "OtherList":
          return 101;
        default:
          return -1;
      }
    }
  }
}
