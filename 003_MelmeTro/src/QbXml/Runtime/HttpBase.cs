using System;
using System.IO;
using System.Net.Security;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace QbXml.Transactions
{
    /// <summary>
    /// Counter of one transfer direction: Total the total expected, Percent the percentage of a count.
    /// </summary>
    internal sealed class TransferCounter
    {
        public long Total;

        public int Percent(long done)
        {
            if (Total <= 0)
                return 0;
            return (int)Math.Min(100, done * 100 / Total);
        }
    }

    /// <summary>
    /// Client socket engine under HttpClient. Connect connects to SetTargetHost/SetTargetPort (through an HTTP CONNECT
    /// tunnel when the firewall type is 1, over SSL when the type RR is 1); SendText, WriteBody and Send
    /// send; ReadLine reads one line; while receiving is on (SetReceiving) every wz call reads what has arrived
    /// and hands it to ProcessResponseData, as lines (line mode, wC) or as raw blocks of at most
    /// dyo.MaxRead bytes. The body can go to a local file (localFile, SetLocalFile/GetLocalFile, OpenLocalFile, WriteToLocalFile).
    /// </summary>
    internal class HttpBase : ServerBase
    {
        /// <summary>Local file the response body is written to.</summary>
        protected internal string localFile = "";
        /// <summary>Authentication scheme: 0 basic, 1 digest, 2 raw, 3 none, 4 NTLM, 5 negotiate, 6 OAuth, 7 any.</summary>
        protected internal int authScheme;
        /// <summary>System proxy list (http_proxy).</summary>
        protected internal string systemProxies = Environment.GetEnvironmentVariable("http_proxy") ?? "";
        /// <summary>Domain for NTLM credentials.</summary>
        protected internal string credentialDomain = "";
        /// <summary>Last line read.</summary>
        protected internal string lastLine = "";
        /// <summary>Upload stream and attached file; dzf closes the stream after use.</summary>
        protected internal IUploadSource uploadSource;
        protected internal string attachedFile = "";
        protected internal bool closeUploadStream;
        /// <summary>Bytes sent of the body.</summary>
        protected internal long bytesSent;
        /// <summary>Counters of the upload (0) and download (1).</summary>
        protected internal TransferCounter[] transferCounters = { new TransferCounter(), new TransferCounter() };
        /// <summary>Default port.</summary>
        protected internal int eep = 80;

        private string remoteHost = "";
        private int remotePort = 80;
        private TcpClient client;
        private Stream stream;
        private bool receiving;
        private bool lineMode = true;
        private readonly MemoryStream pending = new MemoryStream();
        private FileStream outputFile;

        public HttpBase(object owner, object config) : base(owner, config)
        {
        }

        /// <summary>Host to connect to.</summary>
        public void SetTargetHost(string host) { remoteHost = host ?? ""; }
        /// <summary>Port to connect to.</summary>
        public void SetTargetPort(int port) { remotePort = port; }
        /// <summary>Host the request is for (used as the SPN target).</summary>
        public string GetTargetHost() { return remoteHost; }

        /// <summary>Whether the socket is connected.</summary>
        public bool IsConnected()
        {
            return client != null && stream != null && (client.Connected || pending.Length > 0);
        }

        /// <summary>Largest raw read.</summary>
        public long GetMaxRead()
        {
            return Math.Max(ff(), 4096);
        }

        public void SetReceiving(bool on) { receiving = on; }
        public bool IsReceiving() { return receiving; }
        public new void wC(bool line) { lineMode = line; }

        /// <summary>Bytes to be sent for the chunked body; nothing to prepare.</summary>
        public void Rv(bool chunked)
        {
        }

        /// <summary>Connects.</summary>
        public void Connect()
        {
            Nb(false, false);
            string host = remoteHost;
            int port = remotePort;
            bool tunnel = FirewallSettings != null && FirewallSettings.GetTunnelType() == 1 && FirewallSettings.GetHost().Length > 0;
            if (FirewallSettings != null && FirewallSettings.GetTunnelType() > 1)
                throw new QbException(118, "Only HTTP firewall tunnels are supported.");
            try
            {
                client = new TcpClient();
                int seconds = GetTimeout();
                if (seconds > 0)
                {
                    client.ReceiveTimeout = seconds * 1000;
                    client.SendTimeout = seconds * 1000;
                }
                if (tunnel)
                    client.Connect(FirewallSettings.GetHost(), FirewallSettings.GetPort() == 0 ? 80 : FirewallSettings.GetPort());
                else
                    client.Connect(host, port);
                stream = client.GetStream();
                if (tunnel)
                    OpenTunnel(host, port);
                if (RR() == 1)
                {
                    SslStream ssl = new SslStream(stream, false);
                    ssl.AuthenticateAsClient(dyo.ServerName.Length > 0 ? dyo.ServerName : host);
                    stream = ssl;
                }
                pending.SetLength(0);
                SetActive(true);
            }
            catch (Exception ex)
            {
                Nb(false, false);
                if (ex is QbException)
                    throw;
                throw new QbException(ex, 151, "Cannot connect to " + host + ":" + port + ": " + QbException.GetMessageOf(ex));
            }
        }

        private void OpenTunnel(string host, int port)
        {
            FirewallSettings.Busy = true;
            try
            {
                string request = "CONNECT " + host + ":" + port + " HTTP/1.1" + Constants.CrLf + "Host: " + host + ":" + port + Constants.CrLf;
                if (FirewallSettings.GetUser().Length > 0)
                    request += "Proxy-Authorization: Basic " + HttpText.ToBase64(1, FirewallSettings.GetUser() + Constants.Colon + FirewallSettings.GetPassword()) + Constants.CrLf;
                request += Constants.CrLf;
                byte[] bytes = HttpText.GetBytes(request);
                stream.Write(bytes, 0, bytes.Length);
                string status = ReadLine();
                if (status.Split(' ').Length < 2 || !status.Split(' ')[1].StartsWith("2"))
                    throw new QbException(118, "Firewall tunnel refused: " + status);
                while (ReadLine().Length > 0)
                {
                }
            }
            finally
            {
                FirewallSettings.Busy = false;
            }
        }

        /// <summary>Closes the connection.</summary>
        public override void Nb(bool graceful, bool notify)
        {
            try
            {
                if (stream != null)
                    stream.Close();
                if (client != null)
                    client.Close();
            }
            catch (Exception)
            {
            }
            stream = null;
            client = null;
            pending.SetLength(0);
            SetActive(false);
        }

        public void Disconnect()
        {
            Nb(false, false);
        }

        /// <summary>Sends text.</summary>
        public void SendText(string text, int mode)
        {
            WriteBody(deb.PK(text), mode);
        }

        /// <summary>Sends bytes.</summary>
        public void WriteBody(byte[] data, int mode)
        {
            Send(data, 0, data.Length, mode);
        }

        /// <summary>Sends count bytes of buffer from offset.</summary>
        public void Send(byte[] buffer, int offset, int count, int mode)
        {
            if (stream == null)
                throw new QbException(151, "Not connected.");
            stream.Write(buffer, offset, count);
            OnDataSent(0, HttpText.CopyBytes(buffer, offset, count));
        }

        public override void RD(byte[] data)
        {
            WriteBody(data, 1);
        }

        /// <summary>Reads one line from the connection (without its line end).</summary>
        public string ReadLine()
        {
            MemoryStream line = new MemoryStream();
            while (true)
            {
                int value = ReadByte();
                if (value < 0)
                {
                    Nb(false, false);
                    break;
                }
                if (value == '\n')
                    break;
                line.WriteByte((byte)value);
            }
            byte[] bytes = line.ToArray();
            int length = bytes.Length;
            if (length > 0 && bytes[length - 1] == '\r')
                length--;
            lastLine = Encoding.UTF8.GetString(bytes, 0, length);
            return lastLine;
        }

        private int ReadByte()
        {
            if (pending.Length > 0)
            {
                byte[] rest = pending.ToArray();
                pending.SetLength(0);
                pending.Write(rest, 1, rest.Length - 1);
                return rest[0];
            }
            if (stream == null)
                return -1;
            try
            {
                return stream.ReadByte();
            }
            catch (IOException)
            {
                return -1;
            }
        }

        /// <summary>
        /// Lets the transfer go on: while receiving is on, reads what has arrived and hands it to
        /// ProcessResponseData; otherwise waits a moment.
        /// </summary>
        public new void wz()
        {
            if (!receiving || !IsConnected())
            {
                Thread.Sleep(1);
                return;
            }
            if (lineMode)
            {
                string text = ReadLine();
                if (!IsConnected() && text.Length == 0)
                    return;
                ProcessResponseData(HttpText.GetBytes(text), true);
                return;
            }
            int max = dyo.MaxRead > 0 ? dyo.MaxRead : (int)GetMaxRead();
            byte[] buffer = new byte[max];
            int read;
            if (pending.Length > 0)
            {
                byte[] rest = pending.ToArray();
                read = Math.Min(max, rest.Length);
                Array.Copy(rest, buffer, read);
                pending.SetLength(0);
                pending.Write(rest, read, rest.Length - read);
            }
            else
            {
                try
                {
                    read = stream.Read(buffer, 0, max);
                }
                catch (IOException)
                {
                    read = 0;
                }
            }
            if (read <= 0)
            {
                Nb(false, false);
                return;
            }
            byte[] data = new byte[read];
            Array.Copy(buffer, data, read);
            ProcessResponseData(data, false);
        }

        /// <summary>Receives what the connection delivers (a line or a raw block).</summary>
        public virtual void ProcessResponseData(byte[] data, bool isLine)
        {
        }

        /// <summary>Interrupts the current action.</summary>
        public virtual void Interrupt()
        {
            SetPendingError(new QbException(154, "Interrupted."));
            Nb(false, false);
        }

        /// <summary>Raises the pending error, if any.</summary>
        public void ThrowPendingError()
        {
            if (PendingError != null)
            {
                QbException error = PendingError;
                PendingError = null;
                throw error;
            }
        }

        /// <summary>Reports an error as the error event.</summary>
        public void ReportError(QbException error)
        {
            OnError(error.ReadErrorCode(), QbException.GetMessageOf(error));
        }

        /// <summary>Clears the counters of a new transfer.</summary>
        public void ResetCounters()
        {
            bytesSent = 0;
            transferCounters[0].Total = 0;
            transferCounters[1].Total = 0;
        }

        /// <summary>Length of the upload stream or attached file.</summary>
        public long GetUploadLength()
        {
            if (uploadSource is ByteArrayUploadSource)
                return 0;
            if (attachedFile != null && attachedFile.Length > 0 && File.Exists(attachedFile))
                return new FileInfo(attachedFile).Length;
            return 0;
        }

        /// <summary>Local file name of the response body.</summary>
        public string GetLocalFile() { return localFile; }
        public void SetLocalFile(string path) { localFile = path ?? ""; }
        /// <summary>Whether the body goes to the local file.</summary>
        public bool WritesToLocalFile() { return localFile != null && localFile.Length > 0; }

        /// <summary>Opens the local file at the given offset.</summary>
        public void OpenLocalFile(long offset)
        {
            CloseLocalFile();
            try
            {
                outputFile = new FileStream(localFile, offset == 0 ? FileMode.Create : FileMode.OpenOrCreate, FileAccess.Write);
                outputFile.Seek(offset, SeekOrigin.Begin);
            }
            catch (IOException ex)
            {
                throw new QbException(ex, 151, "Cannot open LocalFile " + localFile + ": " + QbException.GetMessageOf(ex));
            }
        }

        /// <summary>Writes received body bytes to the local file.</summary>
        public void WriteToLocalFile(byte[] buffer, int offset, int count, byte[] unused)
        {
            if (outputFile == null)
                return;
            outputFile.Write(buffer, offset, count);
        }

        /// <summary>Closes the local file.</summary>
        public void CloseLocalFile()
        {
            if (outputFile != null)
            {
                outputFile.Close();
                outputFile = null;
            }
        }

        /// <summary>Ends the action: closes the local file.</summary>
        public new void wL()
        {
            CloseLocalFile();
        }

        /// <summary>Reports count bytes of buffer as transferred.</summary>
        public void ReportTransfer(int direction, long total, byte[] buffer, int offset, int count)
        {
            OnTransfer(direction, total, HttpText.CopyBytes(buffer, offset, count));
        }

        /// <summary>
        /// NTLM and Negotiate tokens need the platform client (UsePlatformHTTPClient=True).
        /// </summary>
        public string GetAuthToken(string mechanism, string user, string password, string host, string token)
        {
            throw new QbException(160, mechanism + " authentication needs UsePlatformHTTPClient=True.");
        }

        /// <summary>Other header lines, each ended by CR LF.</summary>
        public static string FormatOtherHeaders(string headers)
        {
            if (headers == null || headers.Length == 0)
                return "";
            headers = headers.Replace("\r\n", "\n").Replace("\n", "\r\n");
            if (!headers.EndsWith("\r\n"))
                headers += "\r\n";
            return headers;
        }

        public virtual void Ns(int code, string description) { }
        public virtual void O(string name, int code, string description, string detail) { }
        public virtual void NC(int code, string description) { }
        public virtual void OnStartTransfer(int direction) { }
        public virtual void OnTransfer(int direction, long bytes, byte[] data) { }
        public virtual void OnDataSent(int direction, byte[] data) { }
        public virtual void OnEndTransfer(int direction) { }
        public virtual void OnError(int code, string description) { }

        /// <summary>HTTP settings by name; what no subclass knows is a socket setting.</summary>
        protected internal virtual string ReadHttpSetting(ConfigSource option)
        {
            return base.ReadSetting(option);
        }

        protected internal override string ReadSetting(ConfigSource setting)
        {
            return ReadHttpSetting(setting);
        }

        public override void Dispose2(bool disposing)
        {
            CloseLocalFile();
            base.Dispose2(disposing);
        }
    }

    /// <summary>
    /// The HTTP client as the connector session, QuickBooks Online login and EHTTPS drive it.
    /// </summary>
    internal sealed class HttpDownloader : HttpClient
    {
        public HttpDownloader(object owner, object config) : base(owner, config)
        {
            if (owner is HttpsComponentBase)
                ((HttpsComponentBase)owner).Downloader = this;
        }

        public string GetTransferredText() { return HttpText.GetString(GetTransferredData()); }
        public void SetAuthorizationIfAny(string authorization) { if (authorization.Length > 0) SetAuthorization(authorization); }

        /// <summary>
        /// A "Name=Value" setting is configuration; a bare name reads that response header.
        /// </summary>
        public string iR(string text)
        {
            if (text.IndexOf('=') >= 0)
                return base.Config(text);
            HttpHeader header = HttpHeaderParser.Find(requestHeaders, text);
            return header == null ? "" : header.GetValue();
        }
    }
}
