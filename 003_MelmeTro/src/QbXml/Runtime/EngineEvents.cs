using System;
using nsoftware.InQB;
using nsoftware.IPWorksSSL;

namespace QbXml.Transactions
{
    /// <summary>
    /// Owner of an HTTP client (EHTTPS); the client reports its events through it.
    /// </summary>
    internal interface IHttpEventSink
    {
    }

    /// <summary>
    /// Owner of a TCP server (EIPDaemonS); the server reports its connection events through it.
    /// </summary>
    internal interface EventSink
    {
    }

    /// <summary>
    /// Owner told about status text and SSL client certificates of a server's connections.
    /// </summary>
    internal interface IStatusNotifier
    {
    }

    /// <summary>
    /// Owner of the Remote Connector server (Qbconnector).
    /// </summary>
    internal interface IEventRaiser
    {
    }

    /// <summary>
    /// Owner of a JSON parser (EJSONS).
    /// </summary>
    internal interface IJsonEventSink
    {
    }

    /// <summary>
    /// The engines' reports raised as their owner's events, each owner under its own method
    /// names (matched by the order of the events and their parameters).
    /// </summary>
    internal static class EngineEvents
    {
        // HTTP client -> EHTTPS.
        public static void iv(this IHttpEventSink sink, int code, string description) { Http(sink)?.fireConnectionStatus(code, description); }
        public static void EJ(this IHttpEventSink sink, string name, int code, string description) { Http(sink)?.OnHeaderEvent(name, code, description); }
        public static void iJ(this IHttpEventSink sink, int code, string description) { Http(sink)?.fireEndTransfer(code, description); }
        public static void Pw(this IHttpEventSink sink, int direction) { Http(sink)?.fireStartTransfer(direction); }
        public static void y(this IHttpEventSink sink, int direction, long bytes, int percent, byte[] data) { Http(sink)?.OnTransferEvent(direction, bytes, percent, data); }
        public static void Pi(this IHttpEventSink sink, int direction) { Http(sink)?.fireEndTransfer(direction, ""); }
        public static void iC(this IHttpEventSink sink, int code, string description) { Http(sink)?.fireError(code); }
        public static void ib(this IHttpEventSink sink, string name, string value) { Http(sink)?.fireHeaders(name, value); }
        public static void EC(this IHttpEventSink sink, string version, int code, string description) { Http(sink)?.fireStatus(version, code, description); }
        public static void R(this IHttpEventSink sink, string name, string value, string expires, string domain, string path, bool secure) { Http(sink)?.fireResponse(name, value, expires, domain, path, secure); }
        public static void iD(this IHttpEventSink sink, string location, bool[] accept) { Http(sink)?.fireRedirect(location, accept); }

        private static EHTTPS Http(IHttpEventSink sink)
        {
            return sink as EHTTPS;
        }

        // TCP server -> EIPDaemonS.
        public static void ED(this EventSink sink, string address, int port, bool[] accept) { Daemon(sink)?.OnDataReceivedEvent(address, port, accept); }
        public static void Eb(this EventSink sink, string connectionId, int code, string description) { Daemon(sink)?.OnConnectedEvent(connectionId, code, description); }
        public static void Ey(this EventSink sink, string connectionId, byte[] data, bool endOfLine) { Daemon(sink)?.fireDataIn(connectionId, data, endOfLine); }
        public static void Eq(this EventSink sink, string connectionId, int code, string description) { Daemon(sink)?.fireDisconnected(connectionId, code, description); }
        public static void PR(this EventSink sink, string connectionId) { Daemon(sink)?.OnDisconnectedEvent(connectionId); }
        public static void Eg(this EventSink sink, string connectionId, int code, string description) { Daemon(sink)?.fireError(connectionId, code, description); }

        private static EIPDaemonS Daemon(EventSink sink)
        {
            return sink as EIPDaemonS;
        }

        // Status text and SSL client certificates -> EIPDaemonS or Qbconnector.
        public static void Eq(this IStatusNotifier sink, string connectionId, string message)
        {
            if (sink is EIPDaemonS)
                ((EIPDaemonS)sink).fireStatusText(connectionId, message);
            else if (sink is Qbconnector)
                ((Qbconnector)sink).FireSslStatus(connectionId, message);
        }

        public static void N(this IStatusNotifier sink, string connectionId, byte[] certificate, string name, string issuer, string subject, bool[] accept)
        {
            if (sink is EIPDaemonS)
                ((EIPDaemonS)sink).fireTransfer(connectionId, certificate, name, issuer, subject, accept);
            else if (sink is Qbconnector)
                ((Qbconnector)sink).FireSslClientAuthentication(connectionId, certificate, name, issuer, subject, accept);
        }

        // Remote Connector server -> Qbconnector.
        public static void C(this IEventRaiser sink, string connectionId, int index, string remoteHost) { Connector(sink)?.FireConnected(connectionId, index, remoteHost); }
        public static void D(this IEventRaiser sink, string connectionId, int index, string remoteHost) { Connector(sink)?.FireDisconnected(connectionId, index, remoteHost); }
        public static void Eg(this IEventRaiser sink, string connectionId, string output) { Connector(sink)?.FireStatus(connectionId, output); }
        public static void E(this IEventRaiser sink, string connectionId, int index, string user, string password, bool[] accept) { Connector(sink)?.FireAuthorization(connectionId, index, user, password, accept); }
        public static void q(this IEventRaiser sink, string connectionId, int index, string data) { Connector(sink)?.FireRequest(connectionId, index, data); }
        public static void g(this IEventRaiser sink, string connectionId, int index, string response) { Connector(sink)?.FireResponse(connectionId, index, response); }
        public static void x(this IEventRaiser sink, string connectionId, string name, string value) { Connector(sink)?.FireHeader(connectionId, name, value); }

        private static Qbconnector Connector(IEventRaiser sink)
        {
            return sink as Qbconnector;
        }
    }

    /// <summary>
    /// Objects that list their internal property names (certificates, authorized users).
    /// </summary>
    internal interface ICertificateInternals
    {
    }
}

namespace nsoftware.InQB
{
    using QbXml.Transactions;

    /// <summary>
    /// The property listing of an ICertificateInternals, from the class that has it.
    /// </summary>
    internal static class CertificateInternals
    {
        public static string[] GetInternalNames(this ICertificateInternals value)
        {
            if (value is CertificateData)
                return ((CertificateData)value).GetInternalNames();
            if (value is nsoftware.InQB.Certificate)
                return ((nsoftware.InQB.Certificate)value).GetInternalNames();
            return new string[0];
        }

        public static bool HasInternalFlag(this ICertificateInternals value)
        {
            if (value is CertificateData)
                return ((CertificateData)value).HasInternalFlag();
            if (value is nsoftware.InQB.Certificate)
                return ((nsoftware.InQB.Certificate)value).HasInternalFlag();
            return false;
        }

        public static string[] GetPropertyNames(this ICertificateInternals value)
        {
            if (value is nsoftware.InQB.AuthorizedUser)
                return ((nsoftware.InQB.AuthorizedUser)value).GetPropertyNames();
            return GetInternalNames(value);
        }

        public static bool HasValue(this ICertificateInternals value)
        {
            if (value is nsoftware.InQB.AuthorizedUser)
                return ((nsoftware.InQB.AuthorizedUser)value).HasValue();
            return HasInternalFlag(value);
        }
    }
}
