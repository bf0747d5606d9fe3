/*
 * Runs an account search for an operation context. When namematchtype is EXACT, it loads the
 * single account named by the name input on its own connection, pushes it, and returns. It returns
 * without output when NotFound accepts the error. For any other match type, it configures an
 * EObjSearch from the date, type and maxresults inputs, opens the connection, and runs the search.
 * It then pushes one output item per result, up to maxresults. The outer finally closes the search
 * connection on every path, including after the EXACT branch returns.
 */
using System;
using System.Text;

using nsoftware.InQB;

using System.Data.RSSBus;
using QbXml.Transactions;

namespace MelmeTro.QbOps {
  public class SearchAccount : AccountBase, RSBOperation {
    private static String sOpName = "searchaccounts";

    public void Exec(RSBContext ctx) {
      EObjSearch accountSearch = new EObjSearch();

      try {
        String namematchtype = ctx.GetInput("namematchtype");

        EAccount account = new EAccount();

        // The comparison is case-sensitive, so only the exact string "EXACT" takes this branch;
        // the default CONTAINS and every other value fall through to the list search.
        if (namematchtype.Equals("EXACT")) {
          String fullname = ctx.GetInput("name");

          if (StringHelper.IsNullOrEmpty(fullname)) {
            throw new ProviderException("Please enter the account's fullname to search for in QuickBooks.");
          }

          try {
            OpenQBConnection(ctx, account);
            LogRequest(ctx, account);
            account.SetOwner(fullname);
            PushAccount(ctx, account);
          }
          catch (Exception err) {
            // Errors that NotFound accepts end the operation with no output row instead of failing
            // it; all other errors are wrapped in a ProviderException. The inner finally closes
            // the account connection before the outer finally closes the search connection.
            if (NotFound(err))
              return;
            else throw new ProviderException(err);
          }
          finally {
            CloseQBConnection(ctx, account);
          }

          return;
        }

        accountSearch.SetStartIndex(19);

        // The deprecated startdate/enddate aliases are read first so that a non-empty
        // startmodifieddate or endmodifieddate overrides them; for example, startdate=A with
        // startmodifieddate=B searches from B.
        String startModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("startdate"));
        String endModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("enddate"));

        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("startmodifieddate"))){
          startModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("startmodifieddate"));
        }

        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("endmodifieddate"))){
          endModifiedDate = NormalizeDateTime(ctx, ctx.GetInput("endmodifieddate"));
        }

        String type = ctx.GetInput("type");

        if (!StringHelper.IsNullOrEmpty(type)) {
          // Upper-casing makes the type match case-insensitive. The indexes 1 to 16 follow the
          // order of the type values listed in Info, so the two lists must change together. An
          // unrecognized type leaves the filters as they are.
          type = type.ToUpper();

          if (type.Equals("ACCOUNTSPAYABLE")) {
            accountSearch.RemoveFilterAt(1);
          }
          else if (type.Equals("ACCOUNTSRECEIVABLE")) {
            accountSearch.RemoveFilterAt(2);
          }
          else if (type.Equals("BANK")) {
            accountSearch.RemoveFilterAt(3);
          }
          else if (type.Equals("COSTOFGOODSSOLD")) {
            accountSearch.RemoveFilterAt(4);
          }
          else if (type.Equals("CREDITCARD")) {
            accountSearch.RemoveFilterAt(5);
          }
          else if (type.Equals("EQUITY")) {
            accountSearch.RemoveFilterAt(6);
          }
          else if (type.Equals("EXPENSE")) {
            accountSearch.RemoveFilterAt(7);
          }
          else if (type.Equals("FIXEDASSET")) {
            accountSearch.RemoveFilterAt(8);
          }
          else if (type.Equals("INCOME")) {
            accountSearch.RemoveFilterAt(9);
          }
          else if (type.Equals("LONGTERMLIABILITY")) {
            accountSearch.RemoveFilterAt(10);
          }
          else if (type.Equals("OTHERASSET")) {
            accountSearch.RemoveFilterAt(11);
          }
          else if (type.Equals("OTHERCURRENTASSET")) {
            accountSearch.RemoveFilterAt(12);
          }
          else if (type.Equals("OTHERCURRENTLIABILITY")) {
            accountSearch.RemoveFilterAt(13);
          }
          else if (type.Equals("OTHEREXPENSE")) {
            accountSearch.RemoveFilterAt(14);
          }
          else if (type.Equals("OTHERINCOME")) {
            accountSearch.RemoveFilterAt(15);
          }
          else if (type.Equals("NONPOSTING")) {
            accountSearch.RemoveFilterAt(16);
          }
        }

        // The raw string goes to SearchEntities, while the local row cap is parsed from it
        // separately below.
        String maxResultsStr = ctx.GetInput("maxresults");

        SearchEntities(ctx, accountSearch, startModifiedDate, endModifiedDate, maxResultsStr);

        OpenQBConnection(ctx, accountSearch);

        int maxResults = 0;
        int rows = 0;

        // An empty maxresults leaves maxResults at 0, which turns off the row cap in the loop.
        if (!StringHelper.IsNullOrEmpty(maxResultsStr)) {
          maxResults = (Int32)RSBUtils.GetAsLong(maxResultsStr);
        }
        
        LogSearch(ctx, accountSearch);

        accountSearch.StopSearch();

        for (int i = 0; i < accountSearch.GetSearchItemCount(); i++) {
          // For example, with maxresults=2 and five items, items 0 and 1 are pushed, and the loop
          // breaks when rows reaches 2.
          if (maxResults > 0 && rows >= maxResults)
            break;

          account = new EAccount();

          account.ExecuteCommand("EnforceMaxLength=False");
          account.SetTaxRegion(accountSearch.GetResultName(i));

          ctx.Clear(null);

          rows++;

          PushAccount(ctx, account);
        }
      }
      finally {
        CloseQBConnection(ctx, accountSearch);
      }
    }

    /// <summary>
    /// Builds the operation descriptor by appending fixed XML fragments in order, closing with the
    /// shared account output description.
    /// </summary>
    public String Info() {
      StringBuilder strInfo = new StringBuilder();

      strInfo.Append("<rsb:info                        desc='Searches Accounts in QuickBooks by name.'>");
      strInfo.Append(QBBase.NS);
      strInfo.Append(QBBase.QBBasic);
      strInfo.Append("<input name='name'               desc='Full or partial customer name.' />");
      strInfo.Append("<input name='activestatus'       desc='Whether or not the account is active in the company file.' values='ALL, ACTIVE, INACTIVE, NA' default='ACTIVE' />");
      strInfo.Append("<input name='isactive'      		  desc='Alternative method of specifying the active status. Insert true, t, 1, false, f, or 0.'/>");
      strInfo.Append("<input name='type'               desc='The type of Account.'  values='ACCOUNTSPAYABLE,ACCOUNTSRECEIVABLE,BANK,COSTOFGOODSSOLD,CREDITCARD,EQUITY,EXPENSE,FIXEDASSET,INCOME,LONGTERMLIABILITY,OTHERASSET,OTHERCURRENTASSET,OTHERCURRENTLIABILITY,OTHEREXPENSE,OTHERINCOME,NONPOSTING'/>");
      strInfo.Append("<input name='startdate'          desc='An alias for startmodifieddate. This input is deprecated and will be removed in the next version.'/>");
      strInfo.Append("<input name='enddate'            desc='An alias for endmodifieddate. This input is deprecated and will be removed in the next version.'/>");
      strInfo.Append("<input name='startmodifieddate'  desc='Earliest modified datetime to search for.'/>");
      strInfo.Append("<input name='endmodifieddate'    desc='Latest modified datetime to search for.'/>");
      strInfo.Append("<input name='namematchtype'      desc='Type of match to perform on name.' values='EXACT, STARTSWITH, ENDSWITH, CONTAINS' default='CONTAINS' />");
      strInfo.Append("<input name='maxresults'         desc='Maximum number of results to be returned from this search.'/>");
      strInfo.Append(OutAccountInfo);
      strInfo.Append("</rsb:info>");

      return strInfo.ToString();
    }
  }
}
