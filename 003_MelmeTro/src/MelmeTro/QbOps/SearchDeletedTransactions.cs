/*
 * Searches QuickBooks for deleted transactions of the type named by txntype, optionally bounded by
 * modified dates, and pushes each result as an XML item. All settings are applied to one search
 * object before the connection opens. Rows are then read in a first pass and, when paging is on,
 * in further passes until results run out or maxresults is reached. The connection is closed in
 * finally, and exceptions reach the caller unchanged.
 */
using System;

using MelmeTro;
using QbXml.Transactions;

using nsoftware.InQB;

namespace MelmeTro.QbOps
{
    public class SearchDeletedTransactions : SearchBase, RSBOperation
    {
		/// <summary>
		/// Parsed from maxresults at the start of Exec; 0 means no cap. As an instance field it
		/// stays set after Exec returns.
		/// </summary>
		internal int MaxResults;
		
        /// <summary>
        /// Returns the markup describing this operation's inputs and outputs.
        /// </summary>
        public string Info()
        {
            InfoBuilder SBReturn = new InfoBuilder();
            SBReturn.Append("<rsb:info                     desc='Searches deleted transactions in QuickBooks by transaction dates.'>");
            SBReturn.Append(QBBase.NS);
            SBReturn.Append(QBBase.QBBasic);
            SBReturn.Append("<input name=txntype         \t\tdesc='Type of transaction to return.' values='All, ARRefundCreditCard, Bill, BillPaymentCheck, BillPaymentCreditCard, BuildAssembly, Charge, Check, CreditCardCharge, CreditCardCredit, CreditMemo, Deposit, Estimate, InventoryAdjustment, Invoice, ItemReceipt, JournalEntry, LiabilityAdjustment, Paycheck, PayrollLiabilityCheck, PurchaseOrder, ReceivePayment, SalesOrder, SalesReceipt, SalesTaxPaymentCheck, TimeTracking, Transfer, VehicleMileage, VendorCredit, YTDAdjustment' default='All'/>");
            SBReturn.Append("<input name='endmodifieddate'        desc='Latest modified date to search for. Limits the search to records modified on or before this date.  When setting the value of a date property, the formats MM-DD-YY, MM-DD-YYYY, MM/DD/YY, and MM/DD/YYYY are also acceptable. Dates in these formats will be automatically parsed and stored in YYYY-MM-DD format.'/>");
            SBReturn.Append("<input name='startmodifieddate'      desc='Earliest modified date to search for. Limits the search to records modified on or after this date. When setting the value of a date property, the formats MM-DD-YY, MM-DD-YYYY, MM/DD/YY, and MM/DD/YYYY are also acceptable. Dates in these formats will be automatically parsed and stored in YYYY-MM-DD format.'/>");
            SBReturn.Append("<output name='xmlentry'              desc='A entry in the result collection encoded in XML from QuickBooks.'/>");
            SBReturn.Append("<output name='qb:*'                  desc='Output varies based upon the type of entity queried.'/>");
            SBReturn.Append("</rsb:info>");

            return SBReturn.ToString();
        }
        public void Exec(RSBContext ctx)
        {
            nsoftware.InQB.EObjSearch vS = new nsoftware.InQB.EObjSearch();                    
            try
            {
                vS.SetCaseSensitive(true); 
				
                string SMaxResults = ctx.GetInput("maxresults");
                // An empty maxresults means no cap; a value GetAsLong cannot parse becomes a
                // ProviderException.
                if(StringHelper.IsNullOrEmpty(SMaxResults)){
                    MaxResults = 0;
                } else {
                    //SMaxResults should be an integer. 
                    try{
                        MaxResults = (int)RSBUtils.GetAsLong(SMaxResults);
                    } catch (Exception e){
                        //SMaxResults was not an integer, throw exception
                        throw new ProviderException("A non-integral value was specified for MaxResults, which must be an integer.");
                    }
                }
                
                vS.SetMaxResults(MaxResults);
                vS.SetStartIndex(38);
				string stype = ctx.GetInput("txntype");
				// txntype is passed as given, without a check against the listed values.
				vS.ExecuteSearch("DeletionType="+stype);
				
				string SStartDate = NormalizeDateTime(ctx.GetInput("startmodifieddate"));
                string SEndDate = NormalizeDateTime(ctx.GetInput("endmodifieddate"));
                // Date bounds are applied only when they are non-empty after normalizing.
                if(!(StringHelper.IsNullOrEmpty(SStartDate)))
                    vS.ExecuteSearch("TransactionDateStart="+SStartDate);
                if(!(StringHelper.IsNullOrEmpty(SEndDate)))
                    vS.ExecuteSearch("TransactionDateEnd="+SEndDate);
				
                // One counter spans the first pass and every later page, so maxresults caps the
                // total rows pushed.
                int iRowsPushed = 0;
                int iPageSize = 0;
                string sPageSize = ctx.GetInput("pagesize");
                if(!(StringHelper.IsNullOrEmpty(sPageSize))){
                    //sPageSize should be an integer. 
                    try{
                        iPageSize = (int)RSBUtils.GetAsLong(sPageSize);
                    } catch (Exception e){
                        //sPageSize was not an integer, throw exception
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }

                double dQBXMLVer = ToDouble(vS.GetResultText());

                // Paging is dropped when the number read from vS.GetResultText() is below 5.
                if(dQBXMLVer < 5){
                    //Mark these values such that they will not have any contribution
                    iPageSize = 0; 
                }

                // With paging on and GetMatchAll true, each page is limited to pagesize unless
                // maxresults is positive and smaller: pagesize 40 with maxresults 100 sets 40,
                // while maxresults 15 leaves 15.
                if(iPageSize > 0 && vS.GetMatchAll()){ // only valid with qbxml v5.0 and higher
                    if(MaxResults <= 0 || MaxResults > iPageSize){
                        vS.SetMaxResults(iPageSize);
                    }
                }

                // The connection opens only after every search setting is in place.
                OpenQBConnection(ctx, vS);
				
                vS.StopSearch();
				
                for(int i = 0; i < vS.GetSearchItemCount(); i++){
                    if(MaxResults > 0 && iRowsPushed >= MaxResults){
                        break;
                    }
					
                    this.PushXMLItem(ctx, vS.GetResultName(i));
                    iRowsPushed++; 
                } //for

                // Later pages are read only while paging is on and results remain, each after
                // ResetSearch; the cap is checked before each page and each row, so maxresults 100
                // with pagesize 40 stops after pages of 40, 40 and then 20.
                while(iPageSize > 0 && vS.GetResultCount() > 0 ){
                    if(MaxResults > 0 && iRowsPushed >= MaxResults){
                        break;
                    }

                    vS.ResetSearch();

                    for(int i=0; i < vS.GetSearchItemCount(); i++ ){
                        if(MaxResults > 0 && iRowsPushed >= MaxResults){
                            break;
                        }
						
						this.PushXMLItem(ctx, vS.GetResultName(i));
						iRowsPushed++; 
                    } //for
                }
            }
            finally
            {
                CloseQBConnection(ctx, vS);
            }
        }
    }
}
