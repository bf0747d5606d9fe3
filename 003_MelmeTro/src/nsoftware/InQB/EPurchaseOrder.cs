/*
 * Presents a purchase order as flat get and set methods and forwards each call to one inner
 * PurchaseOrder object, which this class creates with itself passed in as both component host and
 * order base. Header values map to single calls on that object. Line values are addressed by a
 * zero-based index into its line-item list, and the Extra values by a separate index into its
 * linked-transaction list. Setters and action methods rethrow a QbException as InQBException,
 * while plain getters and the line add, remove and clear methods let exceptions through unchanged.
 * Notifications coming back are handed to the optional event sink, and after Dispose any member
 * that reaches the inner object throws NullReferenceException.
 */
using System;

namespace nsoftware.InQB
{
    /// <summary>
    /// Deriving from PurchaseOrderBase2 and implementing IComponentHost lets the constructor hand
    /// this same instance to PurchaseOrder in both roles.
    /// </summary>
    public class EPurchaseOrder : QbXml.Transactions.PurchaseOrderBase2, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, IDisposable
    {
        /// <summary>
        /// Chains with a null sink, so each Notify method below then does nothing.
        /// </summary>
        public EPurchaseOrder()
            : this((IEPurchaseOrderEvents)null)
        {
        }

        // the object that does most of the work
        private QbXml.Transactions.PurchaseOrder purchaseOrder = null;

        // a pointer to the parent's EventSink
        private IEPurchaseOrderEvents events = null;

        /// <summary>
        /// Builds the inner order and seeds its settings; the sink may be null.
        /// </summary>
        public EPurchaseOrder(IEPurchaseOrderEvents events)
        {
            // The sink is stored before the inner object is built, so it is already in place if
            // that object reports anything while being created.
            this.events = events;
            // A QbException from any step below is swallowed, so construction still succeeds. The
            // setters after the failing one are skipped, and if PurchaseOrder's own constructor
            // threw, the field stays null.
            try
            {
                // The casts pick which parameter each reference fills: this instance is both the
                // host and the order base.
                this.purchaseOrder = new QbXml.Transactions.PurchaseOrder((QbXml.Transactions.IComponentHost)this, (QbXml.Transactions.PurchaseOrderBase2)this);
                // Seeds a neutral start: empty text for each string setting, linked transactions
                // off, to-be-printed on, and 0 for manually-closed and request mode.
                this.purchaseOrder.SetDueDate("");
                this.purchaseOrder.SetExpectedDate("");
                this.purchaseOrder.SetIncludeLinkedTxns(false);
                // This is the IsToBePrinted setting that GetIsReadOnly and SetIsReadOnly work on.
                this.purchaseOrder.SetIsToBePrinted(true);
                // SetPageCount later writes this same order-level int through SetIsManuallyClosed.
                this.purchaseOrder.SetIsManuallyClosed(0);
                this.purchaseOrder.SetMemo("");
                this.purchaseOrder.SetOther1("");
                this.purchaseOrder.SetOther2("");
                this.purchaseOrder.SetConnectionString("");
                this.purchaseOrder.SetRequestMode(0);
                this.purchaseOrder.SetRefNumber("");
                this.purchaseOrder.SetShipMethodFullName("");
                this.purchaseOrder.SetShipMethodListId("");
                this.purchaseOrder.SetShippingAddress("");
                this.purchaseOrder.SetShipToFullName("");
                this.purchaseOrder.SetShipToListId("");
                this.purchaseOrder.SetTermsFullName("");
                this.purchaseOrder.SetTermsListId("");
                this.purchaseOrder.SetTransactionDate("");
                this.purchaseOrder.SetVendorAddress("");
                this.purchaseOrder.SetVendorFullName("");
                this.purchaseOrder.SetVendorMessage("");
                this.purchaseOrder.SetVendorListId("");
            }
            catch (QbXml.Transactions.QbException)
            {
            }
        }
        /// <summary>
        /// Releases the inner order; the event sink is left as it is.
        /// </summary>
        public void Dispose()
        {
            // The null check plus the reset below make a second Dispose call do nothing.
            if (purchaseOrder != null)
            {
                purchaseOrder.Dispose();
                // From here on, members that dereference purchaseOrder throw
                // NullReferenceException.
                purchaseOrder = null;
            }
        }

        /// <summary>
        /// Returns the inner order's company file name. No try block here, so any exception passes
        /// through as is.
        /// </summary>
        public string GetReference()
        {
            var result = purchaseOrder.GetCompanyFileName();
            return result;
        }

        /// <summary>
        /// Writes the value as the inner order's due date.
        /// </summary>
        public void SetReference(string value)
        {
            try
            {
                this.purchaseOrder.SetDueDate(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                // Callers see InQBException, built from the caught QbException, instead of the
                // inner library's exception type.
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the expected date, the same setting SetMemo writes, so a value set there reads
        /// back here.
        /// </summary>
        public string GetMemo()
        {
            var result = purchaseOrder.GetExpectedDate();
            return result;
        }

        public void SetMemo(string value)
        {
            try
            {
                this.purchaseOrder.SetExpectedDate(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the include-linked-transactions flag that SetIsClosed writes.
        /// </summary>
        public bool GetIsClosed()
        {
            // The cast to TransactionQuery selects the IsIncludeLinkedTxns that returns bool.
            // GetFooter calls the same name without the cast and gets a string.
            var result = ((QbXml.Transactions.TransactionQuery)purchaseOrder).IsIncludeLinkedTxns();
            return result;
        }

        public void SetIsClosed(bool value)
        {
            try
            {
                this.purchaseOrder.SetIncludeLinkedTxns(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the inner order's fully-received flag.
        /// </summary>
        public bool GetIsPosted()
        {
            var result = purchaseOrder.GetIsFullyReceived();
            return result;
        }

        /// <summary>
        /// Reads IsToBePrinted, which the constructor sets to true.
        /// </summary>
        public bool GetIsReadOnly()
        {
            var result = purchaseOrder.GetIsToBePrinted();
            return result;
        }

        public void SetIsReadOnly(bool value)
        {
            try
            {
                this.purchaseOrder.SetIsToBePrinted(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public void RemoveLine(int index)
        {
            this.purchaseOrder.GetLineItems().RemoveAt(index);
        }

        /// <summary>
        /// Afterwards GetLineCount returns 0 and any index passed to the line accessors is out of
        /// range.
        /// </summary>
        public void ClearLines()
        {
            purchaseOrder.GetLineItems().Clear();
        }

        /// <summary>
        /// Appends a blank PurchaseOrderLine at the end, so with 3 lines the new one is index 3.
        /// Its fields are then filled through the SetLine methods.
        /// </summary>
        public void AddLine()
        {
            this.purchaseOrder.GetLineItems().Add((object)new QbXml.Transactions.PurchaseOrderLine());
        }

        /// <summary>
        /// Counts the live list, so the result changes right after AddLine, RemoveLine or
        /// ClearLines.
        /// </summary>
        public int GetLineCount()
        {
            var result = purchaseOrder.GetLineItems().Count;
            return result;
        }

        /// <summary>
        /// Each line accessor fetches the list again and indexes it. The entry must be a
        /// PurchaseOrderLine, and here it is cast on to AddModField to reach OwnerLacksValue.
        /// </summary>
        public string GetLineDescription(int index)
        {
            // An entry of another type throws InvalidCastException, and a bad index throws the
            // list's exception; neither is wrapped.
            string result = ((QbXml.Transactions.AddModField)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerLacksValue();
            return result;
        }

        /// <summary>
        /// Only QbException is caught, so lookup and cast errors from this line escape unwrapped
        /// even though they sit inside the try.
        /// </summary>
        public void SetLineDescription(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.AddModField)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetValueText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads GetOwner through the OptionalField view of the line.
        /// </summary>
        public string GetLineCode(int index)
        {
            return ((QbXml.Transactions.OptionalField)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetOwner();
        }

        /// <summary>
        /// Hands the value to the OptionalField view's GetFieldValue, and any result it returns is
        /// dropped.
        /// </summary>
        public void SetLineCode(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.OptionalField)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetFieldValue(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Same call as GetLineCode, but made through the StandardLineItem view of the line.
        /// </summary>
        public string GetLineUnit(int index)
        {
            return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetOwner();
        }

        /// <summary>
        /// Hands the value to GetFieldValue on the StandardLineItem view.
        /// </summary>
        public void SetLineUnit(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetFieldValue(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads OwnerHasId on the StandardLineItem view.
        /// </summary>
        public string GetLineNote(int index)
        {
            return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerHasId();
        }

        /// <summary>
        /// Writes through SetTypeName on the StandardLineItem view.
        /// </summary>
        public void SetLineNote(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetTypeName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads OwnerHasName on the StandardLineItem view.
        /// </summary>
        public string GetLineTag(int index)
        {
            return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerHasName();
        }

        /// <summary>
        /// Writes through SetModTag on the StandardLineItem view.
        /// </summary>
        public void SetLineTag(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetModTag(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads OwnerHasKey on the StandardLineItem view.
        /// </summary>
        public string GetLineAccount(int index)
        {
            return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerHasKey();
        }

        /// <summary>
        /// Writes through SetEntityTypeName on the StandardLineItem view.
        /// </summary>
        public void SetLineAccount(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetEntityTypeName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads OwnerLacksValue on the StandardLineItem view; GetLineDescription calls the same
        /// name through AddModField.
        /// </summary>
        public string GetLineDate(int index)
        {
            return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerLacksValue();
        }

        /// <summary>
        /// Writes through SetValueText on the StandardLineItem view.
        /// </summary>
        public void SetLineDate(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetValueText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// From here on several accessors call PurchaseOrderLine members directly, with no second
        /// cast.
        /// </summary>
        public string GetLineItemName(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetOwner();
        }

        /// <summary>
        /// Writes the value through the line's SetRate.
        /// </summary>
        public void SetLineItemName(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetRate(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineTaxCode(int index)
        {
            return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetOrdinal();
        }

        public void SetLineTaxCode(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetOtherText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineClass(int index)
        {
            return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).MarkModified();
        }

        public void SetLineClass(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetClassName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineSku(int index)
        {
            return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).IsModified();
        }

        public void SetLineSku(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetRequiredVersion(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the line's customer name, the setting SetLineQuantity writes.
        /// </summary>
        public string GetLineRate(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetCustomerName();
        }

        /// <summary>
        /// Writes the customer ref, which GetLineQuantity reads.
        /// </summary>
        public void SetLineRate(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetCustomerRef(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineQuantity(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetCustomerRef();
        }

        public void SetLineQuantity(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetCustomerName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads OwnerHasName directly on the PurchaseOrderLine.
        /// </summary>
        public string GetLineAmount(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerHasName();
        }

        /// <summary>
        /// Hands the value to the line's GetFieldValue and discards any result.
        /// </summary>
        public void SetLineAmount(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetFieldValue(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the line's presence value.
        /// </summary>
        public string GetLineDiscount(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetPresence();
        }

        /// <summary>
        /// Writes the override account ref.
        /// </summary>
        public void SetLineDiscount(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetOverrideAccountRef(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the line's field name.
        /// </summary>
        public string GetLineDueDate(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetFieldName();
        }

        /// <summary>
        /// Writes the override account name.
        /// </summary>
        public void SetLineDueDate(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetOverrideAccountName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// The read goes through the ItemLineItem view, while SetLineWarehouse writes through the
        /// plain PurchaseOrderLine.
        /// </summary>
        public string GetLineWarehouse(int index)
        {
            return ((QbXml.Transactions.ItemLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerHasKey();
        }

        public void SetLineWarehouse(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetTypeName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// The read goes through the ItemLineItem view; the setter calls SetModTag on the line
        /// itself.
        /// </summary>
        public string GetLineLocation(int index)
        {
            return ((QbXml.Transactions.ItemLineItem)(QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerLacksValue();
        }

        public void SetLineLocation(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetModTag(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the item group name, which SetLineTotal writes.
        /// </summary>
        public string GetLineCost(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetItemGroupName();
        }

        /// <summary>
        /// Writes the item group ref, which GetLineTotal reads.
        /// </summary>
        public void SetLineCost(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetItemGroupRef(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineTotal(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetItemGroupRef();
        }

        public void SetLineTotal(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetItemGroupName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns an int from the line's OwnerLacksValue.
        /// </summary>
        public int GetLineIndex(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerLacksValue();
        }

        /// <summary>
        /// Sets manually-closed on this one line, separate from the order-level value that
        /// SetPageCount writes.
        /// </summary>
        public void SetLineIndex(int index, int value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetIsManuallyClosed(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads OwnerHasKey on the line itself.
        /// </summary>
        public string GetLineFlag(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).OwnerHasKey();
        }

        public void SetLineFlag(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).SetRequiredVersion(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Read-only: returns the line's ordinal value.
        /// </summary>
        public string GetLineStatus(int index)
        {
            return ((QbXml.Transactions.PurchaseOrderLine)this.purchaseOrder.GetLineItems()[index]).GetOrdinal();
        }

        /// <summary>
        /// The linked-transaction list is separate from the line items, so Extra indexes and line
        /// indexes are independent.
        /// </summary>
        public int GetExtraCount()
        {
            return purchaseOrder.GetLinkedTxns().Count;
        }

        /// <summary>
        /// Reads MarkForced from the linked transaction at the given position in GetLinkedTxns.
        /// </summary>
        public string GetExtraName(int index)
        {
            // Entries are cast to LinkedTransaction. An entry of any other type throws
            // InvalidCastException, which is not wrapped.
            string result = ((QbXml.Transactions.LinkedTransaction)this.purchaseOrder.GetLinkedTxns()[index]).MarkForced();
            return result;
        }

        /// <summary>
        /// Like the other Extra getters, this indexes GetLinkedTxns again and reads one member of
        /// the entry.
        /// </summary>
        public string GetExtraValue(int index)
        {
            return ((QbXml.Transactions.LinkedTransaction)this.purchaseOrder.GetLinkedTxns()[index]).GetOrdinal();
        }

        public string GetExtraType(int index)
        {
            return ((QbXml.Transactions.LinkedTransaction)this.purchaseOrder.GetLinkedTxns()[index]).IsModified();
        }

        public string GetExtraKind(int index)
        {
            return ((QbXml.Transactions.LinkedTransaction)this.purchaseOrder.GetLinkedTxns()[index]).MarkModified();
        }

        public string GetExtraGroup(int index)
        {
            return ((QbXml.Transactions.LinkedTransaction)this.purchaseOrder.GetLinkedTxns()[index]).OwnerHasKey();
        }

        public string GetExtraOwner(int index)
        {
            return ((QbXml.Transactions.LinkedTransaction)this.purchaseOrder.GetLinkedTxns()[index]).OwnerLacksValue();
        }

        /// <summary>
        /// Reads the order-level manually-closed int that the constructor seeds with 0.
        /// </summary>
        public int GetPageCount()
        {
            return purchaseOrder.GetManuallyClosedFlag();
        }

        public void SetPageCount(int value)
        {
            try
            {
                this.purchaseOrder.SetIsManuallyClosed(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the inner memo, the same setting SetCurrency writes.
        /// </summary>
        public string GetCurrency()
        {
            return purchaseOrder.GetMemo();
        }

        public void SetCurrency(string value)
        {
            try
            {
                this.purchaseOrder.SetMemo(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads Other1, which SetShipAddress writes.
        /// </summary>
        public string GetShipAddress()
        {
            return purchaseOrder.GetOther1();
        }

        public void SetShipAddress(string value)
        {
            try
            {
                this.purchaseOrder.SetOther1(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads Other2, which SetBillAddress writes.
        /// </summary>
        public string GetBillAddress()
        {
            return purchaseOrder.GetOther2();
        }

        public void SetBillAddress(string value)
        {
            try
            {
                this.purchaseOrder.SetOther2(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Writes the inner connection string, which the constructor seeds as empty.
        /// </summary>
        public void SetStatus(string value)
        {
            try
            {
                this.purchaseOrder.SetConnectionString(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the inner message set id.
        /// </summary>
        public string GetTerms()
        {
            return purchaseOrder.GetMessageSetId();
        }

        /// <summary>
        /// Returns the inner connection mode.
        /// </summary>
        public string GetPaymentMethod()
        {
            return purchaseOrder.GetConnectionMode();
        }

        /// <summary>
        /// Hands the value to ProcessXmlResponse rather than storing it as a plain setting.
        /// </summary>
        public void SetPaymentMethod(string value)
        {
            try
            {
                this.purchaseOrder.ProcessXmlResponse(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// The cast to QbConnection selects its GetQbxmlVersion; SetComments writes through
        /// SetQbxmlVersion.
        /// </summary>
        public string GetComments()
        {
            return ((QbXml.Transactions.QbConnection)purchaseOrder).GetQbxmlVersion();
        }

        public void SetComments(string value)
        {
            try
            {
                this.purchaseOrder.SetQbxmlVersion(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the string-typed IsIncludeLinkedTxns result, unlike the bool that GetIsClosed
        /// gets through its cast.
        /// </summary>
        public string GetFooter()
        {
            return purchaseOrder.IsIncludeLinkedTxns();
        }

        /// <summary>
        /// Returns the inner XText value.
        /// </summary>
        public string GetHeader()
        {
            return purchaseOrder.GetXText();
        }

        /// <summary>
        /// Writes the inner ref number.
        /// </summary>
        public void SetHeader(string value)
        {
            try
            {
                this.purchaseOrder.SetRefNumber(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// A getter that runs CloseSession and returns its string result, so reading it is a call
        /// on the inner session, not a plain field read.
        /// </summary>
        public string GetPrefix()
        {
            return purchaseOrder.CloseSession();
        }

        public void SetPrefix(string value)
        {
            try
            {
                this.purchaseOrder.SetShipMethodFullName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Likewise runs EstablishSession and returns its result.
        /// </summary>
        public string GetSuffix()
        {
            return purchaseOrder.EstablishSession();
        }

        public void SetSuffix(string value)
        {
            try
            {
                this.purchaseOrder.SetShipMethodListId(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the inner DLL version string.
        /// </summary>
        public string GetVersion()
        {
            return purchaseOrder.GetDllVersion();
        }

        /// <summary>
        /// Writes the shipping address.
        /// </summary>
        public void SetVersion(string value)
        {
            try
            {
                this.purchaseOrder.SetShippingAddress(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the inner XElement value.
        /// </summary>
        public string GetContact()
        {
            return purchaseOrder.GetXElement();
        }

        /// <summary>
        /// Writes the ship-to full name.
        /// </summary>
        public void SetContact(string value)
        {
            try
            {
                this.purchaseOrder.SetShipToFullName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns GetXChildCount as a string.
        /// </summary>
        public string GetPhone()
        {
            return purchaseOrder.GetXChildCount();
        }

        /// <summary>
        /// Writes the ship-to list id.
        /// </summary>
        public void SetPhone(string value)
        {
            try
            {
                this.purchaseOrder.SetShipToListId(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the terms full name that SetFax writes.
        /// </summary>
        public string GetFax()
        {
            return purchaseOrder.GetTermsFullName();
        }

        public void SetFax(string value)
        {
            try
            {
                this.purchaseOrder.SetTermsFullName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the terms list id that SetEmail writes.
        /// </summary>
        public string GetEmail()
        {
            return purchaseOrder.GetTermsListId();
        }

        public void SetEmail(string value)
        {
            try
            {
                this.purchaseOrder.SetTermsListId(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the inner total amount.
        /// </summary>
        public string GetWebsite()
        {
            return purchaseOrder.GetTotalAmount();
        }

        /// <summary>
        /// Returns the result of ResetMessageSetId; SetAccountRef writes the transaction date.
        /// </summary>
        public string GetAccountRef()
        {
            return purchaseOrder.ResetMessageSetId();
        }

        public void SetAccountRef(string value)
        {
            try
            {
                this.purchaseOrder.SetTransactionDate(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the supported-versions string; SetClassRef writes the vendor address.
        /// </summary>
        public string GetClassRef()
        {
            return purchaseOrder.GetSupportedVersions();
        }

        public void SetClassRef(string value)
        {
            try
            {
                this.purchaseOrder.SetVendorAddress(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the XPath text; SetTemplate writes the vendor full name.
        /// </summary>
        public string GetTemplate()
        {
            return purchaseOrder.GetXPathText();
        }

        public void SetTemplate(string value)
        {
            try
            {
                this.purchaseOrder.SetVendorFullName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the vendor message that SetDueDateText writes.
        /// </summary>
        public string GetDueDateText()
        {
            return purchaseOrder.GetVendorMessage();
        }

        public void SetDueDateText(string value)
        {
            try
            {
                this.purchaseOrder.SetVendorMessage(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the string from QueryDataExt, the same call Refresh makes and discards.
        /// </summary>
        public string GetShipMethod()
        {
            return purchaseOrder.QueryDataExt();
        }

        /// <summary>
        /// Writes the vendor list id.
        /// </summary>
        public void SetShipMethod(string value)
        {
            try
            {
                this.purchaseOrder.SetVendorListId(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Calls the inner AddObject and wraps its QbException.
        /// </summary>
        public void Save()
        {
            try
            {
                purchaseOrder.AddObject();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// The cast to QbConnection selects its CloseSession, and any result is dropped.
        /// </summary>
        public void Print()
        {
            try
            {
                ((QbXml.Transactions.QbConnection)purchaseOrder).CloseSession();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Passes the value to Config through the Constants view and returns the result; a failure
        /// surfaces as InQBException.
        /// </summary>
        public string ResolveName(string value)
        {
            try
            {
                return ((QbXml.Transactions.Constants)this.purchaseOrder).Config(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Runs QueryDataExt through the QbXmlRequestBase view and discards its result.
        /// </summary>
        public void Refresh()
        {
            try
            {
                ((QbXml.Transactions.QbXmlRequestBase)purchaseOrder).QueryDataExt();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Hands the value to the inner SendGet.
        /// </summary>
        public void SetLinkedNote(string value)
        {
            try
            {
                this.purchaseOrder.SendGet(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Calls EstablishSession through the QbConnection view.
        /// </summary>
        public void Void()
        {
            try
            {
                ((QbXml.Transactions.QbConnection)purchaseOrder).EstablishSession();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Passes name and value straight to the inner SetCustomField.
        /// </summary>
        public void SetCustomField(string name, string value)
        {
            try
            {
                this.purchaseOrder.SetCustomField(name, value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Calls the inner ModifyObject.
        /// </summary>
        public void Reset()
        {
            try
            {
                purchaseOrder.ModifyObject();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Called back by the inner object as host. It is virtual so a subclass can change the
        /// forwarding, and with no sink the notice is dropped.
        /// </summary>
        public virtual void NotifyLineChanged(int index, string value)
        {
            if (events != null) events.OnLineChanged(index, value);
        }

        /// <summary>
        /// The data, strings and flags array go to the sink as they are, without copying.
        /// </summary>
        public virtual void NotifyBinaryDataReceived(byte[] data, string name, string value, string detail, bool[] flags)
        {
            if (events != null) events.OnBinaryDataReceived(data, name, value, detail, flags);
        }

        /// <summary>
        /// Forwards a message text to the sink when one is set.
        /// </summary>
        public virtual void NotifyMessage(string message)
        {
            if (events != null) events.OnMessage(message);
        }

        /// <summary>
        /// Forwards a status text to the sink when one is set.
        /// </summary>
        public virtual void NotifyStatus(string status)
        {
            if (events != null) events.OnStatus(status);
        }

        /// <summary>
        /// Forwards a line item's index and value to the sink when one is set.
        /// </summary>
        public virtual void NotifyLineItem(int index, string value)
        {
            if (events != null) events.OnLineItem(index, value);
        }
    }
}
