/*
 * Defines a closed set of report-type values, each an XmlSection with tag GeneralDetailReportType
 * and the type name as content, so writing one emits that name inside that tag. The private
 * constructor means only the static instances exist, so values can be compared by reference. Parse
 * maps text to an instance ignoring case, and GetAllTypeNames returns an upper-cased,
 * comma-separated list of every name.
 */
using System;

namespace QbXml.Transactions
{
    internal sealed class GeneralDetailReportType : XmlSection
    {
        /// <summary>
        /// The field name and the written value differ here: Detail1099 writes and parses as
        /// 1099Detail, giving
        /// &lt;GeneralDetailReportType&gt;1099Detail&lt;/GeneralDetailReportType&gt;.
        /// </summary>
        public static readonly GeneralDetailReportType Detail1099 = new GeneralDetailReportType("1099Detail");
        public static readonly GeneralDetailReportType AuditTrail = new GeneralDetailReportType("AuditTrail");
        public static readonly GeneralDetailReportType BalanceSheetDetail = new GeneralDetailReportType("BalanceSheetDetail");
        public static readonly GeneralDetailReportType CheckDetail = new GeneralDetailReportType("CheckDetail");
        public static readonly GeneralDetailReportType CustomerBalanceDetail = new GeneralDetailReportType("CustomerBalanceDetail");
        public static readonly GeneralDetailReportType DepositDetail = new GeneralDetailReportType("DepositDetail");
        public static readonly GeneralDetailReportType EstimatesByJob = new GeneralDetailReportType("EstimatesByJob");
        public static readonly GeneralDetailReportType ExpenseByVendorDetail = new GeneralDetailReportType("ExpenseByVendorDetail");
        public static readonly GeneralDetailReportType GeneralLedger = new GeneralDetailReportType("GeneralLedger");
        public static readonly GeneralDetailReportType IncomeByCustomerDetail = new GeneralDetailReportType("IncomeByCustomerDetail");
        public static readonly GeneralDetailReportType IncomeTaxDetail = new GeneralDetailReportType("IncomeTaxDetail");
        public static readonly GeneralDetailReportType InventoryValuationDetail = new GeneralDetailReportType("InventoryValuationDetail");
        public static readonly GeneralDetailReportType JobProgressInvoicesVsEstimates = new GeneralDetailReportType("JobProgressInvoicesVsEstimates");
        public static readonly GeneralDetailReportType Journal = new GeneralDetailReportType("Journal");
        public static readonly GeneralDetailReportType MissingChecks = new GeneralDetailReportType("MissingChecks");
        public static readonly GeneralDetailReportType OpenInvoices = new GeneralDetailReportType("OpenInvoices");
        public static readonly GeneralDetailReportType OpenPOs = new GeneralDetailReportType("OpenPOs");
        public static readonly GeneralDetailReportType OpenPOsByJob = new GeneralDetailReportType("OpenPOsByJob");
        public static readonly GeneralDetailReportType OpenSalesOrderByCustomer = new GeneralDetailReportType("OpenSalesOrderByCustomer");
        public static readonly GeneralDetailReportType OpenSalesOrderByItem = new GeneralDetailReportType("OpenSalesOrderByItem");
        public static readonly GeneralDetailReportType PendingSales = new GeneralDetailReportType("PendingSales");
        public static readonly GeneralDetailReportType ProfitAndLossDetail = new GeneralDetailReportType("ProfitAndLossDetail");
        public static readonly GeneralDetailReportType PurchaseByItemDetail = new GeneralDetailReportType("PurchaseByItemDetail");
        public static readonly GeneralDetailReportType PurchaseByVendorDetail = new GeneralDetailReportType("PurchaseByVendorDetail");
        public static readonly GeneralDetailReportType SalesByCustomerDetail = new GeneralDetailReportType("SalesByCustomerDetail");
        public static readonly GeneralDetailReportType SalesByItemDetail = new GeneralDetailReportType("SalesByItemDetail");
        public static readonly GeneralDetailReportType SalesByRepDetail = new GeneralDetailReportType("SalesByRepDetail");
        public static readonly GeneralDetailReportType TxnDetailByAccount = new GeneralDetailReportType("TxnDetailByAccount");
        public static readonly GeneralDetailReportType TxnListByCustomer = new GeneralDetailReportType("TxnListByCustomer");
        public static readonly GeneralDetailReportType TxnListByDate = new GeneralDetailReportType("TxnListByDate");
        public static readonly GeneralDetailReportType TxnListByVendor = new GeneralDetailReportType("TxnListByVendor");
        public static readonly GeneralDetailReportType UnpaidBillsDetail = new GeneralDetailReportType("UnpaidBillsDetail");
        public static readonly GeneralDetailReportType UnbilledCostsByJob = new GeneralDetailReportType("UnbilledCostsByJob");
        public static readonly GeneralDetailReportType VendorBalanceDetail = new GeneralDetailReportType("VendorBalanceDetail");

        /// <summary>
        /// Copy of the content given to XmlSection, whose own field is private; GetTypeName reads
        /// it for Parse and validValues.
        /// </summary>
        private string typeName = "";

        /// <summary>
        /// Passes name as the section content, so Write emits it unchanged; being private, the
        /// constructor limits the type to the fields above.
        /// </summary>
        private GeneralDetailReportType(string name) : base("GeneralDetailReportType", name)
        {
           typeName = name;
		}

        public string GetTypeName()
        {
           string text1 = typeName;
           return text1;
		}

		/// <summary>
		/// Lowercases both sides before comparing, so generalledger or GENERALLEDGER both return
		/// GeneralLedger, but surrounding spaces are not trimmed, so " Journal" is rejected. A null
		/// or unmatched value throws ProviderException instead of returning null.
		/// </summary>
		public static GeneralDetailReportType Parse(string value)
		{
		  if (value == null)
		  {
		    throw new ProviderException("QBENGeneralDetailReportTypeType parsing error. The value cannot be null.");
		  }
		  string text = value.ToLower();
		  // Only instances in this array can be parsed; it holds all 34 fields above, and a new
		  // field left out would still write but never parse. The array is rebuilt on each call.
		  GeneralDetailReportType[] all = {
		    Detail1099, AuditTrail, BalanceSheetDetail, CheckDetail, CustomerBalanceDetail, DepositDetail,
		    EstimatesByJob, ExpenseByVendorDetail, GeneralLedger, IncomeByCustomerDetail, IncomeTaxDetail,
		    InventoryValuationDetail, JobProgressInvoicesVsEstimates, Journal, MissingChecks, OpenInvoices,
		    OpenPOs, OpenPOsByJob, OpenSalesOrderByCustomer, OpenSalesOrderByItem, PendingSales,
		    ProfitAndLossDetail, PurchaseByItemDetail, PurchaseByVendorDetail, SalesByCustomerDetail,
		    SalesByItemDetail, SalesByRepDetail, TxnDetailByAccount, TxnListByCustomer, TxnListByDate,
		    TxnListByVendor, UnpaidBillsDetail, UnbilledCostsByJob, VendorBalanceDetail };
		  // First match is returned; the names are distinct, so at most one matches.
		  foreach (GeneralDetailReportType item in all)
		  {
		    if ( item.GetTypeName().ToLower().Equals(text) )
		    {
		      return item;
		    }
		  }
		  throw new ProviderException("QBENGeneralDetailReportTypeType parsing error. The value [" + value + "] is not recognized as a valid value.");
		}

	/// <summary>
	/// Provides a list of valid values for the QBENGeneralDetailReportTypeType as a string.
	/// </summary>
	public static string GetAllTypeNames()
	{
      // Returns the list built once at type initialisation, starting 1099DETAIL, AUDITTRAIL; Parse
      // accepts these upper-case forms because it ignores case.
      string text = validValues;
	  return text;
	}
      /// <summary>
      /// Static initializers run in textual order, so this field, placed after every instance, sees
      /// them all constructed; moved above them, GetTypeName would be called on null during type
      /// initialisation. It lists the same 34 names in field order.
      /// </summary>
      private static readonly string validValues = Detail1099.GetTypeName().ToUpper() + ", " + AuditTrail.GetTypeName().ToUpper() + ", " + BalanceSheetDetail.GetTypeName().ToUpper() + ", " + CheckDetail.GetTypeName().ToUpper() + ", " + CustomerBalanceDetail.GetTypeName().ToUpper() + ", " + DepositDetail.GetTypeName().ToUpper() + ", " + EstimatesByJob.GetTypeName().ToUpper() + ", " + ExpenseByVendorDetail.GetTypeName().ToUpper() + ", " + GeneralLedger.GetTypeName().ToUpper() + ", " + IncomeByCustomerDetail.GetTypeName().ToUpper() + ", " + IncomeTaxDetail.GetTypeName().ToUpper() + ", " + InventoryValuationDetail.GetTypeName().ToUpper() + ", " + JobProgressInvoicesVsEstimates.GetTypeName().ToUpper() + ", " + Journal.GetTypeName().ToUpper() + ", " + MissingChecks.GetTypeName().ToUpper() + ", " + OpenInvoices.GetTypeName().ToUpper() + ", " + OpenPOs.GetTypeName().ToUpper() + ", " + OpenPOsByJob.GetTypeName().ToUpper() + ", " + OpenSalesOrderByCustomer.GetTypeName().ToUpper() + ", " + OpenSalesOrderByItem.GetTypeName().ToUpper() + ", " + PendingSales.GetTypeName().ToUpper() + ", " + ProfitAndLossDetail.GetTypeName().ToUpper() + ", " + PurchaseByItemDetail.GetTypeName().ToUpper() + ", " + PurchaseByVendorDetail.GetTypeName().ToUpper() + ", " + SalesByCustomerDetail.GetTypeName().ToUpper() + ", " + SalesByItemDetail.GetTypeName().ToUpper() + ", " + SalesByRepDetail.GetTypeName().ToUpper() + ", " + TxnDetailByAccount.GetTypeName().ToUpper() + ", " + TxnListByCustomer.GetTypeName().ToUpper() + ", " + TxnListByDate.GetTypeName().ToUpper() + ", " + TxnListByVendor.GetTypeName().ToUpper() + ", " + UnpaidBillsDetail.GetTypeName().ToUpper() + ", " + UnbilledCostsByJob.GetTypeName().ToUpper() + ", " + VendorBalanceDetail.GetTypeName().ToUpper();

  }
}
