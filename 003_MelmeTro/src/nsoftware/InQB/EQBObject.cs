/*
 * Wraps one ListRequest and exposes its settings and calls as flat methods, passing itself to the
 * ListRequest as both component host and server-event receiver. Setters and action methods forward
 * one call each and rethrow any QbException as InQBException. Plain getters, GetItemCount and
 * GetItemName do not wrap. GetItemCount, GetItemName and Refresh each call QueryDataExt afresh,
 * and notifications go to the optional IEQBObjectEvents sink.
 */
using System;

namespace nsoftware.InQB
{
    public class EQBObject : QbXml.Transactions.IServerEvents, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, IDisposable
    {
        /// <summary>
        /// Chains with a null sink, so each Notify method below then does nothing.
        /// </summary>
        public EQBObject()
            : this((IEQBObjectEvents)null)
        {
        }

        // the object that does most of the work
        private QbXml.Transactions.ListRequest request = null;

        // a pointer to the parent's EventSink
        private IEQBObjectEvents events = null;

        public EQBObject(IEQBObjectEvents events)
        {
            this.events = events;
            // A QbException here is swallowed, so construction still succeeds. The later setters
            // are skipped, and if ListRequest's constructor threw, the field stays null.
            try
            {
                // The casts choose which role this instance fills for each parameter.
                this.request = new QbXml.Transactions.ListRequest((QbXml.Transactions.IComponentHost)this, (QbXml.Transactions.IServerEvents)this);
                // Seeds empty request type, entity name and connection string, and request mode 0.
                this.request.SetRequestType("");
                this.request.SetEntityName("");
                this.request.SetConnectionString("");
                this.request.SetRequestMode(0);
            }
            catch (QbXml.Transactions.QbException)
            {
            }
        }
        public void Dispose()
        {
            if (request != null)
            {
                request.Dispose();
                // Nulling the field makes a repeat Dispose do nothing, and later calls that reach
                // request throw NullReferenceException.
                request = null;
            }
        }

        /// <summary>
        /// Writes the request type.
        /// </summary>
        public void SetLabel(string value)
        {
            try
            {
                this.request.SetRequestType(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Writes the entity name.
        /// </summary>
        public void SetDescription(string value)
        {
            try
            {
                this.request.SetEntityName(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Writes the connection string.
        /// </summary>
        public void SetCode(string value)
        {
            try
            {
                this.request.SetConnectionString(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Returns the XPath text, not the request type that SetLabel writes.
        /// </summary>
        public string GetLabel()
        {
            var result = request.GetXPathText();
            return result;
        }

        public string GetDescription()
        {
            var result = request.GetConnectionMode();
            return result;
        }

        /// <summary>
        /// Hands the value to ProcessXmlResponse.
        /// </summary>
        public void SetAddress(string value)
        {
            try
            {
                this.request.ProcessXmlResponse(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public void SetNote(string value)
        {
            try
            {
                this.request.SetQbxmlVersion(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Counts the result of one QueryDataExt call; GetItemName makes its own call, so the count
        /// and the items come from separate calls.
        /// </summary>
        public int GetItemCount()
        {
            return request.QueryDataExt().Count;
        }

        public string GetItemName(int index)
        {
            // Entries must be ResponseEntry. Valid indexes run from 0 to GetItemCount() minus 1,
            // so a count of 3 allows 0, 1 and 2.
            string result = ((QbXml.Transactions.ResponseEntry)this.request.QueryDataExt()[index]).GetResponseXml();
            return result;
        }

        public int GetTypeCode()
        {
            // The cast to QbXmlRequestBase selects the GetXChildCount that returns int.
            return ((QbXml.Transactions.QbXmlRequestBase)request).GetXChildCount();
        }

        public void SetCategory(string value)
        {
            try
            {
                this.request.NotifyStatusText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetCategory()
        {
            var result = request.GetXText();
            return result;
        }

        /// <summary>
        /// Calls AddObject on the request.
        /// </summary>
        public void Close()
        {
            try
            {
                request.AddObject();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Passes the pair to AddElement.
        /// </summary>
        public void SetPair(string name, string value)
        {
            try
            {
                this.request.AddElement(name, value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Calls CloseSession on the request.
        /// </summary>
        public void Save()
        {
            try
            {
                request.CloseSession();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public string GetResolvedName(string value)
        {
            try
            {
                return ((QbXml.Transactions.Constants)this.request).Config(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public void Refresh()
        {
            try
            {
                ((QbXml.Transactions.QbXmlRequestBase)request).QueryDataExt();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public void SetLinked(string value)
        {
            try
            {
                this.request.SendGet(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Unlike the plain getters, this one wraps a QbException from GetElementValue.
        /// </summary>
        public string GetValue(string name)
        {
            try
            {
                return this.request.GetElementValue(name);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public void Void()
        {
            try
            {
                request.EstablishSession();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Calls ResetState on the request.
        /// </summary>
        public void Delete()
        {
            try
            {
                request.ResetState();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Hands the name to ProcessRawXml and returns its result.
        /// </summary>
        public string GetLinkedValue(string name)
        {
            try
            {
                return this.request.ProcessRawXml(name);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public void Reset()
        {
            try
            {
                request.ModifyObject();
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Called back by the request as host or event receiver; with no sink the notice is
        /// dropped.
        /// </summary>
        public virtual void NotifyItemChanged(int index, string value)
        {
            if (events != null) events.OnItemChanged(index, value);
        }

        public virtual void NotifyDataReceived(byte[] data, string name, string value, string detail, bool[] flags)
        {
            if (events != null) events.OnDataReceived(data, name, value, detail, flags);
        }

        public virtual void NotifyLabelChanged(string label)
        {
            if (events != null) events.OnLabelChanged(label);
        }

        public virtual void NotifyDescriptionChanged(string description)
        {
            if (events != null) events.OnDescriptionChanged(description);
        }

        public virtual void NotifyCodeChanged(int index, string value)
        {
            if (events != null) events.OnCodeChanged(index, value);
        }
    }
}
