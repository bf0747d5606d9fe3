using System;
using System.Threading;

namespace QbXml.Transactions
{
    /// <summary>
    /// A component that keeps the request object created for it (the first one).
    /// </summary>
    internal interface IRequestOwner
    {
        ConnectionBase RequestObject { get; set; }
    }

    /// <summary>
    /// The request of a component: the last one sent, or else its add request, built without
    /// sending it (the writetofile path).
    /// </summary>
    internal static class RequestPreview
    {
        public static string BuildAdd(IRequestOwner host)
        {
            return BuildAdd(host.RequestObject as QbXmlRequestBase);
        }

        public static string BuildAdd(QbXmlRequestBase request)
        {
            if (request == null)
                return "";
            if (request.OutgoingRequest.Length > 0)
                return request.OutgoingRequest;
            request.SetRequestMode(1);
            try
            {
                request.AddObject();
            }
            finally
            {
                request.SetRequestMode(0);
            }
            return request.OutgoingRequest;
        }
    }

    /// <summary>
    /// Base of the connection objects (QbConnection and its requests, CacheConnection) and of the
    /// socket servers: routes configuration settings to GetSessionParameter.
    /// </summary>
    public class ConnectionBase : Constants
    {
        protected internal object ConnectionObject;
        /// <summary>Request timeout in seconds from the connection string (0: default).</summary>
        protected internal int dej;

        public ConnectionBase()
        {
        }

        public ConnectionBase(object owner)
        {
            this.ConnectionObject = owner;
            IRequestOwner host = owner as IRequestOwner;
            if (host != null && host.RequestObject == null)
                host.RequestObject = this;
        }

        protected internal override string ReadSetting(ConfigSource setting)
        {
            string result = this.GetSessionParameter(setting);
            // FullRequest=True, set by the writetofile paths, builds the add request unsent, so the
            // getters of the last outgoing request return it.
            if (setting.NameEquals("FullRequest") && !setting.IsRead() && setting.GetBoolValue())
                RequestPreview.BuildAdd(this as QbXmlRequestBase);
            return result;
        }

        /// <summary>
        /// Settings by their engine names; what no subclass knows goes on to the field lookup.
        /// </summary>
        protected internal virtual string GetSessionParameter(ConfigSource setting)
        {
            return this.GetSessionParameter((ConfigProperty)setting);
        }

        /// <summary>
        /// Settings by field name; the end of the chain, where a name is unknown.
        /// </summary>
        protected internal virtual string GetSessionParameter(ConfigProperty setting)
        {
            throw new QbStatusException(401, "Unknown configuration setting: " + setting.GetName() + ".");
        }

        public virtual void NotifyListenerError(int code, string message)
        {
        }

        public virtual void SetSpecialField(string name, string value)
        {
        }

        public virtual string GetSpecialField(string name)
        {
            return "";
        }

        /// <summary>
        /// Starts the object; only the socket servers have something to start.
        /// </summary>
        public virtual void wL()
        {
        }

        /// <summary>
        /// Waits up to the given time for another thread: while this thread holds the lock of
        /// the connection's owner (as the session does when it waits for its worker), the lock
        /// is released during the wait.
        /// </summary>
        public void NC(int milliseconds)
        {
            if (ConnectionObject != null && Monitor.IsEntered(ConnectionObject))
                Monitor.Wait(ConnectionObject, milliseconds);
            else
                Thread.Sleep(milliseconds);
        }

        /// <summary>
        /// Closes what the object holds; the objects here hold nothing that needs closing.
        /// </summary>
        public virtual void Dispose()
        {
        }

        /// <summary>
        /// Lets other threads run while waiting on a state change.
        /// </summary>
        public void wz()
        {
            Thread.Sleep(1);
        }
    }
}
