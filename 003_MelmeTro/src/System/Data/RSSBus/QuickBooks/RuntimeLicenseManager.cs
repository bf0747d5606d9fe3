/*
 * Supplies the design-time About editor, the transaction and data adapter types, the row event
 * types, and the licensing classes that the connection's LicenseProvider attribute points to.
 * RuntimeLicenseProvider.GetLicense asks its license context for a saved key.
 * RuntimeLicenseContext finds that key by loading, on first use, a serialized license table from
 * the AppDomain license file or from a ".licenses" manifest resource, then caches it in Licenses.
 * QuickBooksTransaction only forwards Commit and Rollback to its connection. QuickBooksDataAdapter
 * keeps four typed commands and raises row events through the component's Events list.
 */
using System;
using System.Text;
using System.ComponentModel;
using System.Collections;
using System.Data;
using System.Reflection;
using System.IO;
using System.Net;
using System.Security;
using System.Security.Permissions;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Formatters.Binary;
using System.Globalization;
using System.Management;
using Microsoft.Win32;

namespace System.Data.RSSBus.QuickBooks {
  /// <summary>
  /// Editor for the About property; it hands all editing to the inherited P, passing 0 followed by
  /// its own arguments unchanged.
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public class AboutQuickBooksConnectionTypeEditor : QbXml.Transactions.ValueEditorBase
  {
    public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value)
    {
      return P(0, context, provider, value);
    }
  }
  /// <summary>
  /// Holds no state other than the connection, so Commit and Rollback only call the connection's
  /// virtual CommitTransaction and RollbackTransaction, which are empty on QuickBooksConnection
  /// itself.
  /// </summary>
  public class QuickBooksTransaction : System.Data.Common.DbTransaction
  {
    private QuickBooksConnection cnn;
    public QuickBooksTransaction(QuickBooksConnection connection)
    {
		cnn = connection;
    }

    public override IsolationLevel IsolationLevel
    {
      get
      {
        // Always ReadCommitted, whatever level was passed to BeginTransaction, because the
        // connection does not pass the requested level to the constructor.
        return IsolationLevel.ReadCommitted;
      }
    }

    public override void Commit()
    {
      // A transaction built with a null connection turns Commit and Rollback into no-ops instead
      // of throwing.
      if (cnn != null)
	      cnn.CommitTransaction();
    }

    public override void Rollback()
    {
      if (cnn != null)
	      cnn.RollbackTransaction();
    }

    protected override System.Data.Common.DbConnection DbConnection
    {
      get
      {
        return cnn;
      }
    }

    public new QuickBooksConnection Connection
    {
      get
      {
        return cnn;
      }
    }

    protected override void Dispose(bool disposing)
    {
      if (disposing) {
        // Commit never clears cnn, so disposing calls Rollback even after a successful Commit, as
        // well as for a transaction left uncommitted in a using block.
        if (null != Connection) {
          Rollback();
        }
      }
    }
  }
}
namespace QbXml.Transactions {
  /// <summary>
  /// Named by the connection's LicenseProvider attribute, so LicenseManager.Validate in the
  /// connection constructor ends up in GetLicense.
  /// </summary>
  internal sealed class RuntimeLicenseProvider : System.ComponentModel.LicenseProvider {
    #region GetLicense Functions

    /// <summary>
    /// Returns null only for a null context. A saved runtime key yields a license built from that
    /// key, and every other path yields a ByteArrayLicense with null bytes.
    /// </summary>
    public override System.ComponentModel.License GetLicense(System.ComponentModel.LicenseContext lContext, Type type, object instance, bool setKeyFromProvider) {
      int _tm = 0;
      string key = null;

      ByteArrayLicense rtp = null;

			if (lContext == null) {
        return null;
      }
			// Only runtime mode reads saved keys; in design mode control goes straight to the
			// LicenseKeyService call below.
			if (lContext != null && lContext.UsageMode == LicenseUsageMode.Runtime) {
        key = lContext.GetSavedLicenseKey(type, null);

        if (key != null) {
          // The key plus a trailing NUL is encoded with Encoding.Default. The cast requires
          // instance to be a QuickBooksConnection; any other type throws InvalidCastException.
          rtp = new ByteArrayLicense(Encoding.Default.GetBytes(key + "\0"));
          ((System.Data.RSSBus.QuickBooks.QuickBooksConnection)instance).RuntimeLicense = key;
        }
        if (rtp != null) {
          return rtp;
        }
      }
      if (rtp == null) {
        key = null;
        // A failure in the LicenseKeyService call is swallowed and leaves key null, so nothing is
        // saved; _tm is passed by ref and not read afterwards.
        try {
          key = LicenseKeyService.Nw(1, type, ref _tm);
        } catch (System.Exception){
        }
        if (key != null) {
          // A non-null key is stored in the context, so later runtime validations can find it
          // through GetSavedLicenseKey.
          lContext.SetSavedLicenseKey(type, key);
        }
      }
      // The returned license carries no bytes whether or not a key was found above.
      return new ByteArrayLicense(null);     
    }
    #endregion
  }
  #region RuntimeLicenseContext
  /// <summary>
  /// Installed briefly by the connection constructor around LicenseManager.Validate; keys are
  /// looked up by assembly-qualified type name in a table loaded once per context instance.
  /// </summary>
  internal sealed class RuntimeLicenseContext : System.ComponentModel.LicenseContext {
    internal Hashtable Licenses;
    public override string GetSavedLicenseKey(System.Type type, System.Reflection.Assembly resourceAssembly) {
      // If no source supplies a table, Licenses ends as an empty Hashtable, so later calls on this
      // instance do not search again.
      if (this.Licenses == null) {
        Uri licenseUri = null;
        if (resourceAssembly == null) {
          string licFile = AppDomain.CurrentDomain.SetupInformation.LicenseFile;
          System.Security.Permissions.FileIOPermission fp = new System.Security.Permissions.FileIOPermission(System.Security.Permissions.PermissionState.Unrestricted);
          // The unrestricted file IO assert covers only the ApplicationBase read, and RevertAssert
          // in finally ends it even if that read throws.
          fp.Assert();
          string appBase = null;
          try
          {
            appBase = AppDomain.CurrentDomain.SetupInformation.ApplicationBase;
          }
          finally
          {
            System.Security.CodeAccessPermission.RevertAssert();
          }
          if (licFile != null && appBase != null)
          {
            // A relative LicenseFile is resolved against the application base folder.
            licenseUri = new Uri(new Uri(appBase), licFile);
          }
        }

        // Used only when no license file is configured: the entry assembly is searched, or each
        // loaded assembly if there is no entry assembly.
        if (licenseUri == (Uri)null &&(Object)resourceAssembly == null) {
          resourceAssembly = System.Reflection.Assembly.GetEntryAssembly();
          if ((Object)resourceAssembly == null) {
            Assembly[] allAsms = AppDomain.CurrentDomain.GetAssemblies();
            for (int i = 0; i < allAsms.Length; i++) {
              Assembly a1 = allAsms[i];
              // Dynamic AssemblyBuilder assemblies are skipped because they have no code base to
              // turn into a file name.
              if (a1 is System.Reflection.Emit.AssemblyBuilder)
                continue;
              string name = new Uri(a1.EscapedCodeBase, true).LocalPath;
              name = new FileInfo(name).Name;
              // The resource is the assembly's file name plus ".licenses", e.g. Tool.exe looks for
              // "Tool.exe.licenses"; FindLicense retries ignoring case.
              Stream s = a1.GetManifestResourceStream(name + ".licenses");
              if (s == null) { s = this.FindLicense(a1, name + ".licenses"); }

              if (s != null) {
                LoadLicenses(s, name.ToUpper(CultureInfo.InvariantCulture), this);
                // The loop stops at the first assembly that has the resource, even if LoadLicenses
                // rejects its key and Licenses stays null.
                break;
              }
            }
          }
          else
          {
            string name = new Uri(resourceAssembly.EscapedCodeBase, true).LocalPath;
            name = new FileInfo(name).Name;
            string resource = name + ".licenses";
            Stream s = resourceAssembly.GetManifestResourceStream(resource);
            // Same case-insensitive fallback as FindLicense, written inline.
            if (s == null)
            {
              string alter = null;
              CompareInfo comparer = CultureInfo.InvariantCulture.CompareInfo;
              string[] resourceNames = resourceAssembly.GetManifestResourceNames();
              for (int i = 0; i < resourceNames.Length; i++)
              {
                string majorName = resourceNames[i];
                if (comparer.Compare(majorName, resource, CompareOptions.IgnoreCase) == 0)
                {
                  alter = majorName;
                  break;
                }
              }
              if (alter != null)
                s = resourceAssembly.GetManifestResourceStream(alter);
            }
            if (s != null)
              LoadLicenses(s, name.ToUpper(CultureInfo.InvariantCulture), this);
          }
        }

        if (licenseUri != (Uri)null && this.Licenses == null) {
          Stream s = OpenUri(licenseUri);
          if (s != null) {
            string[] segments = licenseUri.Segments;
            string lastSegment = segments[segments.Length-1];
            // The expected key is the last URI segment up to its final dot, e.g.
            // "app.exe.licenses" gives "APP.EXE". A segment without a dot makes Substring throw.
            string licName = lastSegment.Substring(0,lastSegment.LastIndexOf("."));
            LoadLicenses(s, licName.ToUpper(CultureInfo.InvariantCulture), this);
          }
        }
        if (this.Licenses == null) this.Licenses = new Hashtable();
      }
      // Null when the type has no entry, which GetLicense treats as no saved key.
      string val = (string)this.Licenses[type.AssemblyQualifiedName];
      return val;
    }

    /// <summary>
    /// Opens the first resource whose name matches ignoring case, or name itself when none matches;
    /// the stream is null if that resource is missing too.
    /// </summary>
    private System.IO.Stream FindLicense(Assembly assembly, string name) {
      CompareInfo comparer = CultureInfo.InvariantCulture.CompareInfo;
      string[] s1 = assembly.GetManifestResourceNames();
      for (int i = 0; i < s1.Length; i++) {
        string current = s1[i];
        if (comparer.Compare(current, name, CompareOptions.IgnoreCase) == 0) {
          name = current;
          break;
        }
      }
      Stream res = assembly.GetManifestResourceStream(name);
      return res;
    }

    /// <summary>
    /// Accepts only an object[] whose first element equals key and whose second element becomes
    /// Licenses; any other shape leaves Licenses unchanged.
    /// </summary>
    internal void LoadLicenses(System.IO.Stream savedLicenseFile, string key, RuntimeLicenseContext project) {
      IFormatter formatter = new BinaryFormatter();
      formatter.Binder = new LicenseFileBinder();
      // PermitOnly narrows the stack to serialization rights and Assert grants them, so
      // Deserialize runs with only that permission; both are reverted in finally even when
      // Deserialize throws.
      new SecurityPermission(SecurityPermissionFlag.SerializationFormatter).PermitOnly();
      new SecurityPermission(SecurityPermissionFlag.SerializationFormatter).Assert();
      object read;
      try
      {
        read = formatter.Deserialize(savedLicenseFile);
      }
      finally
      {
        System.Security.CodeAccessPermission.RevertAssert();
        System.Security.CodeAccessPermission.RevertPermitOnly();
      }
      // A key mismatch, such as a table saved for another executable name, is ignored without
      // error.
      if (read is object[]) {
        object[] o = (object[])read;
        if ((o[0] is string) && (string)o[0] == key)
          project.Licenses = (Hashtable)o[1];
      }
    }

    // Restricts license file contents to the types a saved license table is made of.
    private sealed class LicenseFileBinder : SerializationBinder {
      /// <summary>
      /// Matched exactly on type name alone; the assembly name is ignored, and types are resolved
      /// only from the assembly that defines System.Object.
      /// </summary>
      private static readonly string[] allowedTypes = {
        "System.Object[]", "System.String", "System.Collections.Hashtable",
        "System.OrdinalComparer", "System.CultureAwareComparer", "System.Collections.Comparer",
        "System.Collections.CaseInsensitiveComparer", "System.Collections.CaseInsensitiveHashCodeProvider"
      };

      public override Type BindToType(string assemblyName, string typeName) {
        if (Array.IndexOf(allowedTypes, typeName) >= 0) {
          Type allowed = typeof(object).Assembly.GetType(typeName, false);
          if (allowed != null) return allowed;
        }
        // Any other type, or a listed name not found there, aborts deserialization, and the
        // SerializationException escapes LoadLicenses.
        throw new SerializationException("Unexpected type in license file: " + typeName);
      }
    }

    /// <summary>
    /// WebClient reads file URIs as well as web ones; any failure returns null, so the caller skips
    /// the license file.
    /// </summary>
    private static System.IO.Stream OpenUri(System.Uri uri) {
      System.IO.Stream retVal = null;
      System.Security.PermissionSet ps = new System.Security.PermissionSet(System.Security.Permissions.PermissionState.Unrestricted);
      ps.Assert();
      try {
        WebClient client = new WebClient();
        retVal = client.OpenRead(uri.ToString());
      } catch (System.Exception) { } finally { System.Security.CodeAccessPermission.RevertAssert(); }
      return retVal;

    }
  }
  #endregion
}

namespace System.Data.RSSBus.QuickBooks
{
  /// <summary>
  /// Because this class reimplements IDbDataAdapter, the base Fill and Update reach the commands
  /// stored in the fields below instead of the base class's own.
  /// </summary>
  [System.ComponentModel.Designer("System.Data.RSSBus.QuickBooks.QuickBooksDataAdapterDesigner, System.Data.RSSBus.QuickBooks.Designer, Version=3.0.0.0, Culture=neutral, PublicKeyToken=cdc168f89cffe9cf")]
  [System.ComponentModel.ToolboxItem("System.Data.RSSBus.QuickBooks.QuickBooksDataAdapterToolboxItem, System.Data.RSSBus.QuickBooks.Designer, Version=3.0.0.0, Culture=neutral, PublicKeyToken=cdc168f89cffe9cf")]
  public class QuickBooksDataAdapter : System.Data.Common.DbDataAdapter, IDbDataAdapter, IDataAdapter {
    #region Fields

    /// <summary>
    /// Static keys into the inherited Events list, shared by every adapter instance.
    /// </summary>
    private static readonly object EventRowUpdated = new object();
    private static readonly object EventRowUpdating = new object();

    QuickBooksCommand _selectCommand;
    QuickBooksCommand _insertCommand;
    QuickBooksCommand _updateCommand;
    QuickBooksCommand _deleteCommand;

    #endregion

    /// <summary>
    /// Retrieves information about the component.
    /// </summary>
    [ParenthesizePropertyName(true)]
    [Editor(typeof(AboutQuickBooksConnectionTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
    [DefaultValue("RSSBus ADO.NET Provider for QuickBooks V3 - www.rssbus.com")]
    [Description("Information about the component. Click to visit the product web page.")]
    public string About { get { return "RSSBus ADO.NET Provider for QuickBooks V3 [Build 5072]"; } set { } }


    #region Constructors

    public QuickBooksDataAdapter() : base() { }

    public QuickBooksDataAdapter(QuickBooksCommand command) { _selectCommand = command; }

    public QuickBooksDataAdapter(string commandText, QuickBooksConnection connection) { _selectCommand = new QuickBooksCommand(commandText, connection); }

    /// <summary>
    /// Each adapter built this way creates its own new connection from the string.
    /// </summary>
    public QuickBooksDataAdapter(string commandText, string connectionString) { _selectCommand = new QuickBooksCommand(commandText, new QuickBooksConnection(connectionString)); }

    #endregion


    public new QuickBooksCommand SelectCommand {
      get { return _selectCommand; }
      set { _selectCommand = value; }
    }
    IDbCommand IDbDataAdapter.SelectCommand {
      get { return _selectCommand; }
      // Assigning any IDbCommand that is not a QuickBooksCommand throws InvalidCastException here.
      set { _selectCommand = (QuickBooksCommand)value; }
    }
    public new QuickBooksCommand InsertCommand {
      get { return _insertCommand; }
      set { _insertCommand = value; }
    }

    IDbCommand IDbDataAdapter.InsertCommand {
      get { return _insertCommand; }
      set { _insertCommand = (QuickBooksCommand)value; }
    }

    public new QuickBooksCommand UpdateCommand {
      get { return _updateCommand; }
      set { _updateCommand = value; }
    }

    IDbCommand IDbDataAdapter.UpdateCommand {
      get { return _updateCommand; }
      set { _updateCommand = (QuickBooksCommand)value; }
    }

    public new QuickBooksCommand DeleteCommand {
      get { return _deleteCommand; }
      set { _deleteCommand = value; }
    }

    IDbCommand IDbDataAdapter.DeleteCommand {
      get { return _deleteCommand; }
      set { _deleteCommand = (QuickBooksCommand)value; }
    }

    /// <summary>
    /// Gives the base Update logic this provider's event-args types, which it then passes to
    /// OnRowUpdating and OnRowUpdated.
    /// </summary>
    protected override System.Data.Common.RowUpdatedEventArgs CreateRowUpdatedEvent(DataRow dataRow, IDbCommand command, StatementType statementType, System.Data.Common.DataTableMapping tableMapping) { return new QbXml.Transactions.QuickBooksRowUpdatedEventArgs(dataRow, command, statementType, tableMapping); }

    protected override System.Data.Common.RowUpdatingEventArgs CreateRowUpdatingEvent(DataRow dataRow, IDbCommand command, StatementType statementType, System.Data.Common.DataTableMapping tableMapping) { return new QbXml.Transactions.QuickBooksRowUpdatingEventArgs(dataRow, command, statementType, tableMapping); }

    protected override void OnRowUpdating(System.Data.Common.RowUpdatingEventArgs value) {
      RowUpdatingEventHandler handler = (RowUpdatingEventHandler)Events[EventRowUpdating];

      // Nothing is raised without a subscriber, and a null args object is ignored instead of being
      // passed to handlers.
      if ((null != handler) && (null != value)) {
        handler(this, value);
      }
    }

    protected override void OnRowUpdated(System.Data.Common.RowUpdatedEventArgs value) {
      RowUpdatedEventHandler handler = (RowUpdatedEventHandler)Events[EventRowUpdated];

      if ((null != handler) && (null != value)) {
        handler(this, value);
      }
    }

    #region Events

    /// <summary>
    /// Handlers live in the inherited Events list under the static keys instead of in delegate
    /// fields.
    /// </summary>
    public event RowUpdatingEventHandler RowUpdating {
      add { Events.AddHandler(EventRowUpdating, value); }
      remove { Events.RemoveHandler(EventRowUpdating, value); }
    }

    public event RowUpdatedEventHandler RowUpdated {
      add { Events.AddHandler(EventRowUpdated, value); }
      remove { Events.RemoveHandler(EventRowUpdated, value); }
    }

    #endregion
  }
}

namespace QbXml.Transactions {
  // Event data for a row about to be updated.
  internal sealed class QuickBooksRowUpdatingEventArgs : System.Data.Common.RowUpdatingEventArgs {
    /// <summary>
    /// Passes all four arguments to the base constructor unchanged and adds no members.
    /// </summary>
    public QuickBooksRowUpdatingEventArgs(DataRow row, IDbCommand command, System.Data.StatementType statementType, System.Data.Common.DataTableMapping tableMapping)
      : base(row, command, statementType, tableMapping) { }
  }
  // Event data for a row that has been updated.
  internal sealed class QuickBooksRowUpdatedEventArgs : System.Data.Common.RowUpdatedEventArgs {
    /// <summary>
    /// Like the updating variant, it forwards its arguments unchanged and adds nothing.
    /// </summary>
    public QuickBooksRowUpdatedEventArgs(DataRow row, IDbCommand command, System.Data.StatementType statementType, System.Data.Common.DataTableMapping tableMapping)
      : base(row, command, statementType, tableMapping) { }
  }
}
