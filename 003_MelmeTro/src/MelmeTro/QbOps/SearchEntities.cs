/*
 * Runs a general QuickBooks entity search and pushes each match as raw XML. Exec copies the
 * context inputs onto one EObjSearch in a fixed order, so later steps can override earlier ones:
 * isactive overrides activestatus, and special query types override both. It then sets the request
 * size from maxresults and pagesize. Next it opens the connection, runs StopSearch and pushes the
 * first batch; while a page size is in effect, it keeps calling ResetSearch for further batches as
 * long as results remain. The maxResults field carries the overall cap from input parsing into
 * every push loop, and a finally block closes the connection.
 */
using System;
using nsoftware.InQB;

using MelmeTro;
using QbXml.Transactions;

namespace MelmeTro.QbOps {
	public class SearchEntities : MelmeTro.QbOps.SearchBase, MelmeTro.MIRORELOperation{

		/// <summary>
		/// Codes passed to SetFilterLimit for active-status filtering. 0 is passed instead when
		/// activestatus is empty, and for the template and preferences special queries.
		/// </summary>
		public const int ActiveOnly = 1;
		public const int InactiveOnly = 2;
		public const int All = 3;

		/// <summary>
		/// Set by each Exec call from maxresults, with 0 meaning no cap. The page-size check and
		/// both push loops read it.
		/// </summary>
		internal int maxResults;

		public void Exec(MIRORELContext ctx) {

			EObjSearch eobjSearch = new EObjSearch();
			try {
				#region Parse Inputs
                // Any non-empty value other than false, in any letter case, turns SetCaseSensitive
                // on, so "no" or "0" counts as true. An empty input leaves the setting unchanged.
                if(!StringHelper.IsNullOrEmpty(ctx.GetInput("includelineitems"))) {
                    if (!ctx.GetInput("includelineitems").ToLower().Equals(@"false")) {
                        eobjSearch.SetCaseSensitive(true);
                    } else {
                        eobjSearch.SetCaseSensitive(false);
                    }
                }

                // Matched case-sensitively: ALL, ACTIVE and INACTIVE map to the constants, while
                // NA or any other text sets nothing. An empty input sets 0.
                String activeStatus = ctx.GetInput("activestatus");
                if(!(StringHelper.IsNullOrEmpty(activeStatus))) {
                    if(activeStatus.Equals("ALL")) {
                        eobjSearch.SetFilterLimit(All);
                    } else if(activeStatus.Equals("ACTIVE")) {
                        eobjSearch.SetFilterLimit(ActiveOnly);
                    } else if(activeStatus.Equals("INACTIVE")) {
                        eobjSearch.SetFilterLimit(InactiveOnly);
                    }
                } else {
                    eobjSearch.SetFilterLimit(0);
                }
                // isactive is checked after activestatus and overrides it. For example,
                // activestatus=ALL with isactive=t ends at ActiveOnly (1). Unrecognized values
                // keep the earlier choice.
                String isActive = ctx.GetInput("isactive");
                if(!(StringHelper.IsNullOrEmpty(isActive))) {
                    isActive = isActive.ToLower();
                    if(isActive.Equals("true") || isActive.Equals("t") || isActive.Equals("1")) {
                        eobjSearch.SetFilterLimit(ActiveOnly);
                    } else if(isActive.Equals("false") || isActive.Equals("f") || isActive.Equals("0")) {
                        eobjSearch.SetFilterLimit(InactiveOnly);
                    }
                }

                // referencenumber takes effect only when referencenumbermatchtype is also given.
                // The match type is upper-cased first, so "contains" works as well as CONTAINS.
                String referenceNumber = ctx.GetInput("referencenumber");
                if(!StringHelper.IsNullOrEmpty(referenceNumber)) {
                    String referenceNumberMatchType = ctx.GetInput("referencenumbermatchtype");
                    // Only set the ReferenceNumberMatchType if it has been specified.
                    if(!StringHelper.IsNullOrEmpty(referenceNumberMatchType)) {
                        referenceNumberMatchType = referenceNumberMatchType.ToUpper();
                        if(referenceNumberMatchType.Equals("EXACT")) {
                            eobjSearch.SetFilterFormat(referenceNumber);
                        } else if(referenceNumberMatchType.Equals("STARTSWITH")) {
                            eobjSearch.SetFilterSource(referenceNumber);
                        } else if(referenceNumberMatchType.Equals("ENDSWITH")) {
                            eobjSearch.SetFilterValue(referenceNumber);
                        } else if(referenceNumberMatchType.Equals("CONTAINS")) {
                            eobjSearch.SetFilterMode(referenceNumber);
                        } else if(referenceNumberMatchType.Equals("RANGE")) {
                            // RANGE splits on the colon: "501:505" sets label 501 and flag 505,
                            // and "5:" gives an empty upper bound. Text without exactly one colon,
                            // such as "501" or "1:2:3", sets neither bound and raises no error.
                            try {
                                String [] refRange = referenceNumber.Split(':');
                                if(refRange.Length == 2) {
                                    eobjSearch.SetFilterLabel(refRange[0]);
                                    eobjSearch.SetFilterFlag(refRange[1]);
                                }
                            } catch(System.Exception) {
                                throw new ProviderException("A matchtype of RANGE was specified, but an invalid range was specified in referencenumber: "+referenceNumber);
                            }
                        } else {
                            throw new ProviderException("An unknown matchtype was specified: "+referenceNumberMatchType);
                        }
                    }
                }

				// An empty maxresults means no cap (0), and text that GetAsLong cannot parse
				// becomes a ProviderException. The value goes to SetMaxResults here and may be
				// lowered to the page size further down.
				String maxResultsInput = ctx.GetInput("maxresults");
				if(StringHelper.IsNullOrEmpty(maxResultsInput)) {
					maxResults = 0;
				} else {
					try {
						maxResults = (int) MIRORELUtils.GetAsLong(maxResultsInput);
					} catch(System.Exception) {
						throw new ProviderException("A non-integral value was specified for MaxResults, which must be an integer.");
					}
				}
				eobjSearch.SetMaxResults(maxResults);

				String queryType = ctx.GetInput("querytype");
				if(!StringHelper.IsNullOrEmpty(queryType)) {
					// ResolveQueryType turns the querytype name into the index passed to
					// SetStartIndex. Without querytype, SetStartIndex is not called.
					int qtIndex = ResolveQueryType(queryType);
					eobjSearch.SetStartIndex(qtIndex);
				}

                // startmodifieddate ends up in SetFilterTitle and endmodifieddate in
                // SetFilterPattern, while the transaction dates go to SetFilterSize and
                // SetFilterColor. Each filter is set only when its normalized value is non-empty.
                String sFromModifiedDate = NormalizeDate(ctx.GetInput("endmodifieddate"));
                String sToModifiedDate = NormalizeDate(ctx.GetInput("startmodifieddate"));
                String sFromTxnDate = NormalizeDate(ctx.GetInput("starttxndate"));
                String sToTxnDate = NormalizeDate(ctx.GetInput("endtxndate"));

                String sTotalBalanceMaximum = ctx.GetInput("maxtotalbalance");
                String sTotalBalanceMinimum = ctx.GetInput("mintotalbalance");

                String sSpecialQueryType = ctx.GetInput("specialquerytype");

                if(!StringHelper.IsNullOrEmpty(sToModifiedDate)) {
                    eobjSearch.SetFilterTitle(sToModifiedDate);
                }

                if(!StringHelper.IsNullOrEmpty(sFromModifiedDate)) {
                    eobjSearch.SetFilterPattern(sFromModifiedDate);
                }

                if(!StringHelper.IsNullOrEmpty(sFromTxnDate)) {
                    eobjSearch.SetFilterSize(sFromTxnDate);
                }

                if(!StringHelper.IsNullOrEmpty(sToTxnDate)) {
                    eobjSearch.SetFilterColor(sToTxnDate);
                }

                // The balance bounds are passed on as the raw input text, with no parsing here.
                if(!StringHelper.IsNullOrEmpty(sTotalBalanceMaximum)) {
                    eobjSearch.SetFilterGroup(sTotalBalanceMaximum);
                }

                if(!StringHelper.IsNullOrEmpty(sTotalBalanceMinimum)) {
                    eobjSearch.SetFilterNote(sTotalBalanceMinimum);
                }

                SetEntityMatch(ctx,eobjSearch);

                // SetSearchFolder receives the input with its original casing; the lower-cased
                // copy below is used only for the checks that follow.
                if(!StringHelper.IsNullOrEmpty(sSpecialQueryType)) {
                    eobjSearch.SetSearchFolder(sSpecialQueryType);
                }

                String specialQueryType = ctx.GetInput("specialquerytype");
                if(!StringHelper.IsNullOrEmpty(specialQueryType)) {
					specialQueryType = specialQueryType.ToLower();
                    // For these special query types SetIncludeHidden is turned off. The names are
                    // compared after lower-casing, so "Employee" matches too.
                    if((specialQueryType.Equals("account") || specialQueryType.Equals("accounttaxlineinfo") ||
                        specialQueryType.Equals("billtopay") || specialQueryType.Equals("billingrate") || specialQueryType.Equals("class") ||
                        specialQueryType.Equals("companyactivity") || specialQueryType.Equals("company") || specialQueryType.Equals("currency") ||
                        specialQueryType.Equals("customermsg") || specialQueryType.Equals("customertype") || specialQueryType.Equals("dataeventrecoveryinfo") ||
                        specialQueryType.Equals("dataextdef") || specialQueryType.Equals("datedriventerms") || specialQueryType.Equals("employee") ||
                        specialQueryType.Equals("form1099categoryaccountmapping") || specialQueryType.Equals("host") || specialQueryType.Equals("inventorysite") ||
                        specialQueryType.Equals("itemassembliescanbuild") || specialQueryType.Equals("listdeleted") || specialQueryType.Equals("othername") ||
                        specialQueryType.Equals("paymentmethod") || specialQueryType.Equals("payrollitemnonwage") || specialQueryType.Equals("payrollitemwage") ||
                        specialQueryType.Equals("preferences") || specialQueryType.Equals("pricelevel") || specialQueryType.Equals("receivepaymenttodeposit") ||
                        specialQueryType.Equals("salesrep") || specialQueryType.Equals("salestaxcode") || specialQueryType.Equals("salestaxpayable") ||
                        specialQueryType.Equals("shipmethod") || specialQueryType.Equals("standardterms") || specialQueryType.Equals("template") ||
                        specialQueryType.Equals("terms") || specialQueryType.Equals("todo") || specialQueryType.Equals("txndeleted") || specialQueryType.Equals("unitofmeasureset") ||
                        specialQueryType.Equals("vehicle") || specialQueryType.Equals("vendortype") || specialQueryType.Equals("workerscompcode"))) {
                        eobjSearch.SetIncludeHidden(false);
                    }
                    // buildassembly forces SetCaseSensitive off, overriding the includelineitems
                    // handling above. It then forwards includelineitems through ExecuteSearch as
                    // IncludeComponentLineItems, but only for the values true or false in any
                    // letter case; other values send nothing.
                    if(specialQueryType.Equals("buildassembly")) {
                        eobjSearch.SetCaseSensitive(false);
                        if(!StringHelper.IsNullOrEmpty(ctx.GetInput("includelineitems"))) {
                            if (ctx.GetInput("includelineitems").ToLower().Equals(@"false")) {
                                eobjSearch.ExecuteSearch("IncludeComponentLineItems=False");
                            } else if (ctx.GetInput("includelineitems").ToLower().Equals(@"true")) {
                                eobjSearch.ExecuteSearch("IncludeComponentLineItems=True");
                            }
                        }
                    }
                    // template and preferences reset SetFilterLimit to 0 after activestatus and
                    // isactive have been applied, so those inputs have no effect for them.
                    // template also appears in the list above, so it gets SetIncludeHidden(false)
                    // as well.
                    if(specialQueryType.Equals("template") || specialQueryType.Equals("preferences")) {
                        eobjSearch.SetFilterLimit(0);
                    }
                }

				int maximumResults = 0;
				int resultCount = 0;
				// pagesize becomes maximumResults, the per-request batch size; a non-integer
				// raises a ProviderException.
				String pageSize = ctx.GetInput("pagesize");
				if(!StringHelper.IsNullOrEmpty(pageSize)) {
					try {
						maximumResults = (int) MIRORELUtils.GetAsLong(pageSize);
					} catch(System.Exception) {
						throw new ProviderException("A non-integral value was specified for PageSize, which must be an integer.");
					}
				}
				// The version text comes from GetResultText on the search object. Below 5.0,
				// paging is turned off by zeroing the page size.
				double dQbxmlversion = ToDouble(eobjSearch.GetResultText());
				if(dQbxmlversion < 5.0) maximumResults = 0;
				// The request size is narrowed to one page only when GetMatchAll is true and the
				// overall cap is absent or larger than a page. For example, maxresults 250 with
				// pagesize 100 requests 100 per batch, while maxresults 50 keeps 50.
				if(maximumResults > 0 && eobjSearch.GetMatchAll()) {
					if((maxResults <= 0 || maxResults > maximumResults)) {
						eobjSearch.SetMaxResults(maximumResults);
					}
				}
				#endregion

				// All filters are set before the connection opens. StopSearch then runs the query,
				// and GetSearchItemCount and GetResultName read the first batch.
				OpenQBConnection(ctx,eobjSearch);
				// Actually perform the search
				eobjSearch.StopSearch();
				// Each result is pushed as raw XML text. Pushing stops once maxResults items have
				// been pushed, counted across all batches.
				for(int i=0;i<eobjSearch.GetSearchItemCount();i++) {
					if(maxResults > 0 && resultCount >= maxResults) {
                    		break;
					}
					PushXMLItem(ctx,eobjSearch.GetResultName(i));
					resultCount ++;
                }
				// Further batches are fetched with ResetSearch while a page size is set and
				// GetResultCount reports more results. The cap is checked before each fetch and
				// before each item. With maxresults 250 and pagesize 100, this pushes 100, 100,
				// then 50 and stops.
				while(maximumResults > 0 && eobjSearch.GetResultCount() > 0) {
					if(maxResults > 0 && resultCount >= maxResults) {
                    	break;
					}
					eobjSearch.ResetSearch();
					for(int i=0;i<eobjSearch.GetSearchItemCount();i++) {
						if(maxResults > 0 && resultCount >= maxResults) {
                			break;
						}
						PushXMLItem(ctx,eobjSearch.GetResultName(i));
						resultCount ++;
					}
				}
			} finally {
				// The connection is closed on both normal exit and exceptions; errors from the
				// search itself propagate unwrapped.
				CloseQBConnection(ctx,eobjSearch);
			}
		}

		/// <summary>
		/// Builds the descriptor XML listing the accepted inputs and the xmlentry and qb:* outputs.
		/// </summary>
		public String Info() {

			InfoBuilder sb = new InfoBuilder();

			sb.Append("<mirorel:info                   desc='Searches Entities in QuickBooks.'>");
			sb.Append(QBBase.NS);
			sb.Append(QBBase.QBBasic);

			// Query Inputs
			sb.Append("<input name='querytype'              desc='The type of search to perform.' value='Vendor,Employee,Bill,Invoice,CreditMemo,VendorCredit,SalesReceipt,PurchaseOrder,CCCredit,CCCharge,Customer,Estimate,SalesOrder,TimeTracking,ReceivePayment,JournalEntry,Item,Account,Deposit,InventoryAdjustment,PriceLevel,Class,CustomerType,JobType,PaymentMethod,PayrollItemWage,SalesTaxCode,ShipMethod,SalesRep,VendorType,BillToPay,ItemAssembliesCanBuild,ListDeleted,Preferences,ReceivePaymentToDeposit,SalesTaxPaymentCheck,TxnDeleted,ItemReceipt,BillPaymentCheck,BillPaymentCharge,StatementCharge,VehicleMileage,OtherTransaction,OtherList' />");
			sb.Append("<input name='maxresults'             desc='Maximum number of results to be returned from this search.'/>");
			sb.Append("<input name='endmodifieddate'        desc='Latest modified date to search for. Limits the search to records modified on or before this date.  When setting the value of a date property, the formats MM-DD-YY, MM-DD-YYYY, MM/DD/YY, and MM/DD/YYYY are also acceptable. Dates in these formats will be automatically parsed and stored in YYYY-MM-DD format.'/>");
			sb.Append("<input name='startmodifieddate'      desc='Earliest modified date to search for. Limits the search to records modified on or after this date. When setting the value of a date property, the formats MM-DD-YY, MM-DD-YYYY, MM/DD/YY, and MM/DD/YYYY are also acceptable. Dates in these formats will be automatically parsed and stored in YYYY-MM-DD format.'/>");
			sb.Append("<input name='starttxndate'           desc='Earliest transaction date to search for (ex: 2011-01-01).'/>");
			sb.Append("<input name='endtxndate'             desc='Latest transaction date to search for (ex: 2011-03-03).'/>");
			sb.Append("<input name='name'                   desc='Name to search for. Use in conjunction with MatchType for more granular control over the entries returned.'/>");
			sb.Append("<input name='namematch'               desc='The type of match to use for this entity.' value='EXACT,CONTAINS,ENDSWITH,RANGEEND,RANGESTART,STARTSWITH'/>");
            sb.Append("<input name='maxtotalbalance'        desc='A maximum balance which returned records should have. Limits the search to records with balances less than or equal to TotalBalanceMaximum. The amount should be formatted as a string in dollars.'/>");
            sb.Append("<input name='mintotalbalance'        desc='A minimum balance which returned records should have. Limits the search to records with balances greater than or equal to TotalBalanceMinimum.'/>");
            sb.Append("<input name='specialquerytype'        desc='The special query type; for example ItemService. When performing a special query the QueryType property should be set to qtOtherTransactionSearch or qtOtherListSearch, as appropriate.'/>");
            sb.Append("<input name='activestatus'           desc='Whether or not the entity is active in the company file.' values='ALL, ACTIVE, INACTIVE, NA' default='ACTIVE' />");
            sb.Append("<input name='isactive'            desc='Alternative method of specifying the active status. Insert true, t, 1, false, f, or 0.'/>");
            sb.Append("<input name='pagesize'               desc='Page size used for retrieving results in multiple pages. Defaults to 0, which means results will be retrieved in one query. This requires QBXML Version 5.0 or higher to be used.' default='0'/>");
            sb.Append("<input name='includelineitems'       desc='Whether or not to include line items in the response. Set to either true or false.' default='true'/>");
			sb.Append("<input name=referencenumber           desc='The number for transaction (e.g.: Invoice #, PO #, etc.). Case sensitive. Use a colon (ex: 501:505) to input the referencenumber as a range.'/>");
			sb.Append("<input name=referencenumbermatchtype           desc='The type of match to perform with referencenumber. If setting RANGE, referencenumber should be in the form (from:to), and either value may be omitted for an open ended range (e.g. 5:).' values='EXACT,STARTSWITH,ENDSWITH,CONTAINS,RANGE' default='EXACT' />");

			// Query Outputs
			sb.Append("<output name='xmlentry'              desc='A entry in the result collection encoded in XML from QuickBooks.'/>");
			sb.Append("<output name='qb:*'                  desc='Output varies based upon the type of entity queried.'/>");

			sb.Append("</mirorel:info>");

			return sb.ToString();

		}

	}

}
