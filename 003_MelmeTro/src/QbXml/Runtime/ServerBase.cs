using System;
using System.Net.Sockets;
using System.Threading;

namespace QbXml.Transactions
{
    /// <summary>
    /// Base of the socket objects: the HTTP client, the listening servers and each accepted
    /// connection. It keeps the socket settings the servers copy to their connections, the
    /// local address, the firewall settings (GetFirewall) and a pending error (SetPendingError/PendingError).
    /// Setting pairs (getter / setter): SSL provider wP/iz, cipher strength wu/wK, enabled
    /// protocols wh/wE, security flags wm/wN, SSL client mode wA/Ri, keep-alive fi/Rz,
    /// linger fK/Rg, connection type RR/RN (1 SSL, 3 plain), certificate ws/ww.
    /// </summary>
    internal class ServerBase : ConnectionBase
    {
        /// <summary>Lock object of the socket object.</summary>
        protected internal object deg = new object();
        /// <summary>Whether SSL is available.</summary>
        protected internal bool b = true;
        /// <summary>Whether the object is active (listening or connected).</summary>
        protected internal bool dee;
        /// <summary>Text encoder of the socket.</summary>
        protected internal TextEncoder deb = new TextEncoder();
        /// <summary>Line and SSL options of the socket.</summary>
        protected internal SocketOptions dyo = new SocketOptions();
        /// <summary>Local host name set for binding.</summary>
        protected internal string dym = "";
        /// <summary>Firewall settings.</summary>
        protected internal FirewallTunnel FirewallSettings;
        /// <summary>Pending error, raised by ig().</summary>
        protected internal QbException PendingError;

        private string localHost = "";
        private int localPort;
        private int timeout;
        private int inBufferSize = 65536;
        private int outBufferSize = 65536;
        private string sslProvider = "";
        private int cipherStrength;
        private int enabledProtocols;
        private int securityFlags;
        private bool sslClientMode;
        private bool keepAlive;
        private bool linger = true;
        private int connectionType = 3;
        private bool paused;
        private bool useIPv6;
        private string culture = "";
        private string uiCulture = "";
        private int maxLineLength = 2048;
        protected internal byte[] LineEnd = new byte[0];
        private bool singleLineMode;
        private int readTimeoutMode;
        private int connectionFlags;
        private object certificate;
        private bool acceptData = true;
        private string remoteHost = "";
        private object synchronizingObject;
        /// <summary>Connection whose data or event is being handled.</summary>
        protected internal string CurrentConnectionId = "";
        private int remotePort;

        public ServerBase(object owner, object context) : base(owner)
        {
            FirewallSettings = new FirewallTunnel();
        }

        /// <summary>The firewall settings.</summary>
        public FirewallTunnel GetFirewall()
        {
            return FirewallSettings;
        }

        public virtual void SetLocalHost(string host) { localHost = host ?? ""; }
        public virtual string GetLocalHost() { return localHost; }
        public virtual void SetLocalPort(int port) { localPort = port; }
        public virtual int GetLocalPort() { return localPort; }

        /// <summary>Local host for the connection (bind address).</summary>
        public void wf(string host) { SetLocalHost(host); }
        /// <summary>Local port for the connection.</summary>
        public void wP(int port) { SetLocalPort(port); }

        public virtual void SetActive(bool active) { dee = active; }
        public virtual void SetPaused(bool value) { paused = value; }
        public virtual bool IsPausedState() { return paused; }

        /// <summary>Timeout in seconds (0 waits for ever).</summary>
        public void Nv(int seconds) { timeout = seconds; SocketTimeout = seconds; }
        public int GetTimeout() { return timeout; }

        public void wu(int size) { inBufferSize = size; }
        public void wh(int size) { outBufferSize = size; }
        public int ff() { return inBufferSize; }
        public int fP() { return outBufferSize; }

        public string wP() { return sslProvider; }
        public void iz(string value) { sslProvider = value ?? ""; }
        public int wu() { return cipherStrength; }
        public void wK(int value) { cipherStrength = value; }
        public int wh() { return enabledProtocols; }
        public void wE(int value) { enabledProtocols = value; }
        public int wm() { return securityFlags; }
        public void wN(int value) { securityFlags = value; }
        public bool wA() { return sslClientMode; }
        public void Ri(bool value) { sslClientMode = value; }
        public bool Ri() { return sslClientMode; }
        public void wD(bool value) { sslClientMode = value; }
        public void wA(bool value) { singleLineMode = value; }
        public bool fi() { return keepAlive; }
        public void Rz(bool value) { keepAlive = value; }
        public bool fK() { return linger; }
        public void Rg(bool value) { linger = value; }
        public void fK(int value) { readTimeoutMode = value; }

        /// <summary>Connection type: 1 SSL, 3 plain.</summary>
        public int RR() { return connectionType; }
        public void RN(int type) { connectionType = type; }

        /// <summary>Server certificate.</summary>
        public object ws() { return certificate; }
        public void ww(object value) { certificate = value; }

        /// <summary>Whether IPv6 is used.</summary>
        public bool wx() { return useIPv6; }
        public void wv(bool value) { useIPv6 = value; }

        /// <summary>Prepares the socket settings before listening or connecting.</summary>
        public void wv()
        {
            if (FirewallSettings == null)
                FirewallSettings = new FirewallTunnel();
        }

        public string iq() { return culture; }
        public void @if(string value) { culture = value ?? ""; }
        public string ig() { return uiCulture; }
        public void iP(string value) { uiCulture = value ?? ""; }

        public int GetMaxLineLength() { return maxLineLength; }
        public void Ry(int value) { maxLineLength = value; }
        /// <summary>Line end of received data; empty for raw blocks.</summary>
        public void RC(byte[] value) { LineEnd = value ?? new byte[0]; }
        public void wC(bool value) { singleLineMode = value; }
        public void RL(int value) { readTimeoutMode = value; }
        public int fN() { return readTimeoutMode; }
        public void fN(int value) { readTimeoutMode = value; }
        public int fR() { return connectionFlags; }
        public void fE(int value) { connectionFlags = value; }
        public int fw() { return inBufferSize; }
        public int fu() { return readTimeoutMode; }
        public int wz() { return SocketTimeout; }
        public void wJ(int value) { SocketTimeout = value; }
        public void NA(int value) { SocketTimeout = value; }
        public void iw(int value) { SocketBufferSize = value; }
        public bool wq() { return acceptData; }
        public void wO(bool value) { acceptData = value; }
        public int Rt() { return outBufferSize; }
        public void RP(int value) { outBufferSize = value; }
        public bool Rw() { return keepAlive; }
        public void RE(bool value) { keepAlive = value; }
        public bool Rf() { return linger; }
        public void Rw(bool value) { linger = value; }

        /// <summary>Remote end of the connection.</summary>
        public string GetRemoteHost() { return remoteHost; }
        public string RJ() { return remoteHost; }
        public int GetRemotePort() { return remotePort; }
        protected internal void SetRemote(string host, int port)
        {
            remoteHost = host;
            remotePort = port;
        }

        /// <summary>Object whose thread the owner's events are raised on (kept for the owner).</summary>
        public void SetSynchronizingObject(object value) { synchronizingObject = value; }
        public object GetSynchronizingObject() { return synchronizingObject; }

        /// <summary>Connection whose data or event is being handled.</summary>
        public string GetConnectionId() { return CurrentConnectionId; }

        /// <summary>Server certificate.</summary>
        public CertificateData GetSslCert() { return certificate as CertificateData; }
        public void SetSslCert(CertificateData value) { certificate = value; }

        /// <summary>Reports an error raised by the owner's event handler.</summary>
        public void FireException(QbException error)
        {
            ReportServerError(error.ReadErrorCode(), QbException.GetMessageOf(error));
        }

        /// <summary>Stores an error to raise later (null clears it).</summary>
        public void SetPendingError(Exception error)
        {
            if (error == null)
                PendingError = null;
            else if (PendingError == null)
                PendingError = error as QbException ?? new QbException(error);
        }

        /// <summary>Reports a server error; the servers pass it to their owner.</summary>
        public virtual void ReportServerError(int code, string description)
        {
        }

        /// <summary>Closes the socket; overridden by the objects that hold one.</summary>
        public virtual void Nb(bool graceful, bool notify)
        {
        }

        /// <summary>Sends bytes; overridden by the objects that hold a socket.</summary>
        public virtual void RD(byte[] data)
        {
        }

        /// <summary>Sends count bytes of data from offset.</summary>
        public virtual void EP(byte[] data, int offset, int count)
        {
            byte[] part = new byte[count];
            Array.Copy(data, offset, part, 0, count);
            RD(part);
        }

        /// <summary>Closes the connection.</summary>
        public virtual void Rs(bool keepAlive)
        {
            Nb(false, false);
        }

        /// <summary>Starts the object (a server starts listening).</summary>
        public override void wL()
        {
            SetActive(true);
        }

        public virtual void Dispose2(bool disposing)
        {
            Nb(false, false);
        }

        public override void Dispose()
        {
            Dispose2(true);
        }

        protected internal override string ReadSetting(ConfigSource setting)
        {
            if (setting.NameEquals("LocalHost"))
            {
                if (setting.IsRead())
                    return GetLocalHost();
                SetLocalHost(setting.GetValue());
                return Constants.EmptyValue;
            }
            if (setting.NameEquals("LocalPort"))
            {
                if (setting.IsRead())
                    return Constants.EmptyValue + GetLocalPort();
                SetLocalPort(setting.GetIntValue());
                return Constants.EmptyValue;
            }
            if (setting.NameEquals("Timeout"))
            {
                if (setting.IsRead())
                    return Constants.EmptyValue + GetTimeout();
                Nv(setting.GetIntValue());
                return Constants.EmptyValue;
            }
            return base.ReadSetting(setting);
        }
    }

    /// <summary>
    /// Turns text into the bytes sent on a socket (PK).
    /// </summary>
    internal sealed class TextEncoder
    {
        public byte[] PK(string text)
        {
            return HttpText.GetBytes(text);
        }
    }

    /// <summary>
    /// Read options of a socket: Rb marks a read in progress, RC the largest read, fR the host
    /// name to check the server certificate against, fh whether a read times out.
    /// </summary>
    internal sealed class SocketOptions
    {
        internal bool Reading;
        internal int MaxRead;
        internal string ServerName = "";
        internal bool TimedReads;

        public void Rb(bool value) { Reading = value; }
        public void RC(int value) { MaxRead = value; }
        public void fR(string value) { ServerName = value ?? ""; }
        public void fh(bool value) { TimedReads = value; }
    }
}
