using System;
using System.Text;

namespace QbXml.Transactions
{
    /// <summary>
    /// Root of the component engine objects: shared constants and the configuration entry point.
    /// A configuration string "Name=Value" writes a setting and "Name" (no '=') reads it; the
    /// name may carry an index, as in "LineItems.Amount[2]=10.00".
    /// </summary>
    public class Constants
    {
        public static readonly string EmptyValue = "";
        /// <summary>Line end of the HTTP and connector protocols.</summary>
        public static readonly string CrLf = "\r\n";
        /// <summary>Separator of user and password in Basic authentication and of digest parts.</summary>
        public static readonly string Colon = ":";
        /// <summary>No bytes.</summary>
        public static readonly byte[] NoBytes = new byte[0];
        /// <summary>CR LF as bytes.</summary>
        public static readonly byte[] CrLfBytes = new byte[] { 13, 10 };

        protected internal int SocketTimeout = 60;
        protected internal int SocketBufferSize = 0;
        private readonly object syncRoot = new object();

        /// <summary>
        /// The runtime here is the full one.
        /// </summary>
        public static bool RuntimeDLLIsLite()
        {
            return false;
        }

        public string Config(string setting)
        {
            ConfigSource source = new ConfigSource(setting == null ? "" : setting);
            if (source.GetName().Length == 0)
                return EmptyValue;
            return this.ReadSetting(source);
        }

        /// <summary>
        /// Reads or writes one setting; subclasses handle the names they know and pass the rest on.
        /// </summary>
        protected internal virtual string ReadSetting(ConfigSource setting)
        {
            throw new QbStatusException(401, "Unknown configuration setting: " + setting.GetName() + ".");
        }

        /// <summary>
        /// Integer value of a protocol header; anything not a number gives 0.
        /// </summary>
        public int ParseHeaderInt(string text)
        {
            int value;
            if (int.TryParse(text, out value))
                return value;
            return 0;
        }

        /// <summary>Socket timeout in seconds.</summary>
        public int GetSocketTimeout()
        {
            return this.SocketTimeout;
        }

        /// <summary>Socket buffer size, 0 for the system default.</summary>
        public int GetSocketBufferSize()
        {
            return this.SocketBufferSize;
        }

        /// <summary>The lock object of this instance.</summary>
        public object GetSyncRoot()
        {
            return this.syncRoot;
        }
    }

    /// <summary>
    /// One parsed configuration setting (name, optional [index] at its end or before a dot, optional value).
    /// </summary>
    public class ConfigProperty
    {
        protected internal string Name = "";
        protected internal string Value = "";
        protected internal int Index = -1;
        protected internal bool Read = true;

        public ConfigProperty(string setting)
        {
            int eq = setting.IndexOf('=');
            string name = setting;
            if (eq >= 0)
            {
                name = setting.Substring(0, eq);
                this.Value = setting.Substring(eq + 1);
                this.Read = false;
            }
            name = name.Trim();
            int open = name.LastIndexOf('[');
            if (open > 0 && name.EndsWith("]"))
            {
                int index;
                if (int.TryParse(name.Substring(open + 1, name.Length - open - 2), out index))
                {
                    this.Index = index;
                    name = name.Substring(0, open);
                }
            }
            else
            {
                // "LineItems[2].InventorySiteId": the index of the line, the name without it.
                int dot = name.IndexOf('.');
                open = dot > 0 ? name.LastIndexOf('[', dot) : -1;
                int index;
                if (open > 0 && name[dot - 1] == ']' && int.TryParse(name.Substring(open + 1, dot - open - 2), out index))
                {
                    this.Index = index;
                    name = name.Substring(0, open) + name.Substring(dot);
                }
            }
            this.Name = name;
        }

        public string GetName()
        {
            return this.Name;
        }

        public string GetValue()
        {
            return this.Value;
        }

        public int GetIndex()
        {
            return this.Index;
        }

        public bool IsRead()
        {
            return this.Read;
        }

        public bool NameEquals(string name)
        {
            return String.Compare(this.Name, name, true) == 0;
        }

        public bool GetBoolValue()
        {
            string v = this.Value.Trim().ToLower();
            return v.Equals("true") || v.Equals("1") || v.Equals("yes") || v.Equals("on");
        }
    }

    /// <summary>
    /// The setting as the engine classes read it.
    /// </summary>
    public class ConfigSource : ConfigProperty
    {
        public ConfigSource(string setting) : base(setting)
        {
        }

        public int GetIntValue()
        {
            int value;
            if (!int.TryParse(this.Value.Trim(), out value))
                throw new QbStatusException(105, "Failure to parse integer " + this.Value);
            return value;
        }

        public long GetLongValue()
        {
            long value;
            if (!long.TryParse(this.Value.Trim(), out value))
                throw new QbStatusException(105, "Failure to parse integer " + this.Value);
            return value;
        }
    }

    /// <summary>
    /// Version of the connector protocol sent in X-AcctSyncVersion.
    /// </summary>
    internal class SdkConstants
    {
        public static string SdkVersion
        {
            get { return QbConnection.SdkVersion; }
        }
    }

    /// <summary>
    /// Message integrity code of the Remote Connector protocol and of AcctSync exports: the
    /// CRC-32 of the UTF-8 text, as a signed integer.
    /// </summary>
    internal static class ChecksumHelper
    {
        private static uint[] table;

        public static int ComputeChecksum(string text)
        {
            if (table == null)
            {
                uint[] t = new uint[256];
                for (uint n = 0; n < 256; n++)
                {
                    uint c = n;
                    for (int k = 0; k < 8; k++)
                        c = ((c & 1) != 0) ? (0xEDB88320u ^ (c >> 1)) : (c >> 1);
                    t[n] = c;
                }
                table = t;
            }
            byte[] bytes = Encoding.UTF8.GetBytes(text == null ? "" : text);
            uint crc = 0xFFFFFFFFu;
            foreach (byte b in bytes)
                crc = table[(crc ^ b) & 0xFF] ^ (crc >> 8);
            return unchecked((int)(crc ^ 0xFFFFFFFFu));
        }

        /// <summary>
        /// Throws status 400 when the MIC sent with a request does not match the request.
        /// </summary>
        public static void VerifyChecksum(string text, string mic)
        {
            if (mic == null || !mic.Trim().Equals(ComputeChecksum(text).ToString()))
                throw new QbStatusException(400, "The message integrity check failed.");
        }
    }
}
