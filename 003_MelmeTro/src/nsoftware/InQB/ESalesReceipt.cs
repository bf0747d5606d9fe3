/*
 * Wraps a QbXml.Transactions.SalesReceipt held in _instance and exposes it through flat Get/Set
 * methods, line-item methods that reach entries of its line list by zero-based index, and
 * operation methods such as Reset, Update and Upsert. The constructor passes this object twice to
 * the SalesReceipt, then seeds fields with empty, false or zero values. Every setter and operation
 * rethrows a QbException as an InQBException. Getters and the add, remove and clear line methods
 * let exceptions through unchanged. The Fire methods forward to an optional IESalesReceiptEvents
 * sink. After Dispose, _instance is null and any member call throws NullReferenceException.
 */
using System;
using IntPtr = System.IntPtr;
using QbXml.Transactions;

namespace nsoftware.InQB {
  /// <summary>
  ///   The ESalesReceipt class allows for the creation and editing of Sales Receipts.
  /// </summary>
  public class ESalesReceipt : QbXml.Transactions.SalesReceiptBase,
    QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, System.IDisposable {

    /// <summary>
    /// The wrapped receipt that every member delegates to. It is null after Dispose, and also null
    /// if the SalesReceipt constructor threw a QbException.
    /// </summary>
    private QbXml.Transactions.SalesReceipt _instance = null;

    /// <summary>
    /// With no event sink, every Fire method does nothing.
    /// </summary>
    public ESalesReceipt()  : this(null) { }

    /// <summary>
    /// An optional event sink. Each Fire method checks it for null before forwarding.
    /// </summary>
    private IESalesReceiptEvents _externalcontrol  = null;
    /// <summary>
    /// Creates the wrapped receipt, passing this object as both arguments. It then pushes an empty,
    /// false or zero value through each listed setter, and also calls BuildGetXml, SendRequest and
    /// NotifyStatusText with an empty string. Any QbException is swallowed, so construction never
    /// fails on one. The calls after the failing step are skipped, and if the SalesReceipt
    /// constructor itself threw, _instance stays null.
    /// </summary>
    public ESalesReceipt(IESalesReceiptEvents eventSink) {
      _externalcontrol = eventSink;
        try {
        _instance = new QbXml.Transactions.SalesReceipt(this, this);
                // Calls made through a cast to TransactionBase or QbConnection bind to that type's
                // member. They differ from the direct call only where SalesReceipt hides a member
                // with new; a virtual override is reached either way.
                _instance.SetBillAddress("");
                _instance.SetMemo("");
                _instance.SetMessageSetId("");
                ((QbXml.Transactions.TransactionBase)_instance).SetCustomerMessageFullName("");
                ((QbXml.Transactions.TransactionBase)_instance).SetCustomerMessageListId("");
                _instance.SetConnectionString("");
                _instance.SetTaxItemFullName("");
                _instance.SetTaxItemListId("");
                _instance.SetDueDate("");
                _instance.SetIsToBeEmailed(false);
                _instance.SetIsToBePrinted(false);
                ((QbXml.Transactions.TransactionBase)_instance).SetMemo("");
                _instance.SetPaymentMethodRef("");
                _instance.SetCustomerMessageListId("");
                ((QbXml.Transactions.QbConnection)_instance).SetConnectionString("");
                _instance.SetRequestMode(0);
                // BuildGetXml and SendRequest are called here with empty strings. The same two
                // members are what SetDepartmentRefIDValue and SetVaultToken call later with
                // caller values.
                _instance.BuildGetXml("");
                _instance.SetSalesRepFullName("");
                _instance.SetSalesRepListId("");
                _instance.SendRequest("");
                _instance.SetShipMethodFullName("");
                _instance.SetShipMethodListId("");
                _instance.SetShipAddress("");
                ((QbXml.Transactions.TransactionBase)_instance).SetTaxItemFullName("");
                ((QbXml.Transactions.TransactionBase)_instance).SetTaxItemListId("");
                // This is the last step of the sequence, so it runs only if no earlier call threw.
                _instance.NotifyStatusText("");
        }
        catch (QbXml.Transactions.QbException) {
        }
    }

    /// <summary>
    /// Can be called more than once, because the null check makes repeat calls do nothing.
    /// Afterwards the Fire methods still work, since they use only _externalcontrol.
    /// </summary>
    public void Dispose() {
      if (null != _instance) {
        _instance.Dispose();
        _instance = null;
      }
    }
    #region Members
    /// <summary>
    /// Reads through GetSupportedVersions on the wrapped receipt, while SetBillAddress writes
    /// through SetBillAddress. Getters have no try block, so a QbException reaches the caller as is
    /// rather than as an InQBException.
    /// </summary>
    public string GetBillAddress() {
      string retval;
      retval = _instance.GetSupportedVersions();
      return retval;
    }

    /// <summary>
    /// This is the pattern for every setter in the class: delegate to the wrapped object and
    /// rethrow any QbException as an InQBException built from it. Callers therefore catch one
    /// exception type from setters.
    /// </summary>
    public void SetBillAddress(string value) {
      try {
        _instance.SetBillAddress(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXElement. SetCustomerSource writes through SetMemo, the same member the constructor
    /// calls with an empty string.
    /// </summary>
    public string GetCustomerSource() {
      string retval;
      retval = _instance.GetXElement();
      return retval;
    }

    /// <summary>
    /// Calls SetMemo directly on the receipt, while SetMemo below calls it through a
    /// TransactionBase cast.
    /// </summary>
    public void SetCustomerSource(string value) {
      try {
        _instance.SetMemo(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXPathText through a TransactionBase cast. There is no matching setter.
    /// </summary>
    public string GetCustomerMemo() {
      string retval;
      retval = ((QbXml.Transactions.TransactionBase)_instance).GetXPathText();
      return retval;
    }

    /// <summary>
    /// Reads GetCustomerMessageListId. The setter writes the full name through a TransactionBase
    /// cast.
    /// </summary>
    public string GetCustomerMessageName() {
      string retval;
      retval = _instance.GetCustomerMessageListId();
      return retval;
    }

    public void SetCustomerMessageName(string value) {
      try {
        ((QbXml.Transactions.TransactionBase)_instance).SetCustomerMessageFullName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetCustomerMessageFullName, while the setter writes SetCustomerMessageListId through a
    /// TransactionBase cast.
    /// </summary>
    public string GetCustomerMessageId() {
      string retval;
      retval = _instance.GetCustomerMessageFullName();
      return retval;
    }

    public void SetCustomerMessageId(string value) {
      try {
        ((QbXml.Transactions.TransactionBase)_instance).SetCustomerMessageListId(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads QueryDataExt through a TransactionBase cast. PermanentID and Update also call
    /// QueryDataExt, through other casts, so reading this value runs that same member.
    /// </summary>
    public string GetAccountId() {
      string retval;
      retval = ((QbXml.Transactions.TransactionBase)_instance).QueryDataExt();
      return retval;
    }

    /// <summary>
    /// Calls SetConnectionString on the receipt directly. SetConnectionString below reaches it
    /// through a QbConnection cast instead.
    /// </summary>
    public void SetAccountId(string value) {
      try {
        _instance.SetConnectionString(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXChildCount. SetBillAddr2 writes SetTaxItemFullName, which SetTaxItemName also
    /// writes through a TransactionBase cast.
    /// </summary>
    public string GetBillAddr2() {
      string retval;
      retval = _instance.GetXChildCount();
      return retval;
    }

    public void SetBillAddr2(string value) {
      try {
        _instance.SetTaxItemFullName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXPathText directly, while GetCustomerMemo calls the same name through a
    /// TransactionBase cast.
    /// </summary>
    public string GetBillAddr3() {
      string retval;
      retval = _instance.GetXPathText();
      return retval;
    }

    /// <summary>
    /// Writes SetTaxItemListId, the member SetTaxItemId reaches through a TransactionBase cast.
    /// </summary>
    public void SetBillAddr3(string value) {
      try {
        _instance.SetTaxItemListId(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetCompanyFileName through a TransactionBase cast. The setter writes SetDueDate.
    /// </summary>
    public string GetDueDate() {
      string retval;
      retval = ((QbXml.Transactions.TransactionBase)_instance).GetCompanyFileName();
      return retval;
    }

    public void SetDueDate(string value) {
      try {
        _instance.SetDueDate(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetShipMethodListId and assigns its result to a bool. The setter writes the flag
    /// through SetIsToBeEmailed, which the constructor seeds false.
    /// </summary>
    public bool GetIsToBeEmailed() {
      bool retval;
      retval = _instance.GetShipMethodListId();
      return retval;
    }

    public void SetIsToBeEmailed(bool value) {
      try {
        _instance.SetIsToBeEmailed(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public bool GetIsToBePrinted() {
      bool retval;
      retval = _instance.GetIsToBePrinted();
      return retval;
    }

    public void SetIsToBePrinted(bool value) {
      try {
        _instance.SetIsToBePrinted(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Not wrapped in a try block, so whatever the line list throws for a bad index reaches the
    /// caller unchanged.
    /// </summary>
    public void RemoveLine(int index) {
      _instance.GetLineItems().RemoveAt(index);
    }

    /// <summary>
    /// Empties the line list. LineCount then returns 0, and line accessors need an AddLine first.
    /// </summary>
    public void ClearLines() {
      _instance.GetLineItems().Clear();
    }

    /// <summary>
    /// Adds a new, empty SalesReceiptLine. Example: after ClearLines and two AddLine calls,
    /// LineCount returns 2, and lineIndex values 0 and 1 address the two lines.
    /// </summary>
    public void AddLine() {
      _instance.GetLineItems().Add(new QbXml.Transactions.SalesReceiptLine());
    }

    /// <summary>
    ///   The number of records in the Line arrays.
    /// </summary>
    public int LineCount() {
      // Counts the wrapped list on each call. Nothing is cached, so the value tracks every add,
      // remove and clear.
      int retval;
      retval = _instance.GetLineItems().Count;
      return retval;
    }
    
    /// <summary>
    /// Each line accessor indexes GetLineItems() afresh and casts the entry to SalesReceiptLine.
    /// For some fields it casts further to AddModField, OptionalField or StandardLineItem, and that
    /// cast picks which member runs. An entry of another type throws InvalidCastException. Getters
    /// let that error, and index errors, through unwrapped.
    /// </summary>
    public string GetLineDescription(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.AddModField)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).OwnerLacksValue();
      return retval;
    }

    /// <summary>
    /// Line setters catch only QbException. An out-of-range index or a failed cast is not turned
    /// into an InQBException.
    /// </summary>
    public void SetLineDescription(int lineIndex, string lineDescription) {
      try {
        ((QbXml.Transactions.AddModField)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).SetValueText(lineDescription);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads GetOwner through an OptionalField cast. GetLinePrice reads the same name through
    /// StandardLineItem, and GetLineClassID reads it on SalesReceiptLine itself.
    /// </summary>
    public string GetLineAmount(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.OptionalField)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).GetOwner();
      return retval;
    }

    /// <summary>
    /// Writes by passing the amount to GetFieldValue through an OptionalField cast. Any return
    /// value of that call is discarded.
    /// </summary>
    public void SetLineAmount(int lineIndex, string lineAmount) {
      try {
        ((QbXml.Transactions.OptionalField)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).GetFieldValue(lineAmount);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    public string GetLinePrice(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).GetOwner();
      return retval;
    }

    /// <summary>
    /// Works like SetLineAmount, but through a StandardLineItem cast.
    /// </summary>
    public void SetLinePrice(int lineIndex, string linePrice) {
      try {
        ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).GetFieldValue(linePrice);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads OwnerHasId through StandardLineItem. GetLineAccountRefID calls OwnerHasId on
    /// SalesReceiptLine without that cast.
    /// </summary>
    public string GetLineQuantity(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).OwnerHasId();
      return retval;
    }

    /// <summary>
    /// Writes SetTypeName through StandardLineItem. SetLineWorkCenterIDValue calls SetTypeName on
    /// SalesReceiptLine.
    /// </summary>
    public void SetLineQuantity(int lineIndex, string lineQuantity) {
      try {
        ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).SetTypeName(lineQuantity);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads OwnerHasName through StandardLineItem. GetLineSalesTaxCodeID uses the SalesReceiptLine
    /// member of that name.
    /// </summary>
    public string GetLineDate(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).OwnerHasName();
      return retval;
    }

    /// <summary>
    /// Writes SetModTag through StandardLineItem, while SetLineWorkCenter calls it on
    /// SalesReceiptLine.
    /// </summary>
    public void SetLineDate(int lineIndex, string lineDate) {
      try {
        ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).SetModTag(lineDate);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads OwnerHasKey through StandardLineItem. The setter writes SetEntityTypeName.
    /// </summary>
    public string GetLineID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).OwnerHasKey();
      return retval;
    }

    public void SetLineID(int lineIndex, string lineID) {
      try {
        ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).SetEntityTypeName(lineID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads OwnerLacksValue through StandardLineItem. GetLineDescription reads the same name
    /// through AddModField, and GetLineWorkCenter reads it on SalesReceiptLine. SetLineDescription
    /// and SetLineType both write SetValueText through their casts.
    /// </summary>
    public string GetLineType(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).OwnerLacksValue();
      return retval;
    }

    public void SetLineType(int lineIndex, string lineType) {
      try {
        ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).SetValueText(lineType);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads GetOwner with no further cast. The setter writes SetRate.
    /// </summary>
    public string GetLineClassID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).GetOwner();
      return retval;
    }

    public void SetLineClassID(int lineIndex, string lineClassID) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetRate(lineClassID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads OwnerHasId on SalesReceiptLine. The setter writes SetRatePercent.
    /// </summary>
    public string GetLineAccountRefID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).OwnerHasId();
      return retval;
    }

    public void SetLineAccountRefID(int lineIndex, string lineAccountRefID) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetRatePercent(lineAccountRefID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Setter only. It writes SetPriceLevelName on the line, and there is no matching getter.
    /// </summary>
    public void SetLineAccountRefIDValue(int lineIndex, string lineAccountRefIDValue) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetPriceLevelName(lineAccountRefIDValue);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Setter only. It writes SetPriceLevelRef on the line.
    /// </summary>
    public void SetLineItemRef(int lineIndex, string lineItemRef) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetPriceLevelRef(lineItemRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads GetOrdinal through StandardLineItem. The setter writes SetOtherText.
    /// </summary>
    public string GetLineInventorySiteID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).GetOrdinal();
      return retval;
    }

    public void SetLineInventorySiteID(int lineIndex, string lineInventorySiteID) {
      try {
        ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).SetOtherText(lineInventorySiteID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Returns the result of MarkModified through StandardLineItem. The setter writes SetClassName.
    /// </summary>
    public string GetLineInventorySiteRefID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).MarkModified();
      return retval;
    }

    public void SetLineInventorySiteRefID(int lineIndex, string lineInventorySiteRefID) {
      try {
        ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).SetClassName(lineInventorySiteRefID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads IsModified through StandardLineItem. The setter calls SetRequiredVersion on
    /// SalesReceiptLine without that cast.
    /// </summary>
    public string GetLineServiceDate(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).IsModified();
      return retval;
    }

    public void SetLineServiceDate(int lineIndex, string lineServiceDate) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetRequiredVersion(lineServiceDate);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    public string GetLineSalesTaxCodeID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).OwnerHasName();
      return retval;
    }

    /// <summary>
    /// Writes by passing the value to GetFieldValue on SalesReceiptLine. SetLineAmount and
    /// SetLinePrice do the same through their own casts.
    /// </summary>
    public void SetLineSalesTaxCodeID(int lineIndex, string lineSalesTaxCodeID) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).GetFieldValue(lineSalesTaxCodeID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Returns MarkForced through StandardLineItem. The setter writes SetExtraTag on
    /// SalesReceiptLine.
    /// </summary>
    public string GetLineTaxCodeRefID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.StandardLineItem)((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex])).MarkForced();
      return retval;
    }

    public void SetLineTaxCodeRefID(int lineIndex, string lineTaxCodeRefID) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetExtraTag(lineTaxCodeRefID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads IsForced. The setter writes SetTagPath.
    /// </summary>
    public string GetLineUnitOfMeasure(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).IsForced();
      return retval;
    }

    public void SetLineUnitOfMeasure(int lineIndex, string lineUnitOfMeasure) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetTagPath(lineUnitOfMeasure);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads GetPresence. The setter writes SetOverrideAccountRef.
    /// </summary>
    public string GetLineVehicleID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).GetPresence();
      return retval;
    }

    public void SetLineVehicleID(int lineIndex, string lineVehicleID) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetOverrideAccountRef(lineVehicleID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads GetFieldName. The setter writes SetOverrideAccountName.
    /// </summary>
    public string GetLineWorkCenterID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).GetFieldName();
      return retval;
    }

    public void SetLineWorkCenterID(int lineIndex, string lineWorkCenterID) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetOverrideAccountName(lineWorkCenterID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    public string GetLineWorkCenterIDValue(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).OwnerHasKey();
      return retval;
    }

    public void SetLineWorkCenterIDValue(int lineIndex, string lineWorkCenterIDValue) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetTypeName(lineWorkCenterIDValue);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    public string GetLineWorkCenter(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).OwnerLacksValue();
      return retval;
    }

    public void SetLineWorkCenter(int lineIndex, string lineWorkCenter) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetModTag(lineWorkCenter);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads GetItemGroupName and writes SetItemGroupRef. The IDValue pair below does the reverse:
    /// it reads GetItemGroupRef and writes SetItemGroupName.
    /// </summary>
    public string GetLineZoneOfProductionID(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).GetItemGroupName();
      return retval;
    }

    public void SetLineZoneOfProductionID(int lineIndex, string lineZoneOfProductionID) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetItemGroupRef(lineZoneOfProductionID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    public string GetLineZoneOfProductionIDValue(int lineIndex) {
      string retval;
      retval = ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).GetItemGroupRef();
      return retval;
    }

    public void SetLineZoneOfProductionIDValue(int lineIndex, string lineZoneOfProductionIDValue) {
      try {
        ((QbXml.Transactions.SalesReceiptLine)_instance.GetLineItems()[lineIndex]).SetItemGroupName(lineZoneOfProductionIDValue);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
    
    /// <summary>
    /// Reads GetMemo directly and writes through a TransactionBase cast. The constructor clears the
    /// memo both ways.
    /// </summary>
    public string GetMemo() {
      string retval;
      retval = _instance.GetMemo();
      return retval;
    }

    public void SetMemo(string value) {
      try {
        ((QbXml.Transactions.TransactionBase)_instance).SetMemo(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads ResetMessageSetId. GetShipMethodId calls the same name through a TransactionBase cast.
    /// </summary>
    public string GetPaymentMethod() {
      string retval;
      retval = _instance.ResetMessageSetId();
      return retval;
    }

    public void SetPaymentMethod(string value) {
      try {
        _instance.SetPaymentMethodRef(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetXText. SetDeposit writes SetCustomerMessageListId directly, the same member
    /// SetCustomerMessageId reaches through a TransactionBase cast.
    /// </summary>
    public string GetDeposit() {
      string retval;
      retval = _instance.GetXText();
      return retval;
    }

    public void SetDeposit(string value) {
      try {
        _instance.SetCustomerMessageListId(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reaches SetConnectionString through a QbConnection cast. SetAccountId calls the member
    /// directly.
    /// </summary>
    public void SetConnectionString(string value) {
      try {
        ((QbXml.Transactions.QbConnection)_instance).SetConnectionString(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetMessageSetId() {
      string retval;
      retval = _instance.GetMessageSetId();
      return retval;
    }

    /// <summary>
    /// Reads GetConnectionMode. The setter passes the value to ProcessXmlResponse.
    /// </summary>
    public string GetConnectionMode() {
      string retval;
      retval = _instance.GetConnectionMode();
      return retval;
    }

    public void SetConnectionMode(string value) {
      try {
        _instance.ProcessXmlResponse(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads through a QbConnection cast and writes directly on the receipt.
    /// </summary>
    public string GetQbxmlVersion() {
      string retval;
      retval = ((QbXml.Transactions.QbConnection)_instance).GetQbxmlVersion();
      return retval;
    }

    public void SetQbxmlVersion(string value) {
      try {
        _instance.SetQbxmlVersion(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// The department reference is read-only: this method reads IsIncludeLinkedTxns. The Value
    /// variant below reads GetXChildCount through TransactionBase.
    /// </summary>
    public string GetDepartmentRefID() {
      string retval;
      retval = _instance.IsIncludeLinkedTxns();
      return retval;
    }

    public string GetDepartmentRefIDValue() {
      string retval;
      retval = ((QbXml.Transactions.TransactionBase)_instance).GetXChildCount();
      return retval;
    }

    /// <summary>
    /// Passes the value to BuildGetXml, which the constructor also calls with an empty string.
    /// </summary>
    public void SetDepartmentRefIDValue(string value) {
      try {
        _instance.BuildGetXml(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetSalesRepListId and writes SetSalesRepFullName. The Id pair below swaps these two
    /// members.
    /// </summary>
    public string GetSalesRepName() {
      string retval;
      retval = _instance.GetSalesRepListId();
      return retval;
    }

    public void SetSalesRepName(string value) {
      try {
        _instance.SetSalesRepFullName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetSalesRepId() {
      string retval;
      retval = _instance.GetSalesRepFullName();
      return retval;
    }

    public void SetSalesRepId(string value) {
      try {
        _instance.SetSalesRepListId(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Read-only, with no setter.
    /// </summary>
    public string GetSalesTaxTotal() {
      string retval;
      retval = _instance.GetSalesTaxTotal();
      return retval;
    }

    /// <summary>
    /// Reads GetXText through TransactionBase. SetVaultToken passes the value to SendRequest, which
    /// the constructor also calls with an empty string.
    /// </summary>
    public string GetVaultToken() {
      string retval;
      retval = ((QbXml.Transactions.TransactionBase)_instance).GetXText();
      return retval;
    }

    public void SetVaultToken(string value) {
      try {
        _instance.SendRequest(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Read-only. It reads GetShipMethodListId through TransactionBase, the member GetIsToBeEmailed
    /// calls directly.
    /// </summary>
    public string GetShipMethodName() {
      string retval;
      retval = ((QbXml.Transactions.TransactionBase)_instance).GetShipMethodListId();
      return retval;
    }

    public string GetShipMethodId() {
      string retval;
      retval = ((QbXml.Transactions.TransactionBase)_instance).ResetMessageSetId();
      return retval;
    }

    public void SetShipMethodId(string value) {
      try {
        _instance.SetShipMethodListId(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads GetDllVersion. The setter writes SetShipAddress.
    /// </summary>
    public string GetShipAddress() {
      string retval;
      retval = _instance.GetDllVersion();
      return retval;
    }

    public void SetShipAddress(string value) {
      try {
        _instance.SetShipAddress(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Read-only. It calls EstablishSession, which Void also calls through a QbConnection cast.
    /// </summary>
    public string GetAuthCode() {
      string retval;
      retval = _instance.EstablishSession();
      return retval;
    }

    public string GetTaxItemName() {
      string retval;
      retval = _instance.GetTaxItemListId();
      return retval;
    }

    public void SetTaxItemName(string value) {
      try {
        ((QbXml.Transactions.TransactionBase)_instance).SetTaxItemFullName(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Reads CloseSession, which Delete also calls through a QbConnection cast.
    /// </summary>
    public string GetTaxItemId() {
      string retval;
      retval = _instance.CloseSession();
      return retval;
    }

    public void SetTaxItemId(string value) {
      try {
        ((QbXml.Transactions.TransactionBase)_instance).SetTaxItemListId(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Returns QueryDataExt called directly on the receipt.
    /// </summary>
    public string PermanentID() {
      string retval;
      retval = _instance.QueryDataExt();
      return retval;
    }

    /// <summary>
    /// Reads GetXElement through TransactionBase. The setter passes the value to NotifyStatusText,
    /// the constructor's last call.
    /// </summary>
    public string GetCachedConnectionID() {
      string retval;
      retval = ((QbXml.Transactions.TransactionBase)_instance).GetXElement();
      return retval;
    }

    public void SetCachedConnectionID(string value) {
      try {
        _instance.NotifyStatusText(value);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// From here on, each operation calls one member on the wrapped object, through a cast where
    /// written, and rethrows QbException as InQBException. Reset calls AddObject.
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

    /// <summary>
    /// The only operation that returns a value: the string Config produces through a Constants
    /// cast.
    /// </summary>
    public string Transform(string mapblob) {
      try {
        return ((QbXml.Transactions.Constants)_instance).Config(mapblob);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Calls QueryDataExt through a QbXmlRequestBase cast and discards its result.
    /// </summary>
    public void Update() {
      try {
        ((QbXml.Transactions.QbXmlRequestBase)_instance).QueryDataExt();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Passes the value to SendGet.
    /// </summary>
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

    /// <summary>
    /// Passes both arguments, in order, to SetCustomField.
    /// </summary>
    public void UpdateWithOptions(string optionType, string optionDetails) {
      try {
        _instance.SetCustomField(optionType, optionDetails);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// Calls ModifyObject.
    /// </summary>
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
    /// Each event forwarder passes its arguments unchanged to the sink method of the same name, and
    /// does nothing when no sink was given. The methods are virtual, so a subclass can override
    /// them to intercept events.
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
