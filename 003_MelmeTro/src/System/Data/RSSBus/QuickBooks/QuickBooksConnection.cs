using System;
using System.Data.Common;
using QbXml.Transactions;
using System.ComponentModel;
using System.Collections;
using System.Data;
using System.Collections.Generic;
using System.Drawing.Design;
using System.Runtime.InteropServices;

namespace System.Data.RSSBus.QuickBooks {
  [AttributeUsage(AttributeTargets.Property, Inherited=false, AllowMultiple=false)]
  public sealed class MyBrowsableAttribute: Attribute
  {
    int namedInt;

    public MyBrowsableAttribute() { }

    public int NamedInt { get { return namedInt; } set { namedInt = value; } }
  }  

	[System.ComponentModel.Designer("System.Data.RSSBus.QuickBooks.QuickBooksConnectionDesigner, System.Data.RSSBus.QuickBooks.Designer, Version=3.0.0.0, Culture=neutral, PublicKeyToken=cdc168f89cffe9cf")]
  [System.ComponentModel.ToolboxItem("System.Data.RSSBus.QuickBooks.QuickBooksConnectionToolboxItem, System.Data.RSSBus.QuickBooks.Designer, Version=3.0.0.0, Culture=neutral, PublicKeyToken=cdc168f89cffe9cf")]
  [System.ComponentModel.LicenseProviderAttribute(typeof(RuntimeLicenseProvider))]
  public class QuickBooksConnection : ProviderConnectionBase, IDbConnection, IDisposable {

    private String licenseKey = null;
    private System.ComponentModel.License license;

    /// <summary>
    /// Retrieves information about the component.
    /// </summary>
    [ParenthesizePropertyName(true)]
    [Editor(typeof(AboutQuickBooksConnectionTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
    [DefaultValue("RSSBus ADO.NET Provider for QuickBooks V3 - www.rssbus.com")]
    [Description("Information about the component. Click to visit the product web page.")]
    public string About { get { return "RSSBus ADO.NET Provider for QuickBooks V3 [Build 5072]"; } set { } }

    /// <summary>
    /// Builds the single row returned for the MetaDataCollections data source information,
    /// describing bracket quoting, '@' parameters and single part identifiers.
    /// </summary>
    internal override DataTable MetaDataCollections() {
      DataTable SchemaTable = new DataTable();

      SchemaTable.Columns.Add(ProviderConnectionBase.mo, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.mp, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.mr, typeof(String));
      SchemaTable.Columns.Add(ProviderConnectionBase.na, typeof(String));
      SchemaTable.Columns.Add(ProviderConnectionBase.nb, typeof(String));
      SchemaTable.Columns.Add(ProviderConnectionBase.nc, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.nd, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.ne, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.nf, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.ng, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.m, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.t, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.A, typeof(bool));
      SchemaTable.Columns.Add(ProviderConnectionBase.O, typeof(int));
      SchemaTable.Columns.Add(ProviderConnectionBase.s, typeof(String));
      SchemaTable.Columns.Add(ProviderConnectionBase.v, typeof(String));
      SchemaTable.Columns.Add(ProviderConnectionBase.J, typeof(int));
      SchemaTable.Columns.Add(ProviderConnectionBase.C, typeof(String));
      SchemaTable.Columns.Add(ProviderConnectionBase.b, typeof(String));
      SchemaTable.Columns.Add(DbMetaDataColumnNames.NumberOfIdentifierParts, typeof(Int32));


      DataRow Row = SchemaTable.NewRow();

      Row[ProviderConnectionBase.mo] = false;
      Row[ProviderConnectionBase.mp] = true;
      Row[ProviderConnectionBase.mr] = "[";
      Row[ProviderConnectionBase.na] = "]";
      Row[ProviderConnectionBase.nb] = "@";
      Row[ProviderConnectionBase.nc] = true;
      Row[ProviderConnectionBase.nd] = false;
      Row[ProviderConnectionBase.ne] = false;
      Row[ProviderConnectionBase.nf] = false;
      Row[ProviderConnectionBase.ng] = false;
      Row[ProviderConnectionBase.m] = false;
      Row[ProviderConnectionBase.t] = false;
      Row[ProviderConnectionBase.A] = false;
      Row[ProviderConnectionBase.O] = 0;
      // The identifier pattern must start with a letter, underscore, '@' or '#', and must be
      // followed by whitespace or the end of the text.
      Row[ProviderConnectionBase.s] = "^[\\p{Lo}\\p{Lu}\\p{Ll}\\p{Lm}_@#][\\p{Lo}\\p{Lu}\\p{Ll}\\p{Lm}\\p{Nd}\\uff3f_@#\\$]*(?=\\s+|$)";
      Row[ProviderConnectionBase.v] = "{0}";
      // The value 180 is stored in the column named by J; changing the column type above requires
      // changing this value.
      Row[ProviderConnectionBase.J] = 180;
      Row[ProviderConnectionBase.C] = "RSSBus ADO.NET Provider for QuickBooks V3";
      Row[ProviderConnectionBase.b] = "3.0.5072.0";
      // One identifier part means names are never qualified with a schema or catalog.
      Row[DbMetaDataColumnNames.NumberOfIdentifierParts] = 1;

      SchemaTable.Rows.Add(Row);

      return SchemaTable;
    }

    private static object GetStaticProperty(){
      return null;
    }

    private static object PropertyAccessTest() {
      try {
        return GetStaticProperty();
      } catch {
        return null;
      }
    }

    /// <summary>
    /// Initializes a new instance of the <see cref="QuickBooksConnection"/> class.
    /// </summary>
    public QuickBooksConnection() : this(String.Empty) { }

    /// <summary>
    /// Creates destructor for QuickBooksConnection.
    /// </summary>
    ~QuickBooksConnection() {
			// The finalizer calls EP directly, so it also runs for instances that were never
			// disposed.
			mk.ReleaseIfOpen();
    }

    
    /// <summary>
    /// Initializes a new instance of the <see cref="QuickBooksConnection"/> class using the given connection string.
    /// </summary>
    /// <param name="connectionString">The connection string to use for this connection.</param>
    public QuickBooksConnection(string connectionString) : this(connectionString, null) { }

    internal QuickBooksConnectionStringBuilder ConnectionOptions = new QuickBooksConnectionStringBuilder();
    bool _ak = false;
    int _validate = -1;

    /// <summary>
    /// Initializes a new instance of the <see cref="QuickBooksConnection"/> class using the given connection string and registration key.
    /// </summary>
    /// <param name="connectionString">The connection string to use for this connection.</param>
    /// <param name="rtk">The registration key to use for licensing. This can also be provided in the connection string.</param>
    public QuickBooksConnection(string connectionString, string rtk) {
      // The connection string is set before any licence work, so a malformed string throws before
      // licensing is attempted.
      ConnectionString = connectionString;
      // Under the Mono runtime the licence check is skipped entirely and the connection is marked
      // as checked, so EnsureLicense will not validate it again later.
      if (Type.GetType("Mono.Runtime") != null) { _ak = true; return; }

      // An explicit key passed to the constructor takes priority over the licence context, and
      // _validate receives the result of the key check that EnsureLicense later reads.
      if (rtk != null) { licenseKey = rtk; LicenseKeyService.g(1, typeof(QuickBooksConnection), rtk, ref _validate); _ak = true; return; }

      // PropertyAccessTest returns null as written, so this branch runs only if GetStaticProperty
      // is changed to return a value; otherwise the else branch validates against the current
      // licence context.
      if (PropertyAccessTest() != null && LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime) {
        // The global licence context is swapped and then restored, so the lock on the
        // LicenseManager type stops another constructor on a different thread from seeing the
        // temporary context or restoring the wrong one.
        lock (typeof(LicenseManager)) {
          LicenseContext previousContext = LicenseManager.CurrentContext;
          try
          {
            LicenseManager.CurrentContext = new RuntimeLicenseContext();
            // LockContext stops other code from replacing the temporary context while Validate
            // runs; UnlockContext in the finally block must use the same contextLock object or it
            // throws.
            LicenseManager.LockContext(contextLock);
            // Any validation failure in this branch is swallowed by the empty catch, and the
            // returned licence is not stored in the license field.
            LicenseManager.Validate(typeof(QuickBooksConnection), this);
          } catch{
          } finally { 
            LicenseManager.UnlockContext(contextLock);
            // The previous context is restored only after the context has been unlocked, because
            // CurrentContext cannot be set while it is locked.
            LicenseManager.CurrentContext = previousContext;
          }
        }
      } else
        license = LicenseManager.Validate(typeof(QuickBooksConnection), this);
    }
	    
    /// <summary>
    /// Runtime license, set at runtime to distribute an application to machines without having Visual Studio installed. 
    ///  The runtime key can also be set as a constructor parameter.
    /// </summary>
    [Category("QuickBooks")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
    [Description("Runtime license key (derived automatically from the development license).")]
    [Browsable(false)]
    [DefaultValue("")]
    public string RuntimeLicense {
      get {
        // A key that is already set is returned as is, and the licence service is consulted only
        // when the field is null or empty.
        if (licenseKey != null && licenseKey.Length > 0) {
          return licenseKey;
        }
        try {
          int _tryReset = 0;
          // The key is derived on first read and cached in licenseKey; if the service throws, the
          // property returns an empty string rather than null.
          licenseKey = LicenseKeyService.Nw(1, typeof(QuickBooksConnection), ref _tryReset);
        } catch (Exception) {
        }
        return licenseKey == null ? "" : licenseKey;
      }
      set {
        // Null or empty values are ignored, so assigning an empty string never clears an existing
        // key.
        if (value != null && value.Length > 0) {
          licenseKey = value;
        }
        // The single character "-" is the only value that clears the key; the next read then
        // derives it again.
        if (value == "-"){
          licenseKey = null;
        }
      }
    }
    

    /// <summary>
    /// Gets or sets the string used to open a database.  See QuickBooksConnectionString for more information.
    /// </summary>
    /// <returns>The current connection string, or an empty string if no
    /// connection string has been set.</returns>
    public override string ConnectionString {
      get { return ConnectionOptions.ConnectionString; }
      set {
        // N runs before the new string is applied, so it still sees the previous options.
        CloseEngine();
        ConnectionOptions.ConnectionString = value;
      }
    }

    public override int ConnectionTimeout { get { return mk.GetTimeoutSeconds(); } }
    
    public override string Database { get { return ""; } }

    public override string DataSource { get { return "RSSBus ADO.NET Provider for QuickBooks V3"; } }

    protected override DbProviderFactory DbProviderFactory { get { return ProviderFactory; } }

    public QuickBooksProviderFactory ProviderFactory { get { return QuickBooksProviderFactory.Instance; } }

    
    
    public override string ServerVersion { get { return "3.0.5072.0"; } }

    /// <summary>
    /// Indicates the state of the connection.
    /// </summary>
    public override ConnectionState State { get { return (ConnectionState)(mk.IsOpen() ? 1 : 0); } }

    protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel) { return BeginTransaction(isolationLevel); }

    /// <summary>
    /// The isolation level is ignored; every transaction reports ReadCommitted.
    /// </summary>
    public new QuickBooksTransaction BeginTransaction(IsolationLevel isolationLevel) { return new QuickBooksTransaction(this); }

    public override void EnlistTransaction(System.Transactions.Transaction transaction) { }
    /// <summary>
    /// Changes the current database for the open QuickBooksConnection. NOT AVAILABLE.
    /// </summary>
    public override void ChangeDatabase(string databaseName) { }

    /// <summary>
    /// Closes the connection to the database.
    /// </summary>
    public override void Close() {
      try {
        // State is captured before CloseIfOpen so that StateChange fires only when closing actually changes
        // it; closing an already closed connection raises no event.
        ConnectionState cs = State;
        mk.CloseIfOpen();
        if (cs != this.State)
          OnStateChange(new StateChangeEventArgs(cs, State));
      }
      catch (Exception ex) {
        throw ErrorFactory.FromException(ex);
      }
    }

    protected override void Dispose(bool disposing) {
      // Close runs only on an explicit Dispose, never from the finalizer path.
      if (disposing) this.Close();
      base.Dispose(disposing);
    }

    /// <summary>
    /// Creates and returns a QuickBooksCommand object associated with the QuickBooksConnection.
    /// </summary>
    protected override DbCommand CreateDbCommand() { return new QuickBooksCommand("", this); }

    public new QuickBooksCommand CreateCommand() { return new QuickBooksCommand("", this); }

    /// <summary>
    /// Opens a database connection with the property settings specified by the ConnectionString.  See QuickBooksConnectionString for more information.
    /// </summary>
		public override void Open() {

			// Opening an already open connection throws rather than being ignored.
			if (State == ConnectionState.Open) throw ErrorFactory.CreateException(200);
      try {
        // Every option is handed to the engine by name before it is started; a new connection
        // option must be added here too or Open will not pass it on.
        mk.PutSetting("ApplicationId", ConnectionOptions.ApplicationId);
        mk.PutSetting("ApplicationName", ConnectionOptions.ApplicationName);
        mk.PutSetting("AutoCache", ConnectionOptions.AutoCache.ToString());
        mk.PutSetting("CacheConnection", ConnectionOptions.CacheConnection);
        mk.PutSetting("CacheLocation", ConnectionOptions.CacheLocation);
        mk.PutSetting("CacheMetadata", ConnectionOptions.CacheMetadata.ToString());
        mk.PutSetting("CacheProvider", ConnectionOptions.CacheProvider);
        mk.PutSetting("CompanyFile", ConnectionOptions.CompanyFile);
        mk.PutSetting("ConnectionTicket", ConnectionOptions.ConnectionTicket);
        mk.PutSetting("DelayAfterClose", ConnectionOptions.DelayAfterClose);
        mk.PutSetting("FirewallPassword", ConnectionOptions.FirewallPassword);
        mk.PutSetting("FirewallPort", ConnectionOptions.FirewallPort);
        mk.PutSetting("FirewallServer", ConnectionOptions.FirewallServer);
        mk.PutSetting("FirewallType", ConnectionOptions.FirewallType);
        mk.PutSetting("FirewallUser", ConnectionOptions.FirewallUser);
        mk.PutSetting("IncludeLineItems", ConnectionOptions.IncludeLineItems);
        mk.PutSetting("IncludeLinkedTxns", ConnectionOptions.IncludeLinkedTxns);
        mk.PutSetting("Location", ConnectionOptions.Location);
        mk.PutSetting("Logfile", ConnectionOptions.Logfile);
        mk.PutSetting("Offline", ConnectionOptions.Offline.ToString());
        mk.PutSetting("OnlineLogin", ConnectionOptions.OnlineLogin);
        mk.PutSetting("Other", ConnectionOptions.Other);
        mk.PutSetting("Password", ConnectionOptions.Password);
        mk.PutSetting("ProxyAuthScheme", ConnectionOptions.ProxyAuthScheme);
        mk.PutSetting("ProxyAutoDetect", ConnectionOptions.ProxyAutoDetect.ToString());
        mk.PutSetting("ProxyPassword", ConnectionOptions.ProxyPassword);
        mk.PutSetting("ProxyPort", ConnectionOptions.ProxyPort);
        mk.PutSetting("ProxyServer", ConnectionOptions.ProxyServer);
        mk.PutSetting("ProxySSLType", ConnectionOptions.ProxySSLType);
        mk.PutSetting("ProxyUser", ConnectionOptions.ProxyUser);
        mk.PutSetting("PseudoColumns", ConnectionOptions.PseudoColumns);
        mk.PutSetting("QBXMLVersion", ConnectionOptions.QBXMLVersion);
        mk.PutSetting("QueryCache", ConnectionOptions.QueryCache);
        mk.PutSetting("RTK", ConnectionOptions.RTK);
        mk.PutSetting("SessionTicket", ConnectionOptions.SessionTicket);
        mk.PutSetting("SSLAcceptServerCert", ConnectionOptions.SSLAcceptServerCert);
        mk.PutSetting("SSLCert", ConnectionOptions.SSLCert);
        mk.PutSetting("Tables", ConnectionOptions.Tables);
        mk.PutSetting("Timeout", ConnectionOptions.Timeout);
        mk.PutSetting("URL", ConnectionOptions.URL);
        mk.PutSetting("User", ConnectionOptions.User);
        mk.PutSetting("Verbosity", ConnectionOptions.Verbosity);
        // Extra properties are applied after the named options, so an extra key that repeats a
        // named one is sent to the engine a second time, after the first.
        foreach(KeyValuePair<string,string> kvp in ConnectionOptions.GetExtraProperties()){
          mk.PutSetting(kvp.Key, kvp.Value);
        }
        // State is captured before Open runs so that StateChange fires only when opening actually
        // changes the state.
        ConnectionState cs = State;
        mk.Open();
        if (cs != State) OnStateChange(new StateChangeEventArgs(cs, State));
        ProviderState.LastConnectionKey = mk.GetConnectionKey();
        ProviderState.LogFile = ConnectionOptions.Logfile;
        int verb = 1;
        // A Verbosity that does not parse as an integer falls back to 1, as does an empty or null
        // setting.
        ProviderState.Verbosity = Int32.TryParse(ConnectionOptions.Verbosity, out verb) ? verb : 1;
      }
      catch (ArgumentException) { throw;
      } catch (DbException) { throw;
      } catch (Exception ex) { throw ErrorFactory.FromException(ex); }
    }

    internal void EnsureLicense() {
      // The licence is checked at most once per connection; the constructor sets _ak when it has
      // already checked.
      if (!_ak) {
        // The RTK connection option is used only when no key was given in code, so a constructor
        // key or one set through RuntimeLicense wins.
        if (!String.IsNullOrEmpty(ConnectionOptions.RTK) && String.IsNullOrEmpty(licenseKey))
          licenseKey = ConnectionOptions.RTK;
        LicenseKeyService.g(1, typeof(QuickBooksConnection), licenseKey, ref _validate);
        _ak = true;
      }
      // When the check result is between 1 and 30 inclusive, the engine is given the value 20 in
      // rt; zero, negative values and values above 30 leave it unchanged.
      if (_validate > 0 && _validate <= 30)
      {
        mk.rt = 20;
      }
    }

    /// <summary>
    /// Returns additional information after a query is executed.
    /// </summary>
    /// <returns>A Hashtable of information returned from the server.</returns>
    public Hashtable GetLastResult() { return CopyLastResult(); }

    /// <summary>
    /// Tests the connection without leaving it open.
    /// </summary>
    public void TestConnection() { RunConnectionTest(); }
    
    /// <summary>
    /// Returns schema information for the data source of this QuickBooksConnection.
    /// </summary>
    public override DataTable GetSchema() { return GetSchema("MetaDataCollections"); }
    
    /// <summary>
    /// Returns schema information for the data source of this QuickBooksConnection using the specified collection.
    /// </summary>
    /// <param name="collection">The string name of the schema to return.</param>
    public override DataTable GetSchema(string collection) { return GetSchema(collection, null); }
    
    /// <summary>
    /// Returns schema information for the data source of this QuickBooksConnection using the specified string for the schema name and the specified string array for the restriction values.
    /// </summary>
    /// <param name="collection">Specifies the name of the schema to return.</param>
    /// <param name="restrictions">Specifies a set of restriction values for the requested schema.</param>
    public override DataTable GetSchema(string collection, string[] restrictions) {
      // Schema queries need an open connection; on a closed one they throw before reaching K.
      if (State == ConnectionState.Closed) throw ErrorFactory.CreateException(201);
      try { return GetSchemaCollection(collection, restrictions); } 
      catch (DbException) { throw;
      } catch (Exception ex) { throw ErrorFactory.FromException(ex); }
    }

    // Executes the specified query and returns the resultset in the specified DataTable.
    internal override DataTable FillSchemaTable(string query, string paraKey, string paraVal, DataTable table) {
      // The query runs with exactly one parameter, and the adapter opens and closes the connection
      // around Fill only if it was closed.
      QuickBooksCommand cmd = new QuickBooksCommand(query, this);
      cmd.Parameters.AddWithValue(paraKey, paraVal);
      using (QuickBooksDataAdapter a = new QuickBooksDataAdapter(cmd)) {
        a.Fill(table);
      }
      return table;

    }

    public virtual void CommitTransaction() { }
    public virtual void RollbackTransaction() { }

   	// The Config function is an all-purpose route to the server implementation.
    public string Config(string config) {
        // The text is wrapped as ConfigurationText and the engine's reply is returned unchanged.
        ConfigurationText cr = new ConfigurationText(config);
        return mk.Config(cr);
    }        

    /// <summary>
    /// This one static object locks the licence context for all instances; it must stay static or
    /// the lock in the constructor fails.
    /// </summary>
    private static readonly object contextLock = new object();
  }
}
