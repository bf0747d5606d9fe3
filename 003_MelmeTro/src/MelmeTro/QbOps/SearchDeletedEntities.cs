/*
 * Searches QuickBooks for deleted list entries of one type, or of every item type when querytype
 * is item, and pushes each result as an XML item. Exec parses maxresults into the MaxResults
 * field, sets date bounds and the optional page size on one search object, opens the connection,
 * and hands that object to doSearchAndPushXml once per deletion type. The connection is closed in
 * finally whether or not the search fails.
 */
using System;

using MelmeTro;
using QbXml.Transactions;

using nsoftware.InQB;

namespace MelmeTro.QbOps
{
    public class SearchDeletedEntities : SearchBase, RSBOperation
    {
		//extra var to be set in method call and not stateless
		internal int MaxResults;
		
        /// <summary>
        /// Returns the markup describing this operation's inputs and outputs.
        /// </summary>
        public string Info()
        {
            InfoBuilder SBReturn = new InfoBuilder();
            SBReturn.Append("<rsb:info                   desc='Searches deleted entities in QuickBooks.'>");
            SBReturn.Append(QBBase.NS);
            SBReturn.Append(QBBase.QBBasic);
            SBReturn.Append("<input name='querytype'              desc='The type of search to perform.' value='Vendor,Employee,Bill,Invoice,CreditMemo,DateDrivenTerms,VendorCredit,SalesReceipt,PurchaseOrder,CCCredit,CCCharge,Customer,Currency,CustomerMsg,Estimate,SalesOrder,TimeTracking,ReceivePayment,JournalEntry,Item,Account,Deposit,InventoryAdjustment,PriceLevel,Class,CustomerType,JobType,PaymentMethod,PayrollItemWage,SalesTaxCode,ShipMethod,SalesRep,StandardTerms,VendorType,BillToPay,ItemAssembliesCanBuild,ListDeleted,Preferences,ReceivePaymentToDeposit,SalesTaxPaymentCheck,TxnDeleted,ItemReceipt,BillPaymentCheck,BillPaymentCharge,StatementCharge,VehicleMileage,OtherTransaction,OtherList' />");
            SBReturn.Append("<input name='maxresults'             desc='Maximum number of results to be returned from this search.'/>");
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

                // The overall limit is set first and may be replaced by the page size below.
                vS.SetMaxResults(MaxResults);
                vS.SetStartIndex(34);

                string SStartDate = NormalizeDateTime(ctx.GetInput("startmodifieddate"));
                string SEndDate = NormalizeDateTime(ctx.GetInput("endmodifieddate"));
                // Each date bound is applied only when it is non-empty after normalizing.
                if(!(StringHelper.IsNullOrEmpty(SStartDate)))
                    vS.ExecuteSearch("TransactionDateStart="+SStartDate);
                if(!(StringHelper.IsNullOrEmpty(SEndDate)))
                    vS.ExecuteSearch("TransactionDateEnd="+SEndDate);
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
                // maxresults is positive and smaller, e.g. pagesize 25 with maxresults 0 gives 25.
                if(iPageSize > 0 && vS.GetMatchAll()){ // only valid with qbxml v5.0 and higher
                    if(MaxResults <= 0 || MaxResults > iPageSize){
                        vS.SetMaxResults(iPageSize);
                    }
                }

                OpenQBConnection(ctx, vS);

                string stype = ctx.GetInput("querytype");
				// The querytype check ignores case. Item deletions are searched type by type and
				// the counter restarts for each, so maxresults caps each type: maxresults 10 can
				// return up to 120 rows over the 12 item types.
				if( stype.ToLower().Equals("item") ){
					for(int s = 0; s < knowntypes.Length; s++){
						doSearchAndPushXml(ctx, vS, knowntypes[s], iPageSize);
					}
				} else {
					doSearchAndPushXml(ctx, vS, stype, iPageSize);
				}
            }
            finally
            {
                // Nothing is caught here, so exceptions reach the caller unchanged once the
                // connection is closed.
                CloseQBConnection(ctx, vS);
            }
        }
		
		/// <summary>
		/// Runs the search for one deletion type on the shared, already opened search object and
		/// pushes each result as XML, stopping at MaxResults rows for this type.
		/// </summary>
		private void doSearchAndPushXml(RSBContext ctx, EObjSearch vS, string stype, int iPageSize){
			//Reset counter on each search
			int iRowsPushed = 0;
            
			vS.ExecuteSearch("DeletionType="+stype);
			vS.StopSearch(); 
			for(int i=0; i < vS.GetSearchItemCount() ; i++ ){
				if(MaxResults > 0 && iRowsPushed >= MaxResults){
					break;
				}

				this.PushXMLItem(ctx, vS.GetResultName(i));
				iRowsPushed++; 
			} //for

			// With paging on, further passes run while results remain, each after ResetSearch,
			// with the cap checked before each pass and each row.
			while(iPageSize > 0 && vS.GetResultCount() > 0 ){
				if(MaxResults > 0 && iRowsPushed >= MaxResults){
					break;
				}

				vS.ResetSearch();
				for(int i=0; i < vS.GetSearchItemCount() ; i++ ){
					if(MaxResults > 0 && iRowsPushed >= MaxResults){
						break;
					}

					this.PushXMLItem(ctx, vS.GetResultName(i));
					iRowsPushed++; 
				} //for
			}
		}
		
		/// <summary>
		/// The item deletion types searched one after another when querytype is item.
		/// </summary>
		string[] knowntypes = { "ItemDiscount", "ItemFixedAsset", "ItemGroup", "ItemInventory", "ItemInventoryAssembly", "ItemNonInventory", "ItemOtherCharge", "ItemPayment", "ItemSalesTax", "ItemSalesTaxGroup", "ItemService", "ItemSubtotal" };
    }
}
