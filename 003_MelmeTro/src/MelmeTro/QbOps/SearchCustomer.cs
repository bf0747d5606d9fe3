/*
 * Runs a customer search against QuickBooks and writes each match to the context as an output
 * item, optionally split into pages over several calls. A first call either looks up one customer
 * by exact full name, or builds a general search, stores it in QBBase.connectionTable under the
 * connectionguid input and pushes the first page. Each pushed item carries a rows@next token
 * holding the count pushed so far. A later call passing the same guid and that token reloads the
 * stored search and continues the count from the token. The stored search stays open until the cap
 * is met or no results remain, and any failure closes the connection and is rethrown as a
 * ProviderException.
 */
using System;

using MelmeTro;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class SearchCustomer : CustomerBase, RSBOperation
    {
        /// <summary>
        /// Every exception in the body, including the ProviderExceptions raised here, is caught and
        /// rethrown from finally as a new ProviderException built from its message, after the
        /// connection is closed; the early returns pass through finally with nothing recorded, so
        /// nothing happens there.
        /// </summary>
        public void Exec(RSBContext ctx)
        {
            // Count of items pushed; on a continued call it is reloaded from the rows@next token,
            // so maxresults caps the total across all pages rather than each page.
            int iPushedSoFar = 0;
			
			// get next page of results state variable if first call is connectionguid based
            string SNextLoc = ctx.GetInput("rows@next");
            string SConnectionGuid = ctx.GetInput("connectionguid");

            // Set only by the catch block, so finally can tell a failed run from a normal finish
            // or an early return.
            Exception exceptionDuringSearch = null;
			
			// Search object for a new general search, replaced by the stored one on a continued
			// call; it is the object closed if anything fails.
			nsoftware.InQB.EObjSearch vS = new nsoftware.InQB.EObjSearch();
            try{
                int EMaxResults = 0;
                int iPageSize = 0;
                string SQBVer = ctx.GetInput("qbxmlversion");

                String SMaxResults = ctx.GetInput("maxresults");
                string sPageSize = ctx.GetInput("pagesize");
                // An empty pagesize leaves paging off at 0; a value GetAsLong cannot parse becomes
                // a ProviderException, which the outer catch then rewraps.
                if(!(StringHelper.IsNullOrEmpty(sPageSize))){
                    //sPageSize should be an integer. 
                    try{
                        iPageSize = (int)RSBUtils.GetAsLong(sPageSize);
                    } catch (Exception e){
                        //sPageSize was not an integer, throw exception
                        throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
                    }
                }

                // Paging is honored only when qbxmlversion parses to 5 or more; for example "4.1"
                // turns a pagesize of 50 into 0, so all results come back in one pass.
                double dQBXMLVer = ToDouble(SQBVer);

                if(dQBXMLVer < 5){
                    //Mark these values such that they will not have any contribution
                    iPageSize = 0; 
                }

                // maxresults is parsed into EMaxResults only when paging is on; otherwise
                // EMaxResults stays 0, the loops below apply no cap, and the raw SMaxResults given
                // to SearchEntities is what limits the search.
                if(iPageSize > 0){ // only valid with qbxml v5.0 and higher
                    if(!(StringHelper.IsNullOrEmpty(SMaxResults))){
                        EMaxResults = (int)RSBUtils.GetAsLong(SMaxResults);
                    }
                    // A page asks for at most pagesize rows unless maxresults is positive and
                    // smaller: pagesize 50 with maxresults 120 sets 50 here, while maxresults 30
                    // leaves the limit unset here.
                    if(EMaxResults <= 0 || EMaxResults > iPageSize){
                        vS.SetMaxResults(iPageSize);
                    }
                }

                // A call continues a stored search only when rows@next and connectionguid are both
                // given and the guid is still in the table; rows@next alone means the search was
                // already closed, and a stored guid without rows@next has no position to resume
                // from, so both are errors.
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
				
                // Read once so the first-page and continued-page loops skip jobs the same way.
                bool BIncludeJobs = RSBUtils.GetAsBool(ctx.GetInput("includeJobs"));
                if(BNewQbSearch){
                    String SMatchType = ctx.GetInput("namematchtype");
                    nsoftware.InQB.ECustomer oCust = new nsoftware.InQB.ECustomer();
                    oCust.SetQBXMLVersion(ctx.GetInput("qbxmlversion"));
                    // An EXACT match bypasses paging and the connection table: it fetches one
                    // customer by full name on its own object, and a not-found error just yields
                    // no output.
                    if(SMatchType.Equals("EXACT")) {
						string sName = ctx.GetInput("name");
						if(StringHelper.IsNullOrEmpty(sName)){
							throw new ProviderException("Please enter the customer's fullname to search for in QuickBooks."); 
						} else {
							try{
								OpenQBConnection(ctx, oCust);
								LogRequest(ctx, oCust);
								oCust.SetFullName(sName);
								
								PushCustomer(ctx, oCust);
							} catch (Exception e){
								// Only not-found is swallowed; any other failure is rethrown and
								// then wrapped again by the outer catch.
								if(!NotFound(e)){
									throw new ProviderException(e);
								}
							} finally {
								CloseQBConnection(ctx, oCust);
							}
							return; //either successful push or error thrown by now...nothing more to do on an exact search
						}
                    }

                    //standard search by QB Classic
                    QBBase.connectionTable.Put(SConnectionGuid, vS); 
                    // The search is stored under the guid before the connection opens, so a later
                    // page call can fetch this same object with its position.
                    OpenQBConnection(ctx, vS, SConnectionGuid);

                    vS.SetStartIndex(12);
                    // The startmodifieddate and endmodifieddate inputs override the deprecated
                    // startdate and enddate whenever they are non-empty.
                    string SStartDate = NormalizeDateTime(ctx.GetInput("startdate"));
                    string SEndDate = NormalizeDateTime(ctx.GetInput("enddate"));
                    if(!(StringHelper.IsNullOrEmpty(ctx.GetInput("startmodifieddate")))){
                        SStartDate = NormalizeDateTime(ctx.GetInput("startmodifieddate"));
                    }
                    if(!(StringHelper.IsNullOrEmpty(ctx.GetInput("endmodifieddate")))){
                        SEndDate = NormalizeDateTime(ctx.GetInput("endmodifieddate"));
                    }
					
					string minBalLimit = ctx.GetInput("minbalance");
					string maxBalLimit = ctx.GetInput("maxbalance");
					// Each balance bound is applied only when it is given.
					if(!(StringHelper.IsNullOrEmpty(maxBalLimit))){
						vS.SetFilterGroup(maxBalLimit);
					}
					if(!(StringHelper.IsNullOrEmpty(minBalLimit))){
						vS.SetFilterNote(minBalLimit);
					}

                    // maxresults goes in as the raw string, so it limits the search even when
                    // paging is off.
                    SearchEntities(ctx, vS, SStartDate, SEndDate, SMaxResults); 
                    LogSearch(ctx, vS);

                    // The page limit is set again after SearchEntities and LogSearch have run, so
                    // it is the limit in force when StopSearch is called.
                    if(iPageSize > 0){
                        if(EMaxResults <= 0 || EMaxResults > iPageSize){
                            vS.SetMaxResults(iPageSize);
                        }
                    }
                    vS.StopSearch();

                    // Each result becomes a fresh customer object loaded from its result text; the
                    // loop stops once a positive cap is reached.
                    for(int i = 0; i < vS.GetSearchItemCount(); i++){
                        if(EMaxResults > 0 && iPushedSoFar >= EMaxResults){
                            break;
                        }
                        oCust = new nsoftware.InQB.ECustomer();
                        oCust.SetQBXMLVersion(ctx.GetInput("qbxmlversion"));
						oCust.Config("EnforceMaxLength=False");
                        oCust.SetRsp(vS.GetResultName(i));
                        ctx.Clear(null);

                        //continue without pushing if includejobs is false and this customer is a job
                        if(!oCust.GetParent().Equals("") && !BIncludeJobs)
                            continue;

                        //standard output = entity needs some extra work. We need to be able to only return number of addrs & notes
                        // in the lineitem elements. This means using the QBFC into versions instead of EntityObject constructs
                        if(ctx.GetInput("outputitem").Equals("shipto") && StringHelper.EvaluateAsLong(oCust.Config("ShipToAddressCount")) > 0 ||
                            ctx.GetInput("outputitem").Equals("note") && StringHelper.EvaluateAsLong(oCust.Config("AdditionalNotesCount")) > 0 ||
                            ctx.GetInput("outputitem").Equals("entity")){
                            // Reached only when the customer fits outputitem (shipto needs a
                            // ship-to address, note an additional note, entity always fits), so
                            // only these count toward maxresults.
                            iPushedSoFar ++;
                            // The last item gets an empty token, when the cap is met or no results
                            // remain; otherwise the token is the running count, e.g. the third
                            // pushed customer of an unfinished search carries "3".
                            if(EMaxResults == iPushedSoFar || vS.GetResultCount() == 0)
                                PushCustomer(ctx, oCust, "");
                            else {
                                PushCustomer(ctx, oCust, iPushedSoFar+"");
                            }
                        } else {
                            // A customer that does not fit outputitem still emits an item carrying
                            // the current count as rows@next while results remain, so the caller
                            // keeps a resume point.
                            if(vS.GetResultCount() > 0) {
                                ctx.SetOutput("rows@next", iPushedSoFar+"");
                                ctx.PushItem();
                            }
                        }
                    } //for

                    // The stored search is closed under its guid when a nonzero cap is met exactly
                    // or nothing remains; otherwise it stays in the table for the next call.
                    if((EMaxResults == iPushedSoFar && EMaxResults != 0) || vS.GetResultCount() == 0)
                        CloseQBConnection(ctx, vS, SConnectionGuid);
                } else {
                    // Continued call: reuse the search stored by the first call under this guid.
                    vS = (nsoftware.InQB.EObjSearch) QBBase.connectionTable.Get(SConnectionGuid);
                    // Further rows are read only while paging is on and results remain; otherwise
                    // the else branch closes the search.
                    if(iPageSize > 0 && vS.GetResultCount() > 0){
                        if(EMaxResults > 0 && iPushedSoFar >= EMaxResults){
                            //In this case, we should just close the connection guid and end the search.
                            CloseQBConnection(ctx, vS, SConnectionGuid);
                            return;
                        }

                        String SNewToken = ctx.GetInput("rows@next");
                        // The count resumes from the token, e.g. "50" with maxresults 120 allows
                        // up to 70 more; a non-numeric token throws and ends in the outer catch.
                        iPushedSoFar = Int32.Parse(SNewToken);
						
						vS.ResetSearch(); 
                        // Same steps as the first-page loop, so tokens and the jobs and outputitem
                        // filters behave alike on every page.
                        for(int i = 0; i < vS.GetSearchItemCount(); i++){
                            if(EMaxResults > 0 && iPushedSoFar >= EMaxResults){
                                break;
                            }
                            nsoftware.InQB.ECustomer oCust = new nsoftware.InQB.ECustomer();
                            oCust.SetQBXMLVersion(ctx.GetInput("qbxmlversion"));
							oCust.Config("EnforceMaxLength=False");
                            oCust.SetRsp(vS.GetResultName(i));
                            ctx.Clear(null);
							
							//continue without pushing if includejobs is false and this customer is a job
                            if(!oCust.GetParent().Equals("") && !BIncludeJobs)
                                continue;
							
                            if(ctx.GetInput("outputitem").Equals("shipto") && StringHelper.EvaluateAsLong(oCust.Config("ShipToAddressCount")) > 0 ||
                                ctx.GetInput("outputitem").Equals("note") && StringHelper.EvaluateAsLong(oCust.Config("AdditionalNotesCount")) > 0 ||
                                ctx.GetInput("outputitem").Equals("entity")){
                                iPushedSoFar ++;
                                if(EMaxResults == iPushedSoFar || vS.GetResultCount() == 0)
                                    PushCustomer(ctx, oCust, "");
                                else {
                                    PushCustomer(ctx, oCust, iPushedSoFar+"");
                                }
                            } else {
                                if(vS.GetResultCount() > 0) {
                                    ctx.SetOutput("rows@next", iPushedSoFar+"");
                                    ctx.PushItem();
                                }
                            }

                        } //for

                        // Same close rule as the first page: a nonzero cap met exactly, or no
                        // results left.
                        if((EMaxResults == iPushedSoFar && EMaxResults != 0) || vS.GetResultCount() == 0)
                            CloseQBConnection(ctx, vS, SConnectionGuid);

                    } else {
                        // Nothing further to read, so the stored search is closed under its guid.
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
        /// Returns the description markup for this operation: the inputs it reads and, through
        /// CustomerBase.OutCustInfo, the customer fields it outputs.
        /// </summary>
        public string Info()
        {
            InfoBuilder SBReturn = new InfoBuilder();
            SBReturn.Append("<rsb:info                        desc='Searches Customers in QuickBooks by name.'>");
            SBReturn.Append(QBBase.NS);
            SBReturn.Append(QBBase.QBBasic);
            SBReturn.Append("<input name='name'               desc='Full or partial customer name.' />");
			SBReturn.Append("<input name='activestatus'       desc='Whether or not the customer is active in the company file.' values='ALL, ACTIVE, INACTIVE, NA' default='ACTIVE' />");
            SBReturn.Append("<input name='isactive'            desc='Alternative method of specifying the active status. Insert true, t, 1, false, f, or 0.'/>");
            SBReturn.Append("<input name='maxresults'         desc='The maximum number of results to return.' />");
            SBReturn.Append("<input name='namematchtype'      desc='Type of match to perform on name.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
            SBReturn.Append("<input name='includejobs'        desc='Whether or not to include jobs among the results.' values='TRUE, FALSE' Default='FALSE' />");
            SBReturn.Append("<input name='startdate'          desc='An alias for startmodifieddate. This input is deprecated and will be removed in the next version.'/>");
            SBReturn.Append("<input name='enddate'            desc='An alias for endmodifieddate. This input is deprecated and will be removed in the next version.'/>");
            SBReturn.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
            SBReturn.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
			SBReturn.Append("<input name='minbalance'         desc='A minimum balance which returned records should have. Limits the search to records with balances greater than or equal to MinBalance.'/>");
            SBReturn.Append("<input name='maxbalance'         desc='A maximum balance which returned records should have. Limits the search to records with balances less than or equal to MaxBalance.'/>");
            SBReturn.Append("<input name='pagesize'           desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            SBReturn.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be an entity.' default='entity' values='entity,shipto,note'/>");
            SBReturn.Append("<input name='rows@next'          desc='Token identifying the next set of results.'/>");
            SBReturn.Append("<input name='connectionguid'     desc='A unique guid used to identify an individual connection to QuickBooks.'/>");
            SBReturn.Append(CustomerBase.OutCustInfo); 
            SBReturn.Append("</rsb:info>");

            return SBReturn.ToString();
        }
	}
}
