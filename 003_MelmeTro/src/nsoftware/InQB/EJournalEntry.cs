/*
 * Wraps one JournalEntry held in field and exposes it as header get/set methods plus an indexed
 * list of JournalLine entries reached through field.GetXElement(). The constructor passes this for
 * both JournalEntry arguments and then resets defaults through SetCurrentValues. Setters and the
 * action methods turn QbException into InQBException, while getters and the list add, remove and
 * clear calls do not. Dispose nulls field, after which every method except the On* callbacks
 * throws NullReferenceException. The On* callbacks forward to the IEJournalEntryEvents listener
 * when one was given.
 */
using System;
using System.Data.Common;
using QbXml.Transactions;

namespace nsoftware.InQB {
	/// <summary>
	/// Implements IComponentHost and IChargeSettings itself, and is passed to JournalEntry for both
	/// constructor arguments.
	/// </summary>
	public class EJournalEntry : JournalEntryBase, IComponentHost, IChargeSettings, IDisposable {
		/// <summary>
		/// A null listener turns every On* callback into a no-op.
		/// </summary>
		public EJournalEntry() : this(null) {}

		/// <summary>
		/// The wrapped entry. It is null after Dispose, and the accessors do not check it.
		/// </summary>
		private JournalEntry field;

		private IEJournalEntryEvents myEvents = null;
		public EJournalEntry(IEJournalEntryEvents eventObj) {
			myEvents = eventObj;
			try {
				// SetCurrentValues runs only after field is assigned, because it dereferences
				// field.
				field = new JournalEntry(this, this);
				SetCurrentValues();
			}
			catch (QbException ex) {}
		}
	
		/// <summary>
		/// Resets adjustment and request mode to 0 and the string values to empty. Every call goes
		/// to field without a base-type cast.
		/// </summary>
		private new void SetCurrentValues() {
			field.SetAdjustment(0);
			field.SetConnectionString("");
			field.SetRequestMode(0);
			field.BuildGetXml("");
			field.SetMessageSetId("");
		}
        
		/// <summary>
		/// A repeated call finds field null and does nothing.
		/// </summary>
		public void Dispose() {
			if (field != null) {
				field.Dispose();
				field  = null;
			}
		}

		/// <summary>
		/// The entry id is int-valued, read through GetXChildCount and written through
		/// SetAdjustment.
		/// </summary>
		public int GetEntryId() {
			int result = field.GetXChildCount();
			return result;
		}

		public void SetEntryId(int valueOfIsAdjustment) {
			try {
				field.SetAdjustment(valueOfIsAdjustment);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Entry lines live in the list returned by GetXElement(). index is not checked here, so
		/// range errors come from that list.
		/// </summary>
		public void RemoveEntryLine(int index) {
			field.GetXElement().RemoveAt(index);
		}

		public void ClearEntryLines() {
			field.GetXElement().Clear();
		}

		/// <summary>
		/// Adds a blank JournalLine. Every Line accessor casts entries to JournalLine, so an entry
		/// of another type throws InvalidCastException.
		/// </summary>
		public void AddEntryLine() {
			field.GetXElement().Add(new JournalLine());
		}

		/// <summary>
		/// Valid line indexes run from 0 to this count minus one. With 2 lines, index 2 is out of
		/// range.
		/// </summary>
		public int GetEntryLineCount() {
			return field.GetXElement().Count;
		}

		public string GetLineAccount(int index) {
            return ((JournalLine)field.GetXElement()[index]).OwnerLacksValue();
		}
        
		public void SetLineAccount(int index, string value) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetModTag(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineDebit(int index) {
            return ((JournalLine)field.GetXElement()[index]).OwnerHasKey();
		}
        
		public void SetLineDebit(int index, string valueOfTxnLineID) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetTypeName(valueOfTxnLineID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineCredit(int index) {
            return ((JournalLine)field.GetXElement()[index]).GetOrdinal();
		}
        
		public void SetLineCredit(int index, string valueOfAccountFullName) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetEntityTypeName(valueOfAccountFullName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Sequence and Quantity are the only int-valued line properties; all the others are
		/// strings.
		/// </summary>
		public int GetLineSequence(int index) {
            return ((JournalLine)field.GetXElement()[index]).GetFieldName();
		}
        
		public void SetLineSequence(int index, int valueOfAmount) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetBillableStatus(valueOfAmount);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineMemo(int index) {
            return ((JournalLine)field.GetXElement()[index]).GetPresence();
		}
        
		public void SetLineMemo(int index, string valueOfMemo) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetExtraTag(valueOfMemo);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineClass(int index) {
            return ((JournalLine)field.GetXElement()[index]).IsForced();
		}
        
		public void SetLineClass(int index, string valueOfClassRefFullName) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetRequiredVersion(valueOfClassRefFullName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineReference(int index) {
            return ((JournalLine)field.GetXElement()[index]).MarkForced();
		}
        
		public void SetLineReference(int index, string valueOfClassRefListID) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetEntityValue(valueOfClassRefListID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineTag(int index) {
            return ((JournalLine)field.GetXElement()[index]).IsModified();
		}
        
		public void SetLineTag(int index, string valueOfEntityRefFullName) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetOtherText(valueOfEntityRefFullName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Goes through the AddModField cast, which GetLineAccount skips when it calls
		/// OwnerLacksValue, so the two can reach different members.
		/// </summary>
		public string GetLineDate(int index) {
            string result = ((AddModField)((JournalLine)field.GetXElement()[index])).OwnerLacksValue();
			return result;
		}
        
		public void SetLineDate(int index, string valueOfEntityRefListID) {
			try {
                ((AddModField)((JournalLine)field.GetXElement()[index])).SetValueText(valueOfEntityRefListID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public int GetLineQuantity(int index) {
            return ((JournalLine)field.GetXElement()[index]).GetLineTypeValue();
		}
        
		public void SetLineQuantity(int index, int valueOfBillableStatus) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetLineType(valueOfBillableStatus);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineUnit(int index) {
            return ((JournalLine)field.GetXElement()[index]).MarkModified();
		}
        
		/// <summary>
		/// Calls SetValueText on JournalLine directly, while SetLineDate calls it through
		/// AddModField.
		/// </summary>
		public void SetLineUnit(int index, string valueOfSalesRepRefFullName) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetValueText(valueOfSalesRepRefFullName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineTax(int index) {
            return ((JournalLine)field.GetXElement()[index]).GetTaxItemValue();
		}
        
		public void SetLineTax(int index, string valueOfSalesRepRefListID) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetTaxItemValue(valueOfSalesRepRefListID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineNote(int index) {
            return ((JournalLine)field.GetXElement()[index]).GetTaxItemName();
		}
        
		public void SetLineNote(int index, string valueOfDataExt) {
			try {
                ((JournalLine)field.GetXElement()[index]).SetTaxItemName(valueOfDataExt);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void SetEntryDate(string valueOfTimeCreated) {
			try {
				field.SetConnectionString(valueOfTimeCreated);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetEntryDate() {
			return field.GetMessageSetId();
		}

		public string GetEntryMemo() {
			return field.GetConnectionMode();
		}

		/// <summary>
		/// Passes the text to ProcessXmlResponse on field rather than to a plain setter.
		/// </summary>
		public void SetEntryMemo(string valueOfOuterXML) {
			try {
				field.ProcessXmlResponse(valueOfOuterXML);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void SetEntryReference(string valueOfXMLStream) {
			try {
				field.SetQbxmlVersion(valueOfXMLStream);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetEntryReference() {
			return field.IsIncludeLinkedTxns();
		}

		public string GetEntryStatus() {
			return field.QueryDataExt();
		}

		public void SetEntryStatus(string valueOfCustomAttrName) {
			try {
                field.BuildGetXml(valueOfCustomAttrName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetEntryCurrency() {
			return field.GetXPathText();
		}

		public void SetEntryCurrency(string valueOfCustomAttrValue) {
			try {
                field.SetMessageSetId(valueOfCustomAttrValue);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// The actions map onto field as follows: Post calls AddObject, Unpost calls CloseSession,
		/// Commit calls EstablishSession and Save calls ModifyObject. Each converts QbException to
		/// InQBException.
		/// </summary>
		public void Post() {
			try {
				field.AddObject();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void Unpost() {
			try {
				field.CloseSession();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// The return sits inside the try, so a QbException from Config surfaces as InQBException.
		/// </summary>
		public string LookupEntry(string arg) {
			try {
				return ((Constants)field).Config(arg);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// QueryDataExt is called through the QbXmlRequestBase cast and its return value is
		/// dropped, so Validate signals a problem only by throwing.
		/// </summary>
		public void Validate() {
			try {
				((QbXmlRequestBase)field).QueryDataExt();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void SetEntryFilter(string inQBObjectXML) {
			try {
				field.SendGet(inQBObjectXML);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void Commit() {
			try {
				field.EstablishSession();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// The name and value go as a pair to SetCustomField on field.
		/// </summary>
		public void Link(string dataExtName, string dataExtValue) {
			try {
				field.SetCustomField(dataExtName, dataExtValue);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void Save() {
			try {
				field.ModifyObject();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// Virtual so a subclass can intercept the callbacks. Without a listener, each callback
		/// returns without effect.
		/// </summary>
		public virtual void OnLineChanged(int statusCode, string description) {
			if (myEvents != null) {   				myEvents.OnLineChanged(statusCode, description);   			}
		}

		/// <summary>
		/// The bool[] result is shared with the listener, which can set its elements for the code
		/// that raised the callback to read.
		/// </summary>
		public virtual void OnDataReceived(byte[] xMLResponse, string statusCode, string statusMessage, string statusSeverity, bool[] result) {
			if (myEvents != null) {   				myEvents.OnDataReceived(xMLResponse, statusCode, statusMessage, statusSeverity, result);   			}
		}

		public virtual void OnMessage(string requestXML) {
			if (myEvents != null) {   				myEvents.OnMessage(requestXML);   			}
		}

		public virtual void OnWarning(string responseXML) {
			if (myEvents != null) {   				myEvents.OnWarning(responseXML);   			}
		}

		public virtual void OnProgress(int statusCode, string message) {
			if (myEvents != null) {   				myEvents.OnProgress(statusCode, message);   			}
		}

   	}
}
