/*
 * Holds the settings of one connection to a QBXML request processor and turns them into request
 * envelopes and routed calls. A connection string is normalized by SetConnectionString and parsed
 * again by ParseConnectionString before each request; the parse fills the application, company
 * file, proxy, firewall and online-ticket fields. BuildMessage assembles the XML header, an
 * optional ticket sign-on and the opening message-set element, and GetRequestFooter closes that
 * envelope. ProcessRequest sends text through the SyncSession in RequestHandler to the online post
 * address, a local processor or a remote URL, and turns an "Error:" reply into a QbStatusException
 * through MapConnectionError. Online sign-in obtains a final session ticket and writes it back
 * into the connection string, so later parses keep it.
 */
namespace QbXml.Transactions
{
    using System;

    internal class QbConnection : ConnectionBase
    {
        public static string SdkVersion = "1.0.2";
        /// <summary>
        /// Fixed envelope openings for the four versions that BuildHeader matches exactly; 1.0 and
        /// 1.1 use a DOCTYPE declaration, while 2.0 and CA2.0 use a qbxml processing instruction.
        /// </summary>
        private static string header10 = "<?xml version=\"1.0\" ?>\n<!DOCTYPE QBXML PUBLIC \"-//INTUIT//DTD QBXML QBD 1.0//EN\" >\n<QBXML>";
        private static string header11 = "<?xml version=\"1.0\" ?>\n<!DOCTYPE QBXML PUBLIC \"-//INTUIT//DTD QBXML QBD 1.1//EN\" >\n<QBXML>";
        private static string header20 = "<?xml version=\"1.0\" ?>\n<?qbxml version=\"2.0\"?>\n<QBXML>";
        private static string headerCa20 = "<?xml version=\"1.0\" ?>\n<?qbxml version=\"CA2.0\"?>\n<QBXML>";
        /// <summary>
        /// Closes both the QBXMLMsgsRq element opened by BuildMessagesOpening and the QBXML root
        /// opened by the header, so it belongs only after a body built by BuildMessage.
        /// </summary>
        private static string requestFooter = "</QBXMLMsgsRq></QBXML>";
        /// <summary>
        /// Static, so every connection in the process draws from one sequence; NewMessageSetId
        /// keeps it between 1 and 9999.
        /// </summary>
        protected internal static int MessageSetSequence = 0;

        public IComponentHost Listener;
        private string applicationName;
        private string applicationId;
        private string companyFile;
        /// <summary>
        /// ParseConnectionString sets 3 for "dontcare", 1 for "singleusermode" and 2 for
        /// "multiusermode"; the value goes unchanged to the request handler.
        /// </summary>
        private int connectionMode;
        /// <summary>
        /// An empty id drops the newMessageSetID attribute from the envelope, and ResetMessageSetId
        /// leaves an empty id empty.
        /// </summary>
        protected string messageSetId;
        public string Url;
        private string user;
        private string password;
        public SyncSession RequestHandler;
        /// <summary>
        /// Read by BuildHeader for the envelope and passed to the request handler; BuildHeader
        /// raises it to "2.0" when online tickets exist and the value is below 2.0.
        /// </summary>
        public string QbxmlVersion = "3.0";
        /// <summary>
        /// Chooses between onError="stopOnError" and onError="continueOnError" in
        /// BuildMessagesOpening.
        /// </summary>
        protected internal bool StopOnError = true;
        public bool UseNewRateUpdatePriority = true;
        /// <summary>
        /// Only HasOnlineTickets checks this flag; ProcessRequest and EnsureConnectionParsed parse
        /// the string again whatever it holds.
        /// </summary>
        private bool connectionParsed = false;
        /// <summary>
        /// Set for the length of ProcessRequest so that a second call made during the first fails
        /// with code 732 and is not interleaved.
        /// </summary>
        private bool busy = false;
        internal int DelayAfterClose = 0;
        private string connectionString = "";
        /// <summary>
        /// Filled from a file by LoadCertificate or from text through the "sslacceptservercert"
        /// parameter, and passed only to remote requests.
        /// </summary>
        protected internal byte[] certificateBytes = null;
        protected internal string postUrl = "https://apps.quickbooks.com/j/AppGateway";
        protected internal string loginUrl = "https://login.quickbooks.com/j/qbn/sdkapp/connauth";
        /// <summary>
        /// When not empty, ObtainFinalTicket uses this whole address in place of loginUrl plus its
        /// query string.
        /// </summary>
        protected internal string absoluteLoginUrl = "";
        /// <summary>
        /// HasOnlineTickets is true when any of the three ticket values is non-empty, and that
        /// routes ProcessRequest to postUrl.
        /// </summary>
        protected internal string qboeSessionTicket = "";
        protected internal string qboeFinalSessionTicket = "";
        private string qboeLogin = "";
        private string qboeConnectionTicket = "";
        protected internal bool ignoreWarnings = false;
        private bool debugTrace = false;
        private bool enforceMaxLength = true;
        public string FirewallHost = "";
        public string FirewallPassword = "";
        public int FirewallPort = 0;
        public int FirewallType = 0;
        public string FirewallUser = "";
        public string ProxyAuthorization = "";
        public string ProxyPassword = "";
        public int ProxyPort = 0;
        public int ProxySsl = 0;
        public string ProxyServer = "";
        public string ProxyUser = "";
        public string LocalHost = "";
        public int LocalPort = 0;

        /// <summary>
        /// Defaults match what an empty connection string would parse to, apart from the connection
        /// mode, which starts at 3 (the "dontcare" value), and each instance gets its own message
        /// set id at once.
        /// </summary>
        public QbConnection(object owner) : base(owner)
        {
            this.applicationName = "Unnamed Application";
            this.applicationId = "";
            this.companyFile = "";
            this.Url = "";
            this.user = "";
            this.password = "";
            this.messageSetId = this.NewMessageSetId();
            this.connectionMode = 3;
            // The session handler receives this connection so that it can reach its settings; it
            // carries every request that ProcessRequest sends.
            this.RequestHandler = new SyncSession(owner, this);
        }

        /// <summary>
        /// Chooses the envelope opening from QbxmlVersion. The versions 1.0, 1.1, 2.0 and CA2.0 map
        /// to fixed strings; any other version is written into a qbxml processing instruction.
        /// </summary>
        private string BuildHeader()
        {
            // IsVersionSupported is true when the current version is 2.0 or higher, so online use
            // lifts, for example, "1.1" to "2.0" and never lowers a version.
            if (this.HasOnlineTickets() && !this.IsVersionSupported("2.0"))
            {
                this.QbxmlVersion = "2.0";
            }
            if (this.QbxmlVersion.Equals("1.0"))
            {
                return header10;
            }
            if (this.QbxmlVersion.Equals("1.1"))
            {
                return header11;
            }
            if (this.QbxmlVersion.Equals("2.0"))
            {
                return header20;
            }
            if (this.QbxmlVersion.Equals("CA2.0"))
            {
                return headerCa20;
            }
            // IsVersionAtLeast returns true here when the current version, with any region prefix
            // ignored, is not above 3.1. So "CA3.0" keeps its prefix in the header, while "CA4.0"
            // fails this test and falls to the next branch.
            if (this.IsVersionAtLeast("3.1"))
            {
                return "<?xml version=\"1.0\" ?>\n<?qbxml version=\"" + this.QbxmlVersion + "\"?>\n<QBXML>";
            }
            // Only prefixed versions above 3.1 reach this test; for "CA4.0" the prefix is removed
            // and the header carries "4.0".
            if (this.QbxmlVersion.StartsWith("CA") || this.QbxmlVersion.StartsWith("OZ") || this.QbxmlVersion.StartsWith("AU") || this.QbxmlVersion.StartsWith("UK"))
            {
                return "<?xml version=\"1.0\" ?>\n<?qbxml version=\"" + HttpText.Slice(this.QbxmlVersion, 2) + "\"?>\n<QBXML>";
            }
            return "<?xml version=\"1.0\" ?>\n<?qbxml version=\"" + this.QbxmlVersion + "\"?>\n<QBXML>";
        }

        /// <summary>
        /// True when QbxmlVersion is equal to or higher than the given version, by the rules of
        /// IsVersionAtMost.
        /// </summary>
        public bool IsVersionSupported(string version)
        {
            return IsVersionAtMost(this.QbxmlVersion, version);
        }

        /// <summary>
        /// Parses the connection string on demand when it is not yet marked parsed. A parse failure
        /// gives false here instead of an exception, so callers such as BuildHeader can treat a bad
        /// string as a desktop connection.
        /// </summary>
        public bool HasOnlineTickets()
        {
            if (!this.connectionParsed)
            {
                try
                {
                    this.EnsureConnectionParsed(false);
                }
                catch (Exception)
                {
                    return false;
                }
            }
            return (!this.qboeSessionTicket.Equals("") || !this.qboeConnectionTicket.Equals("")) || !this.qboeFinalSessionTicket.Equals("");
        }

        /// <summary>
        /// Compares QbxmlVersion with the argument after removing a CA, OZ, AU or UK prefix from
        /// either. It returns false only when the current version is higher, so with "3.0" the call
        /// ("3.1") gives true and with "4.0" it gives false. An empty argument or any text that
        /// does not parse as major.minor also gives true.
        /// </summary>
        public bool IsVersionAtLeast(string version)
        {
            int currentMajor;
            int currentMinor;
            int major;
            int minor;
            if (version.Length == 0)
            {
                return true;
            }
            string current = this.QbxmlVersion;
            if (current.StartsWith("CA") || current.StartsWith("OZ") || current.StartsWith("AU") || current.StartsWith("UK"))
            {
                current = HttpText.Slice(current, 2);
            }
            if (version.StartsWith("CA") || version.StartsWith("OZ") || version.StartsWith("AU") || version.StartsWith("UK"))
            {
                version = HttpText.Slice(version, 2);
            }
            try
            {
                // A version without a dot gives -1 here; the slices that follow then fail to
                // parse, and the catch returns true.
                int dot = current.IndexOf(".");
                currentMajor = int.Parse(HttpText.Slice(current, 0, dot));
                currentMinor = int.Parse(HttpText.Slice(current, dot + 1));
                dot = version.IndexOf(".");
                major = int.Parse(HttpText.Slice(version, 0, dot));
                minor = int.Parse(HttpText.Slice(version, dot + 1));
            }
            catch (Exception)
            {
                return true;
            }
            if (currentMajor > major)
            {
                return false;
            }
            if ((currentMajor == major) && (currentMinor > minor))
            {
                return false;
            }
            return true;
        }

        /// <summary>
        /// Returns true when current is equal to or higher than required, comparing major numbers
        /// first and then minors. For example ("3.0", "2.0") gives true and ("2.0", "2.1") gives
        /// false. A required version with a region prefix matches only a current version that has
        /// one too, and the two prefixes need not be equal; ("3.0", "CA2.0") gives false. An empty
        /// required version gives true.
        /// </summary>
        public static bool IsVersionAtMost(string current, string required)
        {
            if (required.Equals(""))
            {
                return true;
            }
            if (required.StartsWith("CA") || required.StartsWith("OZ") || required.StartsWith("AU") || required.StartsWith("UK"))
            {
                if (current.StartsWith("CA") || current.StartsWith("OZ") || current.StartsWith("AU") || current.StartsWith("UK"))
                {
                    current = HttpText.Slice(current, 2);
                    required = HttpText.Slice(required, 2);
                }
                else
                {
                    return false;
                }
            }
            if (current.StartsWith("CA") || current.StartsWith("OZ") || current.StartsWith("AU") || current.StartsWith("UK"))
            {
                current = HttpText.Slice(current, 2);
            }
            // A value with no dot on either side counts as unsupported, so the parses below only
            // see major.minor text.
            if ((current.IndexOf(".") == -1) || (required.IndexOf(".") == -1))
            {
                return false;
            }
            int dot = current.IndexOf(".");
            if (dot == -1)
            {
                return false;
            }
            int currentMajor = int.Parse(HttpText.Slice(current, 0, dot));
            int currentMinor = int.Parse(HttpText.Slice(current, dot + 1));
            dot = required.IndexOf(".");
            if (dot == -1)
            {
                return false;
            }
            int major = int.Parse(HttpText.Slice(required, 0, dot));
            int minor = int.Parse(HttpText.Slice(required, dot + 1));
            if (currentMajor > major)
            {
                return true;
            }
            if ((currentMajor == major) && (currentMinor >= minor))
            {
                return true;
            }
            return false;
        }

        /// <summary>
        /// Mode -1 leaves the message set id untouched, so the envelope carries the current id.
        /// </summary>
        protected internal string BuildRequest()
        {
            return this.BuildMessage(-1);
        }

        /// <summary>
        /// Returns the header, an optional ticket sign-on and the opening QBXMLMsgsRq element,
        /// without body or footer. With mode 3 the id is blanked while the envelope is built, so
        /// the attribute is left out; the finally block then puts back a fresh id if one existed
        /// before, even when building throws.
        /// </summary>
        protected internal string BuildMessage(int mode)
        {
            // Captured before mode 3 clears the id, because the finally block needs to know
            // whether an id existed.
            bool noMessageSetId = this.GetMessageSetId().Equals("");
            if (mode == 3)
            {
                this.SetMessageSetId("");
            }
            try
            {
                string message = this.BuildHeader();
                if (!this.connectionParsed)
                {
                    // Parsing has to run before the ticket check below, because
                    // qboeFinalSessionTicket is only filled from the connection string.
                    this.EnsureConnectionParsed(false);
                }
                if (!this.qboeFinalSessionTicket.Equals(""))
                {
                    message = message + this.BuildTicketSignon();
                }
                message = message + this.BuildMessagesOpening();
                return message;
            }
            finally
            {
                if ((mode == 3) && !noMessageSetId)
                {
                    // Any non-empty placeholder will do: ResetMessageSetId only makes a new id
                    // when the current one is not empty.
                    this.SetMessageSetId("*");
                    this.ResetMessageSetId();
                }
            }
        }

        protected internal string GetRequestFooter()
        {
            return requestFooter;
        }

        public void SetDebugTrace(bool value)
        {
            this.debugTrace = value;
        }

        public void SetEnforceMaxLength(bool value)
        {
            this.enforceMaxLength = value;
        }

        public bool IsDebugTrace()
        {
            return this.debugTrace;
        }

        public bool IsEnforceMaxLength()
        {
            return this.enforceMaxLength;
        }

        public void ClearPendingMessage(string value)
        {
        }

        /// <summary>
        /// Reads the whole file into certificateBytes, sizing the array from file.GetLength(). On
        /// an IOException the array is cleared and the error is raised again as code 181, so a
        /// failed load never leaves a partial certificate.
        /// </summary>
        protected internal void LoadCertificate(string fileName)
        {
            try
            {
                InputFile file = new InputFile(fileName);
                this.certificateBytes = new byte[file.GetLength()];
                file.Read(this.certificateBytes, 0, this.certificateBytes.Length);
                file.Close();
            }
            catch (System.IO.IOException)
            {
                this.certificateBytes = null;
                throw new QbStatusException(181, "Could not open certificate file.");
            }
        }

        /// <summary>
        /// Splits the stored connection string into keys and double-quoted values. For each '='
        /// outside quotes, the trimmed and lowercased text before it is passed to keys.RemoveItem;
        /// for each closing quote, the quoted text is passed to values.RemoveItem. For example
        /// applicationname="App" url="host" yields the keys applicationname and url with the values
        /// App and host. The two lists must have equal counts, and missing keys read as "" or 0.
        /// </summary>
        public void ParseConnectionString()
        {
            ItemList keys = new ItemList();
            ItemList values = new ItemList();
            try
            {
                byte[] bytes = HttpText.GetBytes(this.connectionString);
                bool inQuotes = false;
                int start = 0;
                for (int i = 0; i < bytes.Length; i++)
                {
                    // Each char comes from a single byte returned by HttpText.GetBytes, so
                    // scanning byte by byte assumes '=' and '"' are each one byte.
                    switch ((char)bytes[i])
                    {
                        case '=':
                            if (inQuotes)
                            {
                                break;
                            }
                            // The key starts after the previous '=' or closing quote; because
                            // start is reset there, the text between a value and the next '='
                            // becomes the next key.
                            keys.RemoveItem(HttpText.GetString(bytes, start, i - start).Trim().ToLower());
                            start = i + 1;
                            inQuotes = false;
                            break;

                        case '"':
                            if (inQuotes)
                            {
                                values.RemoveItem(HttpText.GetString(bytes, start, i - start));
                            }
                            start = i + 1;
                            inQuotes = !inQuotes;
                            break;
                    }
                }
                // A key with an unquoted value, or a stray quote, leaves the counts unequal and
                // makes the whole string invalid.
                if (keys.GetCount() != values.GetCount())
                {
                    throw new QbStatusException(110, "Invalid value for QBConnectionString.");
                }
                this.applicationName = this.GetStringValue(keys, values, "applicationname");
                if (this.applicationName.Equals(""))
                {
                    this.applicationName = "Unnamed Application";
                }
                this.applicationId = this.GetStringValue(keys, values, "applicationid");
                this.companyFile = this.GetStringValue(keys, values, "companyfile");
                this.Url = this.GetStringValue(keys, values, "url");
                this.user = this.GetStringValue(keys, values, "user");
                this.password = this.GetStringValue(keys, values, "password");
                // The "timeout" key goes into dej; ProcessRequest passes dej only to remote
                // requests.
                this.dej = this.GetIntValue(keys, values, "timeout");
                this.DelayAfterClose = this.GetIntValue(keys, values, "delayafterclose");
                this.qboeSessionTicket = this.GetStringValue(keys, values, "qboesessionticket");
                this.qboeFinalSessionTicket = this.GetStringValue(keys, values, "qboefinalsessionticket");
                this.qboeConnectionTicket = this.GetStringValue(keys, values, "qboeconnectionticket");
                this.qboeLogin = this.GetStringValue(keys, values, "qboelogin");
                this.FirewallHost = this.GetStringValue(keys, values, "firewallhost");
                this.FirewallPassword = this.GetStringValue(keys, values, "firewallpassword");
                this.FirewallPort = this.GetIntValue(keys, values, "firewallport");
                this.FirewallType = this.GetIntValue(keys, values, "firewalltype");
                this.FirewallUser = this.GetStringValue(keys, values, "firewalluser");
                this.ProxyAuthorization = this.GetStringValue(keys, values, "proxyauthorization");
                this.ProxyPassword = this.GetStringValue(keys, values, "proxypassword");
                this.ProxyPort = this.GetIntValue(keys, values, "proxyport");
                this.ProxySsl = this.GetIntValue(keys, values, "proxyssl");
                this.ProxyServer = this.GetStringValue(keys, values, "proxyserver");
                this.ProxyUser = this.GetStringValue(keys, values, "proxyuser");
                this.LocalHost = this.GetStringValue(keys, values, "localhost");
                this.LocalPort = this.GetIntValue(keys, values, "localport");
                string version = this.GetStringValue(keys, values, "qbxmlversion");
                string mode = this.GetStringValue(keys, values, "qbconnectionmode").ToLower();
                // An empty or missing qbxmlversion keeps the current QbxmlVersion instead of
                // clearing it.
                if (!version.Equals(""))
                {
                    this.SetQbxmlVersion(version);
                }
                // An unknown or missing mode keeps the current connection mode.
                if (mode.Equals("dontcare"))
                {
                    this.SetConnectionMode(3);
                }
                else if (mode.Equals("singleusermode"))
                {
                    this.SetConnectionMode(1);
                }
                else if (mode.Equals("multiusermode"))
                {
                    this.SetConnectionMode(2);
                }
                this.connectionParsed = true;
            }
            catch (Exception exception)
            {
                // A QbException from within the parse propagates as it is; any other failure
                // resets the main fields and becomes code 110.
                if (exception is QbException)
                {
                    throw;
                }
                this.applicationName = "Unnamed Application";
                this.applicationId = "";
                this.companyFile = "";
                this.Url = "";
                this.DelayAfterClose = 0;
                throw new QbStatusException(110, "Invalid value for QBConnectionString.");
            }
        }

        /// <summary>
        /// Keys were lowercased during the parse, so name must be given in lowercase; the value is
        /// read at the same index in the values list.
        /// </summary>
        private string GetStringValue(ItemList keys, ItemList values, string name)
        {
            int index = keys.FindIndex(name);
            if (index == -1)
            {
                return "";
            }
            return values.GetItemText(index);
        }

        /// <summary>
        /// A missing key, an empty value and text that int.Parse rejects all give 0, so a bad
        /// number never fails the parse.
        /// </summary>
        private int GetIntValue(ItemList keys, ItemList values, string name)
        {
            try
            {
                string value = this.GetStringValue(keys, values, name);
                return (value.Length == 0) ? 0 : int.Parse(value);
            }
            catch (Exception)
            {
                return 0;
            }
        }

        /// <summary>
        /// The force argument is not read; every call parses the whole connection string again.
        /// </summary>
        public void EnsureConnectionParsed(bool force)
        {
            this.ParseConnectionString();
        }

        private void RemoveConnectionTicket()
        {
            this.RemoveConnectionValue("QBConnectionTicket");
        }

        /// <summary>
        /// Replaces any earlier entry with the same name, then appends it as name="value". Because
        /// each request parses the string again, a ticket stored only in the field would be
        /// overwritten; storing it in the string keeps it across parses.
        /// </summary>
        private void AppendConnectionValue(string name, string value)
        {
            this.RemoveConnectionValue(name);
            this.connectionString = this.connectionString + " " + name + "=\"" + value + "\"";
        }

        /// <summary>
        /// Finds the first occurrence of name, a case-sensitive match, and cuts from there through
        /// the closing quote of the value that follows. Always clears connectionParsed, so the next
        /// use parses the string again. When the name is absent nothing else changes, and other
        /// failures are ignored.
        /// </summary>
        private void RemoveConnectionValue(string name)
        {
            this.connectionParsed = false;
            int position = this.connectionString.IndexOf(name);
            if (position == -1)
            {
                return;
            }
            try
            {
                int singleQuote = this.connectionString.IndexOf("'", position);
                int doubleQuote = this.connectionString.IndexOf("\"", position);
                // The single-quote branch wins whenever any single quote follows the name, even
                // one later than the first double quote.
                if (singleQuote != -1)
                {
                    int end = this.connectionString.IndexOf("'", singleQuote + 1);
                    string result = HttpText.Slice(this.connectionString, 0, position);
                    if (end < this.connectionString.Length)
                    {
                        result = result + HttpText.Slice(this.connectionString, end + 1);
                    }
                    this.connectionString = result;
                }
                else if (doubleQuote != -1)
                {
                    int end = this.connectionString.IndexOf("\"", doubleQuote + 1);
                    string result = HttpText.Slice(this.connectionString, 0, position);
                    if (end < this.connectionString.Length)
                    {
                        result = result + HttpText.Slice(this.connectionString, end + 1);
                    }
                    this.connectionString = result;
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Stores a new connection string after turning single-quoted values into double-quoted
        /// ones. For example applicationname='My App' is stored as applicationname="My App". A
        /// quote of the other kind inside a value is copied as it is. A closing quote must end the
        /// string or be followed by a space, or code 110 is thrown. The value "interrupt" is a
        /// command: it aborts the pending request and renews the message set id, and is not stored.
        /// </summary>
        public void SetConnectionString(string value)
        {
            this.connectionParsed = false;
            if (!value.Equals(this.connectionString))
            {
                // QBConnectionTicket can only enter the string from the request side, so a new
                // string that names it fails with code 871.
                if (value.IndexOf("QBConnectionTicket") != -1)
                {
                    throw new QbStatusException(871, "You may not set QBConnectionTicket. This value is readonly.");
                }
                // While the current string still holds a connection ticket, a different value
                // closes the session and is not stored.
                if (this.connectionString.IndexOf("QBConnectionTicket") != -1)
                {
                    this.CloseSession();
                    return;
                }
            }
            if (value.Equals("interrupt"))
            {
                this.RequestHandler.Abort();
                this.ResetMessageSetId();
                return;
            }
            MessageBuilder builder = new MessageBuilder();
            // 0 means outside a value, 1 inside a single-quoted value and 2 inside a double-quoted
            // one.
            int quoteState = 0;
            for (int i = 0; i < value.Length; i++)
            {
                char current = value[i];
                switch (current)
                {
                    case '\'':
                        if (quoteState == 0)
                        {
                            builder.Append('"');
                            quoteState = 1;
                        }
                        else if (quoteState == 1)
                        {
                            if ((i == (value.Length - 1)) || (value[i + 1] == ' '))
                            {
                                builder.Append('"');
                                quoteState = 0;
                            }
                            else
                            {
                                throw new QbStatusException(110, "Invalid value for QBConnectionString (single quotes are not allowed inside single-quoted values - use double quotes instead).");
                            }
                        }
                        else
                        {
                            builder.Append(current);
                        }
                        break;

                    case '"':
                        if (quoteState == 0)
                        {
                            builder.Append('"');
                            quoteState = 2;
                        }
                        else if (quoteState == 2)
                        {
                            if ((i == (value.Length - 1)) || (value[i + 1] == ' '))
                            {
                                builder.Append('"');
                                quoteState = 0;
                            }
                            else
                            {
                                throw new QbStatusException(110, "Invalid value for QBConnectionString (double quotes are not allowed inside double-quoted values - use single quotes instead).");
                            }
                        }
                        else
                        {
                            builder.Append(current);
                        }
                        break;

                    default:
                        builder.Append(current);
                        break;
                }
            }
            this.connectionString = builder.e();
        }

        public string GetConnectionString()
        {
            return this.connectionString;
        }

        public string GetQbxmlVersion()
        {
            return this.QbxmlVersion;
        }

        public virtual void SetQbxmlVersion(string version)
        {
            // Null is stored as "", so string calls on QbxmlVersion elsewhere do not meet a null.
            this.QbxmlVersion = version == null ? "" : version;
        }

        public void SetMessageSetId(string id)
        {
            this.messageSetId = id;
        }

        public string GetMessageSetId()
        {
            return this.messageSetId;
        }

        public int GetConnectionMode()
        {
            return this.connectionMode;
        }

        public void SetConnectionMode(int mode)
        {
            this.connectionMode = mode;
        }

        public void NotifyStatus(int code, string message)
        {
            // Does nothing when no Listener is set; the status callbacks below follow the same
            // rule.
            if (this.Listener != null)
            {
                this.Listener.Nt(code, message);
            }
        }

        public override void NotifyListenerError(int code, string message)
        {
            if (this.Listener != null)
            {
                this.Listener.NK(code, message);
            }
        }

        public void NotifyStatusText(string message)
        {
            if (this.Listener != null)
            {
                this.Listener.ig(message);
            }
        }

        /// <summary>
        /// Formats the local date as year-month-day, for example 2-digit month and day after a
        /// 4-digit year, for the ClientDateTime element of a sign-on.
        /// </summary>
        private string GetClientDate()
        {
            try
            {
                DateTime now = DateTime.Now;
                return now.ToString("yyyy-MM-dd");
            }
            catch (Exception)
            {
                throw new QbStatusException(999, "Unable to create date string.");
            }
        }

        /// <summary>
        /// Builds the SignonTicketRq block that BuildMessage inserts after the header whenever a
        /// final session ticket is held. It needs both the ticket and an application id, or code
        /// 201 is thrown.
        /// </summary>
        private string BuildTicketSignon()
        {
            if (this.qboeFinalSessionTicket.Equals(""))
            {
                throw new QbStatusException(201, "You have not connected to QuickBooks Online.");
            }
            if (this.applicationId.Equals(""))
            {
                throw new QbStatusException(201, "Application ID not specified.");
            }
            string s = "";
            s = s + "<SignonMsgsRq><SignonTicketRq>";
            s = s + "<ClientDateTime>" + this.GetClientDate() + "</ClientDateTime>";
            s = s + "<SessionTicket>" + this.qboeFinalSessionTicket + "</SessionTicket>";
            s = s + "<Language>English</Language>";
            s = s + "<AppID>" + this.applicationId + "</AppID>";
            s = s + "<AppVer>1.0</AppVer>";
            return (s + "</SignonTicketRq></SignonMsgsRq>");
        }

        /// <summary>
        /// Builds the SignonDesktopRq block used by LoginDesktop. It requires the application id
        /// and the qboelogin value, and sends the connection ticket as it stands, even when empty.
        /// </summary>
        private string BuildDesktopSignon()
        {
            if (this.applicationId.Equals(""))
            {
                throw new QbStatusException(201, "Application ID not specified.");
            }
            if (this.qboeLogin.Equals(""))
            {
                throw new QbStatusException(201, "QBOE login not specified.");
            }
            string s = "";
            s = s + "<SignonMsgsRq><SignonDesktopRq>";
            s = s + "<ClientDateTime>" + this.GetClientDate() + "</ClientDateTime>";
            s = s + "<ApplicationLogin>" + this.qboeLogin + "</ApplicationLogin>";
            s = s + "<ConnectionTicket>" + this.qboeConnectionTicket + "</ConnectionTicket>";
            s = s + "<Language>English</Language>";
            s = s + "<AppID>" + this.applicationId + "</AppID>";
            s = s + "<AppVer>1.0</AppVer>";
            return (s + "</SignonDesktopRq></SignonMsgsRq>");
        }

        /// <summary>
        /// Sends a header, a desktop sign-on and the closing root tag, with no message set. When
        /// the response path carries a success status, it reads the SessionTicket element and saves
        /// it through AppendConnectionValue.
        /// </summary>
        private void LoginDesktop()
        {
            this.qboeFinalSessionTicket = "";
            string request = this.BuildHeader() + this.BuildDesktopSignon() + "</QBXML>";
            string response = this.SendRequest(request);
            QbException returnedObject = null;
            XmlTextCodec parser = new XmlTextCodec();
            // Any exception inside this block, including those from ParseReturnedObject, becomes
            // code 901. The returned status error is therefore raised after the block, so it
            // reaches the caller unchanged.
            try
            {
                parser.Clear();
                parser.SetKeepTree(true);
                parser.Parse(response);
                returnedObject = this.ParseReturnedObject(parser, 0, "/QBXML/SignonMsgsRs/SignonDesktopRs");
                if (returnedObject == null)
                {
                    parser.SelectPath("/QBXML/SignonMsgsRs/SignonDesktopRs/SessionTicket");
                    this.qboeFinalSessionTicket = parser.GetText();
                    this.AppendConnectionValue("QBOEFinalSessionTicket", this.qboeFinalSessionTicket);
                }
            }
            catch (Exception)
            {
                throw new QbStatusException(901, "Internal error in XML Parser (ParseForReturnedObject)");
            }
            if (returnedObject != null)
            {
                throw returnedObject;
            }
        }

        /// <summary>
        /// Trades the preliminary session ticket and the connection ticket for a final session
        /// ticket by an HTTP GET to loginUrl, with the application id and both tickets in the
        /// query. All three values must be non-empty, or code 651 is thrown.
        /// </summary>
        private void ObtainFinalTicket()
        {
            if (this.qboeSessionTicket.Equals(""))
            {
                throw new QbStatusException(651, "You do not have a preliminary QBOE session ticket.");
            }
            if (this.qboeConnectionTicket.Equals(""))
            {
                throw new QbStatusException(651, "You do not have a QBOE connection ticket.");
            }
            if (this.applicationId.Equals(""))
            {
                throw new QbStatusException(651, "You have not specified your ApplicationID.");
            }
            HttpDownloader connection = new HttpDownloader(new NullSink(), new object());
            string url = this.loginUrl + "?serviceid=2004&appid=" + this.applicationId + "&conntkt=" + this.qboeConnectionTicket + "&sessiontkt=" + this.qboeSessionTicket;
            if (!this.absoluteLoginUrl.Equals(""))
            {
                url = this.absoluteLoginUrl;
            }
            connection.SetTransferredDataLimit(0L);
            connection.Get(url);
            byte[] bytes = connection.GetTransferredData();
            string text = HttpText.GetString(bytes);
            // The reply starts with a three-character status followed by the ticket, so anything
            // shorter than four characters cannot hold a ticket.
            if (text.Length < 4)
            {
                throw new QbStatusException(651, "Unable to connect to QuickBooks Online. (Could not obtain final session ticket.)");
            }
            string status = HttpText.Slice(text, 0, 3);
            if (!status.Equals("000"))
            {
                throw new QbStatusException(651, "Unable to connect to QuickBooks Online. (Could not obtain final session ticket.)");
            }
            // For example the reply "000XYZ" gives the status "000" and the final ticket "XYZ",
            // which is stored in the field and in the connection string.
            this.qboeFinalSessionTicket = HttpText.Slice(text, 3);
            this.AppendConnectionValue("QBOEFinalSessionTicket", this.qboeFinalSessionTicket);
        }

        /// <summary>
        /// Reads the status code from the first attribute and the message from the second attribute
        /// of the element at path. The status is mapped through MapStatusException; a mapping with
        /// error code 0 means success and gives null. Any failure while reading becomes code 901.
        /// </summary>
        protected internal QbStatusException ParseReturnedObject(XmlTextCodec parser, int mode, string path)
        {
            try
            {
                parser.SelectPath(path);
                int status = int.Parse(parser.GetAttributeValue(0));
                QbStatusException exception = this.MapStatusException(status, "QuickBooks Online login failed: " + XmlTextCodec.Unescape(parser.GetAttributeValue(1)), mode);
                if (exception.ReadErrorCode() == 0)
                {
                    return null;
                }
                return exception;
            }
            catch (Exception)
            {
                throw new QbStatusException(901, "Internal error in XML Parser (ParseForReturnedObject)");
            }
        }

        /// <summary>
        /// The newMessageSetID attribute is left out when the id is empty or when online tickets
        /// are in use.
        /// </summary>
        private string BuildMessagesOpening()
        {
            string onError = this.StopOnError ? "stopOnError" : "continueOnError";
            if (this.messageSetId.Equals("") || this.HasOnlineTickets())
            {
                return ("<QBXMLMsgsRq onError=\"" + onError + "\">");
            }
            return ("<QBXMLMsgsRq newMessageSetID = \"" + this.messageSetId + "\" onError=\"" + onError + "\">");
        }

        /// <summary>
        /// Gives a new id only when one is set, so blanking the id turns the attribute off until a
        /// non-empty id is set again.
        /// </summary>
        protected internal void ResetMessageSetId()
        {
            if (!this.messageSetId.Equals(""))
            {
                this.messageSetId = this.NewMessageSetId();
            }
        }

        /// <summary>
        /// Joins this instance's hash code, the current tick count modulo 100000000 and the shared
        /// sequence, for example "1234-56789012-7". When the sequence has passed 9998 it is reset
        /// to 0 before the pre-increment, so it runs from 1 to 9999 and then starts again at 1.
        /// </summary>
        private string NewMessageSetId()
        {
            if (MessageSetSequence > 9998)
            {
                MessageSetSequence = 0;
            }
            return GetHashCode().ToString() + "-" + (DateTime.Now.Ticks % 100000000L) + "-" + (++MessageSetSequence);
        }

        /// <summary>
        /// Turns a returned status into an exception object; an object with code 0 means no error,
        /// and callers such as ParseReturnedObject check for that. Status 2020 gets a fixed
        /// message. Values from 1000 up are translated by MapToLegacyCode. Values from 500 to 999
        /// are errors unless they are 520, or 530 with online tickets and ignoreWarnings set; both
        /// of those are only reported to the listener. Values below 500 count as success.
        /// </summary>
        protected internal QbStatusException MapStatusException(int status, string message, int mode)
        {
            if (status == 2020)
            {
                return new QbStatusException(QbStatusException.MapToLegacyCode(status), "Session authentication required for this connection: you must specify QBOESessionTicket before connecting.");
            }
            if (status >= 1000)
            {
                return new QbStatusException(QbStatusException.MapToLegacyCode(status), message);
            }
            switch (status)
            {
                case 500:
                    return new QbStatusException(702, message);

                case 510:
                    return new QbStatusException(510, message);

                case 520:
                    this.NotifyStatus(520, message);
                    break;

                case 530:
                    // Status 530 is an error with code 211 unless online tickets exist and
                    // warnings are ignored; only in that case is it reported to the listener and
                    // treated as success.
                    if (!this.HasOnlineTickets() || !this.ignoreWarnings)
                    {
                        return new QbStatusException(211, message);
                    }
                    this.NotifyStatus(530, message);
                    break;

                default:
                    if (status >= 500)
                    {
                        return new QbStatusException(999, "Unrecognized QuickBooks warning: " + status + ": " + message);
                    }
                    break;
            }
            return new QbStatusException(0);
        }

        /// <summary>
        /// Maps a numeric error taken from an "Error:" reply to a status code and message. Listed
        /// errors keep their fixed text, and some carry only a code. Any other value gets a generic
        /// message by range, followed by the value in hexadecimal and the handler's LastError when
        /// it is set. For example -1 gives code 699 with "...unknown reason. (Error: " then the hex
        /// value and ").". The response argument is not read.
        /// </summary>
        private QbStatusException MapConnectionError(int error, string response)
        {
            int code = 0;
            string message = "";
            switch (error)
            {
                case 12345:
                    code = 880;
                    message = "Communication was manually interrupted.";
                    break;

                case -2147220480:
                    code = 901;
                    message = "XML Generation Error. The request that was issued could not be understood by the Quickbooks request processor. Please check the QBXML Version to make sure your request is supported.";
                    break;

                case -2147220479:
                    code = 601;
                    break;

                case -2147220477:
                    code = 602;
                    break;

                case -2147220476:
                    code = 603;
                    break;

                case -2147220475:
                    code = 604;
                    message = "The software to support QuickBooks interaction has not been installed on your system.";
                    break;

                case -2147220474:
                    code = 605;
                    message = "Company file does not exist, or is of an incorrect version.";
                    break;

                case -2147220473:
                    code = 604;
                    message = "The installation of QuickBooks is incomplete.";
                    break;

                case -2147220472:
                    code = 606;
                    break;

                case -2147220471:
                    code = 605;
                    message = "The version of QuickBooks currently running cannot work with the specified file.";
                    break;

                case -2147220470:
                    code = 602;
                    message = "There is a different file open.";
                    break;

                case -2147220464:
                    code = 607;
                    break;

                case -2147220460:
                    code = 608;
                    break;

                case -2147220459:
                    code = 609;
                    break;

                case -2147220458:
                    code = 610;
                    message = "If QuickBooks is not running, a file must be specified.";
                    break;

                case -2147220457:
                    code = 610;
                    message = "If no file is open in QuickBooks, a file must be specified.";
                    break;

                case -2147220456:
                    code = 611;
                    message = "This application has not accessed this QuickBooks company data file before. The QuickBooks administrator must grant permission to access this file for the first time.";
                    break;

                case -2147220455:
                    code = 611;
                    message = "The application's certificate is invalid.";
                    break;

                case -2147220454:
                    code = 611;
                    message = "Access denied. This application does not have permission to access this QuickBooks company data file. The QuickBooks administrator may grant permission through the Integrated Application preferences.";
                    break;

                case -2147220451:
                    code = 611;
                    message = "Automatic login access denied. If automatic login is required, the QuickBooks administrator may grant permission through the Integrated Application preferences.";
                    break;

                case -2147220450:
                    code = 611;
                    message = "The application's certificate is expired. If you want to allow automatic access, log on to QuickBooks, try again, and click \"Allow Always\" when you are notified that the certificate has expired.";
                    break;

                case -2147220445:
                    code = 751;
                    message = "This instance of QuickBooks does not support the requested QBXMLVersion. Please ensure that the QBXMLVersion property is set for the correct version of Quickbooks.";
                    break;

                case -2147220449:
                    code = 603;
                    message = "QuickBooks Basic does not support integrated applications.";
                    break;

                case -2147220448:
                    code = 611;
                    message = "Access denied by the user.";
                    break;

                case -2147220446:
                    code = 612;
                    message = "QuickBooks cannot be accessed at this time. Another application is interacting with QuickBooks and both cannot run simultaneously.";
                    break;

                case -2147220452:
                    code = 820;
                    message = "A QuickBooks internal error has occurred. (Suggested workaround: Try setting DelayAfterClose in QBConnectionString.)";
                    break;

                case -2147220468:
                    code = 821;
                    message = "An attempt was made to use a session that was not properly initiated.";
                    break;

                case -2147220467:
                    code = 822;
                    message = "An attempt was made to use a connection that is invalid or was previously closed.";
                    break;

                case -2147220465:
                    code = 821;
                    message = "An attempt was made to use a connection that was not properly initiated.";
                    break;

                case -2147220466:
                    code = 823;
                    message = "Not enough memory.";
                    break;

                case -2147220453:
                    code = 824;
                    message = "Unable to lock the necessary information to allow this application access to the company file. Try again later.";
                    break;

                case -2147220442:
                    code = 699;
                    message = "Scripts are not allowed to call QBXMLRP.";
                    break;

                case -2147220441:
                    code = 699;
                    message = "Unregistered QuickBooks.";
                    break;

                case -2147220440:
                    code = 699;
                    message = "The current request processor does not support the request.";
                    break;

                case -2147220439:
                    code = 699;
                    message = "The current messageset is not supported.";
                    break;

                case -2147220438:
                    code = 699;
                    message = "Remote access is not allowed.";
                    break;

                case -2147220437:
                    code = 699;
                    message = "Unsupported interface.";
                    break;

                case -2147220436:
                    code = 699;
                    message = "Certificate has been revoked.";
                    break;

                case -2147220478:
                    code = 699;
                    message = "Unexpected error. Check the qbsdklog.txt file for possible, additional information.";
                    break;

                case -2147220469:
                    code = 699;
                    message = "Could not get the name of the current QuickBooks company data file. ";
                    break;

                case -2147220463:
                    code = 699;
                    message = "Before calling the BeginSession method, you must call the EndSession method to terminate the current session.";
                    break;

                case -2147220462:
                    code = 699;
                    message = "You cannot make multiple successive calls to the OpenConnection method. Call CloseConnection before calling OpenConnection again. ";
                    break;

                case -2147220461:
                    code = 699;
                    message = "QuickBooks does not support the rollbackOnError value of the onError attribute. ";
                    break;

                case -2147220444:
                    code = 699;
                    message = "QuickBooks did not finish its initialization. Please try again later. ";
                    break;

                case -2147220443:
                    code = 699;
                    message = "Invalid parameter.";
                    break;

                case -2147220447:
                    // This value is kept as the status code itself instead of being mapped to a
                    // smaller code.
                    code = -2147220447;
                    message = "The response from the Quickbooks request processor was not a valid QBXML response. Please check the qbsdklog.txt file on your machine for more details concerning this error.";
                    break;

                default:
                    // Covers the values in this range that have no case above, so each one still
                    // gets code 699 and states the value.
                    if ((error >= -2147220480) && (error <= -2147220443))
                    {
                        code = 699;
                        message = "The connection to QuickBooks failed, due to an error of type " + error + ".";
                    }
                    else if (error == -2)
                    {
                        code = 850;
                        message = "A required update to QuickBooks must be installed. Please download and run the latest QuickBooks update from Intuit, and try again.";
                    }
                    else if (error == -1)
                    {
                        code = 699;
                        message = "The connection to QuickBooks failed for an unknown reason.";
                    }
                    else if (error == -4)
                    {
                        code = 881;
                        message = this.RequestHandler.LastError;
                    }
                    else if (error == -3)
                    {
                        code = 851;
                        message = "The Remote Connector was unable to communicate with QuickBooks on the remote machine. Please ensure that QuickBooks 2002 Pro or higher is installed on the remote machine, with all available updates.";
                    }
                    else
                    {
                        code = 851;
                        message = "Unable to find the QuickBooks Request Processor on your system. Please make sure your application is running a 32-bit process and that QuickBooks 2002 Pro or higher is installed on your system, or use the Remote Connector.";
                    }
                    message = message + " (Error: " + HttpText.ToHex(error);
                    if (this.RequestHandler.LastError.Length > 0)
                    {
                        message = message + " - " + this.RequestHandler.LastError;
                    }
                    message = message + ").";
                    break;
            }
            // Cases that set only a code produce an exception without a message.
            if (!message.Equals(""))
            {
                return new QbStatusException(code, message);
            }
            return new QbStatusException(code);
        }

        /// <summary>
        /// Reads or writes one named setting, depending on parameter.IsRead(). Write branches
        /// usually fall through to return Constants.EmptyValue, while a few return "" at once. Some
        /// names, such as QBOpenCompanyFile and GetSupportedVersions, are read-only queries that
        /// send a request whether the parameter is a read or a write. Unknown names go to the base
        /// class.
        /// </summary>
        protected internal override string GetSessionParameter(ConfigSource parameter)
        {
            if (parameter.NameEquals("IgnoreQBOEWarnings") || parameter.NameEquals("QBOEIgnoreUnsupportedFields"))
            {
                if (parameter.IsRead())
                {
                    return this.ignoreWarnings.ToString();
                }
                this.ignoreWarnings = parameter.GetBoolValue();
            }
            else if (parameter.NameEquals("sslacceptservercert"))
            {
                if (parameter.IsRead())
                {
                    return HttpText.GetString(this.certificateBytes);
                }
                this.certificateBytes = HttpText.GetBytes(parameter.GetValue());
            }
            else if (parameter.NameEquals("QBOpenCompanyFile"))
            {
                return this.GetCompanyFileName();
            }
            else if (parameter.NameEquals("sslacceptservercertfile"))
            {
                if (parameter.IsRead())
                {
                    return "";
                }
                // Writing this parameter loads the named file into certificateBytes; reading it
                // gives "" because the file name is not kept.
                this.LoadCertificate(parameter.GetValue());
            }
            else if (parameter.NameEquals("DebugTrace"))
            {
                if (parameter.IsRead())
                {
                    return this.IsDebugTrace() ? "True" : "False";
                }
                this.SetDebugTrace(parameter.GetBoolValue());
            }
            else if (parameter.NameEquals("EnforceMaxLength"))
            {
                if (parameter.IsRead())
                {
                    return this.IsEnforceMaxLength() ? "True" : "False";
                }
                this.SetEnforceMaxLength(parameter.GetBoolValue());
            }
            else if (parameter.NameEquals("qboeposturl"))
            {
                if (parameter.IsRead())
                {
                    return this.postUrl;
                }
                this.postUrl = parameter.GetValue();
            }
            else if (parameter.NameEquals("qboeloginurl"))
            {
                if (parameter.IsRead())
                {
                    return this.loginUrl;
                }
                this.loginUrl = parameter.GetValue();
            }
            else if (parameter.NameEquals("qboeabsoluteloginurl"))
            {
                if (parameter.IsRead())
                {
                    return this.absoluteLoginUrl;
                }
                this.absoluteLoginUrl = parameter.GetValue();
            }
            else if (parameter.NameEquals("qbconnectionmode"))
            {
                if (parameter.IsRead())
                {
                    return this.GetConnectionMode().ToString();
                }
                this.SetConnectionMode(parameter.GetIntValue());
            }
            else if (parameter.NameEquals("UseNewRateUpdatePriority"))
            {
                if (parameter.IsRead())
                {
                    return this.UseNewRateUpdatePriority ? "True" : "False";
                }
                this.UseNewRateUpdatePriority = parameter.GetBoolValue();
            }
            else if (parameter.NameEquals("GetHighestVersion"))
            {
                // The supported versions come back one per line, so the text after the last
                // newline is taken. For example "1.0\n2.0\n13.0" gives "13.0", and a single line
                // with no newline gives the whole text.
                string versions = this.GetSupportedVersions().Trim();
                int index = versions.LastIndexOf("\n");
                return HttpText.Slice(versions, index + 1);
            }
            else if (parameter.NameEquals("GetRequestProcessorDLLVersion"))
            {
                return this.GetDllVersion();
            }
            else if (parameter.NameEquals("GetSupportedVersions"))
            {
                return this.GetSupportedVersions();
            }
            else if (parameter.NameEquals("AuthFlags"))
            {
                if (parameter.IsRead())
                {
                    return this.RequestHandler.GetAuthFlags().ToString();
                }
                this.RequestHandler.SetAuthFlags(parameter.GetIntValue());
                return "";
            }
            else if (parameter.NameEquals("IsReadOnly"))
            {
                if (parameter.IsRead())
                {
                    return this.RequestHandler.IsUnattendedMode() ? "True" : "False";
                }
                this.RequestHandler.SetUnattendedMode(parameter.GetBoolValue());
                return "";
            }
            else if (parameter.NameEquals("UnattendedModePref"))
            {
                if (parameter.IsRead())
                {
                    return this.RequestHandler.GetUserPermissionMode();
                }
                this.RequestHandler.SetUserPermissionMode(parameter.GetValue());
                return "";
            }
            else if (parameter.NameEquals("PersonalDataPref"))
            {
                if (parameter.IsRead())
                {
                    return this.RequestHandler.GetPersonalDataMode();
                }
                this.RequestHandler.SetPersonalDataMode(parameter.GetValue());
                return "";
            }
            else if (parameter.NameEquals("StopOnError"))
            {
                if (parameter.IsRead())
                {
                    return this.StopOnError ? "True" : "False";
                }
                this.StopOnError = parameter.GetBoolValue();
                return Constants.EmptyValue;
            }
            else if (parameter.NameEquals("RecordToFile"))
            {
                if (parameter.IsRead())
                {
                    return this.RequestHandler.GetRecordFile();
                }
                this.RequestHandler.SetRecordFile(parameter.GetValue());
            }
            else if (parameter.NameEquals("QBOEFinalSessionTicket"))
            {
                if (parameter.IsRead())
                {
                    return this.qboeFinalSessionTicket;
                }
                // Stored in the connection string as well, since the next parse would otherwise
                // replace the field with the old value.
                this.qboeFinalSessionTicket = parameter.GetValue();
                this.AppendConnectionValue("QBOEFinalSessionTicket", this.qboeFinalSessionTicket);
            }
            else
            {
                return base.GetSessionParameter(parameter);
            }
            return Constants.EmptyValue;
        }

        /// <summary>
        /// Accepts only the three online addresses and the connection mode, matching names
        /// case-insensitively; any other name fails with code 401. The mode text is converted
        /// through HttpText.ParseInt.
        /// </summary>
        public virtual void SetSpecialField(string name, string value)
        {
            if (name.ToLower().Equals("qboeposturl"))
            {
                this.postUrl = value;
            }
            else if (name.ToLower().Equals("qboeloginurl"))
            {
                this.loginUrl = value;
            }
            else if (name.ToLower().Equals("qboeabsoluteloginurl"))
            {
                this.absoluteLoginUrl = value;
            }
            else
            {
                if (!name.ToLower().Equals("qbconnectionmode"))
                {
                    throw new QbStatusException(401, name + " may not be accessed by SetSpecialField");
                }
                this.SetConnectionMode(HttpText.ParseInt(value));
            }
        }

        /// <summary>
        /// Has no case for the connection mode, so reading qbconnectionmode here fails with code
        /// 401 even though SetSpecialField accepts it.
        /// </summary>
        public virtual string GetSpecialField(string name)
        {
            if (name.ToLower().Equals("qboeposturl"))
            {
                return this.postUrl;
            }
            if (name.ToLower().Equals("qboeloginurl"))
            {
                return this.loginUrl;
            }
            if (name.ToLower().Equals("qboeabsoluteloginurl"))
            {
                return this.absoluteLoginUrl;
            }
            throw new QbStatusException(401, name + " may not be accessed by GetSpecialField");
        }

        /// <summary>
        /// Asks the processor with request type 1 and gives "" when that fails with a QbException,
        /// so callers cannot tell a failure from an empty name.
        /// </summary>
        public string GetCompanyFileName()
        {
            string str = "";
            try
            {
                str = this.ProcessRequest("x", 1);
            }
            catch (QbException)
            {
                str = "";
            }
            return str;
        }

        internal string GetDllVersion()
        {
            return this.ProcessRequest("GET DLL VERSION", 103);
        }

        internal string GetSupportedVersions()
        {
            return this.ProcessRequest("GET QBXML VERSION LIST", 104).Trim();
        }

        /// <summary>
        /// Used for message traffic of type 0; a new message set id is made after each successful
        /// send, so the next envelope does not repeat it.
        /// </summary>
        protected internal string SendRequest(string request)
        {
            string response = this.ProcessRequest(request, 0);
            this.ResetMessageSetId();
            return response;
        }

        /// <summary>
        /// Only a reply that begins with "Error:" is treated as a failure; null, empty and shorter
        /// replies pass. The number is read from index 7, after the colon and one more character,
        /// so "Error: -1" gives -1 and MapConnectionError turns it into the exception thrown. Text
        /// that does not parse as a number gives code 777.
        /// </summary>
        private void CheckResponseError(string response, int requestType)
        {
            if (response == null)
            {
                return;
            }
            if (response.Equals(""))
            {
                return;
            }
            if (response.Length < 6)
            {
                return;
            }
            if (HttpText.Slice(response, 0, 6).Equals("Error:"))
            {
                int error;
                try
                {
                    error = int.Parse(HttpText.Slice(response, 7));
                }
                catch (Exception)
                {
                    throw new QbStatusException(777, "parsing error");
                }
                QbException exception = this.MapConnectionError(error, response);
                throw exception;
            }
        }

        /// <summary>
        /// Without online tickets, request type 101 opens a session with the processor. With
        /// tickets, a missing preliminary session ticket leads to the desktop sign-on, and
        /// otherwise the preliminary ticket is exchanged for a final one.
        /// </summary>
        public void EstablishSession()
        {
            if (!this.HasOnlineTickets())
            {
                this.ProcessRequest(".", 101);
                return;
            }
            if (this.qboeSessionTicket.Equals(""))
            {
                this.LoginDesktop();
            }
            else
            {
                this.ObtainFinalTicket();
            }
            if ((this.GetQbxmlVersion().IndexOf("CA") != -1) && (this.GetQbxmlVersion().IndexOf("UK") != -1) && (this.GetQbxmlVersion().IndexOf("OZ") != -1) && !this.IsVersionSupported("3.0"))
            {
                this.SetQbxmlVersion("3.0");
            }
        }

        /// <summary>
        /// Online connections keep no processor session, so nothing is sent for them. Otherwise
        /// request type 102 ends the session, and a local connection, with no Url, then drops
        /// QBConnectionTicket from the connection string.
        /// </summary>
        public void CloseSession()
        {
            if (this.HasOnlineTickets())
            {
                return;
            }
            this.ProcessRequest(".", 102);
            if (this.Url.Equals(""))
            {
                this.RemoveConnectionTicket();
            }
        }

        /// <summary>
        /// Routes every request. With online tickets the text goes to postUrl; with no Url it goes
        /// to the local processor; otherwise it goes to the remote Url with the user, password,
        /// timeout and certificate. The reply is checked for an "Error:" prefix before it is
        /// returned.
        /// </summary>
        protected internal string ProcessRequest(string request, int requestType)
        {
            if (this.busy)
            {
                throw new QbStatusException(732, "Busy interacting with QuickBooks.");
            }
            string response = "";
            try
            {
                this.busy = true;
                // Parsed again on every call so that changes to the connection string, including
                // tickets appended by AppendConnectionValue, take effect for this request.
                this.EnsureConnectionParsed(false);
                if (this.HasOnlineTickets())
                {
                    response = this.RequestHandler.SubmitLocalRequest(request, this.postUrl);
                }
                else if (this.Url.Equals(""))
                {
                    response = this.RequestHandler.ExecuteRequest(request, requestType, this.applicationId, this.applicationName, this.companyFile, this.connectionMode, this.DelayAfterClose, this.QbxmlVersion);
                }
                else
                {
                    response = this.RequestHandler.SubmitRemoteRequest(request, requestType, this.Url, this.user, this.password, this.dej, this.applicationId, this.applicationName, this.companyFile, this.connectionMode, this.DelayAfterClose, this.QbxmlVersion, this.certificateBytes);
                }
                this.CheckResponseError(response, requestType);
            }
            finally
            {
                // Cleared in finally, so a failed request does not leave the connection reporting
                // busy.
                this.busy = false;
            }
            return response;
        }
    }
}
