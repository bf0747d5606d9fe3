/*
 * Builds a QBXML report request from named inputs on an RSBContext, sends it through an EQBObject,
 * and turns the XML response into output items pushed on the same context. SendRequest drives the
 * flow: ProcessInputs fills the private filter fields, GetRawXml serialises them around the
 * subclass's GetRawXmlCore content and GetReportName element, and the response text is loaded into
 * the shared xmlNode. GetTitleRows then reads ColDesc titles into titleRows and rowTypes,
 * IteratorParameters pushes one item per title column, and ProcessInputTables pushes one item per
 * ReportData row.
 */
using System;
using nsoftware.InQB;
using nsoftware.IPWorks;
using QbXml.Transactions;
using MelmeTro;

namespace MelmeTro.QbOps
{
	public abstract class Report : QBBase
	{
	  /// <summary>
	  /// Wraps the subclass's GetRawXmlCore output in the QBXML envelope and a &lt;Name&gt;Rq
	  /// element, where Name comes from GetReportName, then appends the optional filters in the
	  /// fixed order below. Each optional part is written only when its field is non-null
	  /// (includeSubcolumns only when true), so with no inputs set the request holds just the
	  /// envelope and the core content.
	  /// </summary>
	  protected virtual String GetRawXml() 
	  {
		  InfoBuilder sb = new InfoBuilder();
		  sb.Append("<?xml version=\"1.0\" ?>");
		  sb.Append("<?qbxml version=\"3.0\" ?>");
		  sb.Append("<QBXML>");
		  sb.Append("<QBXMLMsgsRq onError=\"stopOnError\">");
		  sb.Append("<" + GetReportName() + "Rq>");
		  GetRawXmlCore(sb);	  
		  // The explicit period is sent only when it is enabled and the macro is absent or All;
		  // otherwise any macro is sent instead, so the two are never both written. Example:
		  // reportperiod plus a non-All macro sends only the macro.
		  if ((reportPeriod != null) && 
			  reportPeriod.IsEnabled() && 
			  ((reportDateMacro == null) || (reportDateMacro.GetDateMacro() == DateMacroType.All))
			  )
		  {
			  reportPeriod.Write(sb);
		  }
		  else
		  {
			  if (reportDateMacro != null)
				  reportDateMacro.Write(sb);
		  }
		  if (accountFilter != null) accountFilter.Write(sb);
		  if (entityFilter != null) entityFilter.Write(sb);
		  if (itemFilter != null) itemFilter.Write(sb);
		  if (classFilter != null) classFilter.Write(sb);
		  if (txnTypeFilter != null) txnTypeFilter.Write(sb);
		  
		  // Same choice as for the report period: an enabled modified-date range is sent over an
		  // absent or All macro, otherwise the macro is sent.
		  if ((modifiedDateRange != null) && 
			  modifiedDateRange.IsEnabled() && 
			  ((modifiedDateMacro == null) || (modifiedDateMacro.GetDateMacro() == DateMacroType.All))
			  )
		  {
			  modifiedDateRange.Write(sb);
		  }		  
		  else
		  {
			  if (modifiedDateMacro != null)
				  modifiedDateMacro.Write(sb);
		  }
		  
		  if (detailLevel != null) detailLevel.Write(sb);
		  if (postingStatus != null) postingStatus.Write(sb);
		  if (summarizeColumns != null) summarizeColumns.Write(sb);
		  if (summarizeRows != null) summarizeRows.Write(sb);
		  if (includeSubcolumns) sb.Append("<IncludeSubcolumns>true</IncludeSubcolumns>");
		  if (reportCalendar != null) reportCalendar.Write(sb);
		  if (returnRows != null) returnRows.Write(sb);
		  if (returnColumns != null) returnColumns.Write(sb);
		  
		  // Columns go out in the order they were first added; ProcessInputs keeps duplicates out
		  // of the list.
		  if (includeColumns.GetCount() > 0)
		  {
			  for (int a = 0; a < includeColumns.GetCount(); ++a)
				  ((IncludeColumn)(includeColumns.GetItem(a))).Write(sb);
		  }
		  if (includeAccounts != null) includeAccounts.Write(sb);
		  if (asOfFilter != null) asOfFilter.Write(sb);
		  if (reportBasis != null) reportBasis.Write(sb);	
		  sb.Append("</" + GetReportName() + "Rq>");
		  sb.Append("</QBXMLMsgsRq>");
		  sb.Append("</QBXML>");
		  string str = sb.ToString();
		  
		  return str;
	  }


		protected abstract void GetRawXmlCore(InfoBuilder sb);

		/// <summary>
		/// The name builds both the request element (Name plus Rq) and, in GetReportPath, the
		/// response path (Name plus Rs), so the two stay matched.
		/// </summary>
		protected abstract String GetReportName();
	  
	  
	/// <summary>
	  /// This method sends QB ActionRequests to the backend instance.
	  /// </summary>
	  /// <param name="ctx">RSBContext object is used to get and set RSB context at runtime.</param>
	  /// <returns>void</returns>
	  protected internal void SendRequest(RSBContext ctx) 
	  {
		  // Inputs are parsed first because GetRawXml reads the fields ProcessInputs sets;
		  // FireCompleteInputs is empty here and can be overridden to act between the two steps.
		  ProcessInputs(ctx);
	      FireCompleteInputs();
		  
		  EQBObject qb_object = new EQBObject();
		  string connection_string = ctx.GetInput("conn");
		  
		  if(!StringHelper.IsNullOrEmpty(connection_string))
		  {
			  qb_object.SetCode(connection_string);
		  }
		  
		  string recordtofile = ctx.GetInput("recordtofile");
		  if(!StringHelper.IsNullOrEmpty(recordtofile))
		  {
			  qb_object.GetResolvedName("RecordToFile=\"" + recordtofile + "\"");
		  }
		  
			string raw = "";
			// Save sits in finally so it runs even if opening the connection or sending throws;
			// that exception still propagates and none of the response handling below runs.
			try
			{
			  qb_object.GetResolvedName("IgnoreQBOEWarnings=True");
			  string qbxmlversion = ctx.GetInput("qbxmlversion");
			  
			  qb_object.SetNote(qbxmlversion);		  
			  qb_object.GetResolvedName("AuthFlags=15");
			  OpenQBConnection(ctx, qb_object);
			  qb_object.GetLinkedValue(GetRawXml());
			  // raw is the response text, read after GetLinkedValue has been given the request
			  // built by GetRawXml.
			  raw = qb_object.GetDescription();
			}
			finally
			{
			  qb_object.Save();
			}
	  
			// Exceptions while creating and loading xmlNode are caught and dropped, so SendRequest
			// continues to the reading steps below.
			try
			{
				xmlNode = new XmlClient();
				
				xmlNode.SetFlag(true);
				xmlNode.QueryValue("CacheContent=true");
				xmlNode.Navigate(raw);
				
			}
			catch (Exception exc) { }	  
			
		
		
			// Order matters: titles must be collected before IteratorParameters emits them, and
			// the title items are pushed before the data-row items.
			GetTitleRows(ctx);
			IteratorParameters(ctx);
			ProcessInputTables(ctx);
		
	  } // End of SendRequest method	
	  
	  /// <summary>
	  /// This method Processes the Input.
	  /// </summary>
	  /// <param name="ctx">RSBContext object is used to get and set RSB context at runtime.</param>
	  protected internal void ProcessInputs(RSBContext ctx) 
	  {		
		// Each input is looked up by a fixed name, and only a non-empty value creates or replaces
		// the matching field.
		string reportperiod = ctx.GetInput("reportperiod");
		if(!StringHelper.IsNullOrEmpty(reportperiod))
		{
			reportPeriod = new DateRangeFilter("ReportPeriod", "FromReportDate", "ToReportDate");
			reportPeriod.ParseRange(reportperiod);
		}
		string modifieddaterange = ctx.GetInput("modifieddaterange");
		if(!StringHelper.IsNullOrEmpty(modifieddaterange))
		{
			modifiedDateRange = new DateRangeFilter("ReportModifiedDateRangeFilter", "FromReportModifiedDate", "ToReportModifiedDate");
			modifiedDateRange.ParseRange(modifieddaterange);                          
		}
		string reportdaterangemacro = ctx.GetInput("reportdaterangemacro");
		if(!StringHelper.IsNullOrEmpty(reportdaterangemacro))
		{
			reportDateMacro = new DateMacroFilter(DateMacroType.All, "ReportDateMacro");
			reportDateMacro.SetDateMacro(DateMacroType.Parse(reportdaterangemacro));
		}
		string modifieddaterangemacro = ctx.GetInput("modifieddaterangemacro");
		if(!StringHelper.IsNullOrEmpty(modifieddaterangemacro))
		{
			modifiedDateMacro = new DateMacroFilter(DateMacroType.All, "ReportModifiedDateRangeMacro");
			modifiedDateMacro.SetDateMacro(DateMacroType.Parse(modifieddaterangemacro));
		}
		string accounttype = ctx.GetInput("accounttype");
		if(!StringHelper.IsNullOrEmpty(accounttype))
		{
			accountFilter = new ReportAccountFilter();
			accountFilter.SetAccountType(AccountTypeFilterType.Parse(accounttype));
		}
		// A non-empty list replaces any filter built from accounttype just above, so when both
		// inputs are given only the list is sent; the entity and item filters below behave the
		// same way.
		string accountlists = ctx.GetInput("accountlists");
		if(!StringHelper.IsNullOrEmpty(accountlists))
		{
			string accountlisttype = ctx.GetInput("accountlisttype");
			accountFilter = new ReportAccountFilter();
			accountFilter.SetElementType(ListElementType.Parse(accountlisttype));
			accountFilter.AddFromText(accountlists);
		}
		string entitytype = ctx.GetInput("entitytype");
		if(!StringHelper.IsNullOrEmpty(entitytype))
		{
			entityFilter = new ReportEntityFilter();
			entityFilter.SetEntityType(EntityTypeFilterType.Parse(entitytype));
		}
		string entitylists = ctx.GetInput("entitylists");
		if(!StringHelper.IsNullOrEmpty(entitylists))
		{
			string entitylisttype = ctx.GetInput("entitylisttype");
			entityFilter = new ReportEntityFilter();
			entityFilter.SetElementType(ListElementType.Parse(entitylisttype));
			entityFilter.AddFromText(entitylists);
		}
		string itemtype = ctx.GetInput("itemtype");
		if(!StringHelper.IsNullOrEmpty(itemtype))
		{
			itemFilter = new ReportItemFilter();
			itemFilter.SetItemType(ItemTypeFilterValue.Parse(itemtype));
		}
		string itemlists = ctx.GetInput("itemlists");
		if(!StringHelper.IsNullOrEmpty(itemlists))
		{
			string itemlisttype = ctx.GetInput("itemlisttype");
			itemFilter = new ReportItemFilter();
			itemFilter.SetElementType(ListElementType.Parse(itemlisttype));
			itemFilter.AddFromText(itemlists);
		}
		string classlists = ctx.GetInput("classlists");
		if(!StringHelper.IsNullOrEmpty(classlists))
		{
			string classlisttype = ctx.GetInput("classlisttype");;
			classFilter = new ListFilter("ReportClassFilter");
			classFilter.SetElementType(ListElementType.Parse(classlisttype));
			classFilter.AddFromText(classlists);
		}
		// Repeated inputs are read as name#1 to name#count, skipping empty ones; the list is
		// created on the first non-empty entry. Example: a count of 2 with only transactiontypes#2
		// set adds one type.
		int transactiontypes_cnt = ctx.GetInputCount("transactiontypes");
		if(transactiontypes_cnt > 0)
		{
			for(int i = 0; i < transactiontypes_cnt; ++i)
			{
				string transactiontypes = ctx.GetInput("transactiontypes#" + (i+1));
				if(!StringHelper.IsNullOrEmpty(transactiontypes))
				{
					if (txnTypeFilter == null) txnTypeFilter = new ReportTxnTypeFilterList();
					txnTypeFilter.AddType(TxnTypeFilterValue.Parse(transactiontypes));
				}
			}
		}
		int includecolumn_cnt = ctx.GetInputCount("includecolumn");
		if(includecolumn_cnt > 0)
		{
			for(int i = 0; i < includecolumn_cnt; ++i)
			{
				string includecolumn = ctx.GetInput("includecolumn#" + (i+1));
				if(!StringHelper.IsNullOrEmpty(includecolumn))
				{
					IncludeColumn _enum = IncludeColumn.Eg(includecolumn);
					// Contains keeps an entry out when an equal one is already listed, so the same
					// column named twice is added once.
					if (!includeColumns.Contains(_enum))
						includeColumns.Add(_enum);
				}
			}
		}
		string detaillevel = ctx.GetInput("detaillevel");
		if(!StringHelper.IsNullOrEmpty(detaillevel))
		{
			detailLevel = ReportDetailLevelFilterValue.Parse(detaillevel);
		}
		string postingstatus = ctx.GetInput("postingstatus");
		if(!StringHelper.IsNullOrEmpty(postingstatus))
		{
			postingStatus = ReportPostingStatusFilterValue.Parse(postingstatus);
		}
		string summarizerowsby = ctx.GetInput("summarizerowsby");
		if(!StringHelper.IsNullOrEmpty(summarizerowsby))
		{
			summarizeRows = SummarizeRowsFilter.Parse(summarizerowsby);
		}
		string summarizecolumnsby = ctx.GetInput("summarizecolumnsby");
		if(!StringHelper.IsNullOrEmpty(summarizecolumnsby))
		{
			summarizeColumns = SummarizeColumnsFilter.Parse(summarizecolumnsby);
		}
		string includesubcolumns = ctx.GetInput("includesubcolumns");
		if(!StringHelper.IsNullOrEmpty(includesubcolumns))
		{
			includeSubcolumns = RSBUtils.GetAsBool(includesubcolumns);
		}
		string reportcalendar = ctx.GetInput("reportcalendar");
		if(!StringHelper.IsNullOrEmpty(reportcalendar))
		{
			reportCalendar = ReportCalendar.Parse(reportcalendar);
		}
		string returnrows = ctx.GetInput("returnrows");
		if(!StringHelper.IsNullOrEmpty(returnrows))
		{
			returnRows = new ReturnColumnsRowsFilter("ReturnRows");
			returnRows.SetRows(ReturnColumnsRowsType.Parse(returnrows));
		}
		string returncolumns = ctx.GetInput("returncolumns");
		if(!StringHelper.IsNullOrEmpty(returncolumns))
		{
			returnColumns = new ReturnColumnsRowsFilter("ReturnColumns");
			returnColumns.SetRows(ReturnColumnsRowsType.Parse(returncolumns));
		}
		string includeaccounts = ctx.GetInput("includeaccounts");
		if(!StringHelper.IsNullOrEmpty(includeaccounts))
		{
			includeAccounts = IncludeAccounts.Eg(includeaccounts);
		}
		string reportbasis = ctx.GetInput("reportbasis");
		if(!StringHelper.IsNullOrEmpty(reportbasis))
		{
			reportBasis = ReportBasis.Eg(reportbasis);
		}
		string reportasof = ctx.GetInput("reportasof");
		// asOfFilter is never created in this method, so reportasof takes effect only if the
		// filter was already set.
		if(!StringHelper.IsNullOrEmpty(reportasof) && (asOfFilter != null))
		{
			asOfFilter.Eg(AsOfDate.Eg(reportasof));
		}
	  }
	  protected virtual void FireCompleteInputs(){}
	  
	  
		
/// <summary>
/// This method gets the Title Rows.
/// </summary>
private void GetTitleRows(RSBContext ctx)
{
	string numColTitleRowsText = GetXmlValue(GetReportPath() + "/NumColTitleRows");
	int numColTitleRows = 1;
	try
	{
	    numColTitleRows = RSBUtils.GetAsInt(numColTitleRowsText);
	}
	catch (Exception){}	
			
	// New lists on each call, so titles from an earlier response do not carry over.
	titleRows = new LineItemGroupList(); 
	rowTypes = new LineItemGroupList(); 

	bool write_data = true;
	int count = 0;

	String path = GetReportPath() + "/ColDesc";
	
	// Visits ColDesc[1], ColDesc[2], and so on; the loop ends only when an exception is caught,
	// which happens at the first index whose SetSource or processing throws.
	do
	{
		string _fullPath = path + "[" + (count + 1) + "]";
		
		try
		{	
			xmlNode.SetSource(_fullPath); 
			ReportContainer row_dt = new ReportContainer();

			bool coldescrow = true;
			int count2 = 0;
			String tpath  = _fullPath + "/ColTitle";
			
			// ColTitle children are probed the same way; one with no value attribute adds an empty
			// string, so each title keeps its position.
			do
			{
				string xpath = tpath + "[" + (count2 + 1) + "]";
				
				try
				{
					// SetSource is called here directly because FindValue swallows its own errors;
					// this call is what throws to end the loop past the last ColTitle.
					xmlNode.SetSource(xpath);

					string[] ch2 = new string[1];

					bool ints = FindValue(xpath, "value", ch2);
					if (ints)
					{
						row_dt.Options.Add(ch2[0]);
					}
					else
					{
						row_dt.Options.Add("");
					}

					count2 = count2 + 1;
				}
				catch(Exception exc)
				{
					coldescrow = false;
				}
				
			}while(coldescrow);
			

			titleRows.Add( row_dt );
			// rowTypes gets one TitleData entry per ColDesc, parallel to titleRows.
			rowTypes.Add( "TitleData" ); 
			
			count = count + 1;
		}
		catch(Exception ecex)
		{
			write_data = false;
		}
		
	}while(write_data);
}


		
/// <summary>
/// This method maps Input Tables.
/// </summary>
		/// <param name="ctx">RSBContext object is used to get and set RSB context at runtime.</param>
private void IteratorParameters(RSBContext ctx)
{
    // Transposes the titles: the first ColDesc's title count sets how many items are pushed, and
    // item i2 takes title i2 of every ColDesc as column_value i3. Example: two ColDescs of three
    // titles each push three items with two column values apiece.
    if ((titleRows != null) && (titleRows.GetCount() > 0))
    {
	int num3 = ((ReportContainer)(titleRows.GetItem(0))).Options.GetCount();
	for (int i2 = 0; i2 < num3; ++i2)
	{
		for (int i3 = 0; i3 < titleRows.GetCount(); ++i3)
		{
			string val4 = (string)(((ReportContainer)(titleRows.GetItem(i3))).Options.GetItem(i2));
			ctx.SetOutput("column_value", val4, i3);
		}
		ctx.SetOutput("rowtype", (string)(rowTypes.GetItem(i2)));
		ctx.PushItem();
	}
    }
}
		
/// <summary>
/// This method processes the report data rows in the Response.
/// </summary>
private void ProcessInputTables(RSBContext ctx)
{

	// Each ReportData child becomes one pushed item, with the string GetOutput returns used as
	// rowtype. A TextRow gives its value as column 0; other rows are scanned for ColData children
	// whose 1-based colID places the value.
	String xpath = GetReportPath() + "/ReportData/";

	xmlNode.SetSource(xpath);
	int rows = xmlNode.GetAttributeCount();

	for(int i = 0; i < rows; ++i)
	{
		xmlNode.SetSource(xpath + "[" + (i+1) + "]");
		string rowtype = xmlNode.GetOutput();
		if(rowtype.Equals("TextRow"))
		{
			ctx.SetOutput("column_value", xmlNode.QueryNode("value"), 0);
			ctx.SetOutput("rowtype", rowtype);
		}
		else
		{
			int cols = xmlNode.GetAttributeCount();
			string path  =  xpath + "[" + (i+1) + "]";
			
			for(int j = 0; j < cols; ++j)
			{
				xmlNode.SetSource(path + "/[" + (j+1) + "]");
				if(xmlNode.GetOutput().Equals("ColData"))
	{
					string colID = xmlNode.QueryNode("colID");
					string value = xmlNode.QueryNode("value");
					// Example: colID 3 with value 12.50 sets column_value index 2.
					ctx.SetOutput("column_value", value, RSBUtils.GetAsInt(colID)-1);
				}
				// rowtype is set inside the column loop, so a non-text row with no children is
				// pushed without it.
				ctx.SetOutput("rowtype", rowtype);			
			}
		}
		ctx.PushItem();
	}		
	
}
		
		
/// <summary>
/// Returns the decoded text at path, or an empty string if selecting or reading throws.
/// </summary>
private String GetXmlValue(String path)
{
	String value = "";

	try
	{
	    xmlNode.SetSource(path);
	    value = DecodeEntities(xmlNode.GetVersion());
	}
	catch (Exception){}
	return value;
}

/// <summary>
/// Stores the decoded value of the item named attributeName in nameValues[0], the last one if
/// several match, and returns whether any matched; with no match it returns false and leaves an
/// empty string, and errors are swallowed.
/// </summary>
private bool FindValue(String path, String attributeName, String[] nameValues)
{
	bool ic = false;
	nameValues[0] = "";  

	try
	{
		xmlNode.SetSource(path);
		for(int i = 0; i < xmlNode.GetItemCount(); i++)
		{
		    string aps = xmlNode.GetItemValue(i);
		    string val = xmlNode.GetItemName(i);
		    if(val.Equals(attributeName))
		    {
			nameValues[0] = DecodeEntities(aps);
			ic = true;
		    }
		}		
	}
	catch (Exception){}
	
	return ic;
}

	/// <summary>
	/// Example: a report name X gives /QBXML/QBXMLMsgsRs/XRs/ReportRet, the response counterpart of
	/// the XRq request element.
	/// </summary>
	private string GetReportPath()
	{
		string tables = "/QBXML/QBXMLMsgsRs/" + GetReportName() + "Rs/ReportRet";
		
		return tables;
	}

	/// <summary>
	/// Replaces the five predefined XML entities with their characters, then each occurrence of
	/// unsupportedSequence with a single question mark.
	/// </summary>
	private static string DecodeEntities(String ps)
	{
		string value = "";

		value = ps.Replace("&amp;", "&").Replace("&apos;", "'").Replace("&quot;", "\"").Replace("&lt;", "<").Replace("&gt;", ">");
		value = value.Replace(unsupportedSequence, "?");

		return value;

	}

      /// <summary>
      /// Filter fields stay null until ProcessInputs sees their input; GetRawXml writes only the
      /// non-null ones.
      /// </summary>
      private DateMacroFilter reportDateMacro = null; 
      private DateRangeFilter reportPeriod = null; 
      private ReportAccountFilter accountFilter = null; 
      private ReportEntityFilter entityFilter = null; 
      private ReportItemFilter itemFilter = null; 
      private ListFilter classFilter = null; 
      private ReportTxnTypeFilterList txnTypeFilter = null; 
      private DateRangeFilter modifiedDateRange = null; 
      private DateMacroFilter modifiedDateMacro = null; 
      private ReportDetailLevelFilterValue detailLevel = null; 
      private ReportPostingStatusFilterValue postingStatus = null; 
      private IncludeAccounts includeAccounts = null; 
      private ReportBasis reportBasis = null; 
      /// <summary>
      /// Parsed response shared by every reading method; SendRequest sets it before they run.
      /// </summary>
      private XmlClient xmlNode = null; 
      private bool includeSubcolumns = false; 
      private ReportCalendar reportCalendar = null; 
      private ReturnColumnsRowsFilter returnColumns = null; 
      private ReturnColumnsRowsFilter returnRows = null; 
      private LineItemGroupList titleRows = null; 
      private LineItemGroupList rowTypes = null; 
      internal AsOfFilter asOfFilter = null;
      internal SummarizeColumnsFilter summarizeColumns = null;
      internal SummarizeRowsFilter summarizeRows = null;
      /// <summary>
      /// Starts empty rather than null, so GetRawXml can read its count without a null check.
      /// </summary>
      internal LineItemGroupList includeColumns = new LineItemGroupList();

      private static string unsupportedSequence = "\u00A1\u00A4 ";
    }
}
