/*
 * Keeps a connection string for this provider by storing each of 42 supported options twice. The
 * first copy is a typed backing field that its property reads. The second is a text entry in the
 * base DbConnectionStringBuilder table, under a spaced display name such as "Application Id".
 * Every property setter writes both copies through SetValue. The indexer, TryGetValue and
 * TrySetKeyword accept loose keys: they strip whitespace, compare without case and then dispatch
 * to the matching property. Clear and Remove put fields back to the defaults named in the
 * DefaultValue attributes. A few extra keywords are accepted on write but kept in a separate
 * dictionary, outside the base table.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Data.Common;
using System.Text.RegularExpressions;
using System.ComponentModel;
using QbXml.Transactions;

namespace System.Data.RSSBus.QuickBooks {
	/// <summary>
	/// Location is the default property, so a property grid selects it first. Fields and the base
	/// table stay in step only because every write goes through a property setter; writing the base
	/// table any other way would leave the typed field stale.
	/// </summary>
	[DefaultProperty("Location")]
	public class QuickBooksConnectionStringBuilder : DbConnectionStringBuilder {

    /// <summary>
    /// Passes an empty string, which the ConnectionString setter replaces with
    /// GetDefaultConnectionString, so a new builder holds the single entry "Offline=False".
    /// </summary>
    public QuickBooksConnectionStringBuilder() : this("") {
    }
    /// <summary>
    /// Accepts any connection string; keys it does not name keep the defaults that Clear sets, so
    /// Timeout reads "30" and ProxyAutoDetect reads true rather than null and false.
    /// </summary>
    public QuickBooksConnectionStringBuilder(string connString) {
      // Clear must run before parsing: without it, string fields would start as null and
      // ProxyAutoDetect as false, which differ from the values the DefaultValue attributes
      // advertise.
      Clear(); 
      // The base setter parses the text and feeds each pair to the overridden indexer. An unknown
      // keyword therefore ends in the ArgumentException from NotSupported, and a bad boolean such
      // as "Offline=yes" ends in a FormatException from Convert.ToBoolean.
      ConnectionString = connString;
    }
    /// <summary>
    /// Typed backing fields, one per supported keyword. Property getters return these fields and
    /// never read the base table, so the field is the value callers see.
    /// </summary>
    string applicationId;
    string applicationName;
    /// <summary>
    /// The four bool options (autoCache, cacheMetadata, offline, proxyAutoDetect) sit in the base
    /// table as "True" or "False". TryGetValue returns them as boxed bools.
    /// </summary>
    bool autoCache;
    string cacheConnection;
    string cacheLocation;
    bool cacheMetadata;
    string cacheProvider;
    string companyFile;
    string connectionTicket;
    /// <summary>
    /// Numeric options such as this delay, the two ports, queryCache and timeout are kept as
    /// strings, and whatever text is set is stored unchanged.
    /// </summary>
    string delayAfterClose;
    string firewallPassword;
    string firewallPort;
    string firewallServer;
    string firewallType;
    string firewallUser;
    /// <summary>
    /// These two start as the text "False" rather than a bool. Any string is accepted on set, so
    /// "yes" is stored exactly as given.
    /// </summary>
    string includeLineItems;
    string includeLinkedTxns;
    string location;
    string logfile;
    bool offline;
    string onlineLogin;
    /// <summary>
    /// Holds the whole Other setting as one string; no key/value parsing of its contents happens
    /// here.
    /// </summary>
    string other;
    string password;
    string proxyAuthScheme;
    bool proxyAutoDetect;
    string proxyPassword;
    string proxyPort;
    string proxyServer;
    string proxySSLType;
    string proxyUser;
    string pseudoColumns;
    /// <summary>
    /// Defaults to "6.0" in Clear and Remove, matching its DefaultValue attribute.
    /// </summary>
    string qbxmlVersion;
    string queryCache;
    string rtk;
    string sessionTicket;
    string sslAcceptServerCert;
    string sslCert;
    /// <summary>
    /// The comma-separated table list stays one string; it is not split here.
    /// </summary>
    string tables;
    string timeout;
    string url;
    string user;
    string verbosity;

    /// <summary>
    /// Declared as a separate string property that wraps base.ConnectionString. The getter returns
    /// whatever the base builds from its table, and in this class only SetValue adds entries to
    /// that table.
    /// </summary>
    public string ConnectionString {
      get {
        // Values held in _undocumentedProps were never written to the base table, so the base has
        // no entry for them to build from.
        var CS = base.ConnectionString;
        return CS;
      }
      set {
        // Null and empty input both take the default path. Example: with Offline already true, the
        // default text is "Offline=True". The base setter's Clear then resets the field to false,
        // and parsing that text sets it back to true.
        if (string.IsNullOrEmpty(value)) {
          // Assigning the base property reparses the text, so the default goes through the same
          // indexer path as any other string.
          base.ConnectionString = GetDefaultConnectionString();
        } else {
          base.ConnectionString = value;
        }
      }
    }

    /// <summary>
    /// Formats the current Offline flag with bool.ToString, giving "Offline=False" on a freshly
    /// cleared builder.
    /// </summary>
    public string GetDefaultConnectionString() {
      return string.Format("Offline={0}", Offline);
    }


    /// <summary>
    /// The ID of the application assigned by Intuit.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Application Id")]
    [Category("Online Edition")]
    [Description("The ID of the application assigned by Intuit.")]
    [RefreshProperties(RefreshProperties.All)]
    public string ApplicationId {
      get {
        return applicationId;
      } set {
        // Each setter updates the field first, then the table through SetValue. The table copy is
        // text, so a null assignment leaves the field null while the table stores an empty string.
        applicationId = value;
        SetValue("Application Id", value);
      }
    }

    /// <summary>
    /// The name of the developer's application.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Application Name")]
    [Description("The name of the developer's application.")]
    [RefreshProperties(RefreshProperties.All)]
    [Category("Desktop Edition")]
    public string ApplicationName {
      get {
        return applicationName;
      } set {
        applicationName = value;
        SetValue("Application Name", value);
      }
    }

    /// <summary>
    /// The AutoCache property controls automatic caching of data.
    /// </summary>
    [DefaultValue(false)]
    [DisplayName("Auto Cache")]
    [Category("Caching")]
    [Description("The AutoCache property controls automatic caching of data.")]
    [RefreshProperties(RefreshProperties.All)]
    public bool AutoCache {
      get {
        return autoCache;
      } set {
        // SetValue turns the bool into "True" or "False" before storing it, so the table never
        // holds a bool object for this key.
        autoCache = value;
        SetValue("Auto Cache", value);
      }
    }

    /// <summary>
    /// The connection string for the cache.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Cache Connection")]
    [Category("Caching")]
    [Description("The connection string for the cache.")]
    [RefreshProperties(RefreshProperties.All)]
    public string CacheConnection {
      get {
        return cacheConnection;
      } set {
        cacheConnection = value;
        SetValue("Cache Connection", value);
      }
    }

    /// <summary>
    /// Specifies the path and file name of the cache database.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Cache Location")]
    [Category("Caching")]
    [Description("Specifies the path and file name of the cache database.")]
    [RefreshProperties(RefreshProperties.All)]
    public string CacheLocation {
      get {
        return cacheLocation;
      } set {
        cacheLocation = value;
        SetValue("Cache Location", value);
      }
    }

    /// <summary>
    /// Whether or not to cache the table metadata.
    /// </summary>
    [DefaultValue(false)]
    [DisplayName("Cache Metadata")]
    [Category("Caching")]
    [Description("Whether or not to cache the table metadata.")]
    [RefreshProperties(RefreshProperties.All)]
    public bool CacheMetadata {
      get {
        return cacheMetadata;
      } set {
        cacheMetadata = value;
        SetValue("Cache Metadata", value);
      }
    }

    /// <summary>
    /// The name of the provider to be used to cache data.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Cache Provider")]
    [Category("Caching")]
    [Description("The name of the provider to be used to cache data.")]
    [RefreshProperties(RefreshProperties.All)]
    public string CacheProvider {
      get {
        return cacheProvider;
      } set {
        cacheProvider = value;
        SetValue("Cache Provider", value);
      }
    }

    /// <summary>
    /// The name of the company file to open.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Company File")]
    [Description("The name of the company file to open.")]
    [RefreshProperties(RefreshProperties.All)]
    [Category("Desktop Edition")]
    public string CompanyFile {
      get {
        return companyFile;
      } set {
        companyFile = value;
        SetValue("Company File", value);
      }
    }

    /// <summary>
    /// The connection ticket for QuickBooks Online Edition.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Connection Ticket")]
    [Description("The connection ticket for QuickBooks Online Edition.")]
    [Category("Online Edition")]
    [RefreshProperties(RefreshProperties.All)]
    public string ConnectionTicket {
      get {
        return connectionTicket;
      } set {
        connectionTicket = value;
        SetValue("Connection Ticket", value);
      }
    }

    /// <summary>
    /// A delay, in milliseconds, to be applied each time a connection to QuickBooks is closed.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Delay After Close")]
    [Description("A delay, in milliseconds, to be applied each time a connection to QuickBooks is closed.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string DelayAfterClose {
      get {
        return delayAfterClose;
      } set {
        delayAfterClose = value;
        SetValue("Delay After Close", value);
      }
    }

    /// <summary>
    /// A password, if authentication is required to connect through a firewall.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Firewall Password")]
    [Description("A password, if authentication is required to connect through a firewall.")]
    [Category("Firewall")]
    [RefreshProperties(RefreshProperties.All)]
    [PasswordPropertyText(true)]
    public string FirewallPassword {
      get {
        return firewallPassword;
      } set {
        // PasswordPropertyText only changes how a property grid shows the value; SetValue stores
        // it in the base table like any other option.
        firewallPassword = value;
        SetValue("Firewall Password", value);
      }
    }

    /// <summary>
    /// The TCP port for the firewall FirewallServer . See the description of the FirewallServer option for details.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Firewall Port")]
    [Description("The TCP port for the firewall FirewallServer . See the description of the FirewallServer option for details.")]
    [Category("Firewall")]
    [RefreshProperties(RefreshProperties.All)]
    public string FirewallPort {
      get {
        return firewallPort;
      } set {
        firewallPort = value;
        SetValue("Firewall Port", value);
      }
    }

    /// <summary>
    /// Specify a firewall name or IP address to authenticate requested connections, if necessary.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Firewall Server")]
    [Description("Specify a firewall name or IP address to authenticate requested connections, if necessary.")]
    [Category("Firewall")]
    [RefreshProperties(RefreshProperties.All)]
    public string FirewallServer {
      get {
        return firewallServer;
      } set {
        firewallServer = value;
        SetValue("Firewall Server", value);
      }
    }

    /// <summary>
    /// The type of firewall to connect through.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Firewall Type")]
    [Description("The type of firewall to connect through.")]
    [Category("Firewall")]
    [RefreshProperties(RefreshProperties.All)]
    public string FirewallType {
      get {
        return firewallType;
      } set {
        firewallType = value;
        SetValue("Firewall Type", value);
      }
    }

    /// <summary>
    /// A username, if authenticating a connection to a firewall.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Firewall User")]
    [Description("A username, if authenticating a connection to a firewall.")]
    [Category("Firewall")]
    [RefreshProperties(RefreshProperties.All)]
    public string FirewallUser {
      get {
        return firewallUser;
      } set {
        firewallUser = value;
        SetValue("Firewall User", value);
      }
    }

    /// <summary>
    /// Whether or not to request LineItem responses from QuickBooks when retrieving a base transaction, such as Invoices.
    /// </summary>
    [DefaultValue("False")]
    [DisplayName("Include Line Items")]
    [Description("Whether or not to request LineItem responses from QuickBooks when retrieving a base transaction, such as Invoices.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string IncludeLineItems {
      get {
        return includeLineItems;
      } set {
        includeLineItems = value;
        SetValue("Include Line Items", value);
      }
    }

    /// <summary>
    /// Whether or not to request Linked Transactions from QuickBooks when retrieving a base transaction, such as Invoices.
    /// </summary>
    [DefaultValue("False")]
    [DisplayName("Include Linked Txns")]
    [Description("Whether or not to request Linked Transactions from QuickBooks when retrieving a base transaction, such as Invoices.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string IncludeLinkedTxns {
      get {
        return includeLinkedTxns;
      } set {
        includeLinkedTxns = value;
        SetValue("Include Linked Txns", value);
      }
    }

    /// <summary>
    /// A path to the directory that contains the schema files defining tables, views, and stored procedures.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Location")]
    [Description("A path to the directory that contains the schema files defining tables, views, and stored procedures.")]
    [Category("Schema")]
    [RefreshProperties(RefreshProperties.All)]
    public string Location {
      get {
        return location;
      } set {
        // Location is the DefaultProperty named on the class, so it is the first one a property
        // grid offers.
        location = value;
        SetValue("Location", value);
      }
    }

    /// <summary>
    /// A path to the log file.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Logfile")]
    [Description("A path to the log file.")]
    [Category("Logging")]
    [RefreshProperties(RefreshProperties.All)]
    public string Logfile {
      get {
        return logfile;
      } set {
        logfile = value;
        SetValue("Logfile", value);
      }
    }

    /// <summary>
    /// Use Offline mode to get the data from the cache instead of the live source.
    /// </summary>
    [DefaultValue(false)]
    [DisplayName("Offline")]
    [Description("Use Offline mode to get the data from the cache instead of the live source.")]
    [Category("Caching")]
    [RefreshProperties(RefreshProperties.All)]
    public bool Offline {
      get {
        return offline;
      } set {
        // GetDefaultConnectionString reads this flag, so the value set here decides the text used
        // when an empty connection string is assigned.
        offline = value;
        SetValue("Offline", value);
      }
    }

    /// <summary>
    /// Your user login for QuickBooks Online Edition.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Online Login")]
    [Description("Your user login for QuickBooks Online Edition.")]
    [Category("Online Edition")]
    [RefreshProperties(RefreshProperties.All)]
    public string OnlineLogin {
      get {
        return onlineLogin;
      } set {
        onlineLogin = value;
        SetValue("Online Login", value);
      }
    }

    /// <summary>
    /// The other parameters necessary to connect to a data source, e.g. username and password, when applicable.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Other")]
    [Description("The other parameters necessary to connect to a data source, e.g. username and password, when applicable.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string Other {
      get {
        return other;
      } set {
        other = value;
        SetValue("Other", value);
      }
    }

    /// <summary>
    /// A password for the Remote Connector connection.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Password")]
    [Description("A password for the Remote Connector connection.")]
    [Category("Desktop Edition")]
    [RefreshProperties(RefreshProperties.All)]
    [PasswordPropertyText(true)]
    [MyBrowsable]
    public string Password {
      get {
        return password;
      } set {
        password = value;
        SetValue("Password", value);
      }
    }

    /// <summary>
    /// The proxy server authorization scheme (default: BASIC).
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Proxy Auth Scheme")]
    [Description("The proxy server authorization scheme (default: BASIC).")]
    [Category("Proxy")]
    [RefreshProperties(RefreshProperties.All)]
    public string ProxyAuthScheme {
      get {
        return proxyAuthScheme;
      } set {
        proxyAuthScheme = value;
        SetValue("Proxy Auth Scheme", value);
      }
    }

    /// <summary>
    /// This indicates whether to use the default system proxy settings or not. Set ProxyAutoDetect to FALSE to use custom proxy settings. This  takes precedence over other proxy settings.
    /// </summary>
    [DefaultValue(true)]
    [DisplayName("Proxy Auto Detect")]
    [Description("This indicates whether to use the default system proxy settings or not. Set ProxyAutoDetect to FALSE to use custom proxy settings. This  takes precedence over other proxy settings.")]
    [Category("Proxy")]
    [RefreshProperties(RefreshProperties.All)]
    public bool ProxyAutoDetect {
      get {
        return proxyAutoDetect;
      } set {
        // This is the only bool option whose default is true; Clear and Remove both restore true,
        // in line with its DefaultValue attribute.
        proxyAutoDetect = value;
        SetValue("Proxy Auto Detect", value);
      }
    }

    /// <summary>
    /// A password, if authenticating with a proxy server.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Proxy Password")]
    [Description("A password, if authenticating with a proxy server.")]
    [Category("Proxy")]
    [RefreshProperties(RefreshProperties.All)]
    [PasswordPropertyText(true)]
    public string ProxyPassword {
      get {
        return proxyPassword;
      } set {
        proxyPassword = value;
        SetValue("Proxy Password", value);
      }
    }

    /// <summary>
    /// The TCP port for the proxy ProxyServer (default: 80).
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Proxy Port")]
    [Description("The TCP port for the proxy ProxyServer (default: 80).")]
    [Category("Proxy")]
    [RefreshProperties(RefreshProperties.All)]
    public string ProxyPort {
      get {
        return proxyPort;
      } set {
        proxyPort = value;
        SetValue("Proxy Port", value);
      }
    }

    /// <summary>
    /// If a proxy server is given, then the HTTP request is sent to the proxy instead of the server otherwise specified.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Proxy Server")]
    [Description("If a proxy server is given, then the HTTP request is sent to the proxy instead of the server otherwise specified.")]
    [Category("Proxy")]
    [RefreshProperties(RefreshProperties.All)]
    public string ProxyServer {
      get {
        return proxyServer;
      } set {
        proxyServer = value;
        SetValue("Proxy Server", value);
      }
    }

    /// <summary>
    /// The SSL type to use when connecting to the proxy server (default: AUTO).
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Proxy SSL Type")]
    [Description("The SSL type to use when connecting to the proxy server (default: AUTO).")]
    [Category("Proxy")]
    [RefreshProperties(RefreshProperties.All)]
    public string ProxySSLType {
      get {
        return proxySSLType;
      } set {
        proxySSLType = value;
        SetValue("Proxy SSL Type", value);
      }
    }

    /// <summary>
    /// A user name, if authentication is to be used for the proxy.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Proxy User")]
    [Description("A user name, if authentication is to be used for the proxy.")]
    [Category("Proxy")]
    [RefreshProperties(RefreshProperties.All)]
    public string ProxyUser {
      get {
        return proxyUser;
      } set {
        proxyUser = value;
        SetValue("Proxy User", value);
      }
    }

    /// <summary>
    /// Indicates whether or not to include pseudo-columns as columns to the table.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Pseudo Columns")]
    [Description("Indicates whether or not to include pseudo-columns as columns to the table.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string PseudoColumns {
      get {
        return pseudoColumns;
      } set {
        pseudoColumns = value;
        SetValue("Pseudo Columns", value);
      }
    }

    /// <summary>
    /// The version of QBXML used in the outgoing message.
    /// </summary>
    [DefaultValue("6.0")]
    [DisplayName("QBXML Version")]
    [Description("The version of QBXML used in the outgoing message.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string QBXMLVersion {
      get {
        return qbxmlVersion;
      } set {
        // Stored as text, so a value such as "13.0" is kept exactly and never compared or
        // validated here.
        qbxmlVersion = value;
        SetValue("QBXML Version", value);
      }
    }

    /// <summary>
    /// The time duration, in seconds, for which the in-memory cached data is reused.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Query Cache")]
    [Description("The time duration, in seconds, for which the in-memory cached data is reused.")]
    [Category("Caching")]
    [RefreshProperties(RefreshProperties.All)]
    public string QueryCache {
      get {
        return queryCache;
      } set {
        queryCache = value;
        SetValue("Query Cache", value);
      }
    }

    /// <summary>
    /// The runtime key used for licensing.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("RTK")]
    [Description("The runtime key used for licensing.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string RTK {
      get {
        return rtk;
      } set {
        rtk = value;
        SetValue("RTK", value);
      }
    }

    /// <summary>
    /// The session ticket for QuickBooks Online, which lasts for a single session.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Session Ticket")]
    [Description("The session ticket for QuickBooks Online, which lasts for a single session.")]
    [Category("Online Edition")]
    [RefreshProperties(RefreshProperties.All)]
    public string SessionTicket {
      get {
        return sessionTicket;
      } set {
        sessionTicket = value;
        SetValue("Session Ticket", value);
      }
    }

    /// <summary>
    /// The SSL certificate being used by the Remote Connector.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("SSL Accept Server Cert")]
    [Description("The SSL certificate being used by the Remote Connector.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string SSLAcceptServerCert {
      get {
        return sslAcceptServerCert;
      } set {
        sslAcceptServerCert = value;
        SetValue("SSL Accept Server Cert", value);
      }
    }

    /// <summary>
    /// The certificate to be accepted from the server when connecting using SSL.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("SSL Cert")]
    [Description("The certificate to be accepted from the server when connecting using SSL.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string SSLCert {
      get {
        return sslCert;
      } set {
        sslCert = value;
        SetValue("SSL Cert", value);
      }
    }

    /// <summary>
    /// Comma-separated list of tables to be listed. For example: Tables=TableA,TableB,TableC.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("Tables")]
    [Description("Comma-separated list of tables to be listed. For example: Tables=TableA,TableB,TableC.")]
    [Category("Schema")]
    [RefreshProperties(RefreshProperties.All)]
    public string Tables {
      get {
        return tables;
      } set {
        tables = value;
        SetValue("Tables", value);
      }
    }

    /// <summary>
    /// A timeout, in seconds, for the Remote Connector connection. The value must be greater than 0. If not set or set to 0, the Timeout will default to 30.
    /// </summary>
    [DefaultValue("30")]
    [DisplayName("Timeout")]
    [Description("A timeout, in seconds, for the Remote Connector connection. The value must be greater than 0. If not set or set to 0, the Timeout will default to 30.")]
    [Category("")]
    [RefreshProperties(RefreshProperties.All)]
    public string Timeout {
      get {
        return timeout;
      } set {
        // The text is stored as given: "0" stays "0" here, and Clear or Remove restore "30".
        timeout = value;
        SetValue("Timeout", value);
      }
    }

    /// <summary>
    /// The URL for the Remote Connector. For example: 'http://localhost:2080'.
    /// </summary>
    [DefaultValue("")]
    [DisplayName("URL")]
    [Description("The URL for the Remote Connector. For example: 'http://localhost:2080'.")]
    [Category("Desktop Edition")]
    [RefreshProperties(RefreshProperties.All)]
    [MyBrowsable]
    public string URL {
      get {
        return url;
      } set {
        url = value;
        SetValue("URL", value);
      }
    }

    /// <summary>
    /// A username for the Remote Connector connection (if required by the Remote Connector).
    /// </summary>
    [DefaultValue("")]
    [DisplayName("User")]
    [Description("A username for the Remote Connector connection (if required by the Remote Connector).")]
    [Category("Desktop Edition")]
    [RefreshProperties(RefreshProperties.All)]
    [MyBrowsable]
    public string User {
      get {
        return user;
      } set {
        user = value;
        SetValue("User", value);
      }
    }

    /// <summary>
    /// The verbosity level that determines the amount of detail included in the logfile.
    /// </summary>
    [DefaultValue("1")]
    [DisplayName("Verbosity")]
    [Description("The verbosity level that determines the amount of detail included in the logfile.")]
    [Category("Logging")]
    [RefreshProperties(RefreshProperties.All)]
    public string Verbosity {
      get {
        return verbosity;
      } set {
        // Verbosity is kept as text and restored to "1" by Clear and Remove.
        verbosity = value;
        SetValue("Verbosity", value);
      }
    }


    /// <summary>
    /// Reads and writes share the same key matching, so this["proxy ssl type"] and
    /// this["ProxySSLType"] reach the same property. Keys that match no option throw an
    /// ArgumentException.
    /// </summary>
    public override object this[string key] {
      get {
        object ret = null;
        // TryGetValue leaves ret null on a miss, and the throw expression raises NotSupported's
        // exception instead of returning null. Extra keywords such as "culture" are not matched by
        // TryGetValue, so reading one here throws even after a successful write.
        return TryGetValue(key, out ret) ? ret : throw NotSupported(key);
      }
      set {
        // TrySetKeyword returns false only when the key matches neither a supported option nor an
        // entry of UndocumentedKeywords.
        if (!TrySetKeyword(key, value)) throw NotSupported(key);
      }
    }

    /// <summary>
    /// Overrides the base Clear, which the base ConnectionString setter also calls before it
    /// parses, so every reparse starts from defaults. Afterwards the table is empty while the
    /// properties already read their defaults: Timeout is "30", but the table has no Timeout entry
    /// until it is set.
    /// </summary>
    public override void Clear() {
      // The base table is emptied and every field is reset to its default.
      base.Clear();
      applicationId = "";
      applicationName = "";
      autoCache = false;
      cacheConnection = "";
      cacheLocation = "";
      cacheMetadata = false;
      cacheProvider = "";
      companyFile = "";
      connectionTicket = "";
      delayAfterClose = "";
      firewallPassword = "";
      firewallPort = "";
      firewallServer = "";
      firewallType = "";
      firewallUser = "";
      includeLineItems = "False";
      includeLinkedTxns = "False";
      location = "";
      logfile = "";
      offline = false;
      onlineLogin = "";
      other = "";
      password = "";
      proxyAuthScheme = "";
      proxyAutoDetect = true;
      proxyPassword = "";
      proxyPort = "";
      proxyServer = "";
      proxySSLType = "";
      proxyUser = "";
      pseudoColumns = "";
      qbxmlVersion = "6.0";
      queryCache = "";
      rtk = "";
      sessionTicket = "";
      sslAcceptServerCert = "";
      sslCert = "";
      tables = "";
      timeout = "30";
      url = "";
      user = "";
      verbosity = "1";
      // Only collected extra values are dropped. The cached UndocumentedKeywords list survives, so
      // setting "culture" after Clear still succeeds.
      _undocumentedProps = null;
    }

    /// <summary>
    /// Built on the first read of Keys and reused; the list of names is fixed, so the cache never
    /// needs rebuilding.
    /// </summary>
    private ReadOnlyCollection<string> allKeys = null;
    /// <summary>
    /// OrdinalIgnoreCase makes "TIMEOUT" equal "timeout" but does not fold whitespace. TryGetValue
    /// and TrySetKeyword remove whitespace themselves with a regex; Remove does not.
    /// </summary>
    private StringComparer strComp = StringComparer.OrdinalIgnoreCase;

    /// <summary>
    /// Returns all 42 supported keywords in spaced display form, whether or not each has been set.
    /// The extra keywords from UndocumentedKeywords are not listed.
    /// </summary>
    public override ICollection Keys {
      get {
        if (allKeys == null)
        {
          // The order here follows the field list, and each name is the exact key SetValue uses
          // for that option's table entry.
          List<string> keyList = new List<string>();
  			  keyList.Add("Application Id");
  			  keyList.Add("Application Name");
  			  keyList.Add("Auto Cache");
  			  keyList.Add("Cache Connection");
  			  keyList.Add("Cache Location");
  			  keyList.Add("Cache Metadata");
  			  keyList.Add("Cache Provider");
  			  keyList.Add("Company File");
  			  keyList.Add("Connection Ticket");
  			  keyList.Add("Delay After Close");
  			  keyList.Add("Firewall Password");
  			  keyList.Add("Firewall Port");
  			  keyList.Add("Firewall Server");
  			  keyList.Add("Firewall Type");
  			  keyList.Add("Firewall User");
  			  keyList.Add("Include Line Items");
  			  keyList.Add("Include Linked Txns");
  			  keyList.Add("Location");
  			  keyList.Add("Logfile");
  			  keyList.Add("Offline");
  			  keyList.Add("Online Login");
  			  keyList.Add("Other");
  			  keyList.Add("Password");
  			  keyList.Add("Proxy Auth Scheme");
  			  keyList.Add("Proxy Auto Detect");
  			  keyList.Add("Proxy Password");
  			  keyList.Add("Proxy Port");
  			  keyList.Add("Proxy Server");
  			  keyList.Add("Proxy SSL Type");
  			  keyList.Add("Proxy User");
  			  keyList.Add("Pseudo Columns");
  			  keyList.Add("QBXML Version");
  			  keyList.Add("Query Cache");
  			  keyList.Add("RTK");
  			  keyList.Add("Session Ticket");
  			  keyList.Add("SSL Accept Server Cert");
  			  keyList.Add("SSL Cert");
  			  keyList.Add("Tables");
  			  keyList.Add("Timeout");
  			  keyList.Add("URL");
  			  keyList.Add("User");
  			  keyList.Add("Verbosity");
		
        // Wrapping the array in a ReadOnlyCollection keeps callers from altering the one cached
        // list that every later read of Keys returns.
        allKeys = new ReadOnlyCollection<string>(keyList.ToArray());
        }

        return allKeys;
      }
    }

    /// <summary>
    /// Takes only the spaced display name, compared without case. Remove("timeout") matches
    /// "Timeout", but Remove("ApplicationId") matches nothing, because whitespace is not stripped
    /// here as it is in the indexer. No branch touches _undocumentedProps.
    /// </summary>
    public override bool Remove(string key) {
      // The field is reset only when base.Remove reports that an entry existed. A known name that
      // was never set falls through the later branches and returns false. Example: after Timeout =
      // "60", Remove("TIMEOUT") deletes the entry, restores "30" and returns true.
      if(strComp.Compare(key, "Application Id") == 0 && base.Remove(key))
      {
        applicationId = "";
        return true;
      }
      else if(strComp.Compare(key, "Application Name") == 0 && base.Remove(key))
      {
        applicationName = "";
        return true;
      }
      else if(strComp.Compare(key, "Auto Cache") == 0 && base.Remove(key))
      {
        // Bool options reset to false here, matching Clear, except Proxy Auto Detect below.
        autoCache = false;
        return true;
      }
      else if(strComp.Compare(key, "Cache Connection") == 0 && base.Remove(key))
      {
        cacheConnection = "";
        return true;
      }
      else if(strComp.Compare(key, "Cache Location") == 0 && base.Remove(key))
      {
        cacheLocation = "";
        return true;
      }
      else if(strComp.Compare(key, "Cache Metadata") == 0 && base.Remove(key))
      {
        cacheMetadata = false;
        return true;
      }
      else if(strComp.Compare(key, "Cache Provider") == 0 && base.Remove(key))
      {
        cacheProvider = "";
        return true;
      }
      else if(strComp.Compare(key, "Company File") == 0 && base.Remove(key))
      {
        companyFile = "";
        return true;
      }
      else if(strComp.Compare(key, "Connection Ticket") == 0 && base.Remove(key))
      {
        connectionTicket = "";
        return true;
      }
      else if(strComp.Compare(key, "Delay After Close") == 0 && base.Remove(key))
      {
        delayAfterClose = "";
        return true;
      }
      else if(strComp.Compare(key, "Firewall Password") == 0 && base.Remove(key))
      {
        firewallPassword = "";
        return true;
      }
      else if(strComp.Compare(key, "Firewall Port") == 0 && base.Remove(key))
      {
        firewallPort = "";
        return true;
      }
      else if(strComp.Compare(key, "Firewall Server") == 0 && base.Remove(key))
      {
        firewallServer = "";
        return true;
      }
      else if(strComp.Compare(key, "Firewall Type") == 0 && base.Remove(key))
      {
        firewallType = "";
        return true;
      }
      else if(strComp.Compare(key, "Firewall User") == 0 && base.Remove(key))
      {
        firewallUser = "";
        return true;
      }
      else if(strComp.Compare(key, "Include Line Items") == 0 && base.Remove(key))
      {
        // Reset to the text "False", not to an empty string, mirroring Clear.
        includeLineItems = "False";
        return true;
      }
      else if(strComp.Compare(key, "Include Linked Txns") == 0 && base.Remove(key))
      {
        includeLinkedTxns = "False";
        return true;
      }
      else if(strComp.Compare(key, "Location") == 0 && base.Remove(key))
      {
        location = "";
        return true;
      }
      else if(strComp.Compare(key, "Logfile") == 0 && base.Remove(key))
      {
        logfile = "";
        return true;
      }
      else if(strComp.Compare(key, "Offline") == 0 && base.Remove(key))
      {
        offline = false;
        return true;
      }
      else if(strComp.Compare(key, "Online Login") == 0 && base.Remove(key))
      {
        onlineLogin = "";
        return true;
      }
      else if(strComp.Compare(key, "Other") == 0 && base.Remove(key))
      {
        other = "";
        return true;
      }
      else if(strComp.Compare(key, "Password") == 0 && base.Remove(key))
      {
        password = "";
        return true;
      }
      else if(strComp.Compare(key, "Proxy Auth Scheme") == 0 && base.Remove(key))
      {
        proxyAuthScheme = "";
        return true;
      }
      else if(strComp.Compare(key, "Proxy Auto Detect") == 0 && base.Remove(key))
      {
        // The one bool whose reset value is true, as in Clear.
        proxyAutoDetect = true;
        return true;
      }
      else if(strComp.Compare(key, "Proxy Password") == 0 && base.Remove(key))
      {
        proxyPassword = "";
        return true;
      }
      else if(strComp.Compare(key, "Proxy Port") == 0 && base.Remove(key))
      {
        proxyPort = "";
        return true;
      }
      else if(strComp.Compare(key, "Proxy Server") == 0 && base.Remove(key))
      {
        proxyServer = "";
        return true;
      }
      else if(strComp.Compare(key, "Proxy SSL Type") == 0 && base.Remove(key))
      {
        proxySSLType = "";
        return true;
      }
      else if(strComp.Compare(key, "Proxy User") == 0 && base.Remove(key))
      {
        proxyUser = "";
        return true;
      }
      else if(strComp.Compare(key, "Pseudo Columns") == 0 && base.Remove(key))
      {
        pseudoColumns = "";
        return true;
      }
      else if(strComp.Compare(key, "QBXML Version") == 0 && base.Remove(key))
      {
        qbxmlVersion = "6.0";
        return true;
      }
      else if(strComp.Compare(key, "Query Cache") == 0 && base.Remove(key))
      {
        queryCache = "";
        return true;
      }
      else if(strComp.Compare(key, "RTK") == 0 && base.Remove(key))
      {
        rtk = "";
        return true;
      }
      else if(strComp.Compare(key, "Session Ticket") == 0 && base.Remove(key))
      {
        sessionTicket = "";
        return true;
      }
      else if(strComp.Compare(key, "SSL Accept Server Cert") == 0 && base.Remove(key))
      {
        sslAcceptServerCert = "";
        return true;
      }
      else if(strComp.Compare(key, "SSL Cert") == 0 && base.Remove(key))
      {
        sslCert = "";
        return true;
      }
      else if(strComp.Compare(key, "Tables") == 0 && base.Remove(key))
      {
        tables = "";
        return true;
      }
      else if(strComp.Compare(key, "Timeout") == 0 && base.Remove(key))
      {
        // Timeout, QBXML Version and Verbosity reset to "30", "6.0" and "1", the same values Clear
        // sets.
        timeout = "30";
        return true;
      }
      else if(strComp.Compare(key, "URL") == 0 && base.Remove(key))
      {
        url = "";
        return true;
      }
      else if(strComp.Compare(key, "User") == 0 && base.Remove(key))
      {
        user = "";
        return true;
      }
      else if(strComp.Compare(key, "Verbosity") == 0 && base.Remove(key))
      {
        verbosity = "1";
        return true;
      }
      else
      return false;
    }

    /// <summary>
    /// Returned rather than thrown, so the indexer getter can use it in a throw expression. The
    /// message quotes the key as the caller passed it, before whitespace was stripped.
    /// </summary>
    private Exception NotSupported(string key) {
      return new ArgumentException(string.Format("Keyword not supported '{0}'", key));
    }

    /// <summary>
    /// Writes through the base indexer, not this one. this[key] would call TrySetKeyword, then the
    /// property setter, then SetValue again, without end. Convert.ToString gives "True"/"False" for
    /// bools and an empty string for null.
    /// </summary>
    private void SetValue(string key, object value) {
      base[key] = Convert.ToString(value);
    }

    /// <summary>
    /// Returns the property value, not the table text. Example: "Cache Metadata" becomes
    /// "CacheMetadata", matches "cachemetadata" without case, and yields the bool false on a
    /// cleared builder.
    /// </summary>
    public override bool TryGetValue(string key, out object value) {
      // Regex.Replace throws ArgumentNullException for a null key, so null never reaches the
      // comparisons. Reassigning the parameter changes only the local copy, not the caller's key.
      key = Regex.Replace(key, @"\s+", string.Empty);
      // The out parameter must be set on every path; it stays null whenever no name matches.
      value = null;

      // The names compared are the display names with spaces removed and lower-cased. No two are
      // equal without case, so at most one test can match and their order does not change the
      // result.
      if (strComp.Compare(key, "applicationid") == 0) {
        value = ApplicationId;
        return true;
      }

		if(strComp.Compare(key, "applicationname") == 0)
		{
			value = ApplicationName;
			return true;
		}
			
		if(strComp.Compare(key, "autocache") == 0)
		{
			value = AutoCache;
			return true;
		}
			
		if(strComp.Compare(key, "cacheconnection") == 0)
		{
			value = CacheConnection;
			return true;
		}
			
		if(strComp.Compare(key, "cachelocation") == 0)
		{
			value = CacheLocation;
			return true;
		}
			
		if(strComp.Compare(key, "cachemetadata") == 0)
		{
			value = CacheMetadata;
			return true;
		}
			
		if(strComp.Compare(key, "cacheprovider") == 0)
		{
			value = CacheProvider;
			return true;
		}
			
		if(strComp.Compare(key, "companyfile") == 0)
		{
			value = CompanyFile;
			return true;
		}
			
		if(strComp.Compare(key, "connectionticket") == 0)
		{
			value = ConnectionTicket;
			return true;
		}
			
		if(strComp.Compare(key, "delayafterclose") == 0)
		{
			value = DelayAfterClose;
			return true;
		}
			
		if(strComp.Compare(key, "firewallpassword") == 0)
		{
			value = FirewallPassword;
			return true;
		}
			
		if(strComp.Compare(key, "firewallport") == 0)
		{
			value = FirewallPort;
			return true;
		}
			
		if(strComp.Compare(key, "firewallserver") == 0)
		{
			value = FirewallServer;
			return true;
		}
			
		if(strComp.Compare(key, "firewalltype") == 0)
		{
			value = FirewallType;
			return true;
		}
			
		if(strComp.Compare(key, "firewalluser") == 0)
		{
			value = FirewallUser;
			return true;
		}
			
		if(strComp.Compare(key, "includelineitems") == 0)
		{
			value = IncludeLineItems;
			return true;
		}
			
		if(strComp.Compare(key, "includelinkedtxns") == 0)
		{
			value = IncludeLinkedTxns;
			return true;
		}
			
		if(strComp.Compare(key, "location") == 0)
		{
			value = Location;
			return true;
		}
			
		if(strComp.Compare(key, "logfile") == 0)
		{
			value = Logfile;
			return true;
		}
			
		if(strComp.Compare(key, "offline") == 0)
		{
			value = Offline;
			return true;
		}
			
		if(strComp.Compare(key, "onlinelogin") == 0)
		{
			value = OnlineLogin;
			return true;
		}
			
		if(strComp.Compare(key, "other") == 0)
		{
			value = Other;
			return true;
		}
			
		if(strComp.Compare(key, "password") == 0)
		{
			value = Password;
			return true;
		}
			
		if(strComp.Compare(key, "proxyauthscheme") == 0)
		{
			value = ProxyAuthScheme;
			return true;
		}
			
		if(strComp.Compare(key, "proxyautodetect") == 0)
		{
			value = ProxyAutoDetect;
			return true;
		}
			
		if(strComp.Compare(key, "proxypassword") == 0)
		{
			value = ProxyPassword;
			return true;
		}
			
		if(strComp.Compare(key, "proxyport") == 0)
		{
			value = ProxyPort;
			return true;
		}
			
		if(strComp.Compare(key, "proxyserver") == 0)
		{
			value = ProxyServer;
			return true;
		}
			
		if(strComp.Compare(key, "proxyssltype") == 0)
		{
			value = ProxySSLType;
			return true;
		}
			
		if(strComp.Compare(key, "proxyuser") == 0)
		{
			value = ProxyUser;
			return true;
		}
			
		if(strComp.Compare(key, "pseudocolumns") == 0)
		{
			value = PseudoColumns;
			return true;
		}
			
		if(strComp.Compare(key, "qbxmlversion") == 0)
		{
			value = QBXMLVersion;
			return true;
		}
			
		if(strComp.Compare(key, "querycache") == 0)
		{
			value = QueryCache;
			return true;
		}
			
		if(strComp.Compare(key, "rtk") == 0)
		{
			value = RTK;
			return true;
		}
			
		if(strComp.Compare(key, "sessionticket") == 0)
		{
			value = SessionTicket;
			return true;
		}
			
		if(strComp.Compare(key, "sslacceptservercert") == 0)
		{
			value = SSLAcceptServerCert;
			return true;
		}
			
		if(strComp.Compare(key, "sslcert") == 0)
		{
			value = SSLCert;
			return true;
		}
			
		if(strComp.Compare(key, "tables") == 0)
		{
			value = Tables;
			return true;
		}
			
		if(strComp.Compare(key, "timeout") == 0)
		{
			value = Timeout;
			return true;
		}
			
		if(strComp.Compare(key, "url") == 0)
		{
			value = URL;
			return true;
		}
			
		if(strComp.Compare(key, "user") == 0)
		{
			value = User;
			return true;
		}
			
		if(strComp.Compare(key, "verbosity") == 0)
		{
			value = Verbosity;
			return true;
		}
			
      // There is no fallback to _undocumentedProps, so extra keywords count as unknown on read
      // even when a value was stored for them.
      return false;
    }

    /// <summary>
    /// Values for extra keywords, keyed by the whitespace-stripped key as it was passed. Created on
    /// demand and set back to null by Clear.
    /// </summary>
    Dictionary<string, string> _undocumentedProps;
    /// <summary>
    /// Creates the dictionary on first call, so callers get a live instance even right after Clear.
    /// It is internal, so code elsewhere in the assembly can read the extra values through it.
    /// </summary>
    internal Dictionary<string, string> GetExtraProperties() {
      if (_undocumentedProps == null) {
        _undocumentedProps = new Dictionary<string, string>();
      }
      return _undocumentedProps;
    }

    /// <summary>
    /// Cached names of accepted extra keywords in spaceless lower-case form, built on first use and
    /// kept for the life of the builder.
    /// </summary>
    List<string> _UndocumentedKeywords;

    List<string> UndocumentedKeywords {
      get {
        // Built once per builder; later changes to the configured constant are not seen by a
        // builder that has already built its list.
        if (_UndocumentedKeywords == null) {
          // Starts from the four built-in names. GetUndocumentedKeywords returns a new list on
          // each call, so the Add calls below never affect another builder's list.
          _UndocumentedKeywords = GetUndocumentedKeywords();
          // More names come from a configuration constant. A null or empty result leaves only the
          // four built-in names.
          string undocumentedKeywords = QuickBooksDefaults.Store.GetConstant("UndocumentedProperties");
          if (!string.IsNullOrEmpty(undocumentedKeywords)) {
            foreach(string p in StringHelper.Split(undocumentedKeywords, true, ",")) {
              // Each name is lower-cased and has its whitespace removed, giving it the same form
              // as the built-ins; for example, "Max Precision" becomes "maxprecision".
              string normalizedPropName = Regex.Replace(p.ToLower(), @"\s+", string.Empty);
              _UndocumentedKeywords.Add(normalizedPropName);
            }
          }
        }
        return _UndocumentedKeywords;
      }
    }

    /// <summary>
    /// Returns a fresh list every call, so the caller may append to it.
    /// </summary>
    private static List<string> GetUndocumentedKeywords() {
      List<string> ret = new List<string>(new string[] {
  "culture","ignoretypes","maxprecision","initiateoauth"});
      return ret;
    }

    /// <summary>
    /// Uses the same matching as TryGetValue, then assigns through the public property, so both the
    /// field and the base table change. Strings go through Convert.ToString. The four bools go
    /// through Convert.ToBoolean, which accepts "true" or "false" in any case and turns null into
    /// false. For text such as "1" or "yes" it throws FormatException.
    /// </summary>
    private bool TrySetKeyword(string key, object value) {
      // Whitespace is stripped before matching, so "Proxy Auto Detect", "proxyautodetect" and
      // "PROXY AUTO DETECT" all reach ProxyAutoDetect.
      key = Regex.Replace(key, @"\s+", string.Empty);
      if (strComp.Compare(key, "applicationid") == 0) {
        this.ApplicationId = Convert.ToString(value);
        return true;
      }

		if(strComp.Compare(key, "applicationname") == 0)
		{
			this.ApplicationName = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "autocache") == 0)
		{
			// A boolean conversion failure propagates out of the indexer as a FormatException, not
			// the ArgumentException used for unknown keys.
			this.AutoCache = Convert.ToBoolean(value);
			return true;
		}
			
		if(strComp.Compare(key, "cacheconnection") == 0)
		{
			this.CacheConnection = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "cachelocation") == 0)
		{
			this.CacheLocation = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "cachemetadata") == 0)
		{
			this.CacheMetadata = Convert.ToBoolean(value);
			return true;
		}
			
		if(strComp.Compare(key, "cacheprovider") == 0)
		{
			this.CacheProvider = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "companyfile") == 0)
		{
			this.CompanyFile = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "connectionticket") == 0)
		{
			this.ConnectionTicket = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "delayafterclose") == 0)
		{
			this.DelayAfterClose = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "firewallpassword") == 0)
		{
			this.FirewallPassword = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "firewallport") == 0)
		{
			this.FirewallPort = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "firewallserver") == 0)
		{
			this.FirewallServer = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "firewalltype") == 0)
		{
			this.FirewallType = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "firewalluser") == 0)
		{
			this.FirewallUser = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "includelineitems") == 0)
		{
			this.IncludeLineItems = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "includelinkedtxns") == 0)
		{
			this.IncludeLinkedTxns = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "location") == 0)
		{
			this.Location = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "logfile") == 0)
		{
			this.Logfile = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "offline") == 0)
		{
			this.Offline = Convert.ToBoolean(value);
			return true;
		}
			
		if(strComp.Compare(key, "onlinelogin") == 0)
		{
			this.OnlineLogin = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "other") == 0)
		{
			this.Other = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "password") == 0)
		{
			this.Password = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "proxyauthscheme") == 0)
		{
			this.ProxyAuthScheme = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "proxyautodetect") == 0)
		{
			this.ProxyAutoDetect = Convert.ToBoolean(value);
			return true;
		}
			
		if(strComp.Compare(key, "proxypassword") == 0)
		{
			this.ProxyPassword = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "proxyport") == 0)
		{
			this.ProxyPort = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "proxyserver") == 0)
		{
			this.ProxyServer = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "proxyssltype") == 0)
		{
			this.ProxySSLType = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "proxyuser") == 0)
		{
			this.ProxyUser = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "pseudocolumns") == 0)
		{
			this.PseudoColumns = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "qbxmlversion") == 0)
		{
			this.QBXMLVersion = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "querycache") == 0)
		{
			this.QueryCache = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "rtk") == 0)
		{
			this.RTK = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "sessionticket") == 0)
		{
			this.SessionTicket = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "sslacceptservercert") == 0)
		{
			this.SSLAcceptServerCert = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "sslcert") == 0)
		{
			this.SSLCert = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "tables") == 0)
		{
			this.Tables = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "timeout") == 0)
		{
			this.Timeout = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "url") == 0)
		{
			this.URL = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "user") == 0)
		{
			this.User = Convert.ToString(value);
			return true;
		}
			
		if(strComp.Compare(key, "verbosity") == 0)
		{
			this.Verbosity = Convert.ToString(value);
			return true;
		}
			
        // Only keys that match no option reach this test. List.Contains compares with case, and
        // the list holds lower-case names, so "max precision" (stripped to "maxprecision") is
        // accepted but "MaxPrecision" is not and returns false.
        if (UndocumentedKeywords.Contains(key)) {
          // Extra values go only into _undocumentedProps, never into the base table, and setting
          // the same key again replaces the earlier value.
          GetExtraProperties()[key] = Convert.ToString(value);
          return true;
        } else
      return false;
    }
	}
}
