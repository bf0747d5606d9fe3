/*
 * Wraps one Customer object and exposes its contact, billing, shipping, sales-tax, terms and job
 * fields, along with session and request calls, as flat methods. The constructor creates the
 * Customer with the wrapper passed in for both arguments and then applies defaults. From then on,
 * every member works on that single shared instance until Dispose. Setters and action methods
 * convert QbException to InQBException, while plain getters return Customer values without
 * conversion. Job fields are reached through GetJobs on each call, and the On... methods relay
 * callbacks to an optional handler.
 */
using QbXml.Transactions;
using System;

namespace nsoftware.InQB {
  /// <summary>
  /// The instance is passed into Customer as both constructor arguments, so it has to keep serving
  /// those roles for the Customer's whole lifetime.
  /// </summary>
  public class ECustomer: CustomerComponentBase, IComponentHost, IChargeSettings, IDisposable {
    /// <summary>
    /// Chains to the handler constructor with null, which turns every On... callback into a no-op.
    /// </summary>
    public ECustomer(): this(null) {
    }

    /// <summary>
    /// This is the single backing object behind every member, and none of them checks it for null
    /// before use.
    /// </summary>
    Customer customer = null;
    IECustomerEvents events = null;

    /// <summary>
    /// The handler may be null and is stored before Customer is created, so any callback raised
    /// during the defaults can already reach it.
    /// </summary>
    public ECustomer(IECustomerEvents handler) {
      events = handler;
      // The defaults share one try block. The first QbException skips all remaining defaults and
      // is swallowed, so construction still returns with only the earlier defaults applied.
      try {
        // If this constructor throws a QbException, customer stays null and every later member
        // fails with NullReferenceException.
        customer = new Customer(this, this);
        customer.SetAccountNumber("");
        customer.SetAltContact("");
        customer.SetAltPhone("");
        customer.SetBillingAddress("");
        customer.SendRequest("");
        customer.SetNameBlock("");
        // CreditLimit is the only default given a non-empty string, the text "0". IsActive is the
        // only flag, and it defaults to true. Every other text default is an empty string.
        customer.SetCreditLimit("0");
        customer.SetConnectionString("");
        customer.SetCustomerTypeListId("");
        customer.SetCustomerTypeName("");
        customer.SetEmail("");
        customer.SetFax("");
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
    /// Setting the field to null makes repeated Dispose calls harmless. Any other member called
    /// afterwards dereferences null.
    /// </summary>
    public void Dispose() {
      if (customer != null) {
        customer.Dispose();
        customer = null;
      }
    }

    public string GetAccountNumber() {
      return customer.GetAccountNumber();
    }

    /// <summary>
    /// Forwards the value unchanged and rethrows a QbException as InQBException. The same pattern
    /// holds for every setter, send, build, session and object method below.
    /// </summary>
    public void SetAccountNumber(string value) {
      try {
        customer.SetAccountNumber(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCompanyFileName() {
      return customer.GetCompanyFileName();
    }

    public void SetAltContact(string value) {
      try {
        customer.SetAltContact(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Returns the string from Customer's CloseSession with no error conversion. The void
    /// CloseSession further down goes through QbConnection and wraps errors.
    /// </summary>
    public string CloseCustomerSession() {
      return customer.CloseSession();
    }

    public void SetAltPhone(string value) {
      try {
        customer.SetAltPhone(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetTotalBalance() {
      return customer.GetTotalBalance();
    }

    public string GetDllVersion() {
      return customer.GetDllVersion();
    }

    public void SetBillingAddress(string value) {
      try {
        customer.SetBillingAddress(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string ResetMessageSetId() {
      return customer.ResetMessageSetId();
    }

    public void SendRequest(string value) {
      try {
        customer.SendRequest(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetNameBlock() {
      return customer.GetNameBlock();
    }

    public void SetNameBlock(string value) {
      try {
        customer.SetNameBlock(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Each job accessor calls GetJobs again and acts on the object it returns. The setters wrap
    /// QbException, but the getters do not.
    /// </summary>
    public string GetJobLabel() {
      return customer.GetJobs().GetLabel();
    }

    public void SetJobLabel(string value) {
      try {
        customer.GetJobs().SetLabel(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// The first and second numbers are plain int values passed both ways without conversion or
    /// range checks here.
    /// </summary>
    public int GetJobFirstNumber() {
      return customer.GetJobs().GetFirstNumber();
    }

    public void SetJobFirstNumber(int value) {
      try {
        customer.GetJobs().SetFirstNumber(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public int GetJobSecondNumber() {
      return customer.GetJobs().GetSecondNumber();
    }

    public void SetJobSecondNumber(int value) {
      try {
        customer.GetJobs().SetSecondNumber(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetJobDetail() {
      return customer.GetJobs().GetDetail();
    }

    public void SetJobDetail(string value) {
      try {
        customer.GetJobs().SetDetail(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetJobNote() {
      return customer.GetJobs().GetNote();
    }

    public void SetJobNote(string value) {
      try {
        customer.GetJobs().SetNote(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetJobExtra() {
      return customer.GetJobs().GetExtra();
    }

    public void SetJobExtra(string value) {
      try {
        customer.GetJobs().SetExtra(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCreditLimit() {
      return customer.GetCreditLimit();
    }

    public void SetCreditLimit(string value) {
      try {
        customer.SetCreditLimit(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetXPathText() {
      return customer.GetXPathText();
    }

    /// <summary>
    /// This setter uses Customer's own member, whereas SetSessionConnectionString below writes
    /// through QbConnection.
    /// </summary>
    public void SetConnectionString(string value) {
      try {
        customer.SetConnectionString(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCustomerTypeListId() {
      return customer.GetCustomerTypeListId();
    }

    public void SetCustomerTypeListId(string value) {
      try {
        customer.SetCustomerTypeListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCustomerTypeName() {
      return customer.GetCustomerTypeName();
    }

    public void SetCustomerTypeName(string value) {
      try {
        customer.SetCustomerTypeName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetEmail() {
      return customer.GetEmail();
    }

    public void SetEmail(string value) {
      try {
        customer.SetEmail(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetFax() {
      return customer.GetFax();
    }

    public void SetFax(string value) {
      try {
        customer.SetFax(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public bool GetXChildCount() {
      return customer.GetXChildCount();
    }

    public void SetIsActive(bool value) {
      try {
        customer.SetIsActive(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetNotes() {
      return customer.GetNotes();
    }

    public void SetNotes(string value) {
      try {
        customer.SetNotes(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetXText() {
      return customer.GetXText();
    }

    public void NotifyStatusText(string value) {
      try {
        customer.NotifyStatusText(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetXElement() {
      return customer.GetXElement();
    }

    public void BuildGetXml(string value) {
      try {
        customer.BuildGetXml(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Returns the string from Customer's EstablishSession unconverted. The void EstablishSession
    /// further down uses QbConnection and wraps errors.
    /// </summary>
    public string EstablishCustomerSession() {
      return customer.EstablishSession();
    }

    public void SetPhone(string value) {
      try {
        customer.SetPhone(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Reads through the QbConnection view, which pairs with SetSessionConnectionString rather than
    /// with SetConnectionString.
    /// </summary>
    public string GetConnectionString() {
      return ((QbConnection)customer).GetConnectionString();
    }

    public void SetSessionConnectionString(string value) {
      try {
        ((QbConnection)customer).SetConnectionString(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetMessageSetId() {
      return customer.GetMessageSetId();
    }

    public string GetConnectionMode() {
      return customer.GetConnectionMode();
    }

    public void ProcessXmlResponse(string value) {
      try {
        customer.ProcessXmlResponse(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// The version text is passed unchanged to Customer. This wrapper has no matching getter.
    /// </summary>
    public void SetQbxmlVersion(string value) {
      try {
        customer.SetQbxmlVersion(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Returns the string from Customer's QueryDataExt without wrapping, which sets it apart from
    /// the void QueryDataExt below.
    /// </summary>
    public string GetQueryDataExt() {
      return customer.QueryDataExt();
    }

    public string GetResaleNumber() {
      return customer.GetResaleNumber();
    }

    public void SetResaleNumber(string value) {
      try {
        customer.SetResaleNumber(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesRepListId() {
      return customer.GetSalesRepListId();
    }

    public void SetSalesRepListId(string value) {
      try {
        customer.SetSalesRepListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesRepName() {
      return customer.GetSalesRepName();
    }

    public void SetSalesRepName(string value) {
      try {
        customer.SetSalesRepName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSupportedVersions() {
      return customer.GetSupportedVersions();
    }

    public void SetShippingAddress(string value) {
      try {
        customer.SetShippingAddress(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesTaxCodeListId() {
      return customer.GetSalesTaxCodeListId();
    }

    public void SetSalesTaxCodeListId(string value) {
      try {
        customer.SetSalesTaxCodeListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesTaxCodeName() {
      return customer.GetSalesTaxCodeName();
    }

    public void SetSalesTaxCodeName(string value) {
      try {
        customer.SetSalesTaxCodeName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetItemSalesTaxListId() {
      return customer.GetItemSalesTaxListId();
    }

    public void SetItemSalesTaxListId(string value) {
      try {
        customer.SetItemSalesTaxListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetItemSalesTaxName() {
      return customer.GetItemSalesTaxName();
    }

    public void SetItemSalesTaxName(string value) {
      try {
        customer.SetItemSalesTaxName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetTermsListId() {
      return customer.GetTermsListId();
    }

    public void SetTermsListId(string value) {
      try {
        customer.SetTermsListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetTermsName() {
      return customer.GetTermsName();
    }

    public void SetTermsName(string value) {
      try {
        customer.SetTermsName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// AddObject and ModifyObject take no arguments and use the field values already set, so the
    /// setters must be called first.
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
    /// Forwards the value to Config on the Constants view, returns its string result, and wraps any
    /// QbException.
    /// </summary>
    public string ProcessXml(string value) {
      try {
        return ((Constants)customer).Config(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// This void form goes through QbXmlRequestBase and wraps errors.
    /// </summary>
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
    /// Passes the value unchanged to SendByName, and a failure surfaces as InQBException.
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
    /// The name and value pair goes straight to Customer without any checks here.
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
    /// Each On... method forwards its arguments unchanged to the matching handler member when a
    /// handler exists, and does nothing otherwise. Being virtual, they can be intercepted in a
    /// subclass.
    /// </summary>
    public virtual void OnIndexedValueChanged(int index, string value) {
      if (this.events != null) {
        this.events.IndexedValueChanged(index, value);
      }
    }

    /// <summary>
    /// The byte and bool arrays are passed by reference, so the handler works on the same arrays
    /// the caller supplied.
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
    /// When no handler is set, the error text is discarded without throwing.
    /// </summary>
    public virtual void OnErrorMessage(string value) {
      if (this.events != null) {
        this.events.ErrorMessage(value);
      }
    }

    public virtual void OnIndexedStatusChanged(int index, string value) {
      if (this.events != null) {
        this.events.IndexedStatusChanged(index, value);
      }
    }
  }
}
