/*
 * Runs a deposit search against QuickBooks and pushes each deposit to the context, optionally
 * split into pages over several calls. A first call builds the search from reference number,
 * entity, deposit account and date filters, stores it in QBBase.connectionTable under the
 * connectionguid input and pushes the first page. Each pushed deposit carries a rows@next token
 * holding the count so far, and a later call with the same guid and token reloads the stored
 * search and continues from that count. The stored search is closed when the cap is met or no
 * results remain, and any failure closes the connection and is rethrown as a ProviderException.
 */
using System;

using MelmeTro;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class SearchDeposit : DepositBase, RSBOperation
    {
        /// <summary>
        /// Every exception in the body, including ProviderExceptions raised here, is caught and
        /// rethrown from finally as a new ProviderException carrying only its message, after the
        /// connection is closed.
        /// </summary>
        public void Exec(RSBContext ctx)
        {
            // Running count of pushed deposits; on a continued call it is reloaded from the
            // rows@next token, so maxresults caps the total across pages.
            int iPushedSoFar = 0;
			
			// get next page of results state variable if first call is connectionguid based
            string SNextLoc = ctx.GetInput("rows@next");
            string SConnectionGuid = ctx.GetInput("connectionguid");

            // Set only by the catch block, so finally can tell a failure from a normal finish.
            Exception exceptionDuringSearch = null;
			
			nsoftware.InQB.EObjSearch vS = new nsoftware.InQB.EObjSearch();
            try{
                int EMaxResults = 0;
                int iPageSize = 0;
                string SQBVer = ctx.GetInput("qbxmlversion");

                String SMaxResults = ctx.GetInput("maxresults");
                string sPageSize = ctx.GetInput("pagesize");
                // An empty pagesize leaves paging off at 0; a value GetAsLong cannot parse becomes
                // a ProviderException, rewrapped by the outer catch.
                if(!(StringHelper.IsNullOrEmpty(sPageSize))){
                    //sPageSize should be an integer. 
                    try{
                        iPageSize = (int)RSBUtils.GetAsLong(sPageSize);
                    } catch (Exception e){
                        //sPageSize was not an integer, throw exception
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }

                // Paging is honored only when qbxmlversion parses to 5 or more; "4.0" with
                // pagesize 50 reads everything in one pass.
                double dQBXMLVer = ToDouble(SQBVer);

                if(dQBXMLVer < 5){
                    //Mark these values such that they will not have any contribution
                    iPageSize = 0; 
                }

                // maxresults is parsed into EMaxResults only when paging is on; otherwise it stays
                // 0 and only the raw SMaxResults given to SearchTx limits the search.
                if(iPageSize > 0){ // only valid with qbxml v5.0 and higher
                    if(!(StringHelper.IsNullOrEmpty(SMaxResults))){
                        EMaxResults = (int)RSBUtils.GetAsLong(SMaxResults);
                    }
                    if(EMaxResults <= 0 || EMaxResults > iPageSize){
                        vS.SetMaxResults(iPageSize);
                    }
                }
				
				
                // A call continues a stored search only when rows@next and connectionguid are both
                // given and the guid is still stored; rows@next alone points to a closed search
                // and a stored guid without rows@next has no resume point, so both are errors.
                bool BNewQbSearch = true;
                if(!(StringHelper.IsNullOrEmpty(SNextLoc)) &&
                    !(StringHelper.IsNullOrEmpty(SConnectionGuid)) &&
                    QBBase.connectionTable.ContainsKey(SConnectionGuid)){
                    BNewQbSearch = false;
                } else {
                    if(!(StringHelper.IsNullOrEmpty(SNextLoc)))
                        throw new RSBException("500", "Unable to retrieve next page of results from a closed connection.");
                    if(!(StringHelper.IsNullOrEmpty(SConnectionGuid)) &&
                       QBBase.connectionTable.ContainsKey(SConnectionGuid))
                        throw new RSBException("500", "Attempted to retrieve next page of results without a starting point.");
                }

                if(BNewQbSearch){
                    //standard search by QB Classic
                    QBBase.connectionTable.Put(SConnectionGuid, vS); 
                    // Stored before the connection opens so a later page call with this guid finds
                    // the same object.
                    OpenQBConnection(ctx, vS, SConnectionGuid);

                    vS.SetStartIndex(20);//deposit

                    string SRefNumber = ctx.GetInput("referencenumber");
                    string SCustomerName = ctx.GetInput("entity");
                    string SCustomerId = ctx.GetInput("entityid");
                    string SAccRecName = ctx.GetInput("deposittoaccount");
                    string SAccRecId = ctx.GetInput("deposittoaccountid");

                    // The starttxndate and endtxndate inputs override the deprecated startdate and
                    // enddate when non-empty; these are plain dates, while the modified bounds
                    // below keep the time.
                    string SStartDate = NormalizeDate(ctx.GetInput("startdate"));
                    string SEndDate = NormalizeDate(ctx.GetInput("enddate"));
                    //if these new inputs are set, use them instead.
                    if(!(StringHelper.IsNullOrEmpty(ctx.GetInput("starttxndate")))){
                        SStartDate = NormalizeDate(ctx.GetInput("starttxndate"));
                    }
                    if(!(StringHelper.IsNullOrEmpty(ctx.GetInput("endtxndate")))){
                        SEndDate = NormalizeDate(ctx.GetInput("endtxndate"));
                    }

                    string SBStartDate = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
                    string SBEndDate = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));

                    // All filters and the raw maxresults string go to SearchTx, which sets up the
                    // search on vS.
                    SearchTx(ctx, vS, SRefNumber, SCustomerName, SCustomerId, SAccRecName, SAccRecId, SStartDate, SEndDate, SBStartDate, SBEndDate, SMaxResults); 

                    vS.SetWholeWord(false);
                    LogSearch(ctx, vS);

                    // The page limit is set again after SearchTx and LogSearch, so it is the one
                    // in force when StopSearch is called.
                    if(iPageSize > 0){
                        if(EMaxResults <= 0 || EMaxResults > iPageSize){
                            vS.SetMaxResults(iPageSize);
                        }
                    }
                    vS.StopSearch();

                    // Unlike the customer search, each result here counts toward the total, with
                    // no outputitem filter in this loop.
                    for(int i = 0; i < vS.GetSearchItemCount(); i++){
                        if(EMaxResults > 0 && iPushedSoFar >= EMaxResults){
                            break;
                        }

                        // A fresh deposit object is loaded from each result's text.
                        nsoftware.InQB.EDeposit oDeposit = new nsoftware.InQB.EDeposit();
                        oDeposit.TransformDeposit("EnforceMaxLength=False");
                        oDeposit.SetTransitCode(vS.GetResultName(i));
                        ctx.Clear(null);

                        iPushedSoFar ++;
                        // The last deposit gets an empty token, when the cap is met or no results
                        // remain; otherwise the token is the running count, e.g. "7" on the
                        // seventh of an unfinished search.
                        if(EMaxResults == iPushedSoFar || vS.GetResultCount() == 0)
                            PushDeposit(ctx, oDeposit, "");
                        else {
                            PushDeposit(ctx, oDeposit, iPushedSoFar+"");
                        }
                    } //for

                    // Closes when the count equals EMaxResults or nothing remains; with maxresults
                    // unset, EMaxResults is 0, so a search that pushed nothing also closes here.
                    if(EMaxResults == iPushedSoFar || vS.GetResultCount() == 0)
                        CloseQBConnection(ctx, vS, SConnectionGuid);
                } else {
                    // Continued call: reuse the search stored by the first call under this guid.
                    vS = (nsoftware.InQB.EObjSearch) QBBase.connectionTable.Get(SConnectionGuid);
                    // Paging off or no results left ends the search by closing the stored
                    // connection.
                    if(iPageSize <= 0 || vS.GetResultCount() <= 0 ||
					    (vS.GetResultCount() > 0 &&
                            (EMaxResults > 0 && iPushedSoFar >= EMaxResults))){
					
                        //for other cases, we should just close the connection guid and end the search.
                        CloseQBConnection(ctx, vS, SConnectionGuid);
                    } else {
                        String SNewToken = ctx.GetInput("rows@next");
                        // The count resumes from the token, e.g. "50" with maxresults 120 allows
                        // up to 70 more; a non-numeric token throws and ends in the outer catch.
                        iPushedSoFar = Int32.Parse(SNewToken);
						
						vS.ResetSearch(); 
						
                        // Same steps as the first-page loop, so tokens are built the same way on
                        // every page.
                        for(int i = 0; i < vS.GetSearchItemCount(); i++){
							
                            if(EMaxResults > 0 && iPushedSoFar >= EMaxResults){
                                break;
                            }

                            nsoftware.InQB.EDeposit oDeposit = new nsoftware.InQB.EDeposit();
                            oDeposit.TransformDeposit("EnforceMaxLength=False");
                            oDeposit.SetTransitCode(vS.GetResultName(i));
                            ctx.Clear(null);

                            iPushedSoFar ++;
                            if(EMaxResults == iPushedSoFar || vS.GetResultCount() == 0)
                                PushDeposit(ctx, oDeposit, "");
                            else {
                                PushDeposit(ctx, oDeposit, iPushedSoFar+"");
                            }
                        } //for

                        // Same close rule as the first page.
                        if(EMaxResults == iPushedSoFar || vS.GetResultCount() == 0)
                            CloseQBConnection(ctx, vS, SConnectionGuid);
                    }
                }
            } 
            catch (Exception e)
            {
                exceptionDuringSearch = e;
            }
            finally
            {
                // Closes through the overload without a guid and rethrows only the message, so the
                // original exception type and stack are not kept.
                if (exceptionDuringSearch != null){
                    CloseQBConnection(ctx, vS);
                    throw new ProviderException(StringHelper.GetMessage(exceptionDuringSearch));
                }
            }
        }

        /// <summary>
        /// Returns the description markup for this operation: its inputs and, through DepositBase,
        /// the deposit and line item fields it outputs.
        /// </summary>
        public string Info()
        {
            InfoBuilder SBReturn = new InfoBuilder();
            SBReturn.Append("<rsb:info                        desc='Searches Deposits in QuickBooks by ref number, transaction dates, and/or customer name. Not supported when using QuickBooks Online Edition.'>");
            SBReturn.Append(QBBase.NS);
            SBReturn.Append(QBBase.QBBasic);
            SBReturn.Append("<input name='referencenumbermatchtype' desc='Type of match to perform on reference number.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            SBReturn.Append("<input name='referencenumber'    desc='The Deposits reference number.' />");
            SBReturn.Append("<input name='entity'             desc='An entity associated with the deposit.'/>");
            SBReturn.Append("<input name='entityid'           desc='An entity associated with the deposit.'/>");
            SBReturn.Append("<input name='deposittoaccount'            desc='Account to deposit funds to.' /> ");
            SBReturn.Append("<input name='deposittoaccountid'          desc='Account to deposit funds to.' /> ");
            SBReturn.Append("<input name='startdate'          desc='An alias for starttxndate. This input is deprecated and will be removed in the next version.'/>");
            SBReturn.Append("<input name='enddate'            desc='An alias for endtxndate. This input is deprecated and will be removed in the next version.'/>");
            SBReturn.Append("<input name='starttxndate'       desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
            SBReturn.Append("<input name='endtxndate'         desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
            SBReturn.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
            SBReturn.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
            SBReturn.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
            SBReturn.Append("<input name='includelineitems'   desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
            SBReturn.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            SBReturn.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");
			//Next one added for pagination
            SBReturn.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            SBReturn.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
            SBReturn.Append(DepositBase.OutDepositInfo);
            SBReturn.Append(DepositBase.OutItemLineInfo);
            SBReturn.Append("</rsb:info>");

            return SBReturn.ToString();
        }
	}
}
