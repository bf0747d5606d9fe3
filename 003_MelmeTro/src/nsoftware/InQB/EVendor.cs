/*
 * Wraps a QbXml.Transactions.VendorEntry held in _instance. Many readers take the plain field
 * name, with a writer named by adding AsString or AsBoolean, alongside some Get/Set pairs. Readers
 * call the entry without a try block, while writers and operations rethrow QbException as
 * InQBException. The constructor passes this object twice to the VendorEntry, then seeds fields
 * with empty strings, a credit limit of "0", 1099 eligibility false and active true, swallowing
 * any QbException. Fire methods forward to an optional IEVendorEvents sink. Dispose nulls
 * _instance, so later member calls throw NullReferenceException.
 */
using System;
using IntPtr = System.IntPtr;
using QbXml.Transactions;

namespace nsoftware.InQB {
  /// <summary>
  ///   The EVendor class allows for the creation and editing of Vendors.
  /// </summary>
  public class EVendor : QbXml.Transactions.VendorBase,
    QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, System.IDisposable {

    /// <summary>
    /// The wrapped vendor. It is null after Dispose, and also null if its construction threw a
    /// QbException.
    /// </summary>
    private QbXml.Transactions.VendorEntry _instance = null;

    public EVendor()  : this(null) { }

    private IEVendorEvents _externalcontrol  = null;
    /// <summary>
    /// Credit limit starts as the string "0", 1099 eligibility as false and active as true. A
    /// QbException at any step skips the rest, leaving the later fields at whatever VendorEntry
    /// starts with.
    /// </summary>
    public EVendor(IEVendorEvents eventSink) {
      _externalcontrol = eventSink;
        try {
        _instance = new QbXml.Transactions.VendorEntry(this, this);
                _instance.SetAccountNumber("");
                _instance.SetTaxIdentifier("");
                _instance.SetCompanyName("");
                _instance.SetTitle("");
                _instance.SetMiddleName("");
                _instance.SetLastName("");
                _instance.SetCreditLimit("0");
                _instance.SetEligibleFor1099(false);
                _instance.SetTerms("");
                _instance.SetTermsRefId("");
                _instance.SetIsActive(true);
                _instance.SetSortOrder("");
                _instance.SetNotes("");
                _instance.SetNameOnCheck("");
                _instance.SetConnectionString("");
                _instance.SetRequestMode(0);
                _instance.SetVendorTypeRef("");
                _instance.SetBankAccountRefId("");
                _instance.SetBankAccountNumber("");
                _instance.SetNameOnVendorFile("");
                _instance.SetPaybyVoucherType("");
                _instance.SetCachedConnectionId("");
        }
        catch (QbXml.Transactions.QbException) {
        }
    }

    /// <summary>
    /// Can be called more than once. The Fire methods keep working afterwards, since they use only
    /// the sink.
    /// </summary>
    public void Dispose() {
      if (null != _instance) {
        _instance.Dispose();
        _instance = null;
      }
    }
    #region Members
    public string GetAccountNumber() {
      string retval;
      retval = _instance.GetAccountNumber();
      return retval;
    }

    public void SetAccountNumber(string value) {
      try {
        _instance.SetAccountNumber(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetTaxIdentity, a different member from the SetTaxIdentifier that the setter calls.
    /// </summary>
    public string GetTaxIdentifier() {
      string retval;
      retval = _instance.GetTaxIdentity();
      return retval;
    }

    public void SetTaxIdentifier(string value) {
      try {
        _instance.SetTaxIdentifier(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads ResetMessageSetId. The writer is CompanyNameAsString, which calls SetCompanyName.
    /// </summary>
    public string CompanyName() {
      string retval;
      retval = _instance.ResetMessageSetId();
      return retval;
    }

    public void CompanyNameAsString(string value) {
      try {
        _instance.SetCompanyName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetSupportedVersions. TitleAsString writes SetTitle.
    /// </summary>
    public string Title() {
      string retval;
      retval = _instance.GetSupportedVersions();
      return retval;
    }

    public void TitleAsString(string value) {
      try {
        _instance.SetTitle(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Read-only: there is no writer for the first name, and the constructor does not seed it.
    /// </summary>
    public string FirstName() {
      string retval;
      retval = _instance.GetFirstName();
      return retval;
    }

    /// <summary>
    /// Reads GetXElement. MiddleNameAsString writes SetMiddleName.
    /// </summary>
    public string MiddleName() {
      string retval;
      retval = _instance.GetXElement();
      return retval;
    }

    public void MiddleNameAsString(string value) {
      try {
        _instance.SetMiddleName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXText. LastNameAsString writes SetLastName.
    /// </summary>
    public string LastName() {
      string retval;
      retval = _instance.GetXText();
      return retval;
    }

    public void LastNameAsString(string value) {
      try {
        _instance.SetLastName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Credit limit is a string on both sides, seeded as "0".
    /// </summary>
    public string GetCreditLimit() {
      string retval;
      retval = _instance.GetCreditLimit();
      return retval;
    }

    public void SetCreditLimit(string value) {
      try {
        _instance.SetCreditLimit(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public bool GetEligibleFor1099() {
      bool retval;
      retval = _instance.GetEligibleFor1099();
      return retval;
    }

    public void SetEligibleFor1099(bool value) {
      try {
        _instance.SetEligibleFor1099(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetTermsName, while the setter writes SetTerms.
    /// </summary>
    public string GetTerms() {
      string retval;
      retval = _instance.GetTermsName();
      return retval;
    }

    public void SetTerms(string value) {
      try {
        _instance.SetTerms(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads EstablishSession, the member Void also calls through a QbConnection cast.
    /// </summary>
    public string TermsRefID() {
      string retval;
      retval = _instance.EstablishSession();
      return retval;
    }

    public void TermsRefIDAsString(string value) {
      try {
        _instance.SetTermsRefId(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Assigns the result of GetXChildCount to a bool. ActiveAsBoolean writes SetIsActive, which
    /// the constructor seeds true.
    /// </summary>
    public bool Active() {
      bool retval;
      retval = _instance.GetXChildCount();
      return retval;
    }

    public void ActiveAsBoolean(bool value) {
      try {
        _instance.SetIsActive(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string SortOrder() {
      string retval;
      retval = _instance.GetSortOrder();
      return retval;
    }

    public void SortOrderAsString(string value) {
      try {
        _instance.SetSortOrder(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string Notes() {
      string retval;
      retval = _instance.GetNotes();
      return retval;
    }

    public void NotesAsString(string value) {
      try {
        _instance.SetNotes(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetDllVersion. NameOnCheckAsString writes SetNameOnCheck.
    /// </summary>
    public string NameOnCheck() {
      string retval;
      retval = _instance.GetDllVersion();
      return retval;
    }

    public void NameOnCheckAsString(string value) {
      try {
        _instance.SetNameOnCheck(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public void SetConnectionString(string value) {
      try {
        _instance.SetConnectionString(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetMessageSetId() {
      string retval;
      retval = _instance.GetMessageSetId();
      return retval;
    }

    public string GetConnectionMode() {
      string retval;
      retval = _instance.GetConnectionMode();
      return retval;
    }

    /// <summary>
    /// Passes the mode string to ProcessXmlResponse.
    /// </summary>
    public void SetConnectionMode(string value) {
      try {
        _instance.ProcessXmlResponse(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public void SetQbxmlVersion(string value) {
      try {
        _instance.SetQbxmlVersion(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Returns QueryDataExt called directly. Update calls the same member through a
    /// QbXmlRequestBase cast.
    /// </summary>
    public string PermanentID() {
      string retval;
      retval = _instance.QueryDataExt();
      return retval;
    }

    public string VendorTypeRef() {
      string retval;
      retval = _instance.GetVendorTypeRef();
      return retval;
    }

    public void VendorTypeRefAsString(string value) {
      try {
        _instance.SetVendorTypeRef(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string BankAccountRefID() {
      string retval;
      retval = _instance.GetBankAccountRefId();
      return retval;
    }

    public void BankAccountRefIDAsString(string value) {
      try {
        _instance.SetBankAccountRefId(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string BankAccountNumber() {
      string retval;
      retval = _instance.GetBankAccountNumber();
      return retval;
    }

    public void BankAccountNumberAsString(string value) {
      try {
        _instance.SetBankAccountNumber(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXPathText. The writer calls SetNameOnVendorFile.
    /// </summary>
    public string NameOnVendorFile() {
      string retval;
      retval = _instance.GetXPathText();
      return retval;
    }

    public void NameOnVendorFileAsString(string value) {
      try {
        _instance.SetNameOnVendorFile(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string PaybyVoucherType() {
      string retval;
      retval = _instance.GetPaybyVoucherType();
      return retval;
    }

    public void PaybyVoucherTypeAsString(string value) {
      try {
        _instance.SetPaybyVoucherType(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Both directions use the entry's CachedConnectionId members. The constructor seeds this field
    /// last, so it is set there only when no earlier call threw.
    /// </summary>
    public string GetCachedConnectionID() {
      string retval;
      retval = _instance.GetCachedConnectionId();
      return retval;
    }

    public void SetCachedConnectionID(string value) {
      try {
        _instance.SetCachedConnectionId(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Each operation calls one member and rethrows QbException as InQBException: Reset calls
    /// AddObject, Delete CloseSession, Transform Config, Update QueryDataExt, Void EstablishSession
    /// and Upsert ModifyObject.
    /// </summary>
    public void Reset() {
      try {
        _instance.AddObject();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public void Delete() {
      try {
        ((QbXml.Transactions.QbConnection)_instance).CloseSession();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string Transform(string mapblob) {
      try {
        return ((QbXml.Transactions.Constants)_instance).Config(mapblob);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public void Update() {
      try {
        ((QbXml.Transactions.QbXmlRequestBase)_instance).QueryDataExt();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public void SetHOOKRedirectData(string value) {
      try {
        _instance.SendGet(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Passes the value to the entry's SendByName. The receipt and time-tracking wrappers have no
    /// such pass-through.
    /// </summary>
    public void SendByName(string value) {
      try {
        _instance.SendByName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public void Void() {
      try {
        ((QbXml.Transactions.QbConnection)_instance).EstablishSession();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public void UpdateWithOptions(string optionType, string optionDetails) {
      try {
        // Passes both arguments, in order, to SetCustomField.
        _instance.SetCustomField(optionType, optionDetails);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public void Upsert() {
      try {
        _instance.ModifyObject();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    #endregion

    #region Events
    /// <summary>
    /// Each forwarder passes its arguments to the sink when one is present and does nothing
    /// otherwise. The methods are virtual, so a subclass can intercept events.
    /// </summary>
    public virtual void FireError(int errorCode, string description) {
       if (_externalcontrol != null) _externalcontrol.Error(errorCode, description);
    }

    /// <summary>
    /// Because handled is an array, anything the sink writes into it is visible to the caller of
    /// FireLog.
    /// </summary>
    public virtual void FireLog(byte[] logData, string logMessage, string logDataMode, string logDataEncoding, bool[] handled) {
       if (_externalcontrol != null) _externalcontrol.Log(logData, logMessage, logDataMode, logDataEncoding, handled);
    }

    public virtual void FireRequest(string url) {
       if (_externalcontrol != null) _externalcontrol.Request(url);
    }

    public virtual void FireResponse(string statusLine) {
       if (_externalcontrol != null) _externalcontrol.Response(statusLine);
    }

    public virtual void FireTransfer(int line, string value) {
       if (_externalcontrol != null) _externalcontrol.Transfer(line, value);
    }

    #endregion
  }
}
