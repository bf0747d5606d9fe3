/*
 * Reads company information from a company query reply. CompanyRecord builds the query, sends it
 * inside an opened and closed session, and exposes the nineteen returned fields through getters.
 * After each reply it records the owner ID from any data extension and, when one is found, a file
 * ID. SubscribedServicesField adds nothing to requests and instead turns the services part of the
 * reply into a list of SubscribedService name, domain and status triples.
 */
using System;

namespace QbXml.Transactions
{
	internal sealed class SubscribedServicesField : DataField
	{
	  #region construction/destruction
		internal SubscribedServicesField(object passedParent, string addParentName, string addLocalName, int ieReq, int ieOut, int modeRequestDetail) :
			base(passedParent, addParentName, addLocalName, ieReq, ieOut, modeRequestDetail)
		{
		}
	  #endregion
		#region public methods defined virtual in base
		/// <summary>
		/// Empty output and a false HoldsValue keep this field out of request XML; it only carries
		/// reply data.
		/// </summary>
		internal override string ToXml()
		{
			return "";
		}
		internal override bool HoldsValue()
		{
			return false;
		}
		internal override string ToXmlValue()
		{
			return "";
		}
		#endregion

		internal override void SetValue(string passedXML)
		{
			// The list is replaced before parsing, so a new reply discards the services from the
			// previous one.
			mReqData = new ConnectionList();
			// A QbException during parsing ends the loops quietly and leaves any services added
			// before the failure in the list.
			try
			{
				XmlTextCodec OutXML = new XmlTextCodec();
				OutXML.SetQbxmlMode(true);
				// Wrapping the fragment in a root element lets several sibling service elements
				// parse as one document. The path then selects that root, so its children are the
				// services.
				OutXML.Parse("<SubscribedServices>" + passedXML + "</SubscribedServices>");
				OutXML.SelectPath("/SubscribedServices");
				ConnectionList forSubscribers = OutXML.GetChildElements();
				int outer = 0;
				// Each child becomes one SubscribedService, with its Name, Domain and
				// ServiceStatus children filling the three strings. Missing ones stay "", other
				// children are ignored, and a repeated child keeps its last value; for example, a
				// service with only Name and ServiceStatus gets an empty domain.
				while (outer < forSubscribers.GetCount())
				{
					ConnectionList serviceDetail = ((XmlElement)forSubscribers.GetItem(outer)).GetChildren();
					string name = "";
					string domain = "";
					string status = "";
					int inner = 0;
					while (inner < serviceDetail.GetCount())
					{
						XmlElement forElement = (XmlElement)serviceDetail.GetItem(inner);
						if (forElement.GetName() == "Name")
							name = forElement.GetText();
						else
							if (forElement.GetName() == "Domain")
							domain = forElement.GetText();
						else
								if (forElement.GetName() == "ServiceStatus")
							status = forElement.GetText();
						inner++;
					}
					mReqData.Add((System.Object)new SubscribedService(name, domain, status));
					outer++;
				}
			}
			catch (QbException)
			{
			}
		}
		/// <summary>
		/// Returns the list built by the last SetValue call, which is the initial empty list until
		/// a reply is parsed.
		/// </summary>
		public ConnectionList OwnerHasKey()
		{
			return mReqData;
		}
		private ConnectionList mReqData = new ConnectionList();
	}
	/// <summary>
	///  core generic wrapper for the company query--not callable by consumers
	/// </summary>
	internal sealed class CompanyRecord : QbXmlRequestBase
	{
		internal AddressBlock addressBlock;
		internal AddressBlock shipToAddressBlock;
		internal SubscribedServicesField subscribedServices;

		internal override string ObjectName()
		{
			return "Company";
		}
		/// <summary>
		/// These return empty strings; SendQuery builds its request body itself through
		/// BuildQueryXml.
		/// </summary>
		internal override string QueryElementName()
		{
			return "";
		}
		internal override string ReturnFilter()
		{
			return "";
		}
		internal override string DataExtElementName()
		{
			return "";
		}
		internal override string DataExtEndTag()
		{
			return "";
		}
		#region public methods
		protected internal override void ClearState()
		{
			// There are nineteen slots, filled by the appends below after FieldCount is reset, and
			// every field is created with the same 2, 2, 0 modes.
			Fields = new DataField[19];

			isSampleCompany = new BooleanField(this, false, "IsSampleCompany", "IsSampleCompany", 2, 2, 0);
			companyName = new TextField((System.Object)this, "", "CompanyName", "CompanyName", 2, 2, 0);
			legalName = new TextField((System.Object)this, "", "LegalName", "LegalCompanyName", 2, 2, 0);
			address = new AddressBlock((System.Object)this, "", "Address", "Address", 2, 2, 0);
			legalAddress = new AddressBlock((System.Object)this, "", "LegalAddress", "LegalAddress", 2, 2, 0);
			shipToAddress = new AddressBlock((System.Object)this, "", "ShipToAddress", "CompanyAddressForCustomer", 2, 2, 0);
			phone = new TextField((System.Object)this, "", "Phone", "Phone", 2, 2, 0);
			fax = new TextField((System.Object)this, "", "Fax", "Fax", 2, 2, 0);
			email = new TextField((System.Object)this, "", "Email", "Email", 2, 2, 0);
			website = new TextField((System.Object)this, "", "Website", "CompanyWebSite", 2, 2, 0);
			firstMonthFiscal = new TextField((System.Object)this, "", "FirstMonthFiscal", "FirstMonthFiscalYear", 2, 2, 0);
			firstMonthTax = new TextField((System.Object)this, "", "FirstMonthTax", "FirstMonthIncomeTaxYear", 2, 2, 0);
			companyType = new TextField((System.Object)this, "", "CompanyType", "CompanyType", 2, 2, 0);
			ssn = new TextField((System.Object)this, "", "SSN", "SSN", 2, 2, 0);
			ein = new TextField((System.Object)this, "", "EIN", "EIN", 2, 2, 0);
			taxForm = new TextField((System.Object)this, "", "TaxForm", "TaxForm", 2, 2, 0);
			addressBlock = new AddressBlock((System.Object)this, "", "AddressBlock", "AddressBlock", 2, 2, 0);
			shipToAddressBlock = new AddressBlock((System.Object)this, "", "ShipToAddressBlock", "CompanyAddressBlockForCustomer", 2, 2, 0);
			subscribedServices = new SubscribedServicesField(this, "SubscribedServices", "SubscribedServices", 2, 2, 0);
			// Both AddressBlock variants are locked, while the three plain address fields stay
			// unlocked.
			shipToAddressBlock.SetIsLocked(true);
			addressBlock.SetIsLocked(true);

			//Setup the folders
			FieldCount = 0;
			// Slot order follows creation order except that ein takes slot 13 and ssn slot 14.
			Fields[FieldCount++] = isSampleCompany;
			Fields[FieldCount++] = companyName;
			Fields[FieldCount++] = legalName;
			Fields[FieldCount++] = address;
			Fields[FieldCount++] = legalAddress;
			Fields[FieldCount++] = shipToAddress;
			Fields[FieldCount++] = phone;
			Fields[FieldCount++] = fax;
			Fields[FieldCount++] = email;
			Fields[FieldCount++] = website;
			Fields[FieldCount++] = firstMonthFiscal;
			Fields[FieldCount++] = firstMonthTax;
			Fields[FieldCount++] = companyType;
			Fields[FieldCount++] = ein;
			Fields[FieldCount++] = ssn;
			Fields[FieldCount++] = taxForm;
			Fields[FieldCount++] = addressBlock;
			Fields[FieldCount++] = shipToAddressBlock;
			Fields[FieldCount++] = subscribedServices;
		}
		/// <summary>
		/// These start null and can be used only after ClearState, which the constructor calls.
		/// </summary>
		internal TextField companyName = null;
		internal TextField legalName = null;
		internal AddressBlock address = null;
		internal AddressBlock legalAddress = null;
		internal AddressBlock shipToAddress = null;
		internal TextField phone = null;
		internal TextField fax = null;
		internal TextField email = null;
		internal TextField website = null;
		internal TextField firstMonthFiscal = null;
		internal TextField firstMonthTax = null;
		internal TextField companyType = null;
		internal TextField ein = null;
		internal TextField ssn = null; //social security number
		internal TextField taxForm = null;
		internal BooleanField isSampleCompany = null;
		/// <summary>
		/// The owner ID is sent as a query filter and refreshed from each reply, and fileId is
		/// derived from it.
		/// </summary>
		internal string ownerId = "";
		internal string fileId = "";
		public CompanyRecord(System.Object passedRoot, System.Object passedQBSessionMgr) :
			base(passedQBSessionMgr)
		{

			if (passedRoot is CompanyRet)
				Listener = (CompanyRet)passedRoot;
			ClearState();
		}

		public void SendQuery()
		{
			// The base prefix is required here because this class declares its own
			// EstablishSession and CloseSession, which only return the firstMonthTax and
			// companyType values.
			base.EstablishSession();
			// The request is the mode 3 message header, the query body and the connection's
			// footer, and it is sent with the same mode 3.
			string passedMarkup = BuildMessage(3) + BuildQueryXml() + ((QbConnection)this).GetRequestFooter();
			this.SendRequest(passedMarkup, 3);

			base.CloseSession();
		}
		public string QueryDataExt()
		{
			return companyName.OwnerLacksValue();
		}
		public string GetXPathText()
		{
			return legalName.OwnerLacksValue();
		}
		public string GetXChildCount()
		{
			return address.GetPresence();
		}
		public string GetXElement()
		{
			return legalAddress.GetPresence();
		}
		public string GetXText()
		{
			return shipToAddress.GetPresence();
		}
		public string ResetMessageSetId()
		{
			return phone.OwnerLacksValue();
		}
		public string GetFax()
		{
			return fax.OwnerLacksValue();
		}
		public string GetCompanyFileName()
		{
			return email.OwnerLacksValue();
		}
		public string GetDllVersion()
		{
			return website.OwnerLacksValue();
		}
		public string GetSupportedVersions()
		{
			return firstMonthFiscal.OwnerLacksValue();
		}
		public string EstablishSession()
		{
			return firstMonthTax.OwnerLacksValue();
		}
		public string CloseSession()
		{
			return companyType.OwnerLacksValue();
		}
		public string GetEin()
		{
			return ein.OwnerLacksValue();
		}
		public string GetSsn()
		{
			return ssn.OwnerLacksValue();
		}
		public string GetTaxForm()
		{
			return taxForm.OwnerLacksValue();
		}

		public ConnectionList GetSubscribedServices()
		{
			return subscribedServices.OwnerHasKey();
		}
		#endregion
		#region private methods
		/// <summary>
		/// Sets the owner ID used by the next SendQuery; OnResponseParsed overwrites it with
		/// whatever the reply holds.
		/// </summary>
		public void SetConnectionString(string passedIDKey)
		{
			ownerId = passedIDKey;
		}
		private string BuildQueryXml()
		{
			string qstr;
			// A null or empty ID gives the bare self-closing query. Otherwise the ID is placed
			// inside OwnerID, e.g. "abc" yields
			// <CompanyQueryRq><OwnerID>abc</OwnerID></CompanyQueryRq>.
			if ((ownerId == null) || (ownerId.Length == 0))
			{
				qstr = "<CompanyQueryRq />";
			}
			else
			{
				qstr = "<CompanyQueryRq><OwnerID>" + ownerId + "</OwnerID></CompanyQueryRq>";
			}
			return qstr;
		}

		protected internal override void OnResponseParsed(XmlTextCodec passedQBXMLDoc)
		{
			// Both IDs are cleared first, so a reply without an OwnerID under the first response's
			// DataExtRet leaves them empty and the next query goes out unfiltered.
			ownerId = "";
			fileId = "";
			if (passedQBXMLDoc.HasXPath("/[1]/DataExtRet/OwnerID") == true)
			{
				passedQBXMLDoc.SelectPath("/[1]/DataExtRet/OwnerID");
				ownerId = passedQBXMLDoc.GetText();
			}
			if ((ownerId != null) && (ownerId.Length > 0))
			{
				// fileId is fetched only when an owner ID was found, using the inherited
				// SetMessageSetId with the name FileID.
				fileId = SetMessageSetId("FileID");
			}
		}
		#endregion
	}
	internal sealed class SubscribedService : System.ICloneable
	{
		/// <summary>
		/// MemberwiseClone copies the three string references; strings cannot change, so the copy
		/// stands on its own.
		/// </summary>
		public object Clone()
		{
			return MemberwiseClone();
		}
		public string GetDomain()
		{
			return domain;
		}
		public string GetServiceStatus()
		{
			return status;
		}
		public string GetName()
		{
			return name;
		}
		private string name = "";
		private string domain = "";
		private string status = "";
		/// <summary>
		/// The default constructor leaves all three values empty, while SetValue uses the
		/// three-argument form.
		/// </summary>
		public SubscribedService()
		{
			name = "";
			domain = "";
			status = "";
		}
		public SubscribedService(string passedName, string passedDomain, string passedStatus)
		{
			name = passedName;
			domain = passedDomain;
			status = passedStatus;
		}
	}
}
