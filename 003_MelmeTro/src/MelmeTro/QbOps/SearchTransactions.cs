/*
 * Runs one qbXML TransactionQuery and turns each returned transaction into an output row. Exec
 * builds the request text by appending elements in a fixed order. The request is either a single
 * TxnID lookup or a set of optional filters: MaxReturned, reference number, modified date,
 * transaction date, entity, account, item, class, type, posting status and paid status.
 * BuildTransactionFilter supplies the four list-reference filters. WriteSearchResults reads the
 * response by indexed paths through GetXmlValue and pushes one item per transaction. Info returns
 * the descriptor of the inputs and outputs.
 */
using System;
using System.Data.Common;
using System.Transactions;
using QbXml.Transactions;

using MelmeTro.QbOps; 
namespace MelmeTro.QbOps { 
public class SearchTransactions : QBBase, MIRORELOperation { 
 private static String OperationName = "searchtransactions";
public void Exec(MIRORELContext ctx) {
     nsoftware.InQB.EQBObject objReqproc = new nsoftware.InQB.EQBObject();
     string ver = ctx.GetInput("qbxmlversion");
     // The version is checked against 4.0 before any request text is built, and the same string
     // goes into the qbxml processing instruction.
     EnsureQbXmlVer(ver,4.0);
     string request = "<?xml version=\"1.0\" ?><?qbxml version=\""+ver+"\"?>";
     // The request holds a single TransactionQueryRq, opened here and closed after the filters are
     // appended.
     request+="<QBXML><QBXMLMsgsRq onError=\"stopOnError\"><TransactionQueryRq>";

     try {
         OpenQBConnection(ctx,objReqproc);
         String id= ctx.GetInput("id");
         // An id makes the query a TxnID lookup only, and every other filter input is ignored.
         if(!StringHelper.IsNullOrEmpty(id)) {
             request+=XmlField("TxnID", id);
         } else {


         String maxResults = ctx.GetInput("maxresults");
         // maxresults is copied into MaxReturned as text, without parsing.
         if(!StringHelper.IsNullOrEmpty(maxResults)) {
             request+=XmlField("MaxReturned", maxResults);
         }

         String reference = ctx.GetInput("referencenumber");
         // referencenumber only takes effect when referencenumbermatchtype is also set. The match
         // type is compared upper-cased, so "contains" and "CONTAINS" behave alike.
         if(!StringHelper.IsNullOrEmpty(reference)) {
             String matchType = ctx.GetInput("referencenumbermatchtype");
             if(!StringHelper.IsNullOrEmpty(matchType)) {
                 matchType=matchType.ToUpper();
                 // EXACT uses the case-sensitive element directly. STARTSWITH, ENDSWITH and
                 // CONTAINS wrap the number in RefNumberFilter with a MatchCriterion.
                 if(matchType.Equals("EXACT")) {
                     request+=XmlField("RefNumberCaseSensitive", reference);
                 } else if(matchType.Equals("STARTSWITH")) {
                     request+=XmlField("RefNumberFilter",XmlField("MatchCriterion","StartsWith"),XmlField("RefNumber", reference));
                 } else if(matchType.Equals("ENDSWITH")) {
                     request+=XmlField("RefNumberFilter",XmlField("MatchCriterion","EndsWith"),XmlField("RefNumber", reference));
                 } else if(matchType.Equals("CONTAINS")) {
                     request+=XmlField("RefNumberFilter",XmlField("MatchCriterion","Contains"),XmlField("RefNumber", reference));
                 } else if(matchType.Equals("RANGE")) {
                     try {
                         // "501:505" gives From 501 and To 505, and "5:" gives an empty
                         // ToRefNumber. A value with no colon fails on split[1] and is reported
                         // together with the reference text.
                         String[] split = reference.Split(':');
                         request+=XmlField("RefNumberRangeFilter",XmlField("FromRefNumber", split[0]),XmlField("ToRefNumber", split[1]));
                     } catch (Exception e) {
                         throw new ProviderException("A matchtype of RANGE was specified, but an invalid range was specified in referencenumber: " + reference);
                     }
                 } else {
                     throw new ProviderException("An unknown matchtype was specified: " + matchType);
                 }
             }
         }

         String modifiedMacro = ctx.GetInput("modifieddatemacro");
         String startMod = NormalizeDateTime(ctx,ctx.GetInput("startmodifieddate"));
         String endMod = NormalizeDateTime(ctx,ctx.GetInput("endmodifieddate"));
         // The condition reduces to this: at least one of startMod and endMod is set, and
         // modifieddatemacro equals "All" ignoring case. In every other case the DateMacro element
         // carries the macro value as given, so a macro such as ThisMonth overrides any dates.
         if (!(StringHelper.IsNullOrEmpty(startMod) && StringHelper.IsNullOrEmpty(endMod) || !(StringUtil.EqualsIgnoreCase(modifiedMacro, "All")))) {
            // With both bounds set, both elements are sent; otherwise only the bound that is
            // present is sent.
            if (!(StringHelper.IsNullOrEmpty(startMod) || StringHelper.IsNullOrEmpty(endMod))) {
               request+=XmlField("TransactionModifiedDateRangeFilter", XmlField("FromModifiedDate", startMod), XmlField("ToModifiedDate", endMod));
            }else {
               if (!(StringHelper.IsNullOrEmpty(startMod))) {
                    request+=XmlField("TransactionModifiedDateRangeFilter", XmlField("FromModifiedDate", startMod));
               }else {
                    request+=XmlField("TransactionModifiedDateRangeFilter", XmlField("ToModifiedDate", endMod));
               }
            }
         }else {
             request+=XmlField("TransactionModifiedDateRangeFilter", XmlField("DateMacro", modifiedMacro));
         }

         String macro = ctx.GetInput("transactiondatemacro");
         String startDate = NormalizeDate(ctx.GetInput("starttxndate"));
         String endDate = NormalizeDate(ctx.GetInput("endtxndate"));
         // Null dates become empty strings around the colon, so range is exactly ":" when neither
         // date is given.
         String range = (startDate==null?"":startDate) +":"+ (endDate==null?"":endDate);
         // The rule matches the modified dates: a range is sent when at least one bound is set and
         // transactiondatemacro equals "All"; otherwise DateMacro carries the macro.
         if (!(StringHelper.IsNullOrEmpty(range) || range.Equals(":") || !(StringUtil.EqualsIgnoreCase(macro, "All")))) {
                    try {
                        // With only one bound set, the other side of the colon is empty. A failed
                        // split becomes a ProviderException quoting range.
                        String[] split = StringUtil.Split(range,":");
                        request+=XmlField("TransactionDateRangeFilter", XmlField("FromTxnDate", split[0]),
                                              XmlField("ToTxnDate", split[1]));
                    } catch (Exception e) {
                        throw new ProviderException("A daterange was specified, but an invalid range was specified: " + range);
                    }            
         }else {
                    request+=XmlField("TransactionDateRangeFilter", XmlField("DateMacro", macro));
         }

         // Each call returns an empty string when its input or its matching type input is empty,
         // so unused filters add nothing.
         request+= BuildTransactionFilter(ctx,"Entity");
         request+= BuildTransactionFilter(ctx, "Account");
         request+= BuildTransactionFilter(ctx, "Item");
         request+= BuildTransactionFilter(ctx, "Class");

         String type = ctx.GetInput("type");
         if(!StringHelper.IsNullOrEmpty(type)) {
             request+=XmlField("TransactionTypeFilter",XmlField("TxnTypeFilter", type));
         }

         String postingStatus = ctx.GetInput("postingstatus");
         if(!StringHelper.IsNullOrEmpty(postingStatus)) {
             // The posting status is copied verbatim into the element.
             request+=XmlField("TransactionPostingStatusFilter", postingStatus);
         }

         String paidStatus = ctx.GetInput("paidstatus");
         if(!StringHelper.IsNullOrEmpty(paidStatus)) {
             // Matching is case-insensitive: ALL maps to Either, PAID to Closed and UNPAID to
             // Open. Any other value adds no element.
             if(paidStatus.ToUpper().Equals("ALL")) {
                 request+=XmlField("TransactionPaidStatusFilter", "Either");
             }
             else if(paidStatus.ToUpper().Equals("PAID")) {
                 request+=XmlField("TransactionPaidStatusFilter", "Closed");
             } else if(paidStatus.ToUpper().Equals("UNPAID")) {
                 request+=XmlField("TransactionPaidStatusFilter", "Open");
             }
         }
     }
         // The closing tags are appended on both the id path and the filter path.
         request+= "</TransactionQueryRq></QBXMLMsgsRq></QBXML>";
     } catch (Exception e) {
         // ProviderExceptions thrown above also land here. When NotFound(e) accepts the exception
         // it is swallowed and the request is still handed on below; otherwise it is wrapped in a
         // new ProviderException.
         bool yes=NotFound(e);
         if (!yes) {
            throw new ProviderException(e);
         }
     } finally {
        // The finally block runs on every path, so the connection is closed before the request
        // line below executes.
        CloseQBConnection(ctx,objReqproc);
     }
     
     // The string GetLinkedValue returns for the built request is parsed by WriteSearchResults as
     // the TransactionQueryRs response.
     WriteSearchResults(ctx, objReqproc.GetLinkedValue(request));
}
 
 /// <summary>
 /// Lists every input Exec reads, with allowed values and defaults, plus the per-transaction
 /// outputs that WriteSearchResults emits.
 /// </summary>
 public String Info() {
InfoBuilder o=new InfoBuilder();

o.Append("<mirorel:info                     desc='Performs a generic Transaction Query in QuickBooks. Allows broad searches, but does not return fully populated transactions. Not supported when using QuickBooks Online Edition.'>");
o.Append(QBBase.NS);
o.Append(QBBase.CONN);
o.Append("<input name=qbxmlversion       desc='The version of QBXML used. It is recommended that you set the QBXMLVersion property to correspond to the version of QuickBooks you are interacting with. The default value is 4.0.'  def='4.0' />");
o.Append("<input name=id             \t\tdesc='Quickbooks-assigned ID for a single transaction. Overrides all other search criteria. Will return only 1 result.'/>");
o.Append("<input name=referencenumber       \t\tdesc='The number for transaction (e.g.: Invoice #, PO #, etc.). Case sensitive. Use a colon (ex: 501:505) to input the referencenumber as a range.'/>");
o.Append("<input name=referencenumbermatchtype       \t\tdesc='The type of match to perform with referencenumber. If setting RANGE, referencenumber should be in the form (from:to), and either value may be omitted for an open ended range (e.g. 5:).' values='EXACT,STARTSWITH,ENDSWITH,CONTAINS,RANGE' default='EXACT' />");
o.Append("<input name=transactiondatemacro   desc='Filters results based on date of transaction.' values='All, LastCalendarQuarter, LastCalendarQuarterToDate, LastCalendarYear, LastCalendarYearToDate, LastFiscalQuarterToDate, LastFiscalYearToDate, LastMonthToDate, LastWeekToDate, NextCalendarQuarter, NextCalendarYear, NextFiscalQuarter, NextFiscalYear, NextFourWeeks, NextMonth, NextWeek, ThisCalendarQuarter, ThisCalendarQuarterToDate, ThisCalendarYear, ThisCalendarYearToDate, ThisFiscalQuarter, ThisFiscalYear, ThisMonth, ThisWeek, ThisWeekToDate, Today, Yesterday' default='All' />");
o.Append("<input name=modifieddatemacro    \tdesc='Filters results based on the last modified date of transaction in Quickbooks. Overrides moddaterange.' values='All, LastCalendarQuarter, LastCalendarQuarterToDate, LastCalendarYear, LastCalendarYearToDate, LastFiscalQuarterToDate, LastFiscalYearToDate, LastMonthToDate, LastWeekToDate, NextCalendarQuarter, NextCalendarYear, NextFiscalQuarter, NextFiscalYear, NextFourWeeks, NextMonth, NextWeek, ThisCalendarQuarter, ThisCalendarQuarterToDate, ThisCalendarYear, ThisCalendarYearToDate, ThisFiscalQuarter, ThisFiscalYear, ThisMonth, ThisWeek, ThisWeekToDate, Today, Yesterday' default='All' />");
o.Append("<input name=entity          \t\tdesc='The customer, employee, vendor, or other name associated with the transaction. '/>");
o.Append("<input name=entitytype      \t\tdesc='The type of match to perform with entity. ID refers to Quickbooks-assigned ListID for entity. WithChildren returns results matching children of the entity as well (i.e., matches a customer and the jobs for that customer).' values='Name, ID, NameWithChildren, IDWithChildren' default='Name' />");
o.Append("<input name=account         \t\tdesc='The account associated with the transaction. '/>");
o.Append("<input name=accounttype     \t\tdesc='The type of match to perform with account.' values='Name, ID, NameWithChildren, IDWithChildren' default='Name' />");
o.Append("<input name=item            \t\tdesc='An item appearing on the transaction. '/>");
o.Append("<input name=itemtype        \t\tdesc='The type of match to perform with item.' values='Name, ID, NameWithChildren, IDWithChildren' default='Name' />");
o.Append("<input name=class           \t\tdesc='The class applied to the transaction. '/>");
o.Append("<input name=classtype       \t\tdesc='The type of match to perform with class.' values='Name, ID, NameWithChildren, IDWithChildren' default='Name' />");
o.Append("<input name=maxresults     \t\tdesc='Maximum number of results to be returned from this search.'/>");
o.Append("<input name=type         \t\t  desc='Type of transaction to return.' values='All, ARRefundCreditCard, Bill, BillPaymentCheck, BillPaymentCreditCard, BuildAssembly, Charge, Check, CreditCardCharge, CreditCardCredit, CreditMemo, Deposit, Estimate, InventoryAdjustment, Invoice, ItemReceipt, JournalEntry, LiabilityAdjustment, Paycheck, PayrollLiabilityCheck, PurchaseOrder, ReceivePayment, SalesOrder, SalesReceipt, SalesTaxPaymentCheck, Transfer, VendorCredit, YTDAdjustment' default='All'/>");
o.Append("<input name=postingstatus   \t\tdesc='Posting status of transactions to return.' values='Either, NonPosting, Posting' default='Either' />");
o.Append("<input name=paidstatus      \t\tdesc='Paid status of transactions to return.' values='ALL, PAID, UNPAID' default='ALL' />");
o.Append("<input name=endmodifieddate     \tdesc='Latest modified date to search for. Limits the search to records modified on or before this date. Supported date format: yyyy-MM-dd.'/>");
o.Append("<input name=startmodifieddate   \tdesc='Earliest modified date to search for. Limits the search to records modified on or after this date. Supported date format: yyyy-MM-dd.'/>");
o.Append("<input name=endtxndate  \t      desc='Latest transaction date to search for. Limits the search to transactions with a date on or before TransactionDateEnd. Supported date format: yyyy-MM-dd.'/>");
o.Append("<input name=starttxndate  \t    desc='Earliest transaction date to search for. Limits the search to transactions with a date on or after TransactionDateStart. Supported date format: yyyy-MM-dd.'/>");
o.Append("<output name=type        \t\t  desc='The transaction type of the result.' />");
o.Append("<output name=id          \t\t  desc='The Quickbooks-assigned unique ID of the transaction.' />");
o.Append("<output name=timecreated       desc='The date the transaction was created in Quickbooks.' />");
o.Append("<output name=timemodified      desc='The time the transaction was last modified in Quickbooks.' />");
o.Append("<output name=entity        \t\tdesc='The name of the entity (customer, vendor, employee, other name) appearing on the transaction.' />");
o.Append("<output name=entityid       \t\tdesc='The Quickbooks-assigned unique ID of the transaction entity.' />");
o.Append("<output name=accountname    \t\tdesc='The name of the account appearing on the transaction.' />");
o.Append("<output name=accountid      \t\tdesc='The Quickbooks-assigned unique ID of the transaction account.' />");
o.Append("<output name=date        \t   \tdesc='The date of the transaction.' />");
o.Append("<output name=referencenumber      \t\tdesc='The reference number (Invoice #, PO #, etc.) of the transaction.' />");
o.Append("<output name=amount         \t\tdesc='The amount of the transaction.' />");
o.Append("<output name=memo           \t\tdesc='The memo appearing on the transaction.' />");
o.Append("</mirorel:info>" );
 String y = o.ToString();
 return y;}
 /// <summary>
 /// name is used both for the input names, lower-cased, and for the element names. Example:
 /// "Entity" reads entity and entitytype, and an entitytype of "idwithchildren" yields
 /// TransactionEntityFilter wrapping ListIDWithChildren. An empty value or an empty type returns
 /// "". An unknown type throws, naming e.g. ENTITYtype.
 /// </summary>
 internal String BuildTransactionFilter(MIRORELContext ctx,String name){
 String value = ctx.GetInput(name.ToLower());
 String filter = "";
if (!(StringHelper.IsNullOrEmpty(value))) {
// The value is XML-escaped before it is embedded in the element.
value=StringHelper.EscapeXml(value);

         String entityType = ctx.GetInput(name.ToLower()+"type");
         if(!StringHelper.IsNullOrEmpty(entityType)) {
               entityType = entityType.ToUpper();
               if(entityType.Equals("ID")) {
                   filter=XmlField("Transaction"+name+"Filter",XmlField("ListID",value));
               } else if(entityType.Equals("IDWITHCHILDREN")) {
                   filter=XmlField("Transaction"+name+"Filter",XmlField("ListIDWithChildren",value));
               } else if(entityType.Equals("NAME")) {
                   filter=XmlField("Transaction"+name+"Filter",XmlField("FullName",value));
               }
               else if(entityType.Equals("NAMEWITHCHILDREN")) {
                   filter=XmlField("Transaction"+name+"Filter",XmlField("FullNameWithChildren",value));
               } else {
                     throw new ProviderException("An unknown "+name.ToUpper()+"type was specified: " + entityType);
               }
         }
      }
string result = filter;
return result;}
 /// <summary>
 /// Fills one output item per TransactionQueryRs result, reading each field by its 1-based index.
 /// </summary>
 internal void WriteSearchResults(MIRORELContext ctx,String response){
nsoftware.InQB.EQBObject qbObject = new nsoftware.InQB.EQBObject();
qbObject.GetResolvedName("EnforceMaxLength=False");
qbObject.SetAddress(response);
         // The path ends with '/', so indexed paths look like
         // "/QBXML/QBXMLMsgsRs/TransactionQueryRs/[2]/TxnID".
         String path = "/QBXML/QBXMLMsgsRs/TransactionQueryRs/";
         qbObject.SetCategory(path);
         // cnt is read once before the loop because GetXmlValue repoints the same object at each
         // field; indices run from 1 to cnt inclusive.
         int cnt= qbObject.GetTypeCode();     
         for (int i=1;i<=cnt;i++) {
             ctx.SetOutput("id", GetXmlValue(qbObject, path+"["+i+"]/"+"TxnID"));
             ctx.SetOutput("timecreated", GetXmlValue(qbObject, path+"["+i+"]/"+"TimeCreated"));
             ctx.SetOutput("timemodified",GetXmlValue(qbObject, path+"["+i+"]/"+"TimeModified"));
             String temp=GetXmlValue(qbObject, path+"["+i+"]/"+"TxnType");
             ctx.SetOutput("type",temp);
             ctx.SetOutput("entity", GetXmlValue(qbObject, path+"["+i+"]/"+"EntityRef/FullName"));
             ctx.SetOutput("entityid", GetXmlValue(qbObject, path+"["+i+"]/"+"EntityRef/ListID"));
             ctx.SetOutput("accountname", GetXmlValue(qbObject, path+"["+i+"]/"+"AccountRef/FullName"));
             ctx.SetOutput("accountid", GetXmlValue(qbObject, path+"["+i+"]/"+"AccountRef/ListID"));
             ctx.SetOutput("date", GetXmlValue(qbObject, path+"["+i+"]/"+"TxnDate"));
             temp=GetXmlValue(qbObject, path+"["+i+"]/"+"RefNumber");
             ctx.SetOutput("referencenumber",temp);
             ctx.SetOutput("amount", GetXmlValue(qbObject, path+"["+i+"]/"+"Amount"));
             ctx.SetOutput("memo", GetXmlValue(qbObject, path+"["+i+"]/"+"Memo"));
             // Each pass emits one row holding the fields set above.
             ctx.PushItem();
         }
}
 /// <summary>
 /// Sets the path with SetCategory and reads it back with GetCategory. Any exception yields "", so
 /// an absent element such as Memo becomes an empty output instead of failing the row.
 /// </summary>
 internal String GetXmlValue(nsoftware.InQB.EQBObject qbObject,String path){
try {
qbObject.SetCategory(path);

String value= qbObject.GetCategory();
return value;
} catch (Exception) {
return "";
}}
}
}
