using System;

namespace nsoftware.InQB {

	/// <summary>
	/// Check component that wraps a single QbXml check object and exposes its fields, expense
	/// records and line entries as flat indexed accessors. The instance passes itself to that
	/// object as both component host and charge settings.
	/// </summary>
	public class ECheck : QbXml.Transactions.CheckComponentBase, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, IDisposable {

		/// <summary>
		/// Each On*Event method forwards to the listener given at construction. With no listener
		/// the event is dropped silently, so a component built with the parameterless constructor
		/// raises nothing outward.
		/// </summary>
		public virtual void OnRecordEvent(int code, string text) {
			if (events != null) {
				events.FireRecord(code, text);
			}
		}

		public virtual void OnDataEvent(byte[] data, string first, string second, string third, bool[] flags) {
			if (events != null) {
				events.FireData(data, first, second, third, flags);
			}
		}

		public virtual void OnMessageEvent(string text) {
			if (events != null) {
				events.FireMessage(text);
			}
		}

		public virtual void OnErrorEvent(string text) {
			if (events != null) {
				events.FireError(text);
			}
		}

		public virtual void OnStatusEvent(int code, string text) {
			if (events != null) {
				events.FireStatus(code, text);
			}
		}

		
		/// <summary>
		/// Set in the constructor and cleared by Dispose. After Dispose every accessor dereferences
		/// null and throws NullReferenceException rather than InQBException.
		/// </summary>
		private QbXml.Transactions.Check check = null;  
		private IECheckEvents events = null;

		
		/// <summary>
		/// Same as passing a null listener, so every event is ignored.
		/// </summary>
		public ECheck() : this(null) {}
		/// <summary>
		/// The listener is stored before the check object is created. Any event raised while the
		/// initial values below are written can therefore already reach it.
		/// </summary>
		public ECheck(IECheckEvents listener) {
            events = listener;
			
			// Writes an empty or default value to each setting, several of them twice through
			// different base-class casts. A QbException from any of these calls is swallowed, so
			// construction never fails for that reason, but the remaining calls in the sequence
			// are skipped.
			try {
				check = new QbXml.Transactions.Check(this, this);
				
				
				// Writes the same stores that SetPrimaryText, SetSecondaryText and SetTertiaryText
				// write.
				check.NotifyStatusText("");
				check.BuildGetXml("");
                check.SendRequest("");
				// Same store as SetIsActive. The component starts with false.
				check.RequestClearItemLines(false);
                ((QbXml.Transactions.TransactionWithLines)check).SetMessageSetId("");

                // The cast call and this direct call reach different overloads. They are the same
                // pair that SetSenderName and SetSenderAddress write.
                check.SetMessageSetId("");

                // Same stores as SetSenderCity and SetSenderRegion.
                check.SetConnectionString("");
                ((QbXml.Transactions.QbConnection)check).SetConnectionString("");
                // Request mode starts at 0. No public setter below changes it again.
                check.SetRequestMode(0);

                ((QbXml.Transactions.TransactionWithLines)check).BuildGetXml("");

                ((QbXml.Transactions.TransactionWithLines)check).SetConnectionString("");
			} catch(QbXml.Transactions.QbException ) {
			}
		}
		
        /// <summary>
        /// Can be called more than once: the field is nulled after the first call, so later calls
        /// do nothing.
        /// </summary>
        public void Dispose() {
			if (check != null) {
				check.Dispose();
                check = null;
			}
		}


		
		/// <summary>
		/// Getters do not translate exceptions, while setters wrap QbException in InQBException.
		/// Callers reading a property can see the underlying library's exception type directly.
		/// </summary>
		public string GetPrimaryText() { string retVal =  check.GetXChildCount();
			return retVal; }

		public void SetPrimaryText(string value) {  try {
			check.NotifyStatusText(value);
		}
		catch(QbXml.Transactions.QbException e) { throw new InQBException(e); } }

		

		public string GetSecondaryText() { string retVal =  check.GetXPathText();
			return retVal; }

		public void SetSecondaryText(string value) {  try {
			check.BuildGetXml(value);
		}
		catch(QbXml.Transactions.QbException e) { throw new InQBException(e); } }

		
		

		public string GetTertiaryText() { string retVal =  check.GetXElement();
			return retVal; }

		public void SetTertiaryText(string value) {  try {
			check.SendRequest(value);
		}
		catch(QbXml.Transactions.QbException e) { throw new InQBException(e); } }

		
        
		
		public string GetQuaternaryText() { string retVal =  ((QbXml.Transactions.TransactionWithLines)check).GetXElement();
			return retVal; }
		
		/// <summary>
		/// Index-based accessors go straight to the underlying list. An out-of-range index throws
		/// the list's own exception, not InQBException.
		/// </summary>
		public void RemoveRecord(int index) { 
			((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns().RemoveAt(index); }
		
		public void ClearRecords() { 
			((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns().Clear(); }
		
		/// <summary>
		/// Appends a blank ExpenseLine. Its fields are filled afterwards through the SetRecord*
		/// methods at index GetRecordCount() - 1.
		/// </summary>
		public void AddRecord() { 
            ((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns().Add(new QbXml.Transactions.ExpenseLine()); }
		
		public int GetRecordCount() { int retVal =((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns().Count;
			return retVal; }
		
		/// <summary>
		/// Each record accessor casts the list element to ExpenseLine. An element of another type
		/// raises InvalidCastException, which is not wrapped.
		/// </summary>
		public string GetRecordName(int index) { string retVal =  ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).OwnerHasKey();
			return retVal; }
		
		public void SetRecordName(int index, string value) {  try {
			 ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetTypeName(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetRecordCode(int index) { string retVal =  ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).OwnerLacksValue();
			return retVal; }
		
		public void SetRecordCode(int index, string value) {  try {
			 ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetModTag(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetRecordMemo(int index) { string retVal =  ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).GetOrdinal();
			return retVal; }
		
		public void SetRecordMemo(int index, string value) {  try {
			 ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetEntityTypeName(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public int GetRecordLength(int index) { int retVal =  ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).GetFieldName();
			return retVal; }
		
		public void SetRecordLength(int index, int value) {  try {
			 ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).BuildAt(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetRecordType(int index) { string retVal =  ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).IsForced();
			return retVal; }

        public void SetRecordType(int index, string value)
        {  
            try
            {
                ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetRequiredVersion(value);
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); } 
        }
		
		public string GetRecordFormat(int index) { string retVal =  ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).GetPresence();
			return retVal; }
		
		public void SetRecordFormat(int index, string value) {  try {
			 ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetExtraTag(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetRecordStatus(int index) { string retVal =  ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).IsModified();
			return retVal; }

        public void SetRecordStatus(int index, string value) {  
			try {
                ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetOtherText(value);
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); }
        }
		
		public string GetRecordNote(int index) { string retVal =  ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).MarkForced();
			return retVal; }
		
		
		public void SetRecordNote(int index, string value) {  try {
			 ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetCustomerName(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }

        /// <summary>
        /// Reads through the AddModField view of the same expense line, so it can differ from
        /// GetRecordCode even though both call OwnerLacksValue.
        /// </summary>
        public string GetExtendedRecordCode(int index) { string retVal = ((QbXml.Transactions.AddModField)((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index])).OwnerLacksValue();
        return retVal; }
        
        public void SetExtendedRecordCode(int index, string value) { try {
                ((QbXml.Transactions.AddModField)((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index])).SetValueText(value);
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        /// <summary>
        /// SetRecordHash and SetExtendedRecordCode both call SetValueText, one through the
        /// AddModField cast and one directly. Keep both paths in mind when changing either.
        /// </summary>
        public string GetRecordHash(int index) { string retVal = ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).MarkModified();
        return retVal; }
        
        public void SetRecordHash(int index, string value) { try {
                ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetValueText(value);
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public string GetRecordSource(int index) { string retVal = ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).GetSalesTaxCode();
        return retVal; }
        
        public void SetRecordSource(int index, string value) { try {
                ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetTagPath(value);
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public string GetRecordTarget(int index) { string retVal = ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).GetTaxCodeName();
        return retVal; }
        
        public void SetRecordTarget(int index, string value) { try {
                ((QbXml.Transactions.ExpenseLine)((QbXml.Transactions.TransactionLineBase)check).IsIncludeLinkedTxns()[index]).SetSalesTaxCodeId(value);
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public bool GetIsActive() { bool retVal =  check.GetXText();
			return retVal; }
		
		public void SetIsActive(bool value) {  try {
			check.RequestClearItemLines(value);
		}
		catch(QbXml.Transactions.QbException e) { throw new InQBException(e); } }
		
		/// <summary>
		/// Entries are a separate list from records. RemoveEntry, ClearEntries and AddEntry never
		/// touch the expense records.
		/// </summary>
		public void RemoveEntry(int index) { 
			check.GetLineItems().RemoveAt(index); }
		
		public void ClearEntries() { 
			check.GetLineItems().Clear(); }
		
		public void AddEntry() { 
            // New entries are StandardLineItem instances, which every GetEntry and SetEntry
            // accessor below casts to.
            check.GetLineItems().Add(new QbXml.Transactions.StandardLineItem()); }
		
		public int GetEntryCount() { int retVal = check.GetLineItems().Count;
			return retVal; }
		
		/// <summary>
		/// Name, and Address below, go through base-class views of the line item. City and Phone
		/// use the direct type, so name and phone are not the same store even though both pairs use
		/// OwnerLacksValue and SetValueText.
		/// </summary>
		public string GetEntryName(int index) { string retVal = ((QbXml.Transactions.AddModField)((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index])).OwnerLacksValue();
			return retVal; }
		
		public void SetEntryName(int index, string value) {  try {
			 ((QbXml.Transactions.AddModField)((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index])).SetValueText(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryAddress(int index) { string retVal = ((QbXml.Transactions.OptionalField)((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index])).GetOwner();
			return retVal; }
		
		/// <summary>
		/// The setter is named GetFieldValue but it receives the value to store.
		/// </summary>
		public void SetEntryAddress(int index, string value) {  try {
			 ((QbXml.Transactions.OptionalField)((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index])).GetFieldValue(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		public string GetEntryCity(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetOwner();
			return retVal; }
		
		public void SetEntryCity(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetFieldValue(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryRegion(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).OwnerHasId();
			return retVal; }
		
		public void SetEntryRegion(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetTypeName(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryCountry(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).OwnerHasName();
			return retVal; }
		
		public void SetEntryCountry(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetModTag(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryPostalCode(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).OwnerHasKey();
			return retVal; }
		
		public void SetEntryPostalCode(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetEntityTypeName(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryPhone(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).OwnerLacksValue();
			return retVal; }
		
		public void SetEntryPhone(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetValueText(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryEmail(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetCost();
			return retVal; }
		
		public void SetEntryEmail(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetCost(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryFax(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).IsModified();
			return retVal; }
		
		public void SetEntryFax(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetRequiredVersion(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryWebsite(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetCustomerName();
			return retVal; }
		
		public void SetEntryWebsite(int index, string value) {  try {
			((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetCustomerRef(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryTaxId(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetCustomerRef();
			return retVal; }
		
		public void SetEntryTaxId(int index, string value) {  try {
			((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetCustomerName(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryBankCode(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetOrdinal();
			return retVal; }
		
		public void SetEntryBankCode(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetOtherText(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryAccountType(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).MarkModified();
			return retVal; }
		
		public void SetEntryAccountType(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetClassName(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryRoutingNumber(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).MarkForced();
			return retVal; }
		
		public void SetEntryRoutingNumber(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetExtraTag(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryAccountNumber(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).IsForced();
			return retVal; }
		
		public void SetEntryAccountNumber(int index, string value) {  try {
			((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetTagPath(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		/// <summary>
		/// The check number is kept as an int through the billable-status pair. Unlike the other
		/// entry fields, it is not a string.
		/// </summary>
		public int GetEntryCheckNumber(int index) { int retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetBillableStatus();
			return retVal; }
		
		public void SetEntryCheckNumber(int index, int value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetBillableStatus(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryAmount(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetPresence();
			return retVal; }
		
		public void SetEntryAmount(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetOverrideAccountRef(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryDate(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetFieldName();
			return retVal; }
		
		public void SetEntryDate(int index, string value) {  try {
			((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetOverrideAccountName(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryDescription(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetItemGroupRef();
			return retVal; }
		
		public void SetEntryDescription(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetItemGroupName(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
		
		public string GetEntryReference(int index) { string retVal = ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).GetItemGroupName();
			return retVal; }
		
		public void SetEntryReference(int index, string value) {  try {
			 ((QbXml.Transactions.StandardLineItem)check.GetLineItems()[index]).SetItemGroupRef(value);
		}
		catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }

        /// <summary>
        /// Sender getters and setters come in pairs that go through different casts.
        /// SetSenderRegion has no getter, and Country and Email have no setters.
        /// </summary>
        public string GetSenderName() { string retVal = ((QbXml.Transactions.TransactionWithLines)check).GetXPathText();
        return retVal; }
        public void SetSenderName(string value) { try {
             ((QbXml.Transactions.TransactionWithLines)check).SetMessageSetId(value);
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public string GetSenderAddress() { string retVal = check.QueryDataExt();
        return retVal; }
        public void SetSenderAddress(string value) { try {
                check.SetMessageSetId(value);
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        
        public string GetSenderCity() { string retVal = check.IsIncludeLinkedTxns();
        return retVal; }

        public void SetSenderCity(string value) { try {
            check.SetConnectionString(value);
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        
        public void SetSenderRegion(string value) { try {
                ((QbXml.Transactions.QbConnection)check).SetConnectionString(value);
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public string GetSenderCountry() { string retVal = check.GetMessageSetId();
        return retVal; }
        
        public string GetSenderPostalCode() { string retVal = check.GetConnectionMode();
        return retVal; }
        
        /// <summary>
        /// The postal-code value goes to ProcessXmlResponse. Setting it runs response handling, not
        /// just a plain field store.
        /// </summary>
        public void SetSenderPostalCode(string value) { try {
            check.ProcessXmlResponse(value);
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public string GetSenderPhone() { string retVal = ((QbXml.Transactions.QbConnection)check).GetQbxmlVersion();
        return retVal; }
        public void SetSenderPhone(string value) { try {
                check.SetQbxmlVersion(value);
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public string GetSenderEmail() { string retVal = ((QbXml.Transactions.TransactionWithLines)check).IsIncludeLinkedTxns();
        return retVal; }
        public string GetSenderFax() { string retVal = ((QbXml.Transactions.TransactionWithLines)check).GetXChildCount();
        return retVal; }

        public void SetSenderFax(string value) { try {
            ((QbXml.Transactions.TransactionWithLines)check).BuildGetXml(value);
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public string GetSenderWebsite() { string retVal = ((QbXml.Transactions.TransactionWithLines)check).QueryDataExt();
        return retVal; }

        public void SetSenderWebsite(string value) { try {
            ((QbXml.Transactions.TransactionWithLines)check).SetConnectionString(value);
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        /// <summary>
        /// Validation, processing, commit and clear-errors each map to one session or object call.
        /// A failure surfaces as InQBException and leaves the session in whatever state the call
        /// reached.
        /// </summary>
        public void ValidateSender() { try {
                check.AddObject();
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public void ProcessPayment() { try {
                check.CloseSession();
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        /// <summary>
        /// Reads or writes a named configuration entry through the Constants view of the check
        /// object. The string returned is whatever Config gives back.
        /// </summary>
        public string GetConfigValue(string value) { try {
                return ((QbXml.Transactions.Constants)this.check).Config(value);
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public void ResetSession() { try {
                ((QbXml.Transactions.QbXmlRequestBase)check).QueryDataExt();
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        /// <summary>
        /// The licence key is passed to SendGet directly. A QbException from an invalid key is
        /// wrapped like any other setter failure.
        /// </summary>
        public void SetLicenseKey(string value) { try {
                check.SendGet(value);
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public void CommitChanges() { try {
                check.EstablishSession();
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public void SetNamedValue(string name, string value) { try {
                check.SetCustomField(name, value);
            }
            catch (QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }
        
        public void ClearErrors() { try {
                check.ModifyObject();
            }
            catch(QbXml.Transactions.QbException ex) { throw new InQBException(ex); } }



    }

}
