/*
 * Wraps a QbXml.Transactions.TimeTrackingEntry held in _instance behind Get/Set pairs and
 * operation methods. The constructor creates the entry with this object passed twice and seeds
 * each field with an empty string or 0. Setters and operations rethrow QbException as
 * InQBException, while getters let exceptions through unwrapped. The Fire methods forward to an
 * optional IETimeTrackingEvents sink. After Dispose, _instance is null and any member call throws
 * NullReferenceException.
 */
using System;
using IntPtr = System.IntPtr;
using QbXml.Transactions;

namespace nsoftware.InQB {
  /// <summary>
  ///   The ETimeTracking class is an entity type which allows tracking of employees' time.
  /// </summary>
  public class ETimeTracking : QbXml.Transactions.TimeTrackingBase,
    QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, System.IDisposable {

    /// <summary>
    /// The wrapped entry. It is null after Dispose, and also null if its construction threw a
    /// QbException.
    /// </summary>
    private QbXml.Transactions.TimeTrackingEntry _instance = null;

    public ETimeTracking()  : this(null) { }

    private IETimeTrackingEvents _externalcontrol  = null;
    /// <summary>
    /// Seeds billable status and request mode with 0 and the other listed fields with empty
    /// strings. A QbException at any step is swallowed and skips the remaining calls.
    /// </summary>
    public ETimeTracking(IETimeTrackingEvents eventSink) {
      _externalcontrol = eventSink;
        try {
        _instance = new QbXml.Transactions.TimeTrackingEntry(this, this);
                _instance.SetBillableStatus(0);
                _instance.SetCustomerById("");
                _instance.SetCustomerByName("");
                _instance.SetDuration("");
                _instance.SetEmployeeByName("");
                _instance.SetEmployeeById("");
                _instance.SetNotes("");
                _instance.SetPayrollWageItemByName("");
                _instance.SetPayrollWageItemById("");
                _instance.SetConnectionString("");
                _instance.SetRequestMode(0);
                _instance.SetServiceItemByName("");
                _instance.SetServiceItemById("");
                _instance.SetTransactionDate("");
        }
        catch (QbXml.Transactions.QbException) {
        }
    }

    /// <summary>
    /// Can be called more than once. The Fire methods still work afterwards, since they use only
    /// the sink.
    /// </summary>
    public void Dispose() {
      if (null != _instance) {
        _instance.Dispose();
        _instance = null;
      }
    }
    #region Members
    /// <summary>
    /// Billable status is an int on both sides, starting at the 0 the constructor sets.
    /// </summary>
    public int GetBillableStatus() {
      int retval;
      retval = _instance.GetBillableStatus();
      return retval;
    }

    public void SetBillableStatus(int value) {
      try {
        _instance.SetBillableStatus(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetSupportedVersions, while the setter writes SetCustomerById.
    /// </summary>
    public string GetCustomerId() {
      string retval;
      retval = _instance.GetSupportedVersions();
      return retval;
    }

    public void SetCustomerId(string value) {
      try {
        _instance.SetCustomerById(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXText. The setter writes SetCustomerByName.
    /// </summary>
    public string GetCustomerName() {
      string retval;
      retval = _instance.GetXText();
      return retval;
    }

    public void SetCustomerName(string value) {
      try {
        _instance.SetCustomerByName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads EstablishSession, the member Void also calls through a QbConnection cast.
    /// </summary>
    public string GetDuration() {
      string retval;
      retval = _instance.EstablishSession();
      return retval;
    }

    public void SetDuration(string value) {
      try {
        _instance.SetDuration(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXElement. The setter writes SetEmployeeByName.
    /// </summary>
    public string GetEmployeeName() {
      string retval;
      retval = _instance.GetXElement();
      return retval;
    }

    public void SetEmployeeName(string value) {
      try {
        _instance.SetEmployeeByName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXChildCount. The setter writes SetEmployeeById.
    /// </summary>
    public string GetEmployeeId() {
      string retval;
      retval = _instance.GetXChildCount();
      return retval;
    }

    public void SetEmployeeId(string value) {
      try {
        _instance.SetEmployeeById(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads CloseSession, which Delete also calls, so reading notes runs that member.
    /// </summary>
    public string GetNotes() {
      string retval;
      retval = _instance.CloseSession();
      return retval;
    }

    public void SetNotes(string value) {
      try {
        _instance.SetNotes(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetDllVersion. The setter writes SetPayrollWageItemByName.
    /// </summary>
    public string GetPayrollWageItemName() {
      string retval;
      retval = _instance.GetDllVersion();
      return retval;
    }

    public void SetPayrollWageItemName(string value) {
      try {
        _instance.SetPayrollWageItemByName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetCompanyFileName. The setter writes SetPayrollWageItemById.
    /// </summary>
    public string GetPayrollWageItemId() {
      string retval;
      retval = _instance.GetCompanyFileName();
      return retval;
    }

    public void SetPayrollWageItemId(string value) {
      try {
        _instance.SetPayrollWageItemById(value);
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

    /// <summary>
    /// Reads GetServiceItemId and writes SetServiceItemByName. GetServiceItemRef reads
    /// ResetMessageSetId and writes SetServiceItemById.
    /// </summary>
    public string GetServiceItem() {
      string retval;
      retval = _instance.GetServiceItemId();
      return retval;
    }

    public void SetServiceItem(string value) {
      try {
        _instance.SetServiceItemByName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetServiceItemRef() {
      string retval;
      retval = _instance.ResetMessageSetId();
      return retval;
    }

    public void SetServiceItemRef(string value) {
      try {
        _instance.SetServiceItemById(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXPathText. The setter writes SetTransactionDate.
    /// </summary>
    public string GetTransactionDate() {
      string retval;
      retval = _instance.GetXPathText();
      return retval;
    }

    public void SetTransactionDate(string value) {
      try {
        _instance.SetTransactionDate(value);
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
        // The only operation that returns a value, the result of Config through a Constants cast.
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
    /// Because handled is an array, anything the sink writes into it is visible to the caller.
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
