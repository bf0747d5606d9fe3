/*
 * Implements the ADO.NET command for this provider on top of a CommandCore and a QueryExecutor.
 * Timeout and command type are stored in commandCore, and assigning a connection pushes that
 * connection's mk member into commandCore. ExecuteReader, ExecuteNonQuery and ExecuteScalar all
 * funnel into ExecuteReaderCore. That method ensures an open connection with EnsureLicense called,
 * splits or wraps the text into CommandStatement objects, converts the parameters to ColumnInfo
 * records and hands both to a new QueryExecutor inside a QuickBooksDataReader.
 * QuickBooksCommandBuilder supplies bracket quoting and @-prefixed parameter names for generated
 * adapter commands.
 */
namespace System.Data.RSSBus.QuickBooks {
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Data;
using System.Data.Common;
using System.Windows.Forms;
using QbXml.Transactions;
[Designer("System.Data.RSSBus.QuickBooks.QuickBooksCommandDesigner, System.Data.RSSBus.QuickBooks.Designer, Version=3.0.0.0, Culture=neutral, PublicKeyToken=cdc168f89cffe9cf")]
public class QuickBooksCommand : System.Data.Common.DbCommand, System.Data.IDbCommand, IDisposable, ICloneable {
   private QuickBooksConnection connection;
   internal QbXml.Transactions.CommandCore commandCore;
   /// <summary>
   /// The getter returns a fixed text and the setter discards its value, so the property is
   /// read-only in effect; the attributes only shape how a designer shows it.
   /// </summary>
   [Editor(typeof(AboutQuickBooksConnectionTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
   [Description("Information about the component. Click to visit the product web page.")]
   [DefaultValue("RSSBus ADO.NET Provider for QuickBooks V3 - www.provider.example")]
   [ParenthesizePropertyName(true)]
   public string About      { 
      get {
         string result = "RSSBus ADO.NET Provider for QuickBooks V3 [Build 5072]";
         return result;
      }
      set { }
   }

   public QuickBooksCommand() : this(null, null) {
   }

   public QuickBooksCommand(string commandText) : this(commandText, null) {
   }

   /// <summary>
   /// Copies connection and text through the main constructor, then each settable option; each
   /// parameter is added as its Clone() result, not the original object. A null cmd throws
   /// NullReferenceException before anything is copied.
   /// </summary>
   public QuickBooksCommand(QuickBooksCommand cmd) : this(cmd.CommandText, cmd.Connection) {
      CommandTimeout = cmd.CommandTimeout;
      CommandType = cmd.CommandType;
      DesignTimeVisible = cmd.DesignTimeVisible;
      Transaction = cmd.Transaction;
      UpdatedRowSource = cmd.UpdatedRowSource;
      foreach (QuickBooksParameter p  in cmd.Parameters) {
         Parameters.Add(p.Clone());
      }
   }

   private QuickBooksTransaction transaction = null;
   private QuickBooksParameterCollection parameters = new QuickBooksParameterCollection();
   internal UpdateRowSource updateSource = UpdateRowSource.None;
   private bool designTimeVisible = true;
   private string commandText = "";
   /// <summary>
   /// executor is replaced on every ExecuteReaderCore call; statements caches the parsed
   /// CommandText until it is reset to null.
   /// </summary>
   private QbXml.Transactions.QueryExecutor executor = null;
   private QbXml.Transactions.CommandStatement[] statements = null;
/// <summary>
/// Every other constructor chains here. InitializeCore must run before the Connection setter,
/// because AttachConnection calls commandCore.SetConnection and would fail while commandCore is
/// null.
/// </summary>
public QuickBooksCommand(string commandText, QuickBooksConnection providerqbConnection) {
InitializeCore();
Connection = providerqbConnection;
CommandText = commandText;
}
public override string CommandText {
get {
string result = commandText;
return result;
}
set {
// Null is stored as an empty string; clearing statements forces ParseStatements to split the new
// text again on the next execution.
commandText = value == null ? "" : value;
statements = null;
}
}
protected override System.Data.Common.DbConnection DbConnection {
get {
System.Data.Common.DbConnection result = connection;
return result;
}
set {
// The cast throws InvalidCastException for any other DbConnection type; null passes and detaches
// the core's connection.
connection = (QuickBooksConnection) value;
AttachConnection();
}
}
public QuickBooksConnection Connection {
get {
QuickBooksConnection result = connection;
return result;
}
set {
connection = value;
AttachConnection();
}
}
public override int CommandTimeout {
get {
int result = commandCore.GetTimeout();
return result;
}
set {
commandCore.SetTimeout(value);
}
}
public override CommandType CommandType {
get {
// Core codes 1, 512 and 4 map to Text, TableDirect and StoredProcedure, matching those enum
// members' numeric values; any other code reads as Text.
CommandType result = ToCommandType(commandCore.GetCommandType());
return result;
}
set {
commandCore.SetCommandType(ToCoreCommandType(value));
}
}
protected override System.Data.Common.DbParameterCollection DbParameterCollection {
get {
System.Data.Common.DbParameterCollection result = Parameters;
return result;
}
}
public QuickBooksParameterCollection Parameters {
get {
QuickBooksParameterCollection result = parameters;
return result;
}
}
[DesignOnly(true)]
[DefaultValue(true)]
[Browsable(false)]
[EditorBrowsable(EditorBrowsableState.Never)]
   public override bool DesignTimeVisible      { 
      get {
         bool result = designTimeVisible;
         return result;
      }
      set {
         designTimeVisible = value;
      }
   }

protected override System.Data.Common.DbTransaction DbTransaction {
get {
System.Data.Common.DbTransaction result = Transaction;
return result;
}
set {
// The cast throws InvalidCastException for a transaction of another type.
Transaction = (QuickBooksTransaction) value;
}
}
public QuickBooksTransaction Transaction {
get {
QuickBooksTransaction result = transaction;
return result;
}
set {
transaction = value;
}
}
public override UpdateRowSource UpdatedRowSource {
get {
UpdateRowSource result = updateSource;
return result;
}
set {
updateSource = value;
}
}
   public override void Cancel() {
   }

   protected override System.Data.Common.DbParameter CreateDbParameter() {
      return new QuickBooksParameter();
   }

   public QuickBooksParameter CreateParameter() {
      return new QuickBooksParameter();
   }

   /// <summary>
   /// Runs the full reader path with default behavior and takes the count from the reader's
   /// RecordsAffected before closing it.
   /// </summary>
   public override int ExecuteNonQuery() {
      System.Data.Common.DbDataReader reader = ExecuteDbDataReader(CommandBehavior.Default);
      int affected = reader.RecordsAffected;
      reader.Close();
      int result = affected;
      return result;
   }

   /// <summary>
   /// Returns column 0 of the first row, or null (not DBNull) when there are no rows; the finally
   /// block disposes the reader on both paths, including the early return.
   /// </summary>
   public override object ExecuteScalar() {
      EnsureConnection();
      System.Data.IDataReader reader = ExecuteReader();
      object empty = null;
      try {
         if (reader.Read()) {
         return reader.GetValue(0);
      }
      }finally{
         if (reader != null) {
         reader.Dispose();
      }
      }
      object result = empty;
      return result;
   }

   protected override System.Data.Common.DbDataReader ExecuteDbDataReader(CommandBehavior behavior) {
      return ExecuteReaderCore(behavior);
   }

/// <summary>
/// EnsureConnection sits outside the try, so its code 240 error and any Open or EnsureLicense
/// failure reach the caller unwrapped. Failures inside the try go through WrapException, which
/// keeps an existing QuickBooksException and wraps anything else as code 500.
/// </summary>
private QuickBooksDataReader ExecuteReaderCore(CommandBehavior behavior)   {
EnsureConnection();
try {
QuickBooksDataReader reader = null;
// The close handler is built only when CommandBehavior.CloseConnection is set; otherwise null is
// subscribed, which leaves the event without a handler.
EventHandler closedHandler = (behavior & CommandBehavior.CloseConnection) != 0 ? new EventHandler(OnReaderClosed) : null;
// IsSystemStatement parses the text and resets statements if that throws, so ParseStatements runs
// again right after to rebuild them for the reader.
bool isSystem = IsSystemStatement();
ParseStatements();
// A new executor per call receives commandCore, the connection's mk member, the converted
// parameters, and phase and mode derived from the command type and behavior.
executor = new QbXml.Transactions.QueryExecutor();
executor.ResultCache = commandCore;
executor.Session = this.connection.mk;
executor.Parameters = (QbXml.Transactions.AttributeList<QbXml.Transactions.ColumnInfo>) BuildParameterList();
executor.Phase = QbXml.Transactions.ColumnLookup.PhaseOf(this.CommandType);
executor.Mode = QbXml.Transactions.ColumnLookup.ModeOf(behavior);
reader = new QuickBooksDataReader(statements, executor);
reader.Closed += closedHandler;
return reader;
}catch(Exception e){
throw QbXml.Transactions.ErrorFactory.WrapException(500, "Could not execute specified command: " + e.Message, e);
}
}
public QuickBooksDataReader ExecuteReader() {
      // DbCommand.ExecuteReader calls ExecuteDbDataReader and so ExecuteReaderCore; the cast holds
      // because that method only returns QuickBooksDataReader.
      return (QuickBooksDataReader) base.ExecuteReader();
   }

public QuickBooksDataReader ExecuteReader(CommandBehavior behavior) {
      return (QuickBooksDataReader) base.ExecuteReader(behavior);
   }

   public override void Prepare() {
   }

   public void BuildParameters() {
   }

/// <summary>
/// Produces one ColumnInfo per parameter in collection order, with DBNull.Value turned into null.
/// Direction codes are Input 0, InputOutput 2 and Output 1; ReturnValue also gets 1 through the
/// default branch.
/// </summary>
private List<QbXml.Transactions.ColumnInfo> BuildParameterList() {
List<QbXml.Transactions.ColumnInfo> list = new List<QbXml.Transactions.ColumnInfo>();
foreach (QuickBooksParameter p  in Parameters) {
QbXml.Transactions.ColumnInfo info = new QbXml.Transactions.ColumnInfo();
info.Name = p.GetPrefixedName();
info.Value = p.Value == DBNull.Value ? null : p.Value;
switch (p.Direction) {
case ParameterDirection.Input: {
info.Direction = 0; break;}
case ParameterDirection.InputOutput: {
info.Direction = 2; break;}
case ParameterDirection.Output:
default: {
info.Direction = 1; break;}
}
info.DbType = QbXml.Transactions.ColumnLookup.TypeCodeOf(p.DbType);
list.Add(info);
}
List<QbXml.Transactions.ColumnInfo> result = list;
return result;
}
private void AttachConnection() {
QbXml.Transactions.CacheConnection cache = null;
if (connection != null) {
cache = connection.mk;
}
commandCore.SetConnection(cache);
}
   object ICloneable.Clone() {
      object result = new QuickBooksCommand(this);
      return result;
   }

private void InitializeCore() {
commandCore = new QbXml.Transactions.CommandCore();
}
/// <summary>
/// A null connection throws code 240, and a connection in any state other than exactly Open is
/// opened. EnsureLicense then runs on every execution, even when the connection was already open.
/// </summary>
private void EnsureConnection() {
if (Connection == null) {
throw QbXml.Transactions.ErrorFactory.CreateException(240);
}
if (Connection.State != ConnectionState.Open) {
Connection.Open();
}
Connection.EnsureLicense();
}
private CommandType ToCommandType(int value) {
CommandType result;
switch (value) {
case 1: {
result = System.Data.CommandType.Text; break;}
case 512: {
result = System.Data.CommandType.TableDirect; break;}
case 4: {
result = System.Data.CommandType.StoredProcedure; break;}
default: {
result = System.Data.CommandType.Text; break;}
}
return result;
}
/// <summary>
/// Inverse of ToCommandType; an undefined enum value is sent as 1, the same code as Text.
/// </summary>
private int ToCoreCommandType(CommandType value) {
int result;
switch (value) {
case System.Data.CommandType.Text: {
result = 1; break;}
case System.Data.CommandType.TableDirect: {
result = 512; break;}
case System.Data.CommandType.StoredProcedure: {
result = 4; break;}
default: {
result = 1; break;}
}
return result;
}
/// <summary>
/// Reads Connection when the reader closes, not when it was created, so if the command's connection
/// was changed in between, the new one is closed.
/// </summary>
private void OnReaderClosed(object sender , EventArgs e) {
if (Connection != null) {
Connection.Close();
}
}
/// <summary>
/// Requires connection to be non-null; ExecuteReaderCore ensures this by calling EnsureConnection
/// first.
/// </summary>
private void ParseStatements() {
// Statements are split and cached only for Text commands when connection.UsesQueryProcessor() is false and no
// QueryProcessor setting is present; in every other case the whole text becomes one statement,
// rebuilt on each call.
if (!connection.UsesQueryProcessor() && this.CommandType == CommandType.Text && string.IsNullOrEmpty(QbXml.Transactions.QuickBooksDefaults.Store.GetConstant("QueryProcessor")))  {
// The cached array is reused until the CommandText setter or a failed IsSystemStatement sets
// statements back to null.
if (statements == null) {
statements  = QbXml.Transactions.CommandStatement.Split(commandText);
}
} else {
statements = new QbXml.Transactions.CommandStatement[] { QbXml.Transactions.CommandStatement.FromText(commandText) };
}
}
/// <summary>
/// Returns false instead of throwing when parsing or the system-table check fails, for example when
/// Split yields an empty array and statements[0] is out of range; it also resets statements so the
/// next parse starts over.
/// </summary>
private bool IsSystemStatement() {
bool result = false;
try {
ParseStatements();
result = QbXml.Transactions.QueryExecutor.IsSystemTable(statements[0]);
}catch (Exception) {
statements = null;
}
bool isSystem = result;
return isSystem;
}
}
public class QuickBooksCommandBuilder : System.Data.Common.DbCommandBuilder {
   public QuickBooksCommandBuilder() { 
      this.QuotePrefix = "[";
      this.QuoteSuffix = "]"; 
   }

   public QuickBooksCommandBuilder(QuickBooksDataAdapter dataAdapter) : this() {
      DataAdapter = dataAdapter;
   }

   protected override void ApplyParameterInfo(System.Data.Common.DbParameter parameter, System.Data.DataRow dataRow, StatementType statementType, bool whereClause) { }

   public override string QuoteIdentifier(string unquoted) {
      // Backslashes are escaped first so the backslashes added before brackets are not doubled;
      // a]b becomes [a\]b]. A null argument throws NullReferenceException.
      unquoted = unquoted.Replace("\\", "\\\\").Replace("[", "\\[").Replace("]", "\\]");
      string result = QuotePrefix + unquoted + QuoteSuffix;
      return result;
   }

   /// <summary>
   /// Only text starting with '[' is unquoted: the first and last characters are dropped whatever
   /// the last one is, then escapes are undone, so [a\]b] gives a]b. Other text, null and empty
   /// input are returned unchanged.
   /// </summary>
   public override string UnquoteIdentifier(string quoted) {
      string result;
      if (string.IsNullOrEmpty(quoted)) {
         result = quoted;
      } else {
         if (quoted[0] == '[') {
            quoted = quoted.Substring(1, quoted.Length - 2);
            quoted = quoted.Replace("\\[", "[").Replace("\\]", "]").Replace("\\\\", "\\");
         }
         result = quoted;
      }
      return result;
   }

   public override ConflictOption ConflictOption {
      get {
         // The getter always reports CompareRowVersion; values given to the setter go to the base
         // class but are never read back here.
         ConflictOption result = System.Data.ConflictOption.CompareRowVersion;
         return result;
      }
      set {
         base.ConflictOption = value;
      }
   }

    public QuickBooksDataAdapter DataAdapter {
      get {
         QuickBooksDataAdapter adapter = (QuickBooksDataAdapter) base.DataAdapter;
         return adapter;
      }
      set {
         base.DataAdapter = value;
      }
   }

   public QuickBooksCommand GetDeleteCommand() {
      return (QuickBooksCommand) base.GetDeleteCommand();
   }

   public new QuickBooksCommand GetDeleteCommand(bool useColumnsForParameterNames) {
      return (QuickBooksCommand) base.GetDeleteCommand(useColumnsForParameterNames);
   }

   public QuickBooksCommand GetInsertCommand() {
      return (QuickBooksCommand) base.GetInsertCommand();
   }

   public new QuickBooksCommand GetInsertCommand(bool useColumnsForParameterNames) {
      return (QuickBooksCommand) base.GetInsertCommand(useColumnsForParameterNames);
   }

   protected override string GetParameterName(int ordinal) {
      return "@p" + ordinal;
   }

   protected override string GetParameterName(string name) {
      return "@" + name;
   }

   protected override string GetParameterPlaceholder(int ordinal) {
      return GetParameterName(ordinal);
   }

   /// <summary>
   /// Runs the source command with SchemaOnly and closes the reader even if GetSchemaTable throws.
   /// </summary>
   protected override System.Data.DataTable GetSchemaTable(System.Data.Common.DbCommand srcCommand) {
      System.Data.IDataReader reader  = srcCommand.ExecuteReader(CommandBehavior.SchemaOnly);
      try {
         return reader.GetSchemaTable();
      }finally{
         reader.Close();
      }
   }

   public QuickBooksCommand GetUpdateCommand() {
      return (QuickBooksCommand) base.GetUpdateCommand();
   }

   public new QuickBooksCommand GetUpdateCommand(bool useColumnsForParameterNames) {
      return (QuickBooksCommand) base.GetUpdateCommand(useColumnsForParameterNames);
   }

   protected override void SetRowUpdatingHandler(System.Data.Common.DbDataAdapter adapter) {
      // Passing the adapter already held by the base detaches OnRowUpdating, and passing any other
      // adapter attaches it; an adapter that is not a QuickBooksDataAdapter throws
      // InvalidCastException.
      if (adapter == base.DataAdapter) {
         ((QuickBooksDataAdapter) adapter).RowUpdating -= new RowUpdatingEventHandler(OnRowUpdating);

      } else {
         ((QuickBooksDataAdapter) adapter).RowUpdating += new RowUpdatingEventHandler(OnRowUpdating);
      }
   }

   /// <summary>
   /// Passes the event to the base RowUpdatingHandler, which supplies the generated command for the
   /// row being updated.
   /// </summary>
   private void OnRowUpdating(object sender , System.Data.Common.RowUpdatingEventArgs e) {
      RowUpdatingHandler(e);
   }
}
}
