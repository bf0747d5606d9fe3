/*
 * Exposes an InventoryAdjustment as header fields, an indexed list of adjustment lines, actions
 * and event callbacks. The constructor creates the adjustment with this instance for both
 * arguments. It then sets ten of the header setter targets to "", plus request mode 0, in the
 * order those setters are declared. Lines live in the collection returned by GetDllVersion:
 * AddLine appends a blank AdjustmentLine, and each per-line method casts the element at its index
 * to reach the fields. Setters and actions wrap a QbException in InQBException, but getters and
 * AddLine do not. The On* methods relay to an optional IEAdjustInventoryEvents sink.
 */
using System;

namespace nsoftware.InQB
{
    public class EAdjustInventory : QbXml.Transactions.InventoryBase, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, IDisposable
    {
        public EAdjustInventory() : this(null)
        {
        }

        /// <summary>
        /// Created in the constructor and set to null by Dispose. Every accessor and action
        /// dereferences it without a null check.
        /// </summary>
        private QbXml.Transactions.InventoryAdjustment adjustment = null;
        private IEAdjustInventoryEvents eventSink = null;
        /// <summary>
        /// If the InventoryAdjustment constructor throws, adjustment stays null. A QbException from
        /// a later setup call is swallowed, and the calls after it are never made.
        /// </summary>
        public EAdjustInventory(IEAdjustInventoryEvents events)
        {
            eventSink = events;
            try
            {
                this.adjustment = new QbXml.Transactions.InventoryAdjustment(this, this);
                this.adjustment.SetMessageSetId("");
                this.adjustment.SetConnectionString("");
                this.adjustment.BuildGetXml("");
                this.adjustment.NotifyStatusText("");
                this.adjustment.SetCustomerFullName("");
                this.adjustment.SendRequest("");
                this.adjustment.SetMemo("");
                ((QbXml.Transactions.QbConnection)this.adjustment).SetConnectionString("");
                this.adjustment.SetRequestMode(0);
                this.adjustment.SetRefNumber("");
                this.adjustment.SetTxnDate("");
            }
            catch (QbXml.Transactions.QbException)
            {
            }
        }

        /// <summary>
        /// Calling it again finds adjustment null and does nothing.
        /// </summary>
        public  void Dispose()
        {
            if (adjustment != null)
            {
                adjustment.Dispose();
                adjustment = null;
            }
        }

        /// <summary>
        /// Returns the string result of QueryDataExt on the adjustment. Refresh calls QueryDataExt
        /// through the QbXmlRequestBase view instead.
        /// </summary>
        public string GetDocumentNumber()
        {
            return adjustment.QueryDataExt();
        }

        public  void  SetDocumentNumber(string value)
        {
            try
            {
                this.adjustment.SetMessageSetId(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetDocumentDate()
        {
            return adjustment.IsIncludeLinkedTxns();
        }

        public  void  SetDocumentDate(string value)
        {
            try
            {
                this.adjustment.SetConnectionString(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Appends a new AdjustmentLine to the GetDllVersion collection, with no try block and no
        /// starting values for the line. Starting from an empty list, two calls make GetLineCount
        /// return 2, and the valid indexes are 0 and 1.
        /// </summary>
        public  void  AddLine()
        {
            adjustment.GetDllVersion().Add(new QbXml.Transactions.AdjustmentLine());
        }

        public  int GetLineCount()
        {
            return adjustment.GetDllVersion().Count;
        }

        /// <summary>
        /// index goes straight to the collection's indexer with no range check here, and the
        /// element is cast to AdjustmentLine. The other per-line methods follow the same pattern.
        /// </summary>
        public  string GetLineCode(int index)
        {
            return ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).OwnerHasName();
        }

        /// <summary>
        /// Stores the code through SetTypeName on the line. A QbException becomes InQBException,
        /// but other exception types from the indexer or the cast pass through.
        /// </summary>
        public  void  SetLineCode(int index,string value)
        {
            try
            {
                ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).SetTypeName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetLineDescription(int index)
        {
            return ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).OwnerHasKey();
        }

        public  void  SetLineDescription(int index,string value)
        {
            try
            {
                ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).SetModTag(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Calls OwnerLacksValue through the AddModField view of the line, whereas GetLineLot calls
        /// it on the AdjustmentLine view.
        /// </summary>
        public  string GetLineQuantity(int index)
        {
            return ((QbXml.Transactions.AddModField)(QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).OwnerLacksValue();
        }

        public  string GetLineUnitCost(int index)
        {
            return ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).IsModified();
        }

        /// <summary>
        /// The value is passed on as a string without parsing, so any numeric check is left to the
        /// line.
        /// </summary>
        public  void  SetLineUnitCost(int index,string value)
        {
            try
            {
                ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).SetNewQuantity(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetLineWarehouse(int index)
        {
            return ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).MarkModified();
        }

        public  void  SetLineWarehouse(int index,string value)
        {
            try
            {
                ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).SetOtherText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetLineLot(int index)
        {
            return ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).OwnerLacksValue();
        }

        public  void  SetLineLot(int index,string value)
        {
            try
            {
                ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).SetValueText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Read-only: this class has no setter for the note.
        /// </summary>
        public  string GetLineNote(int index)
        {
            return ((QbXml.Transactions.AdjustmentLine)this.adjustment.GetDllVersion()[index]).GetOrdinal();
        }

        /// <summary>
        /// Header getters read from different adjustment members than their setters write to. For
        /// example, GetMemo reads GetXPathText while SetMemo calls BuildGetXml.
        /// </summary>
        public string GetMemo()
        {
            return adjustment.GetXPathText();
        }

        public  void  SetMemo(string value)
        {
            try
            {
                this.adjustment.BuildGetXml(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetReason()
        {
            return adjustment.GetXChildCount();
        }

        public  void  SetReason(string value)
        {
            try
            {
                this.adjustment.NotifyStatusText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// SetAdjustmentType below writes through SetCustomerFullName, which the constructor sets
        /// to "" first.
        /// </summary>
        public string GetAdjustmentType()
        {
            return adjustment.GetXText();
        }

        public  void  SetAdjustmentType(string value)
        {
            try
            {
                this.adjustment.SetCustomerFullName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetWarehouse()
        {
            return adjustment.GetXElement();
        }

        public  void  SetWarehouse(string value)
        {
            try
            {
                this.adjustment.SendRequest(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetAccount()
        {
            return adjustment.ResetMessageSetId();
        }

        public  void  SetAccount(string value)
        {
            try
            {
                this.adjustment.SetMemo(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Uses the QbConnection view of the adjustment, the same call the constructor makes just
        /// before SetRequestMode(0).
        /// </summary>
        public  void  SetInventoryReference(string value)
        {
            try
            {
                ((QbXml.Transactions.QbConnection)this.adjustment).SetConnectionString(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetLocation()
        {
            return adjustment.GetMessageSetId();
        }

        public  string GetOwner()
        {
            return adjustment.GetConnectionMode();
        }

        public  void  SetOwner(string value)
        {
            try
            {
                this.adjustment.ProcessXmlResponse(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  void  SetLocation(string value)
        {
            try
            {
                this.adjustment.SetQbxmlVersion(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Reads GetTxnId. This class has no matching setter for currency.
        /// </summary>
        public  string GetCurrency()
        {
            return adjustment.GetTxnId();
        }

        public  string GetCompany()
        {
            return adjustment.GetRefNumber();
        }

        public  void  SetCompany(string value)
        {
            try
            {
                this.adjustment.SetRefNumber(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetBatch()
        {
            return adjustment.GetCompanyFileName();
        }

        public  void  SetBatch(string value)
        {
            try
            {
                this.adjustment.SetTxnDate(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Commit, Discard, Refresh and Post each perform one adjustment operation and wrap a
        /// QbException in InQBException. None of them checks the adjustment's state first.
        /// </summary>
        public  void  Commit()
        {
            try
            {
                adjustment.AddObject();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  void  Discard()
        {
            try
            {
                adjustment.CloseSession();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Passes the text to Config through the Constants view and returns its result as is.
        /// </summary>
        public  string ExecuteCommand(string value)
        {
            try
            {
                return ((QbXml.Transactions.Constants)this.adjustment).Config(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// The cast calls QueryDataExt through QbXmlRequestBase, a call separate from the one
        /// GetDocumentNumber makes directly on the adjustment.
        /// </summary>
        public  void  Refresh()
        {
            try
            {
                ((QbXml.Transactions.QbXmlRequestBase)adjustment).QueryDataExt();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Like SetOwner and SetLocation, this target is not given a starting value by the
        /// constructor.
        /// </summary>
        public  void  SetPostingDate(string value)
        {
            try
            {
                this.adjustment.SendGet(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  void  Post()
        {
            try
            {
                adjustment.EstablishSession();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Virtual, so a subclass can take over the event. The base version relays only when a sink
        /// was supplied.
        /// </summary>
        public virtual  void OnError(int code,string description)
        {
            if (eventSink != null)
            {
                eventSink.Error(code, description);
            }
        }

        /// <summary>
        /// Relays to the sink's SSLServerAuthentication. Because handled is an array, any element
        /// the sink sets is seen by the caller holding that array.
        /// </summary>
        public virtual void OnData(byte[] data, string text, string name, string value, bool[] handled)
        {
            if (eventSink != null)
            {
                eventSink.SSLServerAuthentication(data, text, name, value, handled);
            }
        }

        /// <summary>
        /// OnStatus goes to the sink's SSLStatus, OnMessage to Status, and OnProgress to Warning.
        /// </summary>
        public virtual  void  OnStatus(string message)
        {
            if (eventSink != null)
            {
                eventSink.SSLStatus(message);
            }
        }

        public virtual  void  OnMessage(string message)
        {
            if (eventSink != null)
            {
                eventSink.Status(message);
            }
        }

        public virtual  void OnProgress(int code,string description)
        {
            if (eventSink != null)
            {
                eventSink.Warning(code, description);
            }
        }

    }
}
