using System;
using System.Collections;
using System.IO;
using System.IO.Compression;
using System.Text;

namespace QbXml.Transactions
{
    /// <summary>
    /// Growable byte buffer: Clear clears, Append appends bytes or a slice, AppendByte one byte;
    /// ToArray gives the bytes and GetText the text.
    /// </summary>
    internal sealed class DataBuffer
    {
        private readonly MemoryStream data = new MemoryStream();

        public void Clear()
        {
            data.SetLength(0);
        }

        public DataBuffer Append(byte[] bytes)
        {
            data.Write(bytes, 0, bytes.Length);
            return this;
        }

        public void AppendByte(byte value)
        {
            data.WriteByte(value);
        }

        public void Append(byte[] bytes, int offset, int count)
        {
            data.Write(bytes, offset, count);
        }

        public byte[] ToArray()
        {
            return data.ToArray();
        }

        public string GetText()
        {
            return HttpText.GetString(data.ToArray());
        }
    }

    /// <summary>
    /// Output of the decompressor: Append appends, ToArray gives the bytes, Clear clears.
    /// </summary>
    internal sealed class OutputBuffer
    {
        private readonly MemoryStream data = new MemoryStream();

        public void Append(byte[] bytes, int offset, int count)
        {
            data.Write(bytes, offset, count);
        }

        public byte[] ToArray()
        {
            return data.ToArray();
        }

        public void Clear()
        {
            data.SetLength(0);
        }
    }

    /// <summary>
    /// Inflates a raw deflate stream fed in pieces: AddInput adds compressed bytes, Read takes
    /// inflated bytes out, GetAvailable tells how many inflated bytes are still waiting.
    /// </summary>
    internal sealed class Decompressor
    {
        private readonly MemoryStream input = new MemoryStream();
        private byte[] output = new byte[0];
        private int taken;
        private bool pending;

        public void AddInput(byte[] bytes, int offset, int count)
        {
            input.Write(bytes, offset, count);
            pending = true;
        }

        public int Read(byte[] buffer, int offset, int count)
        {
            if (pending)
                Inflate();
            int n = Math.Min(count, output.Length - taken);
            Array.Copy(output, taken, buffer, offset, n);
            taken += n;
            return n;
        }

        public int GetAvailable()
        {
            if (pending)
                Inflate();
            return output.Length - taken;
        }

        /// <summary>
        /// Inflates everything received so far; a stream cut short yields what it holds.
        /// </summary>
        private void Inflate()
        {
            pending = false;
            MemoryStream result = new MemoryStream();
            try
            {
                using (DeflateStream deflate = new DeflateStream(new MemoryStream(input.ToArray()), CompressionMode.Decompress))
                {
                    byte[] chunk = new byte[8192];
                    int read;
                    while ((read = deflate.Read(chunk, 0, chunk.Length)) > 0)
                        result.Write(chunk, 0, read);
                }
            }
            catch (InvalidDataException)
            {
            }
            byte[] all = result.ToArray();
            if (all.Length > output.Length)
            {
                byte[] grown = new byte[all.Length];
                Array.Copy(all, grown, all.Length);
                output = grown;
            }
        }
    }

    /// <summary>
    /// Content-Encoding kinds of a response.
    /// </summary>
    internal static class CompressionKind
    {
        public const int Gzip = 1;
        public const int Deflate = 2;
    }

    /// <summary>
    /// Set by an asynchronous callback when the operation has completed.
    /// </summary>
    internal sealed class AsyncFlag
    {
        public volatile bool Completed;
    }

    /// <summary>
    /// Client nonce material for digest authentication.
    /// </summary>
    internal static class ClientNonce
    {
        private static readonly Random random = new Random();

        public static string Create()
        {
            lock (random)
                return DateTime.UtcNow.Ticks.ToString("x") + random.Next().ToString("x");
        }
    }

    /// <summary>
    /// A source of upload bytes: Read reads like Stream.Read, Close closes.
    /// </summary>
    internal interface IUploadSource
    {
        int Read(byte[] buffer, int offset, int count);
        void Close();
    }

    /// <summary>
    /// Upload source over a byte array.
    /// </summary>
    internal sealed class ByteArrayUploadSource : IUploadSource
    {
        private readonly byte[] data;
        private int position;

        public ByteArrayUploadSource(byte[] data)
        {
            this.data = data ?? new byte[0];
        }

        public int Read(byte[] buffer, int offset, int count)
        {
            int n = Math.Min(count, data.Length - position);
            Array.Copy(data, position, buffer, offset, n);
            position += n;
            return n;
        }

        public void Close()
        {
        }
    }

    /// <summary>
    /// Upload source over a file.
    /// </summary>
    internal sealed class FileUploadSource : IUploadSource
    {
        private readonly InputFile file;

        public FileUploadSource(InputFile file)
        {
            this.file = file;
        }

        public int Read(byte[] buffer, int offset, int count)
        {
            return file.Read(buffer, offset, count);
        }

        public void Close()
        {
            file.Close();
        }
    }

    /// <summary>
    /// A local file opened for reading: GetLength is its length, Read reads, Close closes.
    /// </summary>
    internal sealed class InputFile
    {
        private readonly FileStream stream;

        public InputFile(string path)
        {
            stream = new FileStream(path, FileMode.Open, FileAccess.Read);
        }

        public int GetLength()
        {
            return (int)stream.Length;
        }

        public int Read(byte[] buffer, int offset, int count)
        {
            return stream.Read(buffer, offset, count);
        }

        public void Close()
        {
            stream.Close();
        }
    }

    /// <summary>
    /// One cookie: name, value, expires, domain, path, secure; IsPersistent tells a
    /// persistent cookie (one with an expiry). Parse parses a Set-Cookie value received from
    /// host, which is the domain when the value names none; Matches tells whether the cookie
    /// goes with a request to a host and path.
    /// </summary>
    internal sealed class Cookie
    {
        private string name = "";
        private string value = "";
        private string expires = "";
        private string domain = "";
        private string path = "";
        private bool secure;

        public static Cookie Parse(string setCookie, string host)
        {
            if (setCookie == null)
                return null;
            string[] parts = setCookie.Split(';');
            int eq = parts[0].IndexOf('=');
            if (eq <= 0)
                return null;
            Cookie cookie = new Cookie();
            cookie.name = parts[0].Substring(0, eq).Trim();
            cookie.value = parts[0].Substring(eq + 1).Trim();
            cookie.domain = host;
            for (int i = 1; i < parts.Length; i++)
            {
                string part = parts[i].Trim();
                int sep = part.IndexOf('=');
                string key = (sep < 0 ? part : part.Substring(0, sep)).Trim().ToLower();
                string val = sep < 0 ? "" : part.Substring(sep + 1).Trim();
                if (key.Equals("expires"))
                    cookie.expires = val;
                else if (key.Equals("domain"))
                    cookie.domain = val;
                else if (key.Equals("path"))
                    cookie.path = val;
                else if (key.Equals("secure"))
                    cookie.secure = true;
            }
            return cookie;
        }

        public string GetName() { return name; }
        public string GetValue() { return value; }
        public string GetExpires() { return expires; }
        public string GetDomain() { return domain; }
        public string GetPath() { return path; }
        public bool IsSecure() { return secure; }
        public bool IsPersistent() { return expires.Length > 0; }

        public bool Matches(string host, string requestPath)
        {
            string bare = domain.TrimStart('.');
            return (String.Compare(host, bare, StringComparison.OrdinalIgnoreCase) == 0 || host.EndsWith("." + bare, StringComparison.OrdinalIgnoreCase))
                && requestPath.StartsWith(path);
        }

        public override string ToString()
        {
            return name + "=" + value;
        }

        public override bool Equals(object obj)
        {
            Cookie other = obj as Cookie;
            return other != null && other.name.Equals(name) && other.domain.Equals(domain) && other.path.Equals(path);
        }

        public override int GetHashCode()
        {
            return name.GetHashCode();
        }
    }

    /// <summary>
    /// One header: GetName the name, GetValue the value; AppendFolded appends a folded continuation line.
    /// </summary>
    internal sealed class HttpHeader
    {
        private readonly string name;
        private string value;

        public HttpHeader(string name, string value)
        {
            this.name = name;
            this.value = value;
        }

        public string GetName() { return name; }
        public string GetValue() { return value; }

        public void AppendFolded(string more)
        {
            value = value + " " + more.Trim();
        }
    }

    /// <summary>
    /// Header line helpers: GetName the name, GetValue the value of "Name: value"; Parse parses a header
    /// block into HttpHeader entries; Find finds a header by name.
    /// </summary>
    internal static class HttpHeaderParser
    {
        public static string GetName(string line)
        {
            if (line == null)
                return "";
            if (line.Length > 0 && (line[0] == ' ' || line[0] == '\t'))
                return "";
            int colon = line.IndexOf(':');
            return colon < 0 ? line.Trim() : line.Substring(0, colon).Trim();
        }

        public static string GetValue(string line)
        {
            if (line == null)
                return "";
            if (line.Length > 0 && (line[0] == ' ' || line[0] == '\t'))
                return line.Trim();
            int colon = line.IndexOf(':');
            return colon < 0 ? "" : line.Substring(colon + 1).Trim();
        }

        public static void Parse(ConnectionList list, string headers)
        {
            foreach (string raw in headers.Split('\n'))
            {
                string line = raw.TrimEnd('\r');
                if (line.Length == 0)
                    continue;
                string name = GetName(line);
                if (name.Length == 0 && list.Count > 0)
                    ((HttpHeader)list[list.Count - 1]).AppendFolded(GetValue(line));
                else
                    list.Add(new HttpHeader(name, GetValue(line)));
            }
        }

        public static HttpHeader Find(ConnectionList list, string name)
        {
            foreach (object item in list)
            {
                HttpHeader header = (HttpHeader)item;
                if (String.Compare(header.GetName(), name, StringComparison.OrdinalIgnoreCase) == 0)
                    return header;
            }
            return null;
        }
    }

    /// <summary>
    /// URL encoder: SetKept(c, keep) lists characters kept as they are; SetInput takes the bytes, Encode
    /// encodes them and GetOutput gives the result. Letters, digits and "-_.~" are always kept.
    /// </summary>
    internal sealed class UrlBuilder
    {
        private readonly Hashtable kept = new Hashtable();
        private byte[] input = new byte[0];
        private byte[] output = new byte[0];
        private int mode;

        public UrlBuilder(object owner, object config)
        {
        }

        /// <summary>Encoding mode; spaces are always written as %20.</summary>
        public void SetMode(int value)
        {
            mode = value;
        }

        public void SetKept(char c, bool keep)
        {
            kept[c] = keep;
        }

        public void SetInput(byte[] bytes)
        {
            input = bytes;
        }

        public void Encode()
        {
            StringBuilder sb = new StringBuilder();
            foreach (byte b in input)
            {
                char c = (char)b;
                bool keep = (c >= 'a' && c <= 'z') || (c >= 'A' && c <= 'Z') || (c >= '0' && c <= '9') || c == '-' || c == '_' || c == '.' || c == '~';
                if (!keep && b < 128 && kept.ContainsKey(c))
                    keep = (bool)kept[c];
                if (keep)
                    sb.Append(c);
                else
                    sb.Append('%').Append(b.ToString("X2"));
            }
            output = Encoding.ASCII.GetBytes(sb.ToString());
        }

        public byte[] GetOutput()
        {
            return output;
        }

        public void Dispose()
        {
        }
    }

    /// <summary>
    /// Proxy settings: server, port, user, password, auth scheme (0 basic, 1 digest, 3 none,
    /// 4 NTLM, 5 negotiate), explicit Proxy-Authorization, SSL mode (0 automatic, 1 always,
    /// 2 never, 3 tunnel) and GetAutoDetect, whether to take the proxy from the system.
    /// ComputedAuthorization holds the computed Proxy-Authorization value.
    /// </summary>
    internal sealed class ProxySettings
    {
        public string ComputedAuthorization = "";
        private string server = "";
        private int port = 80;
        private string user = "";
        private string password = "";
        private int authScheme;
        private string authorization = "";
        private int ssl;
        private bool autoDetect;

        public string GetServer() { return server; }
        public void SetServer(string value) { server = value ?? ""; }
        public int GetPort() { return port; }
        public void SetPort(int value) { port = value; }
        public string GetUser() { return user; }
        public void SetUser(string value) { user = value ?? ""; }
        public string GetPassword() { return password; }
        public void SetPassword(string value) { password = value ?? ""; }
        public int GetAuthScheme() { return authScheme; }
        public void SetAuthScheme(int value) { authScheme = value; }
        public string GetAuthorization() { return authorization; }
        public void SetAuthorization(string value) { authorization = value ?? ""; }
        public int GetSsl() { return ssl; }
        public void SetSsl(int value) { ssl = value; }
        public bool GetAutoDetect() { return autoDetect; }

        /// <summary>
        /// How to reach the proxy for an http or https target: 1 over SSL, 2 plain, 3 tunnel.
        /// </summary>
        public int GetEffectiveSsl(bool httpsTarget)
        {
            if (ssl == 0)
                return httpsTarget ? 3 : 2;
            return ssl;
        }

        /// <summary>True when a system proxy list is present.</summary>
        public static bool HasSystemProxies(string proxyList)
        {
            return proxyList != null && proxyList.Length > 0;
        }

        /// <summary>The system proxy list, entries separated by ';'.</summary>
        public static string SystemProxies(string proxyList)
        {
            return proxyList ?? "";
        }
    }

    /// <summary>
    /// Firewall (tunnel) settings: host, port, tunnel type (0 none, 1 HTTP CONNECT tunnel),
    /// user and password. UsesSystemProxy tells whether the system proxy is used; IsBusy
    /// whether a tunnel is being set up.
    /// </summary>
    internal sealed class FirewallTunnel
    {
        private string host = "";
        private int port;
        private int type;
        private string user = "";
        private string password = "";
        internal bool Busy;

        public string GetHost() { return host; }
        public void SetHost(string value) { host = value ?? ""; }
        public int GetPort() { return port; }
        public void SetPort(int value) { port = value; }
        public int GetTunnelType() { return type; }
        public void SetTunnelType(int value) { type = value; }
        public string GetUser() { return user; }
        public void SetUser(string value) { user = value ?? ""; }
        public string GetPassword() { return password; }
        public void SetPassword(string value) { password = value ?? ""; }
        public bool UsesSystemProxy() { return false; }
        public bool IsBusy() { return Busy; }
    }
}
