/*
 * Builds qbXML Add, Mod, data-extension and get-by-id requests from a subclass's Fields table,
 * sends them through the QbConnection base, and loads the reply's child elements back into those
 * fields. Subclasses supply the element names and the field table. A public operation such as
 * AddObject runs checkWrite, then BuildRequestXml (which wraps BuildFieldsXml), then SendRequest.
 * SendRequest checks status in ParseReturnedObject, calls ResetState, and for ops 0, 1 and 3 hands
 * the content to HandleResponseDocument and ParseResponse. Children that match no field go to
 * ResultNames/ResultValues, and custom fields go to DataExtNames/DataExtValues. The class also
 * exports the fields as a checksummed AcctSync-Export document, imports one object from such a
 * document, and routes named config reads and writes through GetSessionParameter.
 */
using System;
using System.Data;
using System.Data.Common;
namespace QbXml.Transactions
{
	/// <summary>
	/// Item: Base class for QuickBooks Objects.
	/// </summary>
	internal abstract class QbXmlRequestBase: QbConnection
	{
		/// <summary>
		/// Kind codes stored in IndexRange.End by LookupSpecialField: 0 is a plain field, 1 is a
		/// name ending in "Id" that targets a list reference's id, and 2 is a name ending in "Name"
		/// that targets its full name.
		/// </summary>
		private static int SPECIAL_NORMAL = 0;
		private static int SPECIAL_ID = 1;
		private static int SPECIAL_NAME = 2;
		/// <summary>
		/// Static, so it is shared by every instance; when true, SendRequest passes the outgoing
		/// and incoming XML to base.ClearPendingMessage with a debugging banner.
		/// </summary>
		public static bool EnableDebugging = false;
		/// <summary>
		/// Set by SendRequest even when RequestMode is 1, with the message wrapper trimmed when
		/// IncludeXmlProlog is false; GetMessageSetId returns it.
		/// </summary>
		public string OutgoingRequest;
		/// <summary>
		/// Holds the object XML from the last send for ops 0, 1 and 3, or the last processed
		/// response; it is set to empty for other ops.
		/// </summary>
		public string LastResponse;
		/// <summary>
		/// Parallel lists of the AcctSync-Export root attributes from the last ImportAcctSync;
		/// entries at the same index belong together and are read back through "import-" config
		/// names.
		/// </summary>
		private DepositLineCollection importNames;
		private DepositLineCollection importValues;
		/// <summary>
		/// Parallel lists of response children that matched no field and are not line or DataExtRet
		/// entries; exports re-emit them, and config reads fall back to them.
		/// </summary>
		protected internal DepositLineCollection ResultNames;
		protected internal DepositLineCollection ResultValues;
		/// <summary>
		/// The constructor does not create these lists; ParseResponse replaces them on every parse.
		/// SetMessageSetId returns empty while DataExtNames is null.
		/// </summary>
		public DepositLineCollection DataExtNames;
		public DepositLineCollection DataExtValues;
		/// <summary>
		/// Text keyed by field tag that BuildFieldsXml appends after that field's XML; filled by
		/// "appendafter:" config writes and emptied by ResetState.
		/// </summary>
		private DepositLineCollection appendAfterNames;
		private DepositLineCollection appendAfterValues;
		/// <summary>
		/// The subclass's field table; every loop reads only the first FieldCount entries.
		/// </summary>
		protected internal DataField[] Fields;
		protected internal int FieldCount;
		/// <summary>
		/// 0 sends requests; 1 only builds them, so SendRequest returns after storing
		/// OutgoingRequest and checkWrite skips its connection check.
		/// </summary>
		protected internal int RequestMode;

		/// <summary>
		/// Name of this component in qbXML.
		/// </summary>
		internal abstract string ObjectName();

		/// <summary>
		/// Opening text of a query by id for this component.
		/// </summary>
		internal abstract string QueryElementName();

		/// <summary>
		/// Closing text of a query by id for this component.
		/// </summary>
		internal abstract string ReturnFilter();

		/// <summary>
		/// Opening text of a data extension request for this component.
		/// </summary>
		internal abstract string DataExtElementName();

		/// <summary>
		/// Closing text of a data extension request for this component.
		/// </summary>
		internal abstract string DataExtEndTag();

		/// <summary>
		/// Initialize/clear known fields for the component.
		/// </summary>
		protected internal abstract void ClearState();

		/// <summary>
		/// Returns text of open Rq section for this component.
		/// </summary>
		internal string BuildAddOpenTag()
		{
			// With an ObjectName of "Customer" this gives "<CustomerAddRq><CustomerAdd>".
			return "<"+ObjectName() + "AddRq><"+ObjectName()+"Add>";
		}

		/// <summary>
		/// Returns text of close Rq section for this component.
		/// </summary>
		internal string HasOnlineTickets()
		{
			// Closes the two Add elements in reverse order; AddObject passes this as the closing
			// text of its request.
			return "</"+ObjectName()+"Add></"+ObjectName()+"AddRq>";
		}

		/// <summary>
		/// Returns text of open Mod section for this component.
		/// </summary>
		internal string BuildRequest()
		{
			// ModifyObject passes this as the opening text, placed inside the base message
			// wrapper.
			return "<"+ObjectName() + "ModRq><"+ObjectName()+"Mod>";
		}

		/// <summary>
		/// Returns text of close Mod section for this component.
		/// </summary>
		internal string GetRequestFooter()
		{
			return "</"+ObjectName()+"Mod></"+ObjectName()+"ModRq>";
		}

		/// <summary>
		/// True for a QbxmlVersion starting with CA, OZ, AU or UK; the test is a case-sensitive
		/// prefix match.
		/// </summary>
		public bool IsDebugTrace()
		{
			return (this.QbxmlVersion.StartsWith("CA") || this.QbxmlVersion.StartsWith("OZ") || this.QbxmlVersion.StartsWith("AU") || this.QbxmlVersion.StartsWith("UK"));
		}

		/// <summary>
		/// Same prefix test as IsDebugTrace without CA.
		/// </summary>
		public bool IsEnforceMaxLength()
		{
			return (this.QbxmlVersion.StartsWith("OZ") || this.QbxmlVersion.StartsWith("AU") || this.QbxmlVersion.StartsWith("UK"));
		}

		/// <summary>
		/// Returns the exporting flag, which is true only while GetConnectionString is inside its
		/// BuildFieldsXml call.
		/// </summary>
		public bool ParseConnectionString()
		{
		    return this.exporting;
		}


        /// <summary>
        /// Holds the full reply parsed by ParseReturnedObject; the xpath, XChildren, XElement and
        /// XText accessors navigate this instance.
        /// </summary>
        public XmlTextCodec Document = new XmlTextCodec();

		/// <summary>
		/// When false, SendRequest strips the message wrapper from OutgoingRequest and BuildGetXml
		/// returns the bare query element; set through "FullRequest" or "IncludeXMLProlog".
		/// </summary>
		protected internal bool IncludeXmlProlog = true;

		private bool exporting = false;
		/// <summary>
		/// True only during the HandleResponseDocument call inside ImportAcctSync; the catch block
		/// resets it when that call throws a QbException.
		/// </summary>
		private bool importing = false;
		/// <summary>
		/// Written on export as SenderName/SenderAddress elements ahead of the object, and only
		/// when non-empty; filled from those elements on import.
		/// </summary>
		private string senderName = "";
		private string senderAddress = "";
		/// <summary>
		/// Only stored and reported here, through the "forcelineitemupdate" config name.
		/// </summary>
		private bool forceLineItemUpdate = true;


		/// <summary>
		/// Creates every list except DataExtNames/DataExtValues and starts in send mode
		/// (RequestMode 0).
		/// </summary>
		internal QbXmlRequestBase(object connection): base(connection)
		{
			OutgoingRequest = "";
			LastResponse = "";

			importNames = new DepositLineCollection();
			importValues = new DepositLineCollection();
			ResultNames = new DepositLineCollection();
			ResultValues = new DepositLineCollection();
			appendAfterNames = new DepositLineCollection();
			appendAfterValues = new DepositLineCollection();

			Document.Clear();
			RequestMode = 0;
		}

		/// <summary>
		/// Find a field and the kind of access based upon the xml name.
		/// </summary>
		/// <param name="name">XML Name of the field.</param>
		/// <returns>Index of the field and its access kind.</returns>
		private IndexRange LookupSpecialField(string name)
		{
			// An exact field-name match is tried first, so a real field whose name ends in "Name"
			// or "Id" wins over the suffix reading. For example, "VendorName" with no such field
			// but a field "Vendor" yields (index of Vendor, SPECIAL_NAME).
			int r = IsVersionAtLeast(name);
			if (r >= 0)
			{
				return new IndexRange(r, SPECIAL_NORMAL);
			}

			int type = SPECIAL_NORMAL;
			if (name.EndsWith("Name"))
			{
				type = SPECIAL_NAME;
				// If the stripped lookup also misses, r is -100 while type keeps its suffix kind;
				// callers test Start >= 0 before using the kind.
				r = IsVersionAtLeast(StringUtil.Substring(name, 0, name.Length - 4));
			}
			else if (name.EndsWith("Id"))
			{
				type = SPECIAL_ID;
				r = IsVersionAtLeast(StringUtil.Substring(name, 0, name.Length - 2));
			}

			return new IndexRange(r, type);
		}

		/// <summary>
		/// Find a field based upon its xml name.
		/// </summary>
		/// <param name="name">XML Name of the field.</param>
		/// <returns>Index of the field.</returns>
		protected internal int IsVersionAtLeast(string name)
		{
			// Case-insensitive linear search over the field names. A miss returns -100 rather than
			// -1.
			for (int i=0; i<FieldCount; i++)
			{
				string n = Fields[i].GetFieldName();
				if (StringUtil.EqualsIgnoreCase(n, name))
					return i;
			}
			return -100;
		}

        /// <summary>
        /// Returns the first case-sensitive exact match among the first count entries, or -1.
        /// Setting i to count ends the loop at the first hit.
        /// </summary>
        protected internal int FindIndexOfValue(string[] list, string str, int count)
		{
	    int loc = -1;
	    for (int i=0; i<count; ++i)
	    {
		if (list[i].Equals(str) == true)
		{
		    loc = i;
		    i = count;
		}
	    }
	    return loc;
	}

	 /// <summary>
	 /// Loads the value of the response element whose name equals the field's tag. For reads, it
	 /// marks the field included when HoldsValue is false after the set. The returned position lets
	 /// ParseResponse mark that element matched.
	 /// </summary>
	 protected internal int MatchFieldValue(DataField cf, string[] list, string[] values, int length, bool isRead)
	{
	    int loc = this.FindIndexOfValue(list, cf.GetTag(), length);
	    if (loc != -1)
	    {
		cf.SetValue(values[loc]);
		if (isRead && !cf.HoldsValue())
		{
		    cf.SetIncluded(true);
		}
	    }
	    return loc;
	}

        /// <summary>
        /// The type is the operation code: 0 for add, 1 for modify, 5 for a data-extension query,
        /// and 7 or 8 for export with or without an Id. ResolveMode gives each field's role: 0
        /// means it must hold a value or the call throws 201; 2 means it is never written; 3 means
        /// the subclass resolves it through ThrowSpecialFieldUsage; any other value lets ShouldEmit
        /// decide.
        /// </summary>
        protected internal virtual string BuildFieldsXml(int type)
		{
			string xml = "";

			int start;
			bool special = false;
			// Hook that runs before any field is read; it is empty in this class.
			this.PrepareField(type);
			
			//First, go through our normal fields and add those.
			for (int i=0; i<FieldCount; i++)
			{
				// When online tickets are in use, only fields QuickBooks Online takes are sent. Otherwise
				// only fields that the connection's qbXML version supports are sent.
				if ((Fields[i] != null) && ((base.HasOnlineTickets() && Fields[i].IsOnlineAllowed()) || (!base.HasOnlineTickets() && Fields[i].IsSupported())))
				{
					start = Fields[i].ResolveMode(type);
					special = (start == 3);
					
					if (special)
						start = this.ThrowSpecialFieldUsage(i, type);

					// A user-included field with mode 2 on a modify only raises status 801 and is
					// skipped; the request still goes out.
					if (start == 2 && Fields[i].IsIncluded() && type == 1)
					{
						this.NotifyStatus(801, "User-set value of "+Fields[i].GetFieldName()+": "+Fields[i].ToXmlValue()+" cannot be set for this operation. Ignoring.");
					}
					
					if (start == 0 && !Fields[i].HoldsValue() && special)
						throw new QbStatusException(201, "Field "+Fields[i].GetFieldName()+" is required in this context.");
					if (start == 0 && !Fields[i].HoldsValue())
						throw new QbStatusException(201, "Required field "+Fields[i].GetFieldName()+" not specified.");

					if (start != 2 && Fields[i].ShouldEmit(type))
						xml = xml + Fields[i].SerializeAt(type);

					//Add any text that was configured to follow this field.
					int wrapNewElement = this.appendAfterNames.IndexOf(Fields[i].GetTag());
					if (wrapNewElement != -1)
						xml += this.appendAfterValues.GetItem(wrapNewElement);
				}
			}

			//Last, unmatched response fields for export.
			if (type == 7 || type == 8)
			{
				// Export only: each unmatched response child is written back between its own tags,
				// using the stored value exactly as it was read.
				for (int i=0; i<ResultNames.GetCount(); i++)
				{
					xml += "<"+ResultNames.GetItem(i)+">";
					xml += ResultValues.GetItem(i);
					xml += "</"+ResultNames.GetItem(i)+">";
				}
			}

			return xml;
		}

        protected internal virtual string BuildRequestXml(int type, string open, string close)
		{
			// base.BuildRequest and base.GetRequestFooter call QbConnection's members, not this
			// class's same-named Mod-tag methods; the open and close arguments sit between that
			// wrapper and the field XML.
			string value = base.BuildRequest()+open+BuildFieldsXml(type)+close+base.GetRequestFooter();
			return value;
		}

        /// <summary>
        /// True only when a field named exactly "Id" (case-sensitive) holds a value; this chooses
        /// export type 7 over type 8.
        /// </summary>
        private bool hasGetId()
		{
			for (int i=0; i<FieldCount; i++)
			{
				if (Fields[i] != null)
				{
					if (Fields[i].GetFieldName().Equals("Id"))
					{
						if (Fields[i].HoldsValue())
						{
							return true;
						}
					}
				}
			}
			return false;
		}

		/// <summary>
		/// Export This QB Object, Returns the report itself.
		/// </summary>
		/// <returns>String of XML Report.</returns>
		public virtual string GetConnectionString()
		{
			exporting = true;
			
			// The exporting flag is raised only around this call, so fields that consult
			// ParseConnectionString see true while they serialize.
			string xml = this.BuildFieldsXml(this.hasGetId() ? 7 : 8);
			exporting = false;
			
			string top = "<" + this.ObjectName()+">";
			string bottom = "</"+this.ObjectName()+">";

		    // Sender elements come before the object element, and the checksum covers the senders
		    // plus the object but not the XML declaration or the root element.
		    string senders = "";
		    if (this.senderName.Equals("") == false)
			senders = senders + "<SenderName>"+senderName+"</SenderName>";
		    if (senderAddress.Equals("") == false)
			senders = senders + "<SenderAddress>"+senderAddress+"</SenderAddress>";

		    senders = senders + top + xml + bottom;

		    int mic = ChecksumHelper.ComputeChecksum(senders);

		    string output = "<?xml version=\"1.0\" ?>";
		    // The root carries the base SdkVersion and the computed MIC as attributes; import
		    // stores both as plain attributes.
		    output = output + "<AcctSync-Export Version=\""+QbConnection.SdkVersion;
		    output = output+"\" MIC=\""+mic+"\">";
		    output += senders;
		    output += "</AcctSync-Export>";

		    return output;
		}

		/// <summary>
		/// Builds the export and then always throws 862, so the "WebExport" config write never
		/// completes normally.
		/// </summary>
		public void GetQbxmlVersion()
		{
			this.GetConnectionString();
			throw new QbStatusException(862, "There is no HTTP context.");
		}


		/// <summary>
		/// An exact, case-sensitive comparison; ImportAcctSync uses it to pick the one object
		/// element.
		/// </summary>
		protected internal virtual bool IsObjectName(string str)
		{
			return str.Equals(this.ObjectName());
		}

		public virtual void ProcessXml(string xml)
		{
			this.ProcessXmlResponse(xml);
		}

		/// <summary>
		/// Import a Component from an AcctSync export.
		/// </summary>
		public virtual void ImportAcctSync(string xml)
		{
			// Fresh lists on each call, so attributes from an earlier import do not carry over.
			try
			{
				importNames = new DepositLineCollection();
				importValues = new DepositLineCollection();

				XmlTextCodec myParser = new XmlTextCodec();
				myParser.Clear();
				myParser.SetLazyParsing(true);
				myParser.Parse(xml);
				myParser.SelectPath("/AcctSync-Export");

				// Every root attribute is kept, and "import-" config reads look them up by exact
				// name.
				for (int i=0; i<myParser.GetAttributeCount(); i++)
				{
					this.importNames.Add(myParser.GetAttributeName(i));
					this.importValues.Add(myParser.GetAttributeValue(i));
				}

				DepositLineCollection elements = myParser.GetChildren();
				// Only one object element is allowed per document; a second throws 500 before it
				// is loaded.
				int objectsItered = 0;
				for (int i=0; i<elements.GetCount(); i++)
				{
					XmlElement e = (XmlElement)elements.ItemAt(i);
					string type = e.GetName();
					if (type.Equals("SenderName"))
						senderName = e.GetText();
					else if (type.Equals("SenderAddress"))
						senderAddress = myParser.GetAltValue(e);
					else if (IsObjectName(type))
					{
						objectsItered++;
						if (objectsItered > 1)
						{
							throw new QbStatusException(500, "Can't import multiple objects at once.");
						}
						string tempxml = myParser.GetValue(e);
						importing = true;
						// Loads the object in read mode, so MatchFieldValue may mark loaded fields
						// as included.
						this.HandleResponseDocument(tempxml, true);
						importing = false;
					}
					else
					{
						// Any child other than the sender elements and the object element aborts
						// the import.
						throw new QbStatusException(500, "Import: Unrecognized element "+type+".");
					}
				}
			}
			catch (QbException le)
			{
				// Status exceptions pass through unchanged, and other QbExceptions become a
				// generic 500; exceptions outside QbException are not caught here.
				importing = false;
				if (le is QbStatusException)
					throw;
				throw new QbStatusException(500, "Invalid data for import.");
			}
		}

		/// <summary>
		/// Returns true for element names that must stay out of ResultNames: any name containing
		/// "LineRet" or "LineGroupRet", or exactly "DataExtRet".
		/// </summary>
		private bool qbReportsResults(string qbCommand)
		{
			if (qbCommand.IndexOf("LineRet") != -1) // If this is a one of our return entities that has its own lines...
				return true;
			if (qbCommand.IndexOf("LineGroupRet") != -1)
				return true;
			if (qbCommand.Equals("DataExtRet")) 
				return true;
			return false;
		}

        /// <summary>
        /// Pulls the first DataExtName and DataExtValue out of one DataExtRet body by plain string
        /// search, unescapes both and appends them as a pair. It throws 901 if either element is
        /// missing. The constants 13 and 14 are the lengths of "&lt;DataExtName&gt;" and
        /// "&lt;DataExtValue&gt;", so each start index points just past the opening tag.
        /// </summary>
        public void ClearPendingMessage(string str)
        {
            string dataExtNameOpen = "<DataExtName>";
            string dataExtNameClose = "</DataExtName>";
            string dataExtValueOpen = "<DataExtValue>";
            string dataExtValueClose = "</DataExtValue>";

            int dataExtNameStart = str.IndexOf(dataExtNameOpen);
            int dataExtNameEnd = -1;
            if (dataExtNameStart != -1)
                dataExtNameEnd = str.IndexOf(dataExtNameClose,dataExtNameStart);
            int dataExtValueStart = str.IndexOf(dataExtValueOpen);
            int dataExtValueEnd = -1;
            if (dataExtValueStart != -1)
                dataExtValueEnd = str.IndexOf(dataExtValueClose,dataExtValueStart);
            if (dataExtNameEnd != -1 && dataExtValueEnd != -1)
            {
                String DataExtName = XmlTextCodec.Unescape(StringUtil.Substring(str, dataExtNameStart+13, dataExtNameEnd));
                String DataExtValue = XmlTextCodec.Unescape(StringUtil.Substring(str, dataExtValueStart+14, dataExtValueEnd));

                DataExtNames.Add(DataExtName);
                DataExtValues.Add(DataExtValue);
            }
            else
                throw new QbStatusException(901,"Error in XML Parser: No elements available.");
        }

		protected internal void ParseResponse(XmlTextCodec xml, bool isRead)
		{
			//We receive from QuickBooks all of our data in one element.
			//Unpack it.
			xml.SelectPath("/[1]");
			DepositLineCollection e = xml.GetChildren();
			
			// Leaf children keep their text; children with nested elements take GetAltValue's
			// result instead.
			int n = e.GetCount();
			string[] qbnames = new string[n];
			string[] qbvalues = new string[n];

			for (int i=0; i<n; ++i)
			{
			    XmlElement el = (XmlElement)e.ItemAt(i);
			    qbnames[i] = el.GetName();
			    if (el.GetSize() == 0)
				qbvalues[i] = el.GetText();
			    else
				qbvalues[i] = xml.GetAltValue(el);
			}

			bool[] matched = new bool[n];

			//Initialize output
			ResultNames = new DepositLineCollection();
			ResultValues = new DepositLineCollection();
			DataExtNames = new DepositLineCollection();
			DataExtValues = new DepositLineCollection();

			for (int i=0; i<n; ++i)
				matched[i] = false;

			//Simple matches. Load the values we obtained back into the fields of this component.
			for (int i=0; i<FieldCount; ++i)
			{
			    if (this.Fields[i] != null)
			    {
				int res = this.MatchFieldValue(this.Fields[i], qbnames, qbvalues, n, isRead);
				if (res != -1)
			        	matched[res] = true;
			    }
			}
			
			//Add unmatched things to our list too.
			for (int i=0; i<n; ++i)
			{
				// Matched elements count as caught; an unmatched one is kept only when
				// qbReportsResults returns false for its name.
				bool caughtpart2 = !matched[i]?this.qbReportsResults(qbnames[i]):true;
				if (!caughtpart2)
				{
					ResultNames.Add(qbnames[i]);
					ResultValues.Add(qbvalues[i]);
				}
				// DataExtRet is unpacked whether or not a field matched it.
				if (qbnames[i].Equals("DataExtRet") == true)
				{
					ClearPendingMessage(qbvalues[i]);
				}
			}
		}

		/// <summary>
		/// Hook called after the fields are loaded, with the same parser; it is empty in this
		/// class.
		/// </summary>
		protected internal virtual void OnResponseParsed(XmlTextCodec xml)
		{

		}

		/// <summary>
		/// Process a string into an XML element.
		/// </summary>
		protected internal virtual void HandleResponseDocument(string str, bool isRead)
		{
			// Uses its own parser so that Document still holds the full reply for the xpath
			// accessors.
			XmlTextCodec tempXml = new XmlTextCodec();
			tempXml.SetLazyParsing(true);
			tempXml.Parse(str);
			ParseResponse(tempXml, isRead);
			OnResponseParsed(tempXml);
		}
		
		/// <summary>
		/// Extract the returned object from a QBXML response.
		/// </summary>
		protected internal string ParseReturnedObject(string xml, int op)
		{
			// The steps run in order. When a session ticket is set, the signon response is checked
			// first. Next, any messageSetStatusCode attribute on QBXMLMsgsRs yields 511. Last, the
			// first response's statusCode is mapped, and a zero code returns that element's XML.
			// If the signon check returns a non-null result, the later checks are skipped: a
			// nonzero code is thrown, otherwise the method returns an empty string.
			QbStatusException failed = null;
			try
			{
				Document.Clear();
				Document.SetLazyParsing(true);
				Document.Parse(xml);
				
				if (!this.qboeFinalSessionTicket.Equals(""))
				{
					failed = this.ParseReturnedObject(Document, op, "/QBXML/SignonMsgsRs/SignonTicketRs");
				}
				
				if (failed == null)
				{
					Document.SelectPath("/QBXML/QBXMLMsgsRs");
					int count = Document.GetAttributeCount();
					for (int i=0; i<count; ++i)
					{
						if (Document.GetAttributeName(i).Equals("messageSetStatusCode"))
						{
							failed = new QbStatusException(511, "The QBRequestId has been used previously for another request. Please use a different Id.");
						}
					}
				}

				if (failed == null)
				{
					Document.SelectPath("/QBXML/QBXMLMsgsRs/[1]");

					// A missing or non-numeric statusCode raises FormatException, which the first
					// catch turns into 901.
					int statusCode = int.Parse(Document.GetAttribute("statusCode"));
					failed = this.MapStatusException(statusCode, XmlTextCodec.Unescape(Document.GetAttribute("statusMessage")), op);
					if (failed.ReadErrorCode() == 0)
					{
						string xmlContent = Document.ToXmlContent();
						return xmlContent;
					}
				}
			}
			catch (System.FormatException)
			{
				throw new QbStatusException(901, "Failure to parse error code", xml);
			}
			catch (QbException)
			{
				throw new QbStatusException(901, "Internal error in XML Parser (ParseForReturnedObject)", xml);
			}
			if (failed.ReadErrorCode() != 0)
			{
				throw failed;
			}
			return "";
		}

		protected internal void SendRequest(string xml, int op)
		{
			if (EnableDebugging)
				base.ClearPendingMessage("\n\n*** DEBUGGING INFO --- Outgoing To QB: \n" + xml);

			//Write the outgoing request.
			OutgoingRequest = xml;
						
			// Only the stored copy is trimmed; base.SendRequest below still gets the full xml.
			if (this.IncludeXmlProlog == false)
				OutgoingRequest = trimRawPrologue(OutgoingRequest);

			if (RequestMode == 1)
			{
				return;
			}

			string lxmlRp = base.SendRequest(xml);
			if (EnableDebugging)
				base.ClearPendingMessage("\n\n*** DEBUGGING INFO --- Incoming From QB: \n" + lxmlRp);

			string content = this.ParseReturnedObject(lxmlRp, op);
			// Fields are cleared after the status check and before the reply is loaded, so a
			// failed call leaves them as they were. Ops outside 0, 1 and 3, such as the
			// data-extension query with op 5, leave them cleared.
			this.ResetState();

			if (op == 3 || op == 1 || op == 0)
			{
				LastResponse = content;
				this.HandleResponseDocument(content, false);
			}
			else
			{
				LastResponse = "";
			}
	    }

		/// <summary>
		/// Remove the message prologue and footer from an XML request.
		/// </summary>
		private string trimRawPrologue(string xml)
		{
			int prologueLocation = xml.IndexOf("<QBXMLMsgsRq");

			if ( prologueLocation != -1)
			{
				prologueLocation = xml.IndexOf(">", prologueLocation);
				if ( prologueLocation != -1)
				{
					xml = StringUtil.SubstringFrom(xml, prologueLocation+1);
				}
			}

			prologueLocation = xml.IndexOf(base.GetRequestFooter());

			if (prologueLocation != -1)
			{
				xml = StringUtil.Substring(xml, 0, prologueLocation);
			}
			return xml;
		}

		/// <summary>
		/// Always throws 303 in this class.
		/// </summary>
		protected internal virtual string GetFieldName(int op)
		{
			throw new QbStatusException(303, "Invalid field index "+op);
		}

		protected internal virtual void PrepareField(int op)
		{

		}

		/// <summary>
		/// Called for fields whose ResolveMode is 3; it must return the resolved mode. This version
		/// always throws 903.
		/// </summary>
		protected internal virtual int ThrowSpecialFieldUsage(int seq, int op)
		{
			int error = 903;
			throw new QbStatusException(error, "Internal Error: Special usage for field "+seq+" under operation "+op+" should not exist");
		}

		protected internal virtual void ThrowInvalidFieldIndex(int seq, int op)
		{
			throw new QbStatusException(303, "Invalid field index "+seq);
		}

		/// <summary>
		/// ModifyObject calls this unconditionally, so a modify goes out only when an override
		/// returns normally.
		/// </summary>
		protected internal virtual void ThrowUpdateNotSupported()
		{
			throw new QbStatusException(421, "Update is not supported for this component.");
		}
		
		/// <summary>
		/// Set the request mode.
		/// </summary>
		public void SetRequestMode(int level)
		{
			// Only 0 and 1 are accepted; anything else throws 832 and leaves the mode unchanged.
			if (((level == 1) || (level == 0)) == false)
			    throw new QbStatusException(832, "Invalid request mode.");

			this.RequestMode = level;
		}

		/// <summary>
		/// Get the last outgoing request.
		/// </summary>
		public string GetMessageSetId()
		{
			string wEresult = this.OutgoingRequest;
			
			return wEresult;
		}

		/// <summary>
		/// Get our XML response that we read in from the external source.
		/// </summary>
		public string GetConnectionMode()
		{
			string wGresult = this.LastResponse;
			
			return wGresult;
		}

		public virtual void ProcessXmlResponse(string xmlResponse)
		{
			// Clears the fields first, so an empty or unrecognised reply leaves them empty.
			this.ResetState();
		    // A full reply is detected by the literal "<QBXML>" and goes through the same status
		    // checks as op 0; any other text is loaded as a bare object.
		    if (xmlResponse.IndexOf("<QBXML>") != -1)
		    {
				xmlResponse = this.ParseReturnedObject(xmlResponse, 0);
		    }
		    LastResponse = xmlResponse;

			if (xmlResponse.Equals("") == false)
			{
				this.HandleResponseDocument(xmlResponse, false);
			}
		}

		/// <summary>
		/// In build-only mode nothing is checked. When the base reports online tickets, an empty
		/// final session ticket throws 821 before any XML is built.
		/// </summary>
		private void checkWrite()
		{
			if (this.RequestMode == 1)
				return;
			if (base.HasOnlineTickets() && this.qboeFinalSessionTicket.Length == 0)
				throw new QbStatusException(821, "You must first explicitly open the connection to use QuickBooks Online.");
		}

		public virtual void AddObject()
		{
			this.checkWrite();
			// The closing text comes from this class's HasOnlineTickets, which returns the closing
			// Add tags.
			string xml = this.BuildRequestXml(0, this.BuildAddOpenTag(), this.HasOnlineTickets());
			SendRequest(xml, 0);
		}

		//A modification
		public virtual void ModifyObject()
		{
			this.checkWrite();
			base.EnsureConnectionParsed(false);
			// This runs before the request is built, so subclasses without an override always fail
			// here with 421.
			this.ThrowUpdateNotSupported();
			string xml = this.BuildRequestXml(1, this.BuildRequest(), this.GetRequestFooter());
			SendRequest(xml, 1);
		}

		/// <summary>
		/// Query the data extensions of this record.
		/// </summary>
		public void QueryDataExt()
		{
			this.checkWrite();
			// The reply is discarded and the fields are left cleared, because SendRequest loads
			// content only for ops 0, 1 and 3.
			string xml = this.BuildRequestXml(5, this.DataExtElementName(), this.DataExtEndTag());
			SendRequest(xml, 5);
		}
		
		/// <summary>
		/// Query a single record.
		/// </summary>
		public virtual void SendGet(string searchID)
		{
			this.checkWrite();
			// The id is trimmed and then inserted between QueryElementName and ReturnFilter
			// exactly as given; a blank id throws 110.
			searchID = searchID.Trim();
			if (searchID.Equals(""))
			{
				throw new QbStatusException(110, "An Id must be specified to Get.");
			}

			string xml = this.BuildMessage(3) + this.QueryElementName() + searchID + this.ReturnFilter() + base.GetRequestFooter();

			SendRequest(xml, 3);
		}
		
		/// <summary>
		/// Create an exception on access failure.
		/// </summary>
		internal virtual string ThrowMissingFieldResult(string name, string raised, int index)
		{
			throw new QbStatusException(401, "The field does not exist: "+name+"."+raised + "["+index+"]");
		}

		/// <summary>
		/// Raise an error on write.
		/// </summary>
		internal virtual void ThrowMissingField(string name, string raised, string value, int index)
		{
			throw new QbStatusException(401, "The field does not exist: "+name+"."+raised + "["+index+"]");
		}

		/// <summary>
		/// Splits "Parent.Field" at the first dot. A "Name" suffix is stripped and the value
		/// wrapped in FullName; an "Id" suffix is stripped and the value wrapped in ListID. For
		/// example, "Lines.ItemName" = "Widget" becomes parent "Lines", field "Item", value
		/// "&lt;FullName&gt;Widget&lt;/FullName&gt;". Any error while splitting becomes 112, and
		/// ThrowMissingField runs outside the try.
		/// </summary>
		private void doSpecialWrite(ConfigProperty i)
		{
			string fieldname;
			string parent, field;
			int index = -1;
			fieldname = i.GetName();
			string valu = i.GetValue();
			try
			{
				int end = fieldname.IndexOf(".");
				index = i.GetIndex();
				if (end == -1)
					throw new QbStatusException(112, "Incorrect special field syntax.");

				parent = StringUtil.Substring(fieldname, 0, end);
				field = StringUtil.SubstringFrom(fieldname, end+1);

				if (field.EndsWith("Name"))
				{
					field = StringUtil.Substring(field, 0, field.Length-4); //Strip 4 (Name)
					valu = "<FullName>"+valu+"</FullName>";
				}
				else if (field.EndsWith("Id"))
				{
					field = StringUtil.Substring(field, 0, field.Length-2); //Strip 2 (Id)
					valu = "<ListID>"+valu+"</ListID>";
				}
			}
			catch (System.Exception)
			{
				throw new QbStatusException(112, "Incorrect special field syntax.");
			}
			this.ThrowMissingField(parent, field, valu, index);
		}

		/// <summary>
		/// Same split as doSpecialWrite, except that "TransactionId" and "LineId" keep their
		/// suffix. A plain field returns the raw XML. With a suffix, that XML is loaded into a
		/// temporary ListReferenceField: "Name" returns GetOrdinal() and "Id" returns
		/// OwnerLacksValue(). QbExceptions pass through, and other errors become 112.
		/// </summary>
		private string doSpecialRead(ConfigProperty i)
		{
			string fieldname;
			string parent, field;
			int index = -1;
			fieldname = i.GetName();
			int end;
			string prefix;
			try
			{
				end = fieldname.IndexOf(".");
				index = i.GetIndex();
				if (end == -1)
					throw new QbStatusException(112, "Incorrect special field syntax.");

				parent = StringUtil.Substring(fieldname, 0, end);
				field = StringUtil.SubstringFrom(fieldname, end+1);
				prefix = "";

				if (field.EndsWith("Name"))
				{
					field = StringUtil.Substring(field, 0, field.Length-4); //Strip 4 ("Name")
					prefix = "Name";
				}
				else if (field.EndsWith("Id") && !field.Equals("TransactionId") && !field.Equals("LineId"))
				{
					field = StringUtil.Substring(field, 0, field.Length-2); //Strip 2 ("Id")
					prefix = "Id";
				}

				string relevantXml = this.ThrowMissingFieldResult(parent, field, index);
				if (prefix.Equals(""))
					return relevantXml;
				ListReferenceField c = new ListReferenceField(null, "", "", "", 0, 0, 2);
				c.SetValue(relevantXml);

				if (prefix.Equals("Name"))
					return c.GetOrdinal();

				return c.OwnerLacksValue();
			}
			catch (System.Exception e)
			{
				if (e is QbException)
					throw;
				throw new QbStatusException(112, "Incorrect special field syntax.");
			}
		}

		public void SetCustomField(string name, string value)
		{
			// Custom fields need qbXML 3.0 or later; otherwise 752 is thrown before anything is
			// sent.
			if (!base.IsVersionSupported("3.0"))
				throw new QbStatusException(752, "Setting custom fields requires that QBXMLVersion be at least 3.0.");
			
			
			// The current value is used to choose add or modify; empty means the field has no
			// value yet.
			string oldValue = SetMessageSetId(name);

			//Send the data extension.
			DataExtRecord exp = new DataExtRecord(ConnectionObject);
			exp.SetDebugTrace(base.IsDebugTrace());
			exp.Listener = Listener;
			exp.SetConnectionString(name);
			exp.SetMessageSetId(value);

			// Connection mode is set to 1 for QueryRequestBase, 2 for TransactionQuery, and left
			// unset for other subclasses.
			if (this is QueryRequestBase)
				exp.SetConnectionMode(1);
			else if (this is TransactionQuery)
				exp.SetConnectionMode(2);
			exp.NotifyStatusText(this.ObjectName());

			exp.certificateBytes = this.certificateBytes;

			ConfigProperty fullName = new ConfigProperty("Id");
			// The record must already carry an Id, read through this object's own config lookup,
			// or -1 is thrown.
			string rowId = this.GetSessionParameter(fullName);
			if (rowId == null || rowId.Equals(""))
				throw new QbStatusException(-1, "You must retreive this object from QuickBooks before setting custom fields.");

			exp.SendRequest(rowId);

			((QbConnection)exp).SetConnectionString(base.GetConnectionString());
			exp.SetQbxmlVersion(base.GetQbxmlVersion());
			
			// With no current value, an empty new value sends nothing and returns; any other new
			// value is added. With a current value, even an empty new value is sent as a modify.
			if (oldValue.Equals(""))
			{
				if (value.Equals(""))
				    return;
				exp.AddObject();
			}
			else
			{
			    exp.ModifyObject();
			}

			// Keeps the local lists in step with what was sent: a new name is appended, a
			// non-empty value replaces the old one, and an empty value removes the pair.
			int index = this.DataExtNames.IndexOf(name);
			if (index == -1)
			{
				this.DataExtNames.Add(name);
				this.DataExtValues.Add(value);
			}
			else
			{
				if (value.Equals("") == false)
				{
					this.DataExtValues.SetItem(value, index);
				}
				else
				{
					this.DataExtNames.RemoveAt(index);
					this.DataExtValues.RemoveAt(index);
				}
			}
		}

		/// <summary>
		/// Case-insensitive lookup of a custom field's value. It returns "" when the field is
		/// absent or the lists are null, so an empty value cannot be told apart from a missing one.
		/// </summary>
		public string SetMessageSetId(string name)
		{
			if (this.DataExtNames == null)
				return "";
			else
			{
				for (int i = 0; i < this.DataExtNames.GetCount(); i++)
				{
					String s = (String)this.DataExtNames.ItemAt(i);
					if (s.ToLower().Equals(name.ToLower()))
					{
						return (string)this.DataExtValues.ItemAt(i);
					}
				}
				return "";
			}
		}

		public override void SetSpecialField(string optionName, string optionValue)
		{
		}

		public override string GetSpecialField(string optionName)
		{
			string output = "";
			return output;
		}

		/// <summary>
		/// Initialize our QB component.
		/// </summary>
		public virtual void ResetState()
		{
			// Clears the fields and the result and append-after lists. It does not clear the
			// custom-field or import lists. QbConnection.MessageSetSequence is static, so
			// resetting it affects every connection.
			this.ClearState();
			ResultNames = new DepositLineCollection();
			ResultValues = new DepositLineCollection();
			appendAfterNames = new DepositLineCollection();
			appendAfterValues = new DepositLineCollection();
			QbConnection.MessageSetSequence = 0;
			this.ResetMessageSetId();
		}

		/// <summary>
		/// Read or write a named configuration setting or field.
		/// </summary>
		protected internal override string GetSessionParameter(ConfigProperty field)
		{
			bool writable = true;

			// Names with a dot go to the special nested-field handlers before any other name is
			// checked.
			if (field.GetName().IndexOf('.') != -1)
			{
				if (field.IsRead())
					return this.doSpecialRead(field);
				this.doSpecialWrite(field);
				return "";
			}

			if (field.NameEquals("FullRequest") || field.NameEquals("IncludeXMLProlog"))
			{
				if (field.IsRead())
					return this.IncludeXmlProlog.ToString();
				this.IncludeXmlProlog = field.GetBoolValue();
				return "";
			}

			if (field.NameEquals("xpath"))
			{
				if (field.IsRead())
					return this.GetXPathText();
				this.NotifyStatusText(field.GetValue());
				return "";
			}

			if (field.NameEquals("HasXPath"))
				return this.SendRequest(field.GetValue()) ? "True" : "False";

			if (field.NameEquals("XChildren"))
			{
				if (field.IsRead())
					return this.GetXChildCount().ToString();
				return "";
			}

			if (field.NameEquals("XElement"))
			{
				if (field.IsRead())
					return this.GetXElement();
				return "";
			}

			if (field.NameEquals("XText"))
			{
				if (field.IsRead())
					return this.GetXText();
				return "";
			}

			if (field.NameEquals("Get"))
			{
				if (field.IsRead())
					return "";
				return this.BuildGetXml(field.GetValue());
			}

			if (field.NameEquals("sendername"))
			{
				if (field.IsRead())
					return senderName;
				senderName = field.GetValue();
				return "";
			}

			if (field.NameEquals("senderaddress"))
			{
				if (field.IsRead())
					return senderAddress;
				senderAddress = field.GetValue();
				return "";
			}

			if (field.NameEquals("sendrawxml"))
			{
				if (field.IsRead())
					throw new QbException(401, "SendRawXML is a write-only configuration setting.");
				// The trimmed value goes to ProcessRequest with op 0, and whatever ProcessRequest
				// returns is the result.
				return this.ProcessRequest(field.GetValue().Trim(), 0);
			}

			if (field.GetName().StartsWith("import-") && field.IsRead())
			{
				// 7 is the length of "import-"; the rest must equal a stored root attribute name
				// exactly, or 401 is thrown.
				string importName = StringUtil.SubstringFrom(field.GetName(), 7);
				int i = 0;
				for (; i < importNames.GetCount(); i++)
				{
					if (importName.Equals(importNames.GetItem(i)))
						break;
				}
				if (i >= importNames.GetCount())
					throw new QbStatusException(401, field.GetName() + " may not be accessed by a Config query");
				return (string)importValues.GetItem(i);
			}

			// Both "acctsync-import" and "AXMImport" run the same import, and only on writes.
			if (field.NameEquals("acctsync-import") && !field.IsRead())
			{
				this.ImportAcctSync(field.GetValue());
				return Constants.EmptyValue;
			}

			if (field.NameEquals("AXMImport") && !field.IsRead())
			{
				this.ImportAcctSync(field.GetValue());
				return Constants.EmptyValue;
			}

			if (field.NameEquals("AXMExport"))
				return this.GetConnectionString();

			if (field.NameEquals("WebExport"))
			{
				this.GetQbxmlVersion();
				return Constants.EmptyValue;
			}

			if (field.NameEquals("forcelineitemupdate"))
			{
				if (field.IsRead())
					return forceLineItemUpdate ? "True" : "False";
				forceLineItemUpdate = field.GetBoolValue();
				return "";
			}

			if (field.GetName().ToLower().StartsWith("appendafter:"))
			{
				if (!field.IsRead())
				{
					// 12 is the length of "appendafter:". The prefix test ignores case, but the
					// trimmed remainder is kept as typed and later matched against field tags.
					string afterName = StringUtil.SubstringFrom(field.GetName(), 12).Trim();
					appendAfterNames.Add(afterName);
					appendAfterValues.Add(field.GetValue());
				}
				return "";
			}

			string fieldName;
			// A "ro-" prefix marks the write as not user-made, which lets it skip the read-only
			// check below.
			if (field.GetName().StartsWith("ro-"))
			{
				fieldName = StringUtil.SubstringFrom(field.GetName(), 3);
				writable = false;
			}
			else
			{
				fieldName = field.GetName();
			}
			fieldName = fieldName.Trim();

			IndexRange found = this.LookupSpecialField(fieldName);
			ListReferenceField reference;

			if (field.IsRead())
			{
				if (found.Start >= 0)
				{
					// GetOrdinal() of 1 marks a field as write-only, so reading it throws 403.
					if (Fields[found.Start].GetOrdinal() == 1)
						throw new QbStatusException(403, "Read access attempted of write only field " + fieldName);
					if (found.End == SPECIAL_NORMAL)
						return Fields[found.Start].ToXmlValue();
					try
					{
						reference = (ListReferenceField)Fields[found.Start];
					}
					catch (System.Exception)
					{
						throw new QbStatusException(999, "Error parsing config name.");
					}
					if (found.End == SPECIAL_ID)
						return reference.OwnerLacksValue();
					return reference.GetOrdinal();
				}

				// Names that are not fields are looked up as custom fields, then as unmatched
				// response values, and finally passed to the base.
				string custom = this.SetMessageSetId(field.GetName());
				if (!custom.Equals(""))
					return custom;

				int resultIndex = this.ResultNames.IndexOf(field.GetName());
				if (resultIndex != -1)
					return (string)this.ResultValues.GetItem(resultIndex);

				return base.GetSessionParameter(field);
			}

			if (found.Start >= 0)
			{
				// GetOrdinal() of 0 marks a field as read-only, so writing it throws 402 unless
				// the name carried "ro-".
				if (Fields[found.Start].GetOrdinal() == 0 && writable)
					throw new QbStatusException(402, "Write access attempted of read only field " + fieldName);

				Fields[found.Start].SetIncluded(true);
				if (found.End == SPECIAL_NORMAL)
				{
					Fields[found.Start].SetValue(field.GetValue());
				}
				else
				{
					try
					{
						reference = (ListReferenceField)Fields[found.Start];
					}
					catch (System.Exception)
					{
						throw new QbStatusException(999, "Error parsing special field name.");
					}
					// An "Id" suffix stores the value through SetXmlTag and a "Name" suffix
					// through SetFullName; both work only on list-reference fields, and any other
					// field type throws 999.
					if (found.End == SPECIAL_ID)
						reference.SetXmlTag(field.GetValue());
					else if (found.End == SPECIAL_NAME)
						reference.SetFullName(field.GetValue());
				}
				return "";
			}

			return base.GetSessionParameter(field);
		}

		/// <summary>
		/// Build the request for a single record by id.
		/// </summary>
		public string BuildGetXml(string id)
		{
			id = id.Trim();
			if (id.Equals(""))
			{
				throw new QbStatusException(110, "An Id must be specified to Get.");
			}
			string output;
			if (this.IncludeXmlProlog == true)
			{
				output = this.BuildMessage(3) + this.QueryElementName() + id + this.ReturnFilter() + base.GetRequestFooter();
			}
			else
			{
				output = this.QueryElementName()+id+this.ReturnFilter();
			}
			return output;
		}

		/// <summary>
		/// Moves Document's current path; the "xpath" config write calls this.
		/// </summary>
		public void NotifyStatusText(string xpath)
		{
			Document.SelectPath(xpath);
		}

		public string GetXPathText()
		{
			string result = Document.GetXPath();
			return result;
		}

		public int GetXChildCount()
		{
			int result = Document.GetChildCount();
			return result;
		}

		public string GetXElement()
		{
			string result = Document.GetElementXml();
			return result;
		}

		public string GetXText()
		{
			string result = Document.GetText();
			return result;
		}

		/// <summary>
		/// Not a send: this only reports whether the path exists in Document, and the "HasXPath"
		/// config read returns its result as "True" or "False".
		/// </summary>
		public bool SendRequest(string xpath)
		{
			bool result = Document.HasXPath(xpath);
			return result;
		}
	}
}
