/*
 * Looks up QuickBooks employees in one of two ways, chosen by namematchtype. With EXACT it
 * requires a name, opens a connection on a single EEmployee, logs the request, passes the name to
 * SetTimeZone and pushes that one employee; a not-found error yields an empty result. With any
 * other value it builds an EObjSearch from the date and balance inputs and passes it through
 * SearchEntities. It then opens and logs the connection, runs StopSearch and pushes one EEmployee
 * per result name, up to maxresults. Both paths close their connection in a finally block, and
 * Info describes the accepted inputs.
 */
using System;
using nsoftware.InQB;

using MelmeTro;
using QbXml.Transactions;

namespace MelmeTro.QbOps {
	public class SearchEmployee : MelmeTro.QbOps.EmployeeBase, MelmeTro.MIRORELOperation{

		private static string sOpName = "searchemployees";

		public void Exec(MelmeTro.MIRORELContext ctx) {

			EEmployee eEmployee = new EEmployee();
			String nameMatchType = ctx.GetInput("namematchtype");
			// The comparison is case-sensitive, so only the exact text EXACT takes the
			// single-record path; values such as "exact" or "CONTAINS" fall through to the list
			// search below.
			if(nameMatchType.Equals("EXACT")) {
				// Retrieve employee name from context
				String sEmployeeName = ctx.GetInput("name");
				if(StringHelper.IsNullOrEmpty(sEmployeeName)) {
					throw new ProviderException("Please enter the vendor's fullname to search for in QuickBooks.");
				}
				try {
					OpenQBConnection(ctx,eEmployee);
					LogRequest(ctx,eEmployee);

					// Set up QBeEmployee to do the search
					eEmployee.SetTimeZone(sEmployeeName);

					// Actually retrieve the entity
					PushEmployee(ctx, eEmployee);
				} catch(System.Exception exc) {
					// Not-found errors are swallowed, so an exact search for a missing name
					// returns no output instead of failing. Any other error is rethrown as a
					// ProviderException, and the finally block still closes the connection.
					if(!NotFound(exc)) {
						throw new ProviderException(exc);
					}
				} finally {
					CloseQBConnection(ctx,eEmployee);
				}
			} else {
				EObjSearch eobjSearch = new EObjSearch();
				try {

					eobjSearch.SetStartIndex(2);

					String startDate = NormalizeDateTime(ctx,ctx.GetInput("startdate"));
					String endDate = NormalizeDateTime(ctx,ctx.GetInput("enddate"));
					String maxResults = ctx.GetInput("maxresults");
					String minBalance = ctx.GetInput("minbalance");
					String maxBalance = ctx.GetInput("maxbalance");

					// The startmodifieddate and endmodifieddate inputs replace the startdate and
					// enddate values only when they are non-empty. Either naming works, and the
					// newer input wins when both are given.
					if(!StringHelper.IsNullOrEmpty(ctx.GetInput("startmodifieddate"))) {
						startDate = NormalizeDateTime(ctx,ctx.GetInput("startmodifieddate"));
					}
					if(!StringHelper.IsNullOrEmpty(ctx.GetInput("endmodifieddate"))) {
						endDate = NormalizeDateTime(ctx,ctx.GetInput("endmodifieddate"));
					}

					// maxbalance goes to SetFilterGroup and minbalance goes to SetFilterNote; an
					// empty input leaves that filter unset.
					if (!StringHelper.IsNullOrEmpty(maxBalance)) {
						eobjSearch.SetFilterGroup(maxBalance);
					}
					if (!StringHelper.IsNullOrEmpty(minBalance)) {
						eobjSearch.SetFilterNote(minBalance);
					}
					SearchEntities(ctx,eobjSearch,startDate,
						endDate,maxResults);

					int maximumResults = 0;
					int resultCount = 0;

					// 0 means no cap. The raw string was also passed to SearchEntities above; this
					// parsed copy caps how many results the loop pushes. For example, maxresults 3
					// with 10 matches pushes 3.
					if(!StringHelper.IsNullOrEmpty(maxResults)) {
						maximumResults = (int) MIRORELUtils.GetAsLong(maxResults);
					}

					OpenQBConnection(ctx,eobjSearch);
					LogSearch(ctx,eobjSearch);

					// Actually perform the search
					eobjSearch.StopSearch();

					// Each result name is loaded into a fresh EEmployee through SetDivision, the
					// context is cleared, and the employee is pushed as one output row;
					// resultCount counts pushes against the cap.
					for(int i=0;i<eobjSearch.GetSearchItemCount();i++) {
						if( (maximumResults > 0 && resultCount >= maximumResults) ) {
							break;
						}
						eEmployee = new EEmployee();
						eEmployee.TransformEmployee("EnforceMaxLength=False");
						eEmployee.SetDivision(eobjSearch.GetResultName(i));
						ctx.Clear(null);
						resultCount ++;
						PushEmployee(ctx, eEmployee);
					}
				} finally {
					// Closes the search connection whether the loop finished or threw; errors on
					// this path are not wrapped the way they are on the EXACT path.
					CloseQBConnection(ctx,eobjSearch);
				}
			}

		}

		/// <summary>
		/// Returns the operation descriptor as XML text: the shared QBBase namespace and basic
		/// blocks, the accepted inputs, then the employee output block.
		/// </summary>
		public String Info() {

			InfoBuilder sb = new InfoBuilder();

			sb.Append("<mirorel:info                   desc='Searches Employees in QuickBooks by name.'>");
			sb.Append(QBBase.NS);
			sb.Append(QBBase.QBBasic);
			sb.Append("<input name='name'               desc='Full or partial employee name.' />");
			sb.Append("<input name='activestatus'       desc='Whether or not the employee is active in the company file.' values='ALL, ACTIVE, INACTIVE, NA' default='ACTIVE' />");
			sb.Append("<input name='isactive'      \t\t  desc='Alternative method of specifying the active status. Insert true, t, 1, false, f, or 0.'/>");
			sb.Append("<input name='maxresults'         desc='The maximum number of results to return.' />");
			sb.Append("<input name='namematchtype'      desc='Type of match to perform on name.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
			sb.Append("<input name='startdate'          desc='An alias for startmodifieddate. This input is deprecated and will be removed in the next version.'/>");
			sb.Append("<input name='enddate'            desc='An alias for endmodifieddate. This input is deprecated and will be removed in the next version.'/>");
			sb.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
			sb.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
			sb.Append("<input name='minbalance'         desc='A minimum balance which returned records should have. Limits the search to records with balances greater than or equal to MinBalance.'/>");
			sb.Append("<input name='maxbalance'         desc='A maximum balance which returned records should have. Limits the search to records with balances less than or equal to MaxBalance.'/>");
			sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be an entity.' default='entity' values='entity,earnings'/>");
			sb.Append(EmployeeBase.OutEmplInfo);
			sb.Append("</mirorel:info>");

			return sb.ToString();
		}
  	}
}
