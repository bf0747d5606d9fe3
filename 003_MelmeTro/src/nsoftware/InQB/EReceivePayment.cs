/*
 * Presents a received payment as flat get and set methods over one inner ReceivePaymentRequest,
 * which it creates with itself passed in as component host and payment base. Header values map to
 * single inner calls. Per-line values address the applied-to-transaction list by zero-based index,
 * with each entry cast to AppliedToTransaction. Setters and action methods rethrow QbException as
 * InQBException, while getters and the line add, remove and clear methods do not. Several
 * accessors share inner settings under different names, for example GetTerms reads the
 * payment-method name that SetDueDate writes.
 */
using System;

namespace nsoftware.InQB
{
    public class EReceivePayment : QbXml.Transactions.ReceivePaymentBase2, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, IDisposable
    {
        /// <summary>
        /// Chains with a null sink, so each Notify method below then does nothing.
        /// </summary>
        public EReceivePayment()
            : this((IEReceivePaymentEvents)null)
        {
        }

        // the object that does most of the work
        private QbXml.Transactions.ReceivePaymentRequest payment = null;

        // a pointer to the parent's EventSink
        private IEReceivePaymentEvents events = null;

        public EReceivePayment(IEReceivePaymentEvents events)
        {
            // The sink is stored before the inner request is built, so it is in place if that
            // request reports anything while being created.
            this.events = events;
            // A QbException during setup is swallowed. The remaining setters are skipped, and if
            // the request's constructor threw, the field stays null.
            try
            {
                // This same instance is passed as host and as payment base.
                this.payment = new QbXml.Transactions.ReceivePaymentRequest((QbXml.Transactions.IComponentHost)this, (QbXml.Transactions.ReceivePaymentBase2)this);
                // The amount starts as the text "0", while the other string settings start empty.
                this.payment.SetAmount("0");
                this.payment.SetArAccountName("");
                this.payment.SetArAccountId("");
                // SetDiscountPercent later writes this same int.
                this.payment.SetAutoApply(0);
                this.payment.SetCustomerName("");
                this.payment.SetCustomerId("");
                this.payment.SetDepositAccountName("");
                this.payment.SetDepositAccountId("");
                this.payment.SetMemo("");
                this.payment.SetPaymentMethodName("");
                this.payment.SetPaymentMethodId("");
                this.payment.SetConnectionString("");
                this.payment.SetRequestMode(0);
                this.payment.SetRefNumber("");
                this.payment.SetTransactionDate("");
            }
            catch (QbXml.Transactions.QbException)
            {
            }
        }
        public void Dispose()
        {
            if (payment != null)
            {
                payment.Dispose();
                // A repeat Dispose then does nothing, and members that reach payment throw
                // NullReferenceException.
                payment = null;
            }
        }

        /// <summary>
        /// Returns the supported-versions string.
        /// </summary>
        public string GetCustomer()
        {
            var result = payment.GetSupportedVersions();
            return result;
        }

        /// <summary>
        /// Writes the value as the payment amount, replacing the "0" seeded at construction.
        /// </summary>
        public void SetCustomer(string value)
        {
            try
            {
                this.payment.SetAmount(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Later entries shift down: with entries 0, 1 and 2, removing 0 makes the old entry 1
        /// index 0. A bad index is not wrapped.
        /// </summary>
        public void RemoveLine(int index)
        {
            this.payment.GetAppliedToTxns().RemoveAt(index);
        }

        public void ClearLines()
        {
            payment.GetAppliedToTxns().Clear();
        }

        /// <summary>
        /// Appends a blank AppliedToTransaction, so with 2 entries the new one is index 2.
        /// </summary>
        public void AddLine()
        {
            this.payment.GetAppliedToTxns().Add((object)new QbXml.Transactions.AppliedToTransaction());
        }

        /// <summary>
        /// Counts the live list, unlike GetLineTotalCount, which takes its int from QueryDataExt.
        /// </summary>
        public int GetLineCount()
        {
            return payment.GetAppliedToTxns().Count;
        }

        /// <summary>
        /// Each line accessor indexes GetAppliedToTxns afresh. A wrong-type entry throws
        /// InvalidCastException, which is not wrapped.
        /// </summary>
        public string GetLineReference(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).OwnerHasName();
        }

        public string GetLineDate(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).OwnerHasKey();
        }

        public string GetLineAmount(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).OwnerLacksValue();
        }

        /// <summary>
        /// Only QbException is caught, so a bad index or cast from the lookup escapes unwrapped.
        /// </summary>
        public void SetLineAmount(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetTypeName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineMemo(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetOrdinal();
        }

        public void SetLineMemo(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetModTag(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineDiscount(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).MarkModified();
        }

        public void SetLineDiscount(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetEntityTypeName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineTax(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).IsModified();
        }

        public void SetLineTax(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetValueText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineNote(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).MarkForced();
        }

        public void SetLineNote(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetOtherText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineCode(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).IsForced();
        }

        /// <summary>
        /// Writes the value as the entry's payment amount.
        /// </summary>
        public void SetLineCode(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetPaymentAmount(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineId(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetPresence();
        }

        /// <summary>
        /// Writes through the entry's SetRequiredVersion.
        /// </summary>
        public void SetLineId(int index, string value)
        {
            try
            {
                ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetRequiredVersion(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetLineKind(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetFieldName();
        }

        /// <summary>
        /// Read-only: returns the entry's transaction date.
        /// </summary>
        public string GetLineAccount(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetTransactionDate();
        }

        /// <summary>
        /// Read-only: returns the entry's transaction type.
        /// </summary>
        public string GetLineClass(int index)
        {
            return ((QbXml.Transactions.AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetTransactionType();
        }

        /// <summary>
        /// Returns the company file name.
        /// </summary>
        public string GetDepositAccount()
        {
            var result = payment.GetCompanyFileName();
            return result;
        }

        /// <summary>
        /// Writes the AR account name, which GetMemo reads back.
        /// </summary>
        public void SetDepositAccount(string value)
        {
            try
            {
                this.payment.SetArAccountName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetMemo()
        {
            return payment.GetArAccountName();
        }

        /// <summary>
        /// Writes the AR account id.
        /// </summary>
        public void SetMemo(string value)
        {
            try
            {
                this.payment.SetArAccountId(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the int from QueryDataExt, not the size of the applied-to list.
        /// </summary>
        public int GetLineTotalCount()
        {
            return payment.QueryDataExt();
        }

        public void SetDiscountPercent(int value)
        {
            try
            {
                this.payment.SetAutoApply(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the result of ResetMessageSetId; SetCurrency writes the customer name.
        /// </summary>
        public string GetCurrency()
        {
            return payment.ResetMessageSetId();
        }

        public void SetCurrency(string value)
        {
            try
            {
                this.payment.SetCustomerName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns XText; SetTotal writes the customer id.
        /// </summary>
        public string GetTotal()
        {
            return payment.GetXText();
        }

        public void SetTotal(string value)
        {
            try
            {
                this.payment.SetCustomerId(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Runs CloseSession and returns its string, so reading it is a call on the session.
        /// </summary>
        public string GetFee()
        {
            return payment.CloseSession();
        }

        public void SetFee(string value)
        {
            try
            {
                this.payment.SetDepositAccountName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Runs EstablishSession and returns its string.
        /// </summary>
        public string GetReference()
        {
            return payment.EstablishSession();
        }

        public void SetReference(string value)
        {
            try
            {
                this.payment.SetDepositAccountId(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the DLL version; SetNote writes the memo.
        /// </summary>
        public string GetNote()
        {
            return payment.GetDllVersion();
        }

        public void SetNote(string value)
        {
            try
            {
                this.payment.SetMemo(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the payment-method id that SetTerms writes.
        /// </summary>
        public string GetDueDate()
        {
            return payment.GetPaymentMethodId();
        }

        public void SetDueDate(string value)
        {
            try
            {
                this.payment.SetPaymentMethodName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads the payment-method name that SetDueDate writes.
        /// </summary>
        public string GetTerms()
        {
            return payment.GetPaymentMethodName();
        }

        public void SetTerms(string value)
        {
            try
            {
                this.payment.SetPaymentMethodId(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Writes the connection string.
        /// </summary>
        public void SetIsPaid(string value)
        {
            try
            {
                this.payment.SetConnectionString(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the message set id.
        /// </summary>
        public string GetIsPaid()
        {
            return payment.GetMessageSetId();
        }

        public string GetPaidOn()
        {
            return payment.GetConnectionMode();
        }

        /// <summary>
        /// Hands the value to ProcessXmlResponse.
        /// </summary>
        public void SetPaidOn(string value)
        {
            try
            {
                this.payment.ProcessXmlResponse(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Writes the qbXML version.
        /// </summary>
        public void SetPaidOnAlt(string value)
        {
            try
            {
                this.payment.SetQbxmlVersion(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetBank()
        {
            return payment.GetXPathText();
        }

        public string GetBankRef()
        {
            return payment.GetXChildCount();
        }

        /// <summary>
        /// Writes the ref number.
        /// </summary>
        public void SetBankRef(string value)
        {
            try
            {
                this.payment.SetRefNumber(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetBankName()
        {
            return payment.GetXElement();
        }

        /// <summary>
        /// Writes the transaction date.
        /// </summary>
        public void SetBankName(string value)
        {
            try
            {
                this.payment.SetTransactionDate(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the unused-payment value.
        /// </summary>
        public string GetBankCode()
        {
            return payment.GetUnusedPayment();
        }

        /// <summary>
        /// Calls AddObject on the inner request.
        /// </summary>
        public void Finish()
        {
            try
            {
                payment.AddObject();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Calls CloseSession through the QbConnection view, and any result is dropped.
        /// </summary>
        public void Post()
        {
            try
            {
                ((QbXml.Transactions.QbConnection)payment).CloseSession();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Passes the value to Config through the Constants view and returns the result.
        /// </summary>
        public string ResolveName(string value)
        {
            try
            {
                return ((QbXml.Transactions.Constants)this.payment).Config(value);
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
                ((QbXml.Transactions.QbXmlRequestBase)payment).QueryDataExt();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Hands the value to SendGet.
        /// </summary>
        public void SetFilter(string value)
        {
            try
            {
                this.payment.SendGet(value);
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
                ((QbXml.Transactions.QbConnection)payment).EstablishSession();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Passes name and value to SetCustomField.
        /// </summary>
        public void LinkDocument(string name, string value)
        {
            try
            {
                this.payment.SetCustomField(name, value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Calls ModifyObject on the inner request.
        /// </summary>
        public void Reset()
        {
            try
            {
                payment.ModifyObject();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Called back by the inner request as host; with no sink the notice is dropped.
        /// </summary>
        public virtual void NotifyLineChanged(int index, string value)
        {
            if (events != null) events.OnLineChanged(index, value);
        }

        /// <summary>
        /// The arguments go to the sink as they are.
        /// </summary>
        public virtual void NotifyBinaryDataReceived(byte[] data, string name, string value, string detail, bool[] flags)
        {
            if (events != null) events.OnBinaryDataReceived(data, name, value, detail, flags);
        }

        public virtual void NotifyMessage(string message)
        {
            if (events != null) events.OnMessage(message);
        }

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
