/*
 * Wraps one Customer object behind get and set methods for the customer's fields, its job
 * sub-object and its session and request calls. The constructor creates the inner object with this
 * instance as both arguments. It then runs a fixed series that sets most text fields to empty
 * strings, the credit limit to "0" and the active flag to true; any QbException in that series is
 * discarded. Setters and action methods rethrow QbException wrapped in InQBException, while
 * getters do not catch. The On methods forward callbacks to an optional handler.
 */
using QbXml.Transactions;
using System;

namespace nsoftware.InQB {
  /// <summary>
  /// Implements IComponentHost and IChargeSettings so this instance can serve as both arguments to
  /// the Customer constructor.
  /// </summary>
  public class ECustomer: CustomerComponentBase, IComponentHost, IChargeSettings, IDisposable {
    /// <summary>
    /// No handler: every callback is ignored unless a subclass overrides the On methods.
    /// </summary>
    public ECustomer(): this(null) {
    }

    /// <summary>
    /// The inner object used by every member without a null check; it is null after Dispose or when
    /// its own construction throws QbException.
    /// </summary>
    Customer customer = null;
    IECustomerEvents events = null;

    public ECustomer(IECustomerEvents handler) {
      // Stored before the try, so the handler survives a failed initialization.
      events = handler;
      try {
        // A QbException here leaves customer null, since the catch below swallows it.
        customer = new Customer(this, this);
        // The calls below run in fixed order within one try; the first QbException skips the rest
        // and is dropped, leaving the object partly initialized.
        customer.SetAccountNumber("");
        customer.SetAltContact("");
        customer.SetAltPhone("");
        customer.SetBillingAddress("");
        // Request and status calls are interleaved with the setters, each run with an empty
        // argument.
        customer.SendRequest("");
        customer.SetNameBlock("");
        // The credit limit is held as text and starts as "0", not an empty string.
        customer.SetCreditLimit("0");
        customer.SetConnectionString("");
        customer.SetCustomerTypeListId("");
        customer.SetCustomerTypeName("");
        customer.SetEmail("");
        customer.SetFax("");
        // Starts active; this is the only boolean set in the series.
        customer.SetIsActive(true);
        customer.SetNotes("");
        customer.NotifyStatusText("");
        customer.BuildGetXml("");
        customer.SetPhone("");
        ((QbConnection)customer).SetConnectionString("");
        customer.SetRequestMode(0);
        customer.SetResaleNumber("");
        customer.SetSalesRepListId("");
        customer.SetSalesRepName("");
        customer.SetShippingAddress("");
        customer.SetSalesTaxCodeListId("");
        customer.SetSalesTaxCodeName("");
        customer.SetItemSalesTaxListId("");
        customer.SetItemSalesTaxName("");
        customer.SetTermsListId("");
        customer.SetTermsName("");
      } catch (QbException) {}
    }

    /// <summary>
    /// Later calls find the field null and do nothing; other members cannot be used after the first
    /// call.
    /// </summary>
    public void Dispose() {
      if (customer != null) {
        customer.Dispose();
        customer = null;
      }
    }

    public string GetAccountNumber() {
      string s = customer.GetAccountNumber();
      return s;
    }

    /// <summary>
    /// Setter pattern: a QbException becomes an InQBException built from it, and other exception
    /// types pass unchanged.
    /// </summary>
    public void SetAccountNumber(string value) {
      try {
        customer.SetAccountNumber(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCompanyFileName() {
      string s = customer.GetCompanyFileName();
      return s;
    }

    public void SetAltContact(string value) {
      try {
        customer.SetAltContact(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Returns the string from the direct CloseSession without catching; the void CloseSession near
    /// the end uses the QbConnection cast and wraps QbException.
    /// </summary>
    public string CloseCustomerSession() {
      string s = customer.CloseSession();
      return s;
    }

    public void SetAltPhone(string value) {
      try {
        customer.SetAltPhone(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetTotalBalance() {
      string s = customer.GetTotalBalance();
      return s;
    }

    public string GetDllVersion() {
      string s = customer.GetDllVersion();
      return s;
    }

    public void SetBillingAddress(string value) {
      try {
        customer.SetBillingAddress(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string ResetMessageSetId() {
      string s = customer.ResetMessageSetId();
      return s;
    }

    /// <summary>
    /// Direct SendRequest with wrapping; SendGet and SendByName further down follow the same
    /// pattern.
    /// </summary>
    public void SendRequest(string value) {
      try {
        customer.SendRequest(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetNameBlock() {
      string s = customer.GetNameBlock();
      return s;
    }

    public void SetNameBlock(string value) {
      try {
        customer.SetNameBlock(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Job accessors call GetJobs() on every access and act on what it returns; nothing is cached
    /// in this class.
    /// </summary>
    public string GetJobLabel() {
      string s = customer.GetJobs().GetLabel();
      return s;
    }

    /// <summary>
    /// Wraps QbException from the job object the same way as from the customer.
    /// </summary>
    public void SetJobLabel(string value) {
      try {
        customer.GetJobs().SetLabel(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// The job numbers are plain ints passed through with no range check here.
    /// </summary>
    public int GetJobFirstNumber() {
      int n = customer.GetJobs().GetFirstNumber();
      return n;
    }

    public void SetJobFirstNumber(int value) {
      try {
        customer.GetJobs().SetFirstNumber(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public int GetJobSecondNumber() {
      int n = customer.GetJobs().GetSecondNumber();
      return n;
    }

    /// <summary>
    /// As with SetJobFirstNumber, the value reaches the job object unchecked.
    /// </summary>
    public void SetJobSecondNumber(int value) {
      try {
        customer.GetJobs().SetSecondNumber(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetJobDetail() {
      string s = customer.GetJobs().GetDetail();
      return s;
    }

    public void SetJobDetail(string value) {
      try {
        customer.GetJobs().SetDetail(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetJobNote() {
      string s = customer.GetJobs().GetNote();
      return s;
    }

    public void SetJobNote(string value) {
      try {
        customer.GetJobs().SetNote(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetJobExtra() {
      string s = customer.GetJobs().GetExtra();
      return s;
    }

    public void SetJobExtra(string value) {
      try {
        customer.GetJobs().SetExtra(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCreditLimit() {
      string s = customer.GetCreditLimit();
      return s;
    }

    /// <summary>
    /// The value is text passed through unchanged; parsing and validation, if any, happen in the
    /// inner object.
    /// </summary>
    public void SetCreditLimit(string value) {
      try {
        customer.SetCreditLimit(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetXPathText() {
      string s = customer.GetXPathText();
      return s;
    }

    /// <summary>
    /// Writes the direct member; SetSessionConnectionString writes through the QbConnection cast.
    /// </summary>
    public void SetConnectionString(string value) {
      try {
        customer.SetConnectionString(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCustomerTypeListId() {
      string s = customer.GetCustomerTypeListId();
      return s;
    }

    public void SetCustomerTypeListId(string value) {
      try {
        customer.SetCustomerTypeListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCustomerTypeName() {
      string s = customer.GetCustomerTypeName();
      return s;
    }

    public void SetCustomerTypeName(string value) {
      try {
        customer.SetCustomerTypeName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetEmail() {
      string s = customer.GetEmail();
      return s;
    }

    public void SetEmail(string value) {
      try {
        customer.SetEmail(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetFax() {
      string s = customer.GetFax();
      return s;
    }

    public void SetFax(string value) {
      try {
        customer.SetFax(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public bool GetXChildCount() {
      bool b = customer.GetXChildCount();
      return b;
    }

    /// <summary>
    /// Overrides the true value set by the constructor.
    /// </summary>
    public void SetIsActive(bool value) {
      try {
        customer.SetIsActive(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetNotes() {
      string s = customer.GetNotes();
      return s;
    }

    public void SetNotes(string value) {
      try {
        customer.SetNotes(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetXText() {
      string s = customer.GetXText();
      return s;
    }

    public void NotifyStatusText(string value) {
      try {
        customer.NotifyStatusText(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetXElement() {
      string s = customer.GetXElement();
      return s;
    }

    public void BuildGetXml(string value) {
      try {
        customer.BuildGetXml(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// String-returning, unwrapped counterpart of the void EstablishSession below.
    /// </summary>
    public string EstablishCustomerSession() {
      string s = customer.EstablishSession();
      return s;
    }

    public void SetPhone(string value) {
      try {
        customer.SetPhone(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Reads through the QbConnection cast, the same view SetSessionConnectionString writes.
    /// </summary>
    public string GetConnectionString() {
      string s = ((QbConnection)customer).GetConnectionString();
      return s;
    }

    public void SetSessionConnectionString(string value) {
      try {
        ((QbConnection)customer).SetConnectionString(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetMessageSetId() {
      string s = customer.GetMessageSetId();
      return s;
    }

    public string GetConnectionMode() {
      string s = customer.GetConnectionMode();
      return s;
    }

    /// <summary>
    /// Hands a response string to the inner object, wrapping QbException.
    /// </summary>
    public void ProcessXmlResponse(string value) {
      try {
        customer.ProcessXmlResponse(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public void SetQbxmlVersion(string value) {
      try {
        customer.SetQbxmlVersion(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Returns a string without catching; QueryDataExt near the end is void and goes through a
    /// QbXmlRequestBase cast.
    /// </summary>
    public string GetQueryDataExt() {
      string s = customer.QueryDataExt();
      return s;
    }

    public string GetResaleNumber() {
      string s = customer.GetResaleNumber();
      return s;
    }

    public void SetResaleNumber(string value) {
      try {
        customer.SetResaleNumber(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesRepListId() {
      string s = customer.GetSalesRepListId();
      return s;
    }

    public void SetSalesRepListId(string value) {
      try {
        customer.SetSalesRepListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesRepName() {
      string s = customer.GetSalesRepName();
      return s;
    }

    public void SetSalesRepName(string value) {
      try {
        customer.SetSalesRepName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSupportedVersions() {
      string s = customer.GetSupportedVersions();
      return s;
    }

    /// <summary>
    /// Address text is passed unchanged, like SetBillingAddress.
    /// </summary>
    public void SetShippingAddress(string value) {
      try {
        customer.SetShippingAddress(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesTaxCodeListId() {
      string s = customer.GetSalesTaxCodeListId();
      return s;
    }

    public void SetSalesTaxCodeListId(string value) {
      try {
        customer.SetSalesTaxCodeListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesTaxCodeName() {
      string s = customer.GetSalesTaxCodeName();
      return s;
    }

    public void SetSalesTaxCodeName(string value) {
      try {
        customer.SetSalesTaxCodeName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetItemSalesTaxListId() {
      string s = customer.GetItemSalesTaxListId();
      return s;
    }

    public void SetItemSalesTaxListId(string value) {
      try {
        customer.SetItemSalesTaxListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetItemSalesTaxName() {
      string s = customer.GetItemSalesTaxName();
      return s;
    }

    public void SetItemSalesTaxName(string value) {
      try {
        customer.SetItemSalesTaxName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetTermsListId() {
      string s = customer.GetTermsListId();
      return s;
    }

    /// <summary>
    /// Terms can be set by list id here or by name through SetTermsName; this class does not keep
    /// the two in step.
    /// </summary>
    public void SetTermsListId(string value) {
      try {
        customer.SetTermsListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetTermsName() {
      string s = customer.GetTermsName();
      return s;
    }

    public void SetTermsName(string value) {
      try {
        customer.SetTermsName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Action methods follow the setter wrapping rule.
    /// </summary>
    public void AddObject() {
      try {
        customer.AddObject();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public void CloseSession() {
      try {
        ((QbConnection)customer).CloseSession();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Returns ProcessXml's result on the Constants view; a QbException replaces it with an
    /// InQBException.
    /// </summary>
    public string ProcessXml(string value) {
      try {
        return ((Constants)customer).ProcessXml(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public void QueryDataExt() {
      try {
        ((QbXmlRequestBase)customer).QueryDataExt();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public void SendGet(string value) {
      try {
        customer.SendGet(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Like SendGet, but calls the inner SendByName.
    /// </summary>
    public void SendByName(string value) {
      try {
        customer.SendByName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public void EstablishSession() {
      try {
        ((QbConnection)customer).EstablishSession();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Passes the name and value pair unchanged, with no check here.
    /// </summary>
    public void SetCustomField(string name, string value) {
      try {
        customer.SetCustomField(name, value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public void ModifyObject() {
      try {
        customer.ModifyObject();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Forwards to the handler method of the same name only when a handler was given; virtual so a
    /// subclass can respond without one.
    /// </summary>
    public virtual void OnIndexedValueChanged(int index, string value) {
      if (this.events != null) {
        this.events.IndexedValueChanged(index, value);
      }
    }

    /// <summary>
    /// The arrays are shared by reference, so the handler works on the caller's own data and flags
    /// arrays.
    /// </summary>
    public virtual void OnDataReceived(byte[] data, string arg1, string arg2, string arg3, bool[] flags) {
      if (this.events != null) {
        this.events.DataReceived(data, arg1, arg2, arg3, flags);
      }
    }

    public virtual void OnValueChanged(string value) {
      if (this.events != null) {
        this.events.ValueChanged(value);
      }
    }

    /// <summary>
    /// Error text is dropped without notice when no handler exists.
    /// </summary>
    public virtual void OnErrorMessage(string value) {
      if (this.events != null) {
        this.events.ErrorMessage(value);
      }
    }

    /// <summary>
    /// Same null-guarded forwarding, for per-index status changes.
    /// </summary>
    public virtual void OnIndexedStatusChanged(int index, string value) {
      if (this.events != null) {
        this.events.IndexedStatusChanged(index, value);
      }
    }
  }
}
