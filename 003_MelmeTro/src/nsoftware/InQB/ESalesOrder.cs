/*
 * Wraps one SalesOrder object behind a flat API of named getters, setters, indexed line-item
 * accessors and order actions, each forwarding to a single member of that inner object. Setters
 * and action methods catch QbException and rethrow it as InQBException. Getters and the add,
 * remove and clear item methods let anything the inner object throws pass through unchanged. Line
 * items and charges are addressed by position in collections the inner object returns. An optional
 * event handler given at construction receives the Raise calls, and Dispose drops the inner
 * object, after which the forwarding methods throw.
 */
using System;
using QbXml.Transactions;


namespace nsoftware.InQB {
	/// <summary>
	/// Implements IComponentHost and IChargeSettings, and passes itself as both constructor
	/// arguments of the inner SalesOrder.
	/// </summary>
	public class ESalesOrder : SalesOrderComponentBase, IComponentHost, IChargeSettings, IDisposable {

    /// <summary>
    /// Chains to the handler constructor with a null handler, so every Raise method on an instance
    /// made this way does nothing; the handler field is private and set only in the constructor, so
    /// it cannot be attached later.
    /// </summary>
    public ESalesOrder()
      : this((IESalesOrderEvents)null)
    {
    }

    /// <summary>
    /// The inner order that every forwarding method dereferences; once it is null, those methods
    /// throw NullReferenceException.
    /// </summary>
    SalesOrder m_ESalesOrder;
    /// <summary>
    /// Receiver for the Raise methods; may be null, and each Raise method checks for that.
    /// </summary>
    IESalesOrderEvents m_eventhandler;

		/// <summary>
		/// Stores the handler before the inner order is created with this wrapper as both of its
		/// constructor arguments.
		/// </summary>
		public ESalesOrder(IESalesOrderEvents eh) {
      m_eventhandler = eh;
			// Any QbException from these steps is swallowed, so construction never fails on one.
			// The first failing step does skip all later ones, leaving those members at the inner
			// object's own values. If the SalesOrder constructor itself throws, m_ESalesOrder
			// stays null and later forwarding calls throw NullReferenceException.
			try {
				m_ESalesOrder = new SalesOrder(this, this);
				// Most calls below write empty strings, false or 0 into the same inner members the
				// public setters write, so a new wrapper starts from known values; for example
				// SetBillAddress here is what SetBillingAddress later updates.
				m_ESalesOrder.SetBillAddress("");
				m_ESalesOrder.SetMessageSetId("");
				m_ESalesOrder.SetCustomerMessageFullName("");
				m_ESalesOrder.SetCustomerMessageListId("");
				m_ESalesOrder.SetConnectionString("");
				m_ESalesOrder.SetDueDate("");
				m_ESalesOrder.SetIncludeLinkedTxns(false);
				m_ESalesOrder.SetIsToBePrinted(false);
				// The int written here is the one SetLinePriority replaces later.
				m_ESalesOrder.SetIsManuallyClosed(0);
				((TransactionBase)m_ESalesOrder).SetMemo("");
				// Both the cast and the uncast SetMemo are reset, mirroring SetPaymentTerms, which
				// uses the TransactionBase cast, and SetContactPhone, which does not.
				m_ESalesOrder.SetOtherValue("");
				m_ESalesOrder.SetTaxItemListId("");
				// Connection mode and request mode have no public setter in this class, so these
				// zeros stay unless the inner object changes them.
				m_ESalesOrder.SetConnectionMode(0);
				((QbConnection)m_ESalesOrder).SetConnectionString("");
				// SetConnectionString is reset both uncast and through the QbConnection cast,
				// matching SetCustomerName and SetSalesRepCode respectively.
				m_ESalesOrder.SetRequestMode(0);
				// BuildGetXml, SendRequest and NotifyStatusText are the targets of SetShipMethod,
				// SetApprover and SetReferenceCode, so they get the same empty-string start as the
				// plain setters.
				m_ESalesOrder.BuildGetXml("");
				m_ESalesOrder.SetSalesRepFullName("");
				m_ESalesOrder.SetSalesRepListId("");
				m_ESalesOrder.SendRequest("");
				m_ESalesOrder.SetShipMethodFullName("");
				m_ESalesOrder.SetShipMethodListId("");
				m_ESalesOrder.SetShipAddress("");
				((TransactionBase)m_ESalesOrder).SetTaxItemFullName("");
				((TransactionBase)m_ESalesOrder).SetTaxItemListId("");
				// Together with the two cast calls just above, resets both forms of the tax item
				// name and id: SetPriorityCode and SetContactName write through the
				// TransactionBase cast, SetContactEmail and SetOrderReference write directly.
				m_ESalesOrder.SetTaxItemFullName("");
				m_ESalesOrder.SetMemo("");
				m_ESalesOrder.NotifyStatusText("");
			} catch (QbException e) {
			}
		}

		/// <summary>
		/// The null check makes a second Dispose a no-op. After the field is nulled, the other
		/// methods throw NullReferenceException, while the Raise methods keep working because they
		/// never touch the inner order.
		/// </summary>
		public void Dispose() {
			if (m_ESalesOrder != null) {
				m_ESalesOrder.Dispose();
				m_ESalesOrder = null;
			}
		}

		/// <summary>
		/// Getters return the inner value as is, with no try block, so a QbException from the inner
		/// object reaches the caller unwrapped.
		/// </summary>
		public string GetBillingAddress() {
			return m_ESalesOrder.GetXElement();
		}

		public string GetShippingAddress() {
			return m_ESalesOrder.GetSupportedVersions();
		}

		/// <summary>
		/// The setters share one pattern: the value is forwarded unchanged and a QbException is
		/// wrapped in InQBException; other exception types pass through as they are.
		/// </summary>
		public void SetBillingAddress(string value) {
			try {
				m_ESalesOrder.SetBillAddress(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetCustomerCode() {
			// The TransactionBase cast selects that type's GetXPathText; GetReferenceCode calls
			// the same name without the cast.
			return ((TransactionBase)m_ESalesOrder).GetXPathText();
		}

		public string GetCustomerName() {
			return m_ESalesOrder.GetCustomerMessageListId();
		}

		public void SetShippingAddress(string value) {
			try {
				m_ESalesOrder.SetCustomerMessageFullName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Reads the value that SetShippingAddress writes through SetCustomerMessageFullName.
		/// </summary>
		public string GetCurrency() {
			return m_ESalesOrder.GetCustomerMessageFullName();
		}

		public void SetCustomerCode(string value) {
			try {
				m_ESalesOrder.SetCustomerMessageListId(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetPaymentTerms() {
			return ((TransactionBase)m_ESalesOrder).QueryDataExt();
		}

		public void SetCustomerName(string value) {
			try {
				m_ESalesOrder.SetConnectionString(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetShipMethod() {
			return ((TransactionBase)m_ESalesOrder).GetCompanyFileName();
		}

		public void SetCurrency(string value) {
			try {
				m_ESalesOrder.SetDueDate(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Through the TransactionQuery cast, IsIncludeLinkedTxns yields a bool, while the uncast
		/// call in GetTerritory returns a string, so the two are different members with one name;
		/// SetIsTaxable writes the flag this reads.
		/// </summary>
		public bool GetIsTaxable() {
			return ((TransactionQuery)m_ESalesOrder).IsIncludeLinkedTxns();
		}

		public void SetIsTaxable(bool value) {
			try {
				m_ESalesOrder.SetIncludeLinkedTxns(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// GetXText returns a bool here, but through the TransactionBase cast in GetBranch it
		/// returns a string.
		/// </summary>
		public bool GetIsPosted() {
			return m_ESalesOrder.GetXText();
		}

		public bool GetIsClosed() {
			return m_ESalesOrder.GetIsToBePrinted();
		}

		public void SetIsPosted(bool value) {
			try {
				m_ESalesOrder.SetIsToBePrinted(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// No try block, so nothing is wrapped. Indexes for the line accessors come from this same
		/// collection, so re-read GetItemCount after a removal before reusing an index.
		/// </summary>
		public void RemoveItemAt(int index) {
			m_ESalesOrder.GetLineItems().RemoveAt(index);
		}

		public void ClearItems() {
			m_ESalesOrder.GetLineItems().Clear();
		}

		/// <summary>
		/// Always appends a fresh SalesOrderLine, so lines added here pass the casts in the indexed
		/// accessors; e.g. ClearItems then AddItem twice makes GetItemCount return 2, with indexes
		/// 0 and 1 available.
		/// </summary>
		public void AddItem() {
			m_ESalesOrder.GetLineItems().Add(new SalesOrderLine());
		}

		public int GetItemCount() {
			return m_ESalesOrder.GetLineItems().Count;
		}

		/// <summary>
		/// Each indexed line accessor fetches the item at the index, casts it to SalesOrderLine and
		/// often on to a base type such as AddModField, OptionalField, StandardLineItem or
		/// ItemLineItem. The outer cast decides which member of that name is called. An item of
		/// another type makes the cast throw InvalidCastException.
		/// </summary>
		public string GetLineOption(int index) {
			string R = ((AddModField)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).OwnerLacksValue();
			return R;
		}

		public void SetLineOption(int index, string value) {
			// The index lookup and both casts are inside the try, but only QbException is wrapped,
			// so a bad index or a failed cast escapes with its own exception type.
			try {
				((AddModField)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetValueText(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineTag(int index) {
			return ((OptionalField)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).GetOwner();
		}

		public void SetLineTag(int index, string value) {
			try {
				((OptionalField)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).GetFieldValue(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineNote(int index) {
			return ((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).GetOwner();
		}

		public void SetLineNote(int index, string value) {
			try {
				((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).GetFieldValue(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineUnit(int index) {
			return ((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).OwnerHasId();
		}

		public void SetLineUnit(int index, string value) {
			try {
				((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetTypeName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineCode(int index) {
			return ((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).OwnerHasName();
		}

		public void SetLineCode(int index, string value) {
			try {
				((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetModTag(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineDescription(int index) {
			return ((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).OwnerHasKey();
		}

		public void SetLineDescription(int index, string value) {
			try {
				((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetEntityTypeName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineSku(int index) {
			// Calls the same member name as GetLineOption, but through the StandardLineItem cast
			// instead of AddModField.
			return ((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).OwnerLacksValue();
		}

		public void SetLineSku(int index, string value) {
			try {
				((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetValueText(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineLabel(int index) {
			// Uses SalesOrderLine's own members with no base cast, unlike GetLineNote, which calls
			// GetOwner through StandardLineItem.
			return ((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).GetOwner();
		}

		public void SetLineLabel(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetRate(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineColor(int index) {
			return ((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).OwnerHasId();
		}

		public void SetLineColor(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetRatePercent(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// SetLineSize and SetLineWeight have no matching getters in this class.
		/// </summary>
		public void SetLineSize(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetPriceLevelName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public void SetLineWeight(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetPriceLevelRef(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineMaterial(int index) {
			return ((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).GetOrdinal();
		}

		public void SetLineMaterial(int index, string value) {
			try {
				((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetOtherText(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineFinish(int index) {
			return ((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).MarkModified();
		}

		public void SetLineFinish(int index, string value) {
			try {
				((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetClassName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineStyle(int index) {
			return ((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).IsModified();
		}

		/// <summary>
		/// The setter uses SalesOrderLine's SetRequiredVersion with no base cast, while
		/// GetLineStyle reads through StandardLineItem.
		/// </summary>
		public void SetLineStyle(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetRequiredVersion(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineGrade(int index) {
			return ((StandardLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).MarkForced();
		}

		public void SetLineGrade(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetExtraTag(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineBatch(int index) {
			return ((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).IsForced();
		}

		public void SetLineBatch(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetTagPath(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineLot(int index) {
			return ((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).OwnerHasKey();
		}

		public void SetLineLot(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetTypeName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Reads through the ItemLineItem cast, but SetLineSerial writes through SalesOrderLine's
		/// SetModTag.
		/// </summary>
		public string GetLineSerial(int index) {
			return ((ItemLineItem)(SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).OwnerLacksValue();
		}

		public void SetLineSerial(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetModTag(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineRevision(int index) {
			return ((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).GetItemGroupName();
		}

		public void SetLineRevision(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetItemGroupRef(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetLineVersion(int index) {
			return ((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).GetItemGroupRef();
		}

		public void SetLineVersion(int index, string value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).SetItemGroupName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Read-only: there is no matching setter here.
		/// </summary>
		public string GetLineOrigin(int index) {
			return ((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).GetOrdinal();
		}

		/// <summary>
		/// The only line getter that returns an int; SetLineQuantity writes the value with BuildAt.
		/// </summary>
		public int GetLineQuantity(int index) {
			int R = ((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).OwnerLacksValue();
			return R;
		}

		public void SetLineQuantity(int index, int value) {
			try {
				((SalesOrderLine)m_ESalesOrder.GetLineItems()[index]).BuildAt(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// The count and the charge getters all use the collection from the uncast
		/// GetShipMethodListId. GetWarehouse calls a TransactionBase member of that name that
		/// returns a string, so it does not read this collection.
		/// </summary>
		public int GetChargeCount() {
			int R = m_ESalesOrder.GetShipMethodListId().Count;
			return R;
		}

		public string GetChargeType(int index) {
			// Charge entries are cast to LinkedTransaction. Charges are read-only here; no setter
			// or add/remove exists for them.
			string R = ((LinkedTransaction)m_ESalesOrder.GetShipMethodListId()[index]).MarkForced();
			return R;
		}

		public string GetChargeCode(int index) {
			return ((LinkedTransaction)m_ESalesOrder.GetShipMethodListId()[index]).GetOrdinal();
		}

		public string GetChargeLabel(int index) {
			return ((LinkedTransaction)m_ESalesOrder.GetShipMethodListId()[index]).IsModified();
		}

		public string GetChargeNote(int index) {
			return ((LinkedTransaction)m_ESalesOrder.GetShipMethodListId()[index]).MarkModified();
		}

		public string GetChargeRate(int index) {
			return ((LinkedTransaction)m_ESalesOrder.GetShipMethodListId()[index]).OwnerHasKey();
		}

		public string GetChargeAmount(int index) {
			return ((LinkedTransaction)m_ESalesOrder.GetShipMethodListId()[index]).OwnerLacksValue();
		}

		/// <summary>
		/// Returns the int-valued ResetMessageSetId; GetChannel calls a TransactionBase member of
		/// the same name that returns a string.
		/// </summary>
		public int GetDiscountPercent() {
			return m_ESalesOrder.ResetMessageSetId();
		}

		/// <summary>
		/// Takes an int and stores it with SetIsManuallyClosed, which the constructor initialises
		/// to 0.
		/// </summary>
		public void SetLinePriority(int value) {
			try {
				m_ESalesOrder.SetIsManuallyClosed(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// The uncast GetMemo; SetContactPhone writes through the uncast SetMemo.
		/// </summary>
		public string GetOrderDate() {
			return m_ESalesOrder.GetMemo();
		}

		public void SetPaymentTerms(string value) {
			try {
				((TransactionBase)m_ESalesOrder).SetMemo(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// The uncast GetCompanyFileName; GetShipMethod reads the TransactionBase-cast form.
		/// </summary>
		public string GetOrderDateText() {
			return m_ESalesOrder.GetCompanyFileName();
		}

		public void SetOrderDateText(string value) {
			try {
				m_ESalesOrder.SetOtherValue(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetOrderReference() {
			return m_ESalesOrder.QueryDataExt();
		}

		public void SetOrderReference(string value) {
			try {
				m_ESalesOrder.SetTaxItemListId(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public void SetSalesRepCode(string value) {
			try {
				((QbConnection)m_ESalesOrder).SetConnectionString(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetNotes() {
			return m_ESalesOrder.GetMessageSetId();
		}

		public string GetSalesRep() {
			return m_ESalesOrder.GetConnectionMode();
		}

		/// <summary>
		/// Hands the string to ProcessXmlResponse; like the other setters it only converts
		/// QbException.
		/// </summary>
		public void SetRegionCode(string value) {
			try {
				m_ESalesOrder.ProcessXmlResponse(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetRegion() {
			return ((QbConnection)m_ESalesOrder).GetQbxmlVersion();
		}

		public void SetTerritoryCode(string value) {
			try {
				m_ESalesOrder.SetQbxmlVersion(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetTerritory() {
			return m_ESalesOrder.IsIncludeLinkedTxns();
		}

		public string GetDepartment() {
			return ((TransactionBase)m_ESalesOrder).GetXChildCount();
		}

		public void SetShipMethod(string value) {
			try {
				m_ESalesOrder.BuildGetXml(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// GetProjectCode reads the sales rep list id while SetProjectCode writes the full name;
		/// GetCostCenter and SetCostCenter use the opposite pair.
		/// </summary>
		public string GetProjectCode() {
			return m_ESalesOrder.GetSalesRepListId();
		}

		public void SetProjectCode(string value) {
			try {
				m_ESalesOrder.SetSalesRepFullName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetCostCenter() {
			return m_ESalesOrder.GetSalesRepFullName();
		}

		public void SetCostCenter(string value) {
			try {
				m_ESalesOrder.SetSalesRepListId(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetApprover() {
			return m_ESalesOrder.GetSalesTaxTotal();
		}

		public string GetBranch() {
			return ((TransactionBase)m_ESalesOrder).GetXText();
		}

		public void SetApprover(string value) {
			try {
				m_ESalesOrder.SendRequest(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Returns a string through the TransactionBase cast, so it is not the charge collection
		/// used by GetChargeCount.
		/// </summary>
		public string GetWarehouse() {
			return ((TransactionBase)m_ESalesOrder).GetShipMethodListId();
		}

		public void SetBranchCode(string value) {
			try {
				m_ESalesOrder.SetShipMethodFullName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetChannel() {
			return ((TransactionBase)m_ESalesOrder).ResetMessageSetId();
		}

		public void SetWarehouseCode(string value) {
			try {
				m_ESalesOrder.SetShipMethodListId(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetPriority() {
			return m_ESalesOrder.GetDllVersion();
		}

		public void SetChannelCode(string value) {
			try {
				m_ESalesOrder.SetShipAddress(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Calls EstablishSession uncast and returns its string result; RefreshOrder calls it
		/// through the QbConnection cast and discards the result.
		/// </summary>
		public string GetContactName() {
			return m_ESalesOrder.EstablishSession();
		}

		public string GetContactEmail() {
			return m_ESalesOrder.GetTaxItemListId();
		}

		public void SetPriorityCode(string value) {
			try {
				((TransactionBase)m_ESalesOrder).SetTaxItemFullName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Calls CloseSession uncast and returns its result; CancelOrder calls it through the
		/// QbConnection cast and discards the result.
		/// </summary>
		public string GetContactPhone() {
			return m_ESalesOrder.CloseSession();
		}

		public void SetContactName(string v) {
			try {
				((TransactionBase)m_ESalesOrder).SetTaxItemListId(v);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetReferenceCode() {
			return m_ESalesOrder.GetXPathText();
		}

		public void SetContactEmail(string value) {
			try {
				m_ESalesOrder.SetTaxItemFullName(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// The uncast GetXChildCount; GetDepartment reads the TransactionBase-cast form.
		/// </summary>
		public string GetDescription() {
			return m_ESalesOrder.GetXChildCount();
		}

		public void SetContactPhone(string value) {
			try {
				m_ESalesOrder.SetMemo(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public string GetComments() {
			return ((TransactionBase)m_ESalesOrder).GetXElement();
		}

		public void SetReferenceCode(string value) {
			try {
				m_ESalesOrder.NotifyStatusText(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Runs AddObject on the inner order; ValidateOrder runs ModifyObject. Both report inner
		/// failures as InQBException.
		/// </summary>
		public void CommitOrder() {
			try {
				m_ESalesOrder.AddObject();
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public void CancelOrder() {
			try {
				((QbConnection)m_ESalesOrder).CloseSession();
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Casts the inner order to Constants and returns Config's result for the given prefix.
		/// </summary>
		public string LookupCode(string prefix) {
			try {
				return ((Constants)m_ESalesOrder).Config(prefix);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Calls QueryDataExt through the QbXmlRequestBase cast and discards the result;
		/// GetPaymentTerms and GetOrderReference return the TransactionBase-cast and uncast forms
		/// of that name.
		/// </summary>
		public void ReleaseLock() {
			try {
				((QbXmlRequestBase)m_ESalesOrder).QueryDataExt();
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// SendGet is reached only through this method; the constructor does not reset it.
		/// </summary>
		public void SetRemarks(string value) {
			try {
				m_ESalesOrder.SendGet(value);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public void RefreshOrder() {
			try {
				((QbConnection)m_ESalesOrder).EstablishSession();
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		/// <summary>
		/// Passes key and value through unchanged; this is the only setter that takes two
		/// arguments.
		/// </summary>
		public void SetCustomField(string k, string v) {
			try {
				m_ESalesOrder.SetCustomField(k, v);
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

		public void ValidateOrder() {
			try {
				m_ESalesOrder.ModifyObject();
			} catch (QbException e) {
				throw new InQBException(e);
			}
		}

    /// <summary>
    /// Each Raise method forwards its arguments to the matching handler callback only when a
    /// handler was given; otherwise the call is dropped. They are virtual, so a subclass can
    /// override them.
    /// </summary>
    public virtual void RaiseLineChanged(int errorCode, string description)
    {
      if (m_eventhandler != null) {
        this.m_eventhandler.OnLineChanged(errorCode, description);
      }
    }

    /// <summary>
    /// Arrays are reference types, so changes the handler makes to the elements of buf or flags are
    /// visible to the caller after this returns.
    /// </summary>
    public virtual void RaiseFileChanged(byte[] buf, string extension, string cType, string fileName, bool[] flags)
    {
      if (m_eventhandler != null) {
        this.m_eventhandler.OnFileChanged(buf, extension, cType, fileName, flags);
      }
    }

    public virtual void RaiseStatusChanged(string statusLine)
    {
      if (m_eventhandler != null) {
        this.m_eventhandler.OnStatusChanged(statusLine);
      }
    }

    public virtual void RaiseErrorChanged(string name)
    {
      if (m_eventhandler != null) {
        this.m_eventhandler.OnErrorChanged(name);
      }
    }

    public virtual void RaiseLineRemoved(int index, string value)
    {
      if (m_eventhandler != null) {
        this.m_eventhandler.OnLineRemoved(index, value);
      }
    }

  }

}
