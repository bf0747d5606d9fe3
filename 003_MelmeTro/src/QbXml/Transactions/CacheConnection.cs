/*
 * Holds one connection's settings, resolves script and cache-file locations, runs scripts through
 * an engine connection, and answers table and column schema queries. Settings live in a keyed
 * store under lowercased names and are filled by InitializeConnection from embedded connection
 * strings, a runtime settings file and the inputs declared by the connection script. After that,
 * the cache, query-processor and query-cache stores are built. Schema queries check a time-limited
 * schema cache keyed by the connection signature first. On a miss they read local and embedded
 * script files, schema scripts and, optionally, a metadata cache database, then write the results
 * back. ExecuteCommand funnels every script run into ExecuteQuery, and Close runs the disconnect
 * script before releasing resources and unregistering the connection.
 */
namespace QbXml.Transactions {
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Reflection;
using System.Text;
using MelmeTro;

/// <summary>
/// Callers set the public fields ResultCache, RequestContext, TransactionContext and RowLimit
/// before a command runs, and ExecuteQuery reads them while it runs. Most internal stores are
/// created in InitializeConnection and torn down by ResetState and ReleaseResources.
/// </summary>
public class CacheConnection : ConnectionBase  {
internal CacheDatabase CacheStore;
internal CacheDatabase MetadataStore;
internal CacheDatabase DesignTimeStore;
internal CacheDatabase TempDatabase;
internal CacheDatabase QueryProcessorStore;
internal QueryCacheManager QueryCache;
/// <summary>
/// File name added when the cache location is an existing directory, or joined to the location's
/// folder in GetCacheFilePath.
/// </summary>
private string cacheFileName = "cache.db";
/// <summary>
/// Paging state. SetPendingQuery sets it from a next-page token or clears it, and ExecuteNextPage
/// swaps it in before each follow-up request.
/// </summary>
internal PendingQuery pendingQuery;
private SchemaCatalog catalog;
internal EngineConnection engineConnection;
/// <summary>
/// Set only at the end of a successful InitializeConnection and cleared by ReleaseConnection, even
/// when ResetState throws.
/// </summary>
private  bool isOpen;
int counter = 0;
bool streaming = false;
/// <summary>
/// Set when GetCacheConnectionString had to derive the cache file path itself because no cache
/// location was configured.
/// </summary>
bool usesDefaultCacheLocation = false;
RSBItem currentItem = null;
/// <summary>
/// Sorted settings string without hidden keys, built once all settings are loaded in
/// InitializeConnection. It is the scope key for the schema caches and the query cache, so
/// connections with identical settings share them.
/// </summary>
string connectionSignature = "";
DataResult statusListener = null;
/// <summary>
/// Keys are stored lowercased with whitespace removed by PutSetting. GetSetting only lowercases the
/// lookup key, so callers pass keys without spaces.
/// </summary>
KeyedStore<string, string> settings = new KeyedStore<string, string>();
AttributeList<RSBItem> cachedItems = null;
/// <summary>
/// Shared by every connection in the process and keyed by the lowercased scope string. All access
/// goes through GetGlobalSchemaCache under SyncRoot.
/// </summary>
internal static KeyedStore<string, SchemaCache> SchemaCaches = new KeyedStore<string, SchemaCache>();
/// <summary>
/// Used instead of the shared caches when the SchemaCacheScope setting is anything other than
/// "global". It is replaced with a fresh cache once it is older than the schema cache duration.
/// </summary>
internal SchemaCache defaultSchemaCache = new SchemaCache();
public string CachedKey = null;
public ResultCache2 ResultCache;
public RequestContext RequestContext;
public TransactionContext TransactionContext;
public static string ConnectionObjectKey = "connectionobject";
public static string ConnectionUidKey = "connectionuid";
/// <summary>
/// A value of -1 means no limit. Otherwise ExecuteQuery sets HasMoreRows when a data request
/// returns more rows than this.
/// </summary>
public int RowLimit = -1;
public bool HasMoreRows = false;
/// <summary>
/// Created by WriteCacheBegin, copied into the insert, delete and end script items, and emptied by
/// WriteCacheEnd.
/// </summary>
string transactionId = "";
string writerName = null;
/// <summary>
/// Stays null until the first MapIgnoredType call, which parses the ignoretypes setting once into a
/// lowercased list.
/// </summary>
AttributeList<string> ignoredTypes = null;
/// <summary>
/// A value of -1 means the maxprecision setting has not been read yet. After the first read, 0
/// means no precision override.
/// </summary>
int maxPrecision = -1;
string assemblyDirectory = null;
public CacheWriter CacheWriter = null;
public static object SyncRoot = new object();
/// <summary>
/// Keyed by the uppercased select alias and rebuilt from scratch by each LoadSchemaCaches call, so
/// lookups by GetColumnSchema and GetTableSchema ignore case.
/// </summary>
private KeyedStore<string, SqlFunctionExpression> functions = new KeyedStore<string, SqlFunctionExpression>();
private KeyedStore<string, TableSchema> tableSchemas = new KeyedStore<string, TableSchema>();
internal IdentityTracker IdentityTracker = null;
internal ValueMode EmptyValueMode = ValueMode.AsEmpty;
internal ValueMode NullValueMode = ValueMode.AsNull;
/// <summary>
/// Key under which this connection is registered in ConnectionRegistry and under which WriteLog
/// writes its entries.
/// </summary>
internal string ConnectionKey = ConnectionKeys.NewKey();
internal AuthorizationGuard connectionGuard;
bool hasQueryCriteria = false;
/// <summary>
/// A value of -1 means the querycache setting was absent. Otherwise it holds the parsed value, and
/// a positive value enables the shared query cache.
/// </summary>
internal int QueryCacheCount = -1;

public static string DefaultCacheProvider = CacheProviders.SQLite;
/// <summary>
/// Default lifetime passed to SchemaCache.IsOlderThan, which the schemacacheduration setting
/// overrides. Any value of 0 or less disables schema caching, because every cache getter then
/// returns null and every store call returns early.
/// </summary>
internal int SchemaCacheDuration = (60 * 60);
public static string FeedSettingKey = "feed";
public static string FolderSettingKey = "rsbfolder";
public static string ScriptSettingKey = "rsbscript";
public static string CachePartialSettingKey = "CachePartial";
public static string CacheMetadataKey = "cachemetadata";
public static string SchemaCacheScopeKey = "SchemaCacheScope";
public static string AllowCustomFunctionsKey = "allowcustomfunctions";
public static string StoresUppercaseKey = "storesuppercaseidentifiers";
public static string StoresLowercaseKey = "storeslowercaseidentifiers";
public static string EnforcePrimaryKeysKey = "enforceprimarykeys";
public static string CacheAutoCommitKey = "cacheautocommit";
public static string ReplaceInvalidDatesKey = "replaceinvaliddateswithnull";
public static string EnableMultipleSyncsKey = "EnableMultipleSyncs";
public static string CultureKey = "culture";

/// <summary>
/// Falls back to 15 whenever reading or converting the timeout setting throws; the exception is
/// swallowed.
/// </summary>
public int GetTimeoutSeconds() {
    int to = 15;
    try {
        to = RSBUtils.GetAsInt(GetSetting("timeout"));
    }
    catch (Exception) {
    }
    return to;
}

/// <summary>
/// Returns null when scale or size is empty or the type is not decimal, double or float. A scale
/// larger than the size is clamped to size minus one, so size "10" with scale "12" gives "9".
/// Non-numeric values raise InvalidConnectionProperty.
/// </summary>
private string AdjustScale(string size, string scale, string dataType) {
    if (scale == null || scale.Equals("") || size == null || size.Equals("")) {
        return null;
    }
    dataType = dataType.ToLower();
    if (dataType.Equals("decimal") || dataType.Equals("double") || dataType.Equals("float")) {
        try {
            int scaleValue = RSBUtils.GetAsInt(scale);
            int sizeValue = RSBUtils.GetAsInt(size);
            if (scaleValue > sizeValue) {
                return "" + (sizeValue - 1);
            }
            return scale ?? "";
        }
        catch (Exception) {
            throw new RSBException("InvalidConnectionProperty", "The scale and size (precision) should be numeric. Please check your schema.");
        }
    }
    return null;
}

/// <summary>
/// Gives string columns with a missing, zero or negative size the default string size. A
/// non-numeric size skips that step, because the parse exception is swallowed and the size is kept
/// as given. After that, a positive maxprecision setting replaces the size of every decimal, double
/// and float column; for example, maxprecision 18 turns any decimal size into "18".
/// </summary>
private string AdjustColumnSize(string size,string dataType) {
    string adjusted = size;
    try {
        int val = 0;
        if (size != null && size.Length >  0) {
            val = Int32.Parse(adjusted);
        }
        if (val <= 0 && StringUtil.EqualsIgnoreCase(dataType,"string")) {
            adjusted = CacheKeyUtil.DefaultStringColumnSize;
        }
    }
    catch (Exception) {}
    // Reads the setting once per connection and caches it, so a later change to maxprecision has
    // no effect on this instance.
    if (maxPrecision == -1) {
        string maxstr = GetSetting("maxprecision");
        maxPrecision = 0;
        if (maxstr != null && !maxstr.Equals("")) {
            try {
                maxPrecision = RSBUtils.GetAsInt(maxstr);
            }
            catch (Exception) {
                throw new RSBException("InvalidConnectionProperty", "Incorrect value for the connection property Max Precision. It should be an integer. It was [" + maxstr + "].");
            }
        }
    }
    if (maxPrecision > 0) {
        dataType = dataType.ToLower();
        if (dataType.Equals("decimal") || dataType.Equals("double") || dataType.Equals("float")) {
            adjusted = "" + maxPrecision;
        }
    }
    return adjusted;
}

/// <summary>
/// Maps any data type named in the comma-separated ignoretypes setting to "string", ignoring case.
/// For example, ignoretypes "Date,Time" makes "DATE" come back as "string", while unlisted types
/// pass through unchanged.
/// </summary>
private string MapIgnoredType(string dataType) {
    string type = dataType;
    if (ignoredTypes == null) {
        ignoredTypes = new AttributeList<string>();
        string ignore = GetSetting("ignoretypes");
        if (ignore != null && !ignore.Equals("")) {
            ignore = ignore.ToLower();
            try {
                string[] st = StringHelper.Split(ignore, ",");
                for (int i = 0; i < st.Length; i++) {
                    ignoredTypes.Add(st[i]);
                }
            }
            catch (Exception) {
                throw new RSBException("InvalidConnectionProperty", "Incorrect value for the connection property IgnoreTypes. It should be a comma separated string of types. It was [" + ignore + "].");
            }
        }
    }
    if (ignoredTypes.Count() > 0) {
        if (ignoredTypes.Contains(dataType.ToLower())) {
            type = "string";
        }
    }
    return type;
}

/// <summary>
/// Returns null when caching is disabled. Otherwise, under SyncRoot, it replaces a missing or
/// expired entry for the key with an empty cache and prunes the other expired entries, so stale
/// scopes do not pile up across connections.
/// </summary>
private static SchemaCache GetGlobalSchemaCache(string key,int duration) {
    if (duration <= 0) {
        return null;
    }
    string lowerKey = key.ToLower();
    lock (SyncRoot) {
        SchemaCache cache = SchemaCaches.Get(lowerKey);
        if (cache == null || cache.IsOlderThan(duration)) {
            cache = new SchemaCache();
            SchemaCaches.Put(lowerKey,cache);
        }

        foreach (string k in SchemaCaches.Keys()){
            if (SchemaCaches.Get(k).IsOlderThan(duration)) {
                SchemaCaches.Remove(k);
            }
        }
        return cache;
    }
}

/// <summary>
/// Chooses between the process-wide cache for the key and this connection's own cache, according to
/// the SchemaCacheScope setting, which defaults to "global".
/// </summary>
private SchemaCache GetSchemaCache(string key,int duration) {
    if (duration <= 0) {
        return null;
    }
    string scope = this.GetSettingOrDefault(SchemaCacheScopeKey,"global");
    if ("global".Equals(scope.ToLower())) {
        return GetGlobalSchemaCache(key,duration);
    }
    if (defaultSchemaCache == null || defaultSchemaCache.IsOlderThan(duration)) {
        defaultSchemaCache = new SchemaCache();
    }
    return  defaultSchemaCache;
}

/// <summary>
/// Looks up the uppercased table name in the column or metadata-column map. On a hit it returns a
/// copy made by CopyItems, so callers can change the list without altering the cached one.
/// </summary>
private AttributeList<RSBItem> GetCachedColumns(string scope,string table,SchemaCatalog.CatalogAccess access,int duration){
    AttributeList<RSBItem> columns = null;
    
    SchemaCache cache = this.GetSchemaCache(scope,duration);
    if (cache == null) {
        return null;
    }
    if (access == SchemaCatalog.CatalogAccess.Metadata) {
        columns = cache.MetadataColumns.Get(table.ToUpper());
    }
    else {
        columns = cache.Columns.Get(table.ToUpper());
    }
    if (columns != null) {
        columns = CacheKeyUtil.CopyItems(columns);
    }
    return columns;
}

/// <summary>
/// Returns null for an empty table name, a disabled cache, a miss, or a kind other than Table or
/// View. On a hit it copies the record's attributes into a new item, so the cached item is never
/// handed out.
/// </summary>
private RSBItem GetCachedTable(string scope,string table,SchemaCatalog.CatalogAccess access,SchemaKind kind,int duration){
    if (table == null || table.Length <= 0) {
        return null;
    }
    SchemaCache cache = this.GetSchemaCache(scope,duration);
    if (cache == null) {
        return null;
    }

    string key = table.ToUpper();
    RSBItem item = null;

    if (kind == SchemaKind.Table ){
        if (access == SchemaCatalog.CatalogAccess.Schema) {
            item = cache.Tables.Get(key);
        }
        else if (access == SchemaCatalog.CatalogAccess.Metadata) {
            item = cache.TableMetadata.Get(key);
        }
    }
    else if (kind == SchemaKind.View){
        if (access == SchemaCatalog.CatalogAccess.Schema) {
            item = cache.Views.Get(key);
        }
        else if (access == SchemaCatalog.CatalogAccess.Metadata) {
            item = cache.ViewMetadata.Get(key);
        }
    }
    
    if (item != null) {
        RSBItem copy = ItemFactory.NewItem();
        ParameterMap attributes = ((QbItemWrapper)item).GetRecord().ToParameterMap();
        ((QbItemWrapper)copy).GetRecord().SetFromParameterMap(attributes);
        item = copy;
    }
    
    return item;
}

/// <summary>
/// Skips empty lists, empty table names and a disabled cache. The list reference itself is stored,
/// and readers get copies through GetCachedColumns.
/// </summary>
private void StoreCachedColumns(string scope,string table,AttributeList<RSBItem> columns,SchemaCatalog.CatalogAccess access,int duration){
    if (columns == null || columns.Count() == 0 || table == null || table.Length == 0 || duration <= 0) {
        return;
    }
    lock (SyncRoot) {
        SchemaCache cache = this.GetSchemaCache(scope,duration);
        if (cache == null) {
            return;
        }
        if (access == SchemaCatalog.CatalogAccess.Metadata) {
            cache.MetadataColumns.Put(table.ToUpper(),columns);
        }
        else{
            cache.Columns.Put(table.ToUpper(),columns);
        }
    }
}

/// <summary>
/// Stores the item under the uppercased table name in one of four maps, chosen by kind and access.
/// Kinds other than Table and View are ignored, and this method locks the cache instance rather
/// than SyncRoot.
/// </summary>
private void StoreCachedTable(string scope,string table,RSBItem item,SchemaCatalog.CatalogAccess access,SchemaKind kind,int duration){
    if (item == null || table.Length == 0  || duration <= 0) {
        return;
    }
    SchemaCache cache = this.GetSchemaCache(scope,duration);
    if (cache == null) {
        return;
    }
    lock (cache) {
        string key = table.ToUpper();
        if (kind == SchemaKind.Table ) {
            if (access == SchemaCatalog.CatalogAccess.Schema) {
                cache.Tables.Put(key,item);            
            }
            else if (access == SchemaCatalog.CatalogAccess.Metadata) {
                cache.TableMetadata.Put(key,item);            
            }
        }
        else if (kind == SchemaKind.View){
            if (access == SchemaCatalog.CatalogAccess.Schema) {
                cache.Views.Put(key,item);            
            }
            else if (access == SchemaCatalog.CatalogAccess.Metadata) {
                cache.ViewMetadata.Put(key,item);            
            }
        }
    }
}

public void SetTimeout(int timeout) {
    this.PutSetting("timeout",""+timeout);
}

/// <summary>
/// Never returns null. A path starting with '~' is mapped through the web server when a request
/// context is available.
/// </summary>
public string GetLocation() {
    string l = this.GetSetting("location");
    l = this.ResolveTildePath(l);
    return l == null ? "" : l;
}

public string GetLogFile() {
    string l = this.GetSetting("logfile");
    l = this.ResolveTildePath(l);
    return l == null ? "" : l;
}

/// <summary>
/// May return null when PseudoColumns is unset. FilterItems then parses that value as the
/// pseudo-column pattern.
/// </summary>
public string GetPseudoColumns() {
    string p = this.GetSetting("PseudoColumns");
    return p; 
}

/// <summary>
/// Reaches HttpContext.Current.Server.MapPath through reflection, so there is no compile-time
/// reference to System.Web. It returns the path unchanged when the HttpContext type cannot be
/// resolved, and null when there is no current context or Server property. Any exception, including
/// one thrown by MapPath, also ends in null because the outer catch swallows it.
/// </summary>
private string MapServerPath(string path) {
    try {
        Assembly scriptAssembly = Assembly.LoadWithPartialName("System.Web");
        byte[] p = scriptAssembly.GetName().GetPublicKeyToken();
        StringBuilder sb = new StringBuilder();
        for (int i = 0; i < p.Length; i++) {
            sb.Append(p[i].ToString("x2"));
        }
        string assemblyQualifiedClassName = "System.Web.HttpContext, System.Web, Version=" + Environment.Version.Major + "." + Environment.Version.Minor + ".0.0, Culture=neutral, PublicKeyToken=" + sb;
        Type classType = Type.GetType(assemblyQualifiedClassName);
        if (classType == null) {
            return path;
        }
        
        PropertyInfo currentProp = classType.GetProperty("Current");
        Object curr = currentProp.GetValue(null,null);
        if (curr == null){
            return null;
        }
        classType = curr.GetType();
        if (classType == null){
            return null;
        }
        
        PropertyInfo serverProp = classType.GetProperty("Server");
        if (serverProp == null){
            return null;
        }
        Object server = serverProp.GetValue(curr, null);
        if (server == null){
            return null;
        }
        
        classType = server.GetType();
        MethodInfo mapPathMethod = classType.GetMethod("MapPath");
        try {
            Object o1 = mapPathMethod.Invoke(server, new object[1] { path });
            return o1 as string;
        }
        catch (Exception e1) {
            if (e1.InnerException != null) {
                throw e1.InnerException;
            }
            else {
                throw e1;
            }
        }
    }
    catch (Exception) {}
    return null;
}

/// <summary>
/// Only paths beginning with '~' are mapped. If mapping yields null, the original path is kept.
/// </summary>
private string ResolveTildePath(string path) {
    if (path == null || path.Length <= 0) {
        return path;
    }
    else if (path[0] == '~'){
        string mapped = this.MapServerPath(path);
        if (mapped != null) {
            path = mapped;
        }
    }
    return path;
}

internal string GetBaseDirectory() {
    string location = this.GetLocation();
    return location != null? location : Directory.GetCurrentDirectory();
}

/// <summary>
/// Returns empty and absolute paths as they are, then tries web mapping. Next it tries the current
/// directory, where an existing file or directory is accepted when checkExists is true and only a
/// directory otherwise, and finally it falls back to the executing assembly's folder. Any exception
/// yields null. When System.Web loads but HttpContext does not resolve, MapServerPath hands back
/// the relative path, which is returned unchanged.
/// </summary>
internal string ResolveFilePath(string path,bool checkExists) {
    try {
    if (StringHelper.IsNullOrEmpty(path)) {
        return path;
    }
    else if (StringHelper.IsAbsolutePath(path)) {
        return path;
    } 
    string mapped = this.MapServerPath(path);
    if (mapped != null) {
        return mapped;
    }
    string combined = StringHelper.CombinePath(Directory.GetCurrentDirectory(),path);
    if (checkExists && StringHelper.PathExists(combined)){
        return combined;
    }
    else if (StringHelper.DirectoryExists(combined)){
        return combined;
    }
    return Path.Combine(Directory.GetParent(Assembly.GetExecutingAssembly().Location).ToString(),path);
    }
    catch (Exception) {}
    return null;
}

/// <summary>
/// Applies the explicit uppercase, lowercase and primary-key settings first, using the
/// defaults-store constant for EnforcePrimaryKeys when that setting is absent. The cacheoptions
/// list can then only switch flags on: whitespace is removed and names match case-insensitively, so
/// "AutoCommit, DropExisting" enables both, and unknown names are ignored.
/// </summary>
private CacheOptions BuildCacheOptions() {
    CacheOptions options = new CacheOptions();
    string value = this.GetStoresUppercaseSetting();
    if (value != null && value.Length > 0) {
        // ToBool maps unparsable text to false, so a malformed value turns the option off rather
        // than failing.
        options.SetStoresUppercase(this.ToBool(value));
    }
    
    value = this.GetStoresLowercaseSetting();
    if (value != null && value.Length > 0) {
        options.SetStoresLowercase(this.ToBool(value));
    }
    
    value = this.GetEnforcePrimaryKeysSetting();
    if (value != null && value.Length > 0) {
        options.SetEnforcePrimaryKeys(this.ToBool(value));
    }
    else {
        value = QuickBooksDefaults.Store.GetConstant("EnforcePrimaryKeys");
        if (value != null && value.Length > 0) {
            options.SetEnforcePrimaryKeys(this.ToBool(value));
        }
    }

    String cacheOptions = settings.Get("cacheoptions");
    if (cacheOptions != null && cacheOptions.Length > 0) {
        cacheOptions = StringHelper.RegexReplace(cacheOptions,"\\s+","");
        String[] optionList = StringUtil.Split(cacheOptions,",");
        foreach(String option in optionList) {
            if (StringUtil.EqualsIgnoreCase(option,"AutoCommit")) {
                options.SetAutoCommit(true);
            }
            else if (StringUtil.EqualsIgnoreCase(option,"AlterSchema")) {
                options.SetAlterSchema(true);
            }
            else if (StringUtil.EqualsIgnoreCase(option,"WithTruncate")) {
                options.SetTruncate(true);
            }
            else if (StringUtil.EqualsIgnoreCase(option,"DropExisting")) {
                options.SetDropExisting(true);
            }
            else if (StringUtil.EqualsIgnoreCase(option,"EnforcePrimaryKeys")) {
                options.SetEnforcePrimaryKeys(true);
            }
            else if (StringUtil.EqualsIgnoreCase(option,"ReplaceInvalidDatesWithNull")) {
                options.SetReplaceDates(true);
            }
            else if (StringUtil.EqualsIgnoreCase(option,"StoresUppercaseIdentifiers")) {
                options.SetStoresUppercase(true);
            }
            else if (StringUtil.EqualsIgnoreCase(option,"StoresLowercaseIdentifiers")) {
                options.SetStoresLowercase(true);
            }
        }            
    }
    return options;
}

public void SetLocation(string location) {
  // The key is normalized to "location" by PutSetting, which is the key GetLocation reads.
  PutSetting("Location",location);  
}

public void SetSetting(string key,string value) {
    this.PutSetting(key,value);
}

/// <summary>
/// Normalizes the key by lowercasing it and removing whitespace, so "Cache Location" becomes
/// "cachelocation". A null value is ignored and leaves any existing value in place.
/// </summary>
public void PutSetting(string key,string value) {
    string normalized = key.ToLower();
    normalized = StringHelper.RegexReplace(normalized,"\\s+","");
    if (settings == null) {
        settings = new KeyedStore<string,string>();
    }
    if (value != null) {
        settings.Put(normalized,value);
    }
}

public string GetSetting(string key){  
    String value = settings.Get(key.ToLower());  
    return value;
}

/// <summary>
/// Parses the "other" entry and then the "applicationsettings" entry as connection strings, so keys
/// repeated in the second overwrite those from the first and from the original settings.
/// </summary>
public void LoadDefaultSettings() {  
    if (this.settings.ContainsKey("other")) {
        LoadSettingsString(settings.Get("other"));
    }
    if (this.settings.ContainsKey("applicationsettings")) {
        LoadSettingsString(settings.Get("applicationsettings"));
    }
}

public void LoadSettingsString(string text) {
    ParameterMap map = ColumnLookup.ParseConnectionString(text);
    EntryEnumerator keys = map.EnumerateKeys();
    while (keys.MoveNext()) {
        String key = (String)keys.Current();
        String value = (String)map.Get(key);
        PutSetting(key,value);
    }   
}

/// <summary>
/// Reads a settings file whose lines are key=value pairs and applies each pair as a setting. It
/// throws when the file named by runtimesettings does not exist.
/// </summary>
public void LoadRuntimeSettings() {
    String fileName = this.settings.Get("runtimesettings");
    if (fileName == null || fileName.Length <= 0) {
        return;
    }
    SettingsFile file = new SettingsFile(fileName);
    if (!file.Exists()) {
        throw new Exception("Loading runtime settings failed. The file specified does not exist. File: " + fileName + ".");
    }
    String content = StringHelper.ReadFile(fileName);
    int start,end;
    // Trims leading and trailing whitespace by scanning, then turns each line break into ';' so
    // the text parses as a connection string. For example, "\n a=1\r\nb=2 \n" becomes "a=1;b=2".
    for (start = 0;start < content.Length;start++) {
        char c = content[start];
        if (!Char.IsWhiteSpace(c)) {
            break;
        }
    }
    for (end = content.Length - 1;end > start;end--) {
        char c = content[end];
        if (!Char.IsWhiteSpace(c)) {
            break;
        }
    }
    content = StringUtil.Substring(content,start,end + 1).Replace("\r\n","\n").Replace("\n",";");
    ParameterMap map = ColumnLookup.ParseConnectionString(content);
    
    EntryEnumerator keys = map.EnumerateKeys();
    while (keys.MoveNext()) {
        string key = (string)keys.Current();
        this.SetSetting(key,(string)map.Get(key));
    }   
}

public void LoadDynamicProperties() {
    // For all the HasDynamicProperty = true, name = value in the schema that do not exist in the settings, add them. 
    if (!QuickBooksDefaults.Store.IsTrue("HasDynamicProperty")) {
        return;
    }
    AttributeList<RSBItem> inputs = this.GetInputItems();
    using (SnapshotEnumerator<RSBItem> e = inputs.Enumerate()) {
        while (e.MoveNext()) {
            RSBItem input = e.get_Current();
            string name = input.GetAttr("info:name");
            if (name != null) {
                // Normalizes the input name the same way PutSetting does, so ContainsKey matches
                // settings that were supplied with spaces or mixed case.
                name = StringHelper.RegexReplace(name.ToLower(),"\\s+","");
            } else {
                continue;
            }
            // Settings that are already present win; a missing default is stored as an empty
            // string.
            if (!settings.ContainsKey(name)) {
                String defaultValue = input.GetAttr("info:default");
                this.settings.Put(name, defaultValue == null ? "" : defaultValue);
            }
        }
    }
}

/// <summary>
/// Runs the connection script in info mode when it exists under the location or is shipped, and
/// keeps only the items whose info:type is "input". It returns an empty list when there is no such
/// script.
/// </summary>
public AttributeList<RSBItem> GetInputItems() {
    AttributeList<RSBItem> result = new AttributeList<RSBItem>();
    string scriptName = CacheKeyUtil.SysConnection + "." + CacheKeyUtil.ScriptExtension;
    if (StringHelper.PathExists(StringHelper.CombinePath(this.GetLocation(),scriptName)) || CacheKeyUtil.IsShippedScript(scriptName.ToUpper())) {
        AttributeList<RSBItem> items = this.LoadSchemaItems(CacheKeyUtil.SysConnection,true);
        using (SnapshotEnumerator<RSBItem> e = items.Enumerate()) {
            while (e.MoveNext()) {
                RSBItem item = e.get_Current();
                String type = item.GetAttr("info:type");
                if (type != null && StringUtil.EqualsIgnoreCase(type,"input")) {
                    result.Add(item);
                }
            }
        }
    }
    
    return result;
}

public string GetCacheProvider() {
    string provider = null;
    provider = GetSetting("cacheprovider");
    return provider != null && provider.Length > 0 ? provider : DefaultCacheProvider;
}

/// <summary>
/// Builds a cache connection string only when cacheconnection is empty and the provider is the
/// default one. It falls back to cachelocation, then to GetCacheFilePath, and writes the derived
/// path back into cachelocation for later calls. A directory gets the cache file name appended, so
/// "C:\data" becomes "data source=file:C:\data\cache.db".
/// </summary>
public string GetCacheConnectionString() {
    string connection = GetSetting("cacheconnection");
    if (StringHelper.IsNullOrEmpty(connection) && this.GetCacheProvider().ToLower().Equals(DefaultCacheProvider.ToLower())) {
        connection = GetCacheLocation();
        if (StringHelper.IsNullOrEmpty(connection)) {
            usesDefaultCacheLocation = true;
            connection = this.GetCacheFilePath();
            PutSetting("cachelocation",connection);
        }
        if (Directory.Exists(connection)) {
            connection = connection + "\\" + cacheFileName;
        }
        connection = "data source=file:" + connection;
    }
    return connection;
}

/// <summary>
/// An empty location passes. Otherwise the folder part of the location must exist, or the
/// connection refuses to proceed.
/// </summary>
private void ValidateLocation() {
    string location = this.GetLocation();
    if (!StringHelper.IsNullOrEmpty(location)) {
        string directory = StringHelper.GetFolder(location);
        if (!StringHelper.PathExists(directory)) {
            throw new Exception("The file or the folder provided in the connection string does not exist. Location = " + location);
        }
    }
}

/// <summary>
/// When the location has a folder part, the cache file is cache.db in that folder. Otherwise it
/// probes whether a file named after the executing assembly with ".db" can be opened read-write
/// where ResolveFilePath puts it. If not, it uses a file of that name in a subfolder of the user's
/// application-data folder, and it returns an empty string if even that folder cannot be created.
/// </summary>
internal string GetCacheFilePath() {
    this.ValidateLocation();
    string cachePath = "";
    string location = this.GetLocation();
    string directory = StringHelper.GetFolder(location);
    string resolved = this.ResolveFilePath(this.GetLocation(),false);
    if (StringHelper.IsNullOrEmpty(directory)) {
        if (!StringHelper.IsNullOrEmpty(resolved)) {
            StringHelper.CombinePath(resolved,cacheFileName);
        } 
        string fileName = "cache.db";
        bool writable = false;  
        bool existed = false;
        FileStream probe = null;
        try {
            Assembly scriptAssembly = Assembly.GetExecutingAssembly();
            fileName = scriptAssembly.GetName().Name + ".db";
            // Assemblies loaded from the global assembly cache skip the probe and go straight to
            // the application-data fallback.
            if (!scriptAssembly.GlobalAssemblyCache) {
                cachePath = ResolveFilePath(fileName,true);
                existed = File.Exists(cachePath);
                probe = File.Open(cachePath,FileMode.OpenOrCreate,FileAccess.ReadWrite);
                writable = true;
            }
        }
        catch (Exception) {
        }
        finally {
            // Deletes the probe file only if the probe created it, so an existing cache file is
            // left intact.
            if (probe != null) {
                probe.Close();
                try {
                    if (!existed) File.Delete(cachePath);
                }
                catch {}
            }
        }
        if (!writable) {
            try {
                String appFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),"MelmeTro");
                cachePath = Path.Combine(appFolder,fileName);
                if (!Directory.Exists(appFolder)){
                    Directory.CreateDirectory(appFolder);
                }
            }
            catch (Exception) {
                cachePath = "";    
            }
        }
        return cachePath;
    } else {
        return StringHelper.CombinePath(directory,cacheFileName);
    }
}

public string GetCacheLocation() {
    string cacheLocation = GetSetting("cachelocation");
    cacheLocation = this.ResolveTildePath(cacheLocation);
    return cacheLocation;    
}

/// <summary>
/// Returns false whenever RSBUtils.GetAsBool throws, including for malformed text.
/// </summary>
private bool ToBool(string value) {
    bool result = false;
    try {
        result = RSBUtils.GetAsBool(value);
    }
    catch (Exception) {}
    return result; 
}

public bool IsCacheMetadataEnabled() {
    string value = settings.Get(CacheMetadataKey);
    if (value != null && value.Length > 0) {
        return this.ToBool(value);
    }
    return false;
}

/// <summary>
/// Multiple syncs are allowed unless the setting is present and parses as false.
/// </summary>
public bool AllowMultipleSyncs() {
    string value = this.GetSetting(EnableMultipleSyncsKey);
    bool allowed = true;
    if (value != null && value.Length > 0) {
        allowed = this.ToBool(value);
    }   
    return allowed;
}

public string GetStoresUppercaseSetting() {
    return this.settings.Get(StoresUppercaseKey);
}

public string GetStoresLowercaseSetting() {
    return this.settings.Get(StoresLowercaseKey);
}

public string GetEnforcePrimaryKeysSetting() {
    return this.settings.Get(EnforcePrimaryKeysKey);
}

public bool IsOffline() {
    bool offline = this.ToBool(this.GetSetting("offline"));
    return offline;
}

internal AttributeList<RSBItem> GetSchemaItems(string table) {
    AttributeList<RSBItem> items = this.GetCommandItems(table);
    return items;
}

/// <summary>
/// Defaults to 1 when verbosity is unset or its conversion raises RSBException. Otherwise
/// StringHelper.ToInt applies its own default of 1.
/// </summary>
public int GetVerbosity() {
    int i = 1;
    try {
        string v = GetSetting("verbosity");
        if (v != null && !v.Equals("")) {
            i = StringHelper.ToInt(GetSetting("verbosity"), 1);
        }
    }
    catch (RSBException) {
        i = 1;
    }
    return i;
}

/// <summary>
/// Leaves engineConnection null, so the first ExecuteQuery runs InitializeConnection.
/// </summary>
public CacheConnection() {
}

/// <summary>
/// Uses a named writer when both the writer name and the assembly directory are given, and
/// otherwise a writer bound to the new engine connection. ResolveSchemaDirectory later recreates
/// both.
/// </summary>
public CacheConnection(string location,string writer,string assemblyDir) {
    writerName = writer;
    assemblyDirectory = assemblyDir;
    this.SetLocation(location);
    engineConnection = new EngineConnection(null,assemblyDir);
    if (writer != null && assemblyDir != null) {
        CacheWriter = new CacheWriter(writer,assemblyDir);
    }
    else {
        CacheWriter = new CacheWriter(engineConnection);
    }
}

public AttributeList<RSBItem> GetPatternItems(string table) {
    AttributeList<RSBItem> items = this.GetFilteredItems(table,this.GetPseudoColumns());
    return items;
}

public AttributeList<RSBItem> GetFilteredItems(string table,string pattern) {
    AttributeList<RSBItem> items = this.LoadSchemaItems(table,true);
    AttributeList<RSBItem> filtered = this.FilterItems(table,items,pattern);
    return filtered;
}

/// <summary>
/// Keeps output and data items, plus input items that the pseudo-column pattern allows. Names
/// containing '*' are skipped, and a trailing '#' is stripped and marks the column as a list.
/// Ordinals count only the kept items: from [output "Id", input "Tags#" that is allowed, output
/// "X*"] come "Id" with ordinal 0 and "Tags" with ordinal 1 and islist "true".
/// </summary>
public AttributeList<RSBItem> FilterItems(string table, AttributeList<RSBItem> items, string pattern) {
    AttributeList<PseudoColumn> properties = CacheKeyUtil.ParsePseudoColumns(pattern,table);
    AttributeList<RSBItem> result = new AttributeList<RSBItem>();
    int ordinal = 0;
    for (int index = 0; index < items.Count(); index++) {
        string isList = "false"; 
        RSBItem item = items.ItemAt(index);
        string type = item.GetAttr("info:type").ToUpper();
        if (type.Equals("OUTPUT")||type.Equals("DATA")) {
        }
        else if (type.Equals("INPUT") && CacheKeyUtil.IsAllowed(properties,item)) {
        }
        else {
            continue;
        }
        string name = item.GetAttr("info:name");
        if (name.Contains("*")) {
            continue;
        }
        if (name.EndsWith("#")) {
            name = name.Substring(0,name.Length - 1);
            isList = "true";
        }
        string dataType = item.GetAttr("info:datatype");
        if (dataType == null || dataType.Equals("")) {
            dataType = "string";
        }
        // Type mapping runs before the size and scale adjustments, so a type mapped to "string"
        // gets the default string size.
        dataType = this.MapIgnoredType(dataType);
        bool isKey = StringHelper.GetAsBool(item.GetAttr("info:iskey"),false);
        bool isReadOnly = StringHelper.GetAsBool(item.GetAttr("info:isreadonly"),false);
        string isNullable = item.GetAttr("info:isnullable");
        string description = item.GetAttr("info:description");
        if (description == null || description.Length <= 0) {
            description = name;
        }
        string props = item.GetAttr("info:properties");
        string columnSize = item.GetAttr("info:columnsize");
        columnSize = this.AdjustColumnSize(columnSize,dataType);
        string scale = item.GetAttr("info:scale");
        // Scale is clamped against the already adjusted size, so with maxprecision 10 a decimal
        // with scale 12 ends up with scale "9".
        scale = this.AdjustScale(columnSize,scale,dataType);
        RSBItem column = CacheKeyUtil.ColumnItem(table,name,columnSize,ordinal++,dataType,isKey,isReadOnly,isNullable,description,props,scale);
        column.SetAttr("islist",isList);
        column.SetAttr("info:type",type);
        
        string other = item.GetAttr("info:other");
        if (other != null) {
            column.SetAttr("other",other);
        }
        string alias = item.GetAttr("info:alias");
        if (alias != null) {
            column.SetAttr("alias",alias);
        }
        string required = item.GetAttr("info:required");        
        if (required != null) {
            column.SetAttr("info:required",required);
        }    

        // Copies every "other:"-prefixed attribute across unchanged, on top of the fixed set
        // above.
        String[] otherAttrs = item.ListAttrs("other:*");
        for (int attr = 0; attr < otherAttrs.Length; attr++) {
            column.SetAttr(otherAttrs[attr],item.GetAttr(otherAttrs[attr]));
        }
        result.Add(column);    
    }
    return result;
}

/// <summary>
/// Lists non-design scripts, both local and embedded, as metadata items that carry a table name and
/// a description.
/// </summary>
public AttributeList<RSBItem> GetTableMetadata() {
    AttributeList<RSBItem> items = this.GetCachedTableItems(SchemaKind.Metadata);
    return items;   
}

public AttributeList<RSBItem> LoadSchemaItems(string table,bool isTable) {
    ParameterMap parameters = new ParameterMap();
    parameters.Put("@info","1");
    string path = this.GetFilePath(table,isTable);
    AttributeList<RSBItem> items = ItemFactory.FromRows(this.ExecuteCommand(path,parameters,1,RequestType.Info));
    return items;
}

public AttributeList<RSBItem> LoadSchemaItemsFromScript(string script) {
    ParameterMap parameters = new ParameterMap();
    parameters.Put("@info","1");
    AttributeList<RSBItem> items = ItemFactory.FromRows(this.ExecuteCommand(script,parameters,1,RequestType.Info));
    return items;
}

/// <summary>
/// Reports through the one-element array whether the generic script is used. The generic script is
/// chosen only for a table that has no local or shipped script of its own, when a generic script
/// exists under the location.
/// </summary>
public string ResolveSchemaScript(string table,bool isTable,bool[] usesGenericScript) { 
    string scriptName = table + "." + CacheKeyUtil.ScriptExtension;
    string scriptPath = StringHelper.CombinePath(this.GetLocation(),scriptName);
    if (new SettingsFile(scriptPath).Exists() || CacheKeyUtil.IsShippedScript(scriptName) || !isTable || !CacheKeyUtil.HasGenericScript(this.GetLocation())) {
        usesGenericScript[0] = false;
        return this.GetFilePath(table,isTable);
    }
    else {
        usesGenericScript[0] = true;
        return StringHelper.CombinePath(this.GetLocation(),CacheKeyUtil.SysGeneric + "." + CacheKeyUtil.ScriptExtension);
    }
}

/// <summary>
/// Rebuilds both lookups from the select list, or from the cache command's inner select when there
/// is no select. Function columns are compiled against IdentityTracker, which is created at the end
/// of InitializeConnection.
/// </summary>
public void LoadSchemaCaches(SqlCommand command) {
    functions.Clear();
    tableSchemas.Clear();

    AttributeList<SelectColumn> definitions = null;
    if (command.GetSelect() != null) {
        definitions = command.GetSelect().SelectColumns;
    }
    else if (command.GetCache() != null && command.GetCache().Inner != null) {
        definitions = command.GetCache().Inner.SelectColumns;
    }
    
    if (definitions != null) {
        using (SnapshotEnumerator<SelectColumn> e = definitions.Enumerate()) {
            for (;e.MoveNext();) {
                SelectColumn definition = e.get_Current();
                if (definition is SelectFunction) {
                    functions.Put((definition.Alias).ToUpper(),SqlFunctionExpression.Create((SelectFunction)definition,IdentityTracker));
                }
                else if (definition.Kind == QbXml.Transactions.SelectColumnKind.TableSchema) {
                    tableSchemas.Put((definition.Alias).ToUpper(),definition.TableSchema);
                }
            }
        }
    }
}

public SqlFunctionExpression GetColumnSchema(string name) {
    string key = name.ToUpper();
    if (functions.ContainsKey(key)) {
        return functions.Get(key);
    } 
    return null;
}

public TableSchema GetTableSchema(string name) {
    string key = name.ToUpper();
    if (tableSchemas.ContainsKey(key)) {
        return tableSchemas.Get(key);    
    }
    return null;
}

/// <summary>
/// A name containing a dot is treated as a file name. Otherwise ".rsd" is appended for tables and
/// ".rsb" for anything else, so table "Customers" maps to location + "/Customers.rsd".
/// </summary>
public string GetFilePath(string name,bool isTable) {
    if (name.IndexOf('.') >= 0) {
        return CombinePath(this.GetLocation(),name);
    }
    return CombinePath(this.GetLocation(),name) + (isTable ? ".rsd" : ".rsb");
}

/// <summary>
/// Removes one trailing "/" and a trailing "db.rsc", so a location that points at that file
/// resolves to its folder; "C:/schemas/" with "A.rsd" gives "C:/schemas/A.rsd". An empty directory
/// returns the name alone.
/// </summary>
public static string CombinePath(string directory, string name) {
    if (directory.EndsWith("/")) {
        directory = StringUtil.Substring(directory,0,directory.Length - 1);
    }
    if (directory.EndsWith("db.rsc")) {
        directory = StringUtil.Substring(directory,0,directory.Length - "db.rsc".Length);
    }
    if (name.StartsWith("/")) {
        return directory + name;
    }
    else {
        if (!StringHelper.IsNullOrEmpty(directory)) {
            return directory + "/" + name;
        }
        else {
            return name;
        }
    }
}

/// <summary>
/// Uses the location's folder as the assembly directory when it holds DLLs, or its bin subfolder
/// when that holds them. Errors leave the directory null. It then recreates the engine connection
/// and the writer, and the writer still uses the constructor's writer name and directory.
/// </summary>
internal void ResolveSchemaDirectory() { 
    string assemblyDir = null;
    try {
        string schemaDir = StringHelper.GetFolder(this.GetLocation());
        if (!StringHelper.IsNullOrEmpty(schemaDir)) {
            string binDir = StringHelper.CombinePath(schemaDir,"bin");
            if (StringHelper.GetFiles(schemaDir,"*.dll").Length != 0) {
                assemblyDir = schemaDir;
            } else if (StringHelper.DirectoryExists(binDir) && StringHelper.GetFiles(binDir,"*.dll").Length != 0) {
                assemblyDir = binDir;
            }
        }
    } catch (Exception) {
    } 
    engineConnection = new EngineConnection(null,assemblyDir);
    if (writerName != null && assemblyDirectory != null) {
        CacheWriter = new CacheWriter(writerName,assemblyDirectory);
    }
    else {
        CacheWriter = new CacheWriter(engineConnection);
    }
}

public RSBItem GetCurrentItem() {

    return this.currentItem;
}
 
/// <summary>
/// For the Timeout and FlatProcedureResults options, a read returns the current value as text and a
/// write applies the new value and returns an empty string. Unknown options also return an empty
/// string.
/// </summary>
internal string ResolveFlagOption(ConfigurationText option) {
    if (option.NameIs("Timeout")) {
        if (option.IsRead()) {
            return StringHelper.IntToString(this.GetTimeoutSeconds());
        }
        else {
            this.SetTimeout(option.IntValue());
        }
    }
    else if (option.NameIs("FlatProcedureResults")) {
        if (option.IsRead()) {
            return IsStreaming() ? "True" : "False";
        } 
        else {
            this.SetStreaming(option.BoolValue());
        }
    }
    return "";
}

/// <summary>
/// The transaction id is assigned before the script check, so insert, delete and end items carry it
/// even when no begin script exists. Column names and types are passed as indexed attributes.
/// </summary>
internal void WriteCacheBegin(string table,CacheSchema schema,bool truncate) {
    transactionId = DateTime.Now.ToString("yyyy_MM_dd_HHmmss");
    string script = this.GetFilePath("cache_begin.rsb",false);
    if (!StringHelper.PathExists(script)) {
        return;
    }
    RSBItem item = CacheWriter.NewItem();
    item.SetAttr("tableName",table);
    item.SetAttr("transactionid", transactionId);
    item.SetAttr("truncate",truncate ? "true" : "false");
    for (int index = 0; index < schema.Columns.Count(); index++) {
        CacheColumn column = schema.Columns.ItemAt(index);
        item.SetAttr("colName",column.GetName(),index);
        item.SetAttr("colType",column.GetDataType(),index);
    }
    CacheWriter.SetItem(item);
    CacheWriter.RunScript(script);
}

internal void WriteCacheEnd(string table,bool success) {
    string script = this.GetFilePath("cache_end.rsb",false);
    if (!StringHelper.PathExists(script)) {
        return;
    }
    RSBItem item = CacheWriter.NewItem();
    item.SetAttr("tableName",table);
    item.SetAttr("transactionid",transactionId);
    item.SetAttr("state",success ? "success" : "fail");
    // Cleared after it is copied into the item, so the next WriteCacheBegin starts a new
    // transaction id.
    transactionId = "";
    CacheWriter.SetItem(item);
    CacheWriter.RunScript(script);
}

/// <summary>
/// Sends one indexed attribute set per schema column. A null value becomes an empty colValue with
/// colIsNull "True", which keeps it distinct from a real empty string.
/// </summary>
internal void WriteCacheInsert(string table, CacheRow row) {
    string script = this.GetFilePath("cache_insert.rsb",false);
    if (!StringHelper.PathExists(script)) {
        return;
    }
    RSBItem item = CacheWriter.NewItem();
    item.SetAttr("tableName",table);
    item.SetAttr("transactionid", transactionId);
    System.Data.DataTable schemaTable = row.GetSchemaTable();
    for (int index = 0; index < schemaTable.Rows.Count; index++) {
        System.Data.DataRow column = schemaTable.Rows[index];
        item.SetAttr("colName",column[CacheKeyUtil.ColumnNameAttr] as string,index);
        item.SetAttr("colType",ColumnLookup.EngineTypeName(column[CacheKeyUtil.DataTypeAttr] as Type),index);
        Object value = row.GetValue(index);
        item.SetAttr("colValue","" + value,index);
        item.SetAttr("colIsNull","" + (value == null),index);
    }
    CacheWriter.SetItem(item);
    CacheWriter.RunScript(script);
}

/// <summary>
/// Unlike inserts, deletes carry no null flag, and a null value is sent as an empty string.
/// </summary>
internal void WriteCacheDelete(string table, CacheRow row) {
    string script = this.GetFilePath("cache_delete.rsb",false);
    if (!StringHelper.PathExists(script)) {
        return;
    }
    RSBItem item = CacheWriter.NewItem();
    item.SetAttr("tableName",table);
    item.SetAttr("transactionid", transactionId);
    for (int index = 0; index < row.GetSchemaTable().Rows.Count; index++) {
        System.Data.DataRow column = row.GetSchemaTable().Rows[index];
        item.SetAttr("colName",column[CacheKeyUtil.ColumnNameAttr].ToString(),index);
        item.SetAttr("colType",ColumnLookup.EngineTypeName((Type)column[CacheKeyUtil.DataTypeAttr]),index);
        object value = row.GetValue(index);
        item.SetAttr("colValue",value == null?"":value.ToString(),index);
    }
    CacheWriter.SetItem(item);
    CacheWriter.RunScript(script);
}

public void ReleaseEngine() {
    if (engineConnection != null) {
        engineConnection.Dispose();
    }
}

protected internal bool IsDesignFile(string fileName) {
  return this.GetLowerExtension(fileName).Equals(".rsd");
}

public AttributeList<RSBItem> GetProcedureItems(string pattern) {
    AttributeList<RSBItem> items = this.GetTableItemsWithData(SchemaKind.View,pattern,false);
    return items;
}

public AttributeList<RSBItem> GetTableItems(string pattern) {
    AttributeList<RSBItem> items = this.GetTableItemsWithData(SchemaKind.Table,pattern,false);
    return items;
}

/// <summary>
/// Returns at once when a query-processor store exists. Otherwise it runs the connection script as
/// a test request and throws when neither a local nor a shipped connection script is available.
/// </summary>
public void TestConnection() {
    if (QueryProcessorStore != null) {
        return;
    }
    string scriptName = CacheKeyUtil.SysConnection + "." + CacheKeyUtil.ScriptExtension;
    if (StringHelper.PathExists(StringHelper.CombinePath(this.GetLocation(),scriptName)) || CacheKeyUtil.IsShippedScript(scriptName.ToUpper())) {
        string scriptPath = StringHelper.CombinePath(this.GetLocation(),scriptName);
        this.ExecuteCommand(scriptPath,null,0, RequestType.Test);
    }
    else {
        throw new Exception("This provider does not support testing connections.");
    }        
}

private string GetLowerExtension(string fileName) {
    string extension = null;     
    extension = this.GetExtension(fileName);
    return extension != null ? extension.ToLower() : extension;
}

/// <summary>
/// The returned extension includes the dot, for example ".rsd", and is empty when the name has no
/// dot.
/// </summary>
private string GetExtension(string fileName) {
    if (fileName == null) {
        return null;
    }
    int i = fileName.LastIndexOf(".");
    if (i == -1) {
        return "";
    }
    return StringUtil.Substring(fileName,i,fileName.Length); 
}

public string GetSettingOrDefault(string key,string defaultValue) {
    string value = settings.Get(key.ToLower());
    return value == null ? defaultValue : value;    
}

public AttributeList<string> GetSettingNames() {
    AttributeList<string> names = new AttributeList<string>();
    EntryEnumerator keys = settings.EnumerateKeys();
    while (keys.MoveNext()) {
        string key = (string)keys.Current();
        names.Add(key);
    }
    return names;
}

/// <summary>
/// Info requests, and schema requests unless UseOAuthForSchemaQuery is set, skip the guard call.
/// Every request then goes through ExecuteQuery.
/// </summary>
public LineItemGroupList ExecuteCommand(string script,ParameterMap parameters, int method, RequestType requestType) {
    bool useOAuthForSchema = QuickBooksDefaults.Store.IsTrue("UseOAuthForSchemaQuery");
    bool isSchemaRequest = requestType == RequestType.Schema;
    bool isOfflineRequest = requestType == RequestType.Info;
    bool tryExecuteOffline = isOfflineRequest || isSchemaRequest && !useOAuthForSchema;
    
    bool guardInactive = this.connectionGuard == null || !this.connectionGuard.IsActive();
    if (!guardInactive && !tryExecuteOffline) {
        this.connectionGuard.m();
    }
    return this.ExecuteQuery(script,parameters,method,requestType);  
}

internal LineItemGroupList ExecuteQuery(string script,ParameterMap parameters, int method, RequestType requestType) { 
    if (parameters == null) {
        parameters = new ParameterMap();
    }
    // Initializes lazily for instances built with the parameterless constructor or after
    // ReleaseResources has nulled the engine.
    if (engineConnection == null) {
        this.InitializeConnection();
    }
    engineConnection.StartRequest();
    ((QbRequestContext)engineConnection.GetContext()).GetSession().Flags.aks = true;
    ((QbRequestContext)engineConnection.GetContext()).GetSession().Flags.akt = true;
    bool infoRequested = false;
    if (parameters.Contains("@info")) {
        infoRequested = true;
    }
    // The listener collects the rows the script emits. It is cleared and the engine's request is
    // started again once the results have been taken.
    RequestItemListener listener = new RequestItemListener(engineConnection.GetContext(),infoRequested);
    engineConnection.SetCallback(listener);

    if (settings != null) {
        // For test requests the output item is copied into the input and every setting is passed
        // as a parameter, so the connection script sees the full configuration.
        if (requestType == RequestType.Test) { 
            RSBItem input = engineConnection.GetInputItem();
            input.CopyFrom(engineConnection.GetOutputItem());
            EntryEnumerator keys = settings.EnumerateKeys();
            while (keys.MoveNext()) {
                string key = (string)keys.Current();
                parameters.Put(key,settings.Get(key));
            }
        }
        // Sizes the context array to exactly the non-null contexts. The connection context always
        // comes first, followed by ResultCache, RequestContext and TransactionContext in that
        // order, so having only ResultCache and TransactionContext gives three entries.
        RSBBasicItem[] contexts = null;
        int count = 1;
        if (this.ResultCache != null) {
            SqlCommand command = this.ResultCache.GetCommand();
            if (command.GetDesignTimeSchemaQuery() != null) {
                this.hasQueryCriteria = true;
            }
            count++;
        }
        if (this.RequestContext != null) {
            count++;
        }
        if (this.TransactionContext != null) {
            count++;
        }
        contexts = new RSBBasicItem[count];
        count = 0;
        contexts[count++] = new ConnectionContext(this);
        if (this.ResultCache != null) {
            contexts[count++] = this.ResultCache;
        }
        if (this.RequestContext != null) {
            contexts[count++] = this.RequestContext;
        }
        if (this.TransactionContext != null) {
            contexts[count++] = this.TransactionContext;
        }
        engineConnection.SetContexts(contexts);
    }
    // Method codes 0 to 4 map to GET, POST, MERGE, DELETE and GETDELETED. Any other code adds no
    // method parameter.
    switch (method) {
    case 0:
        parameters.Put("@x-http-method","GET");
        break;
    case 1:
        parameters.Put("@x-http-method","POST");
        break;
    case 2:
        parameters.Put("@x-http-method","MERGE");
        break;
    case 3:
        parameters.Put("@x-http-method","DELETE");
        break;
    case 4:
        parameters.Put("@x-http-method","GETDELETED");
        break;
    }
    
    engineConnection.SetParameters((Hashtable)parameters);
    if (requestType == RequestType.Data && this.ResultCache != null) {
        SqlCommand command = this.ResultCache.GetCommand();
        
        // Folds constant criteria before the script runs. A result of false returns an empty list
        // without running the script, true drops the criteria, and anything else replaces the
        // criteria with the simplified criterion.
        if (command.GetSelect() != null && command.GetSelect().Criteria != null){
            Object result = command.GetSelect().Criteria.Fold();
            if (result.Equals(false)){
                LineItemGroupList empty = new LineItemGroupList();
                return empty;
            }
            if (result.Equals(true)) {
                command.GetSelect().Criteria = null;
            }
            else {
                command.GetSelect().Criteria = (ICriterion)result;
            } 
        }
        
        // For CREATE commands, each column definition is passed to the script as one entry of the
        // '#'-suffixed list attributes on the output item.
        if (command.GetCreate() != null) {
            RSBItem output = engineConnection.GetOutputItem();
            ((QbItemWrapper)output).SetEngineItem(true);
            using (SnapshotEnumerator<ColumnDefinition> columns = command.GetCreate().Columns.Enumerate()) {
                while (columns.MoveNext()) {
                    ColumnDefinition column = columns.get_Current();
                    output.SetAttr("columnname#",column.Name);
                    output.SetAttr("datatype#",column.DataType);
                    output.SetAttr("rsbdatatype#", column.EngineDataType());
                    output.SetAttr("iskey#",""+column.IsKey);
                    output.SetAttr("columnsize#",column.ColumnSize ?? "");
                    output.SetAttr("isnullable#",""+column.IsNullable);
                    output.SetAttr("columndefault#", column.DefaultValue ?? "");
                    output.SetAttr("autoincrement#",""+column.AutoIncrement);
                }
            }
        }
    }

    // Resolves the script in this order: the path as given, for script-path requests or existing
    // files; then a file name derived from the context under the resolved location; then an
    // embedded script looked up by the uppercased name. It throws when none is found.
    if (requestType == RequestType.ScriptPath || new SettingsFile(script).Exists()) {
        engineConnection.RunScript(script);                        
    }
    else {
        string baseDir = this.ResolveFilePath(this.GetLocation(),false);
        string scriptName = StringHelper.GetScriptFileName(engineConnection.GetContext(),script);
        string scriptPath = StringHelper.CombinePath(baseDir,scriptName);
        if (StringHelper.PathExists(scriptPath)) {
            engineConnection.RunScript(scriptPath);
        }
        else {
            string embedded = PairHolder.GetFile(scriptName.ToUpper());
            if (StringHelper.IsNullOrEmpty(embedded)) {
                throw new Exception(StringHelper.FormatInvariant("Script {0} not found.",scriptName));
            }
            RSBContext context = engineConnection.GetContext();
            QbSessionScope scope = ((QbRequestContext)context).GetSession();
            TableScript runner = new TableScript((string)null);
            // Embedded scripts run with the location set on the session, so anything they resolve
            // relative to it still points at the configured folder.
            scope.GetScriptOptions().Embedded = true;
            scope.GetScriptOptions().Location = this.GetLocation();
            runner.LoadText(baseDir,scriptName,embedded,null,null);
            runner.Run(scope);
        }
    }
    
    currentItem = listener.GetLastItem();
    LineItemGroupList results = listener.GetItems();
    listener.Clear();
    engineConnection.StartRequest(); 
    HasMoreRows = false;
    // Rows are not trimmed here; with RowLimit 100 and 101 rows returned, all 101 come back and
    // HasMoreRows is true.
    if (RowLimit != -1 && results.GetCount() > RowLimit && requestType == RequestType.Data) {
        HasMoreRows = true;
    }
    
    return results;
}

public void ClearPendingQuery() {
    pendingQuery = null;
}

/// <summary>
/// Emits the settings sorted by key as key="value" pairs joined by ';', doubling embedded quotes,
/// so a"b becomes "a""b". Empty values and the connection-object key are skipped, as are keys
/// starting with '_' unless includeHidden is set. Values cannot be null, because settings are only
/// added through PutSetting, which drops nulls, or with an empty-string default.
/// </summary>
internal string BuildConnectionString(bool includeHidden) {
    StringBuilder builder = new StringBuilder();
    LineItemGroupList keys = new LineItemGroupList();
    EntryEnumerator e = settings.EnumerateKeys();
    while (e.MoveNext()) {
        string key = (string)e.Current();
        keys.Add(key);
    }
    keys.Sort();
    for (int index = 0; index < keys.GetCount(); index++) {
        String key = (String)keys.GetItem(index);
        string value = settings.Get(key);
        if (value.Equals("") || key.Equals(ConnectionObjectKey)) {
            continue;
        }
        if (!includeHidden && key.StartsWith("_")) {
            continue;
        }
        value = "\"" + value.Replace("\"","\"\"") + "\"";
        if (builder.Length > 0) {
            builder.Append(";");
        }
        builder.Append(StringHelper.FormatInvariant("{0}={1}",key,value));
    }
    return builder.ToString();
}

/// <summary>
/// A missing token, or one equal to the current pending token, clears paging, so a page that
/// returns the same token ends paging instead of repeating. Otherwise the token is added to the
/// caller's parameter map and stored with the script and cache for the next request.
/// </summary>
public void SetPendingQuery(RSBItem item,ParameterMap parameters,string script,ResultCache2 cache) {
    string token = item.GetAttr(CommandCore.NextPageAttribute);
    if (token == null || token.Equals("") || pendingQuery != null && token.Equals(pendingQuery.Token)) {
        pendingQuery = null;
    }
    else {
        parameters.Put(CommandCore.NextPageAttribute,token);
        PendingQuery query = new PendingQuery();
        query.Token = token;
        query.Parameters = parameters;
        query.ResultCache = cache;
        query.Script = script;
        pendingQuery = query;
    }
}

public AttributeList<RSBItem> GetTableItemsByType(SchemaKind kind,string pattern) {
    AttributeList<RSBItem> items = this.GetTableItemsWithData(kind,pattern,false);
    return items;
}

public AttributeList<RSBItem> GetTableItemsWithData(SchemaKind kind,string pattern,bool withData) {
    AttributeList<RSBItem> items = this.QueryTableSchema(kind,pattern,withData,true);
    return items;
}

/// <summary>
/// Answers a table or view listing. It returns cached entries only when the pattern names one table
/// with both schema and metadata cached. Otherwise it merges local and embedded scripts with the
/// sys_tables or sys_procedures script results, then caches every table it finds and returns those
/// matching the pattern. When withData is set, the metadata items are returned instead of the table
/// items.
/// </summary>
public AttributeList<RSBItem> QueryTableSchema(SchemaKind kind,string pattern,bool withData,bool log) {
    InfoBuilder message = new InfoBuilder();
    message.Append("Executed table schema query: Table Pattern: [" + pattern + "], ");
    long start = ClockUtil.NowMillis();
    AttributeList<RSBItem> result = new AttributeList<RSBItem>();

    try {
        ParameterMap parameters = new ParameterMap();
        AttributeList<RSBItem> tables = new AttributeList<RSBItem>();
        AttributeList<RSBItem> metadata = new AttributeList<RSBItem>();
        List<string> names = new List<string>();
        RSBItem cachedTable = this.GetCachedTable(connectionSignature,pattern,SchemaCatalog.CatalogAccess.Schema,kind,SchemaCacheDuration);
        RSBItem cachedMetadata = this.GetCachedTable(connectionSignature,pattern,SchemaCatalog.CatalogAccess.Metadata,kind,SchemaCacheDuration);
        if (cachedTable != null && cachedMetadata != null) {
            metadata.Add(cachedMetadata);
            tables.Add(cachedTable);
            names.Add(pattern.ToUpper());
        }
        
        if (tables.Count() <= 0 || metadata.Count() <= 0) {
            string scriptFile = "";
            string cacheTable = "";
            
            switch (kind) {
            case SchemaKind.View:
                {
                    scriptFile = "" + CacheKeyUtil.SysProcedures + "." + CacheKeyUtil.ScriptExtension;
                    cacheTable = CacheKeyUtil.SysProcedures;
                    break;
                }
            
            case SchemaKind.Table:
            default:
                {
                    scriptFile = "" + CacheKeyUtil.SysTables + "." + CacheKeyUtil.ScriptExtension;
                    cacheTable = CacheKeyUtil.SysTables;
                    break;
                }
            }
            
            // Local and embedded scripts are added first, so a script-result row with the same
            // name is skipped later.
            AttributeList<RSBItem> localItems = this.GetCachedTableItems(kind);
            RSBItem item = null;
            
            using (SnapshotEnumerator<RSBItem> e = localItems.Enumerate()) {
                for(;e.MoveNext();) {
                    item = e.get_Current();
                    string name = item.GetAttr(CacheKeyUtil.TableNameAttr);
                    if (name == null || name.Length <= 0) {                    
                        continue;
                    }

                    RSBItem table = CacheKeyUtil.TableItem(item.GetAttr(CacheKeyUtil.TableNameAttr),kind,item.GetAttr(CacheKeyUtil.DescriptionAttr));

                    tables.Add(table);
                    metadata.Add(item);
                    names.Add(name.ToUpper());                
                }
            }
            if (StringHelper.PathExists(StringHelper.CombinePath(this.GetLocation(),scriptFile)) || CacheKeyUtil.IsShippedScript(scriptFile.ToUpper())) {
                string scriptPath = StringHelper.CombinePath(this.GetLocation(),scriptFile);
                if (!StringHelper.IsNullOrEmpty(pattern)) {
                    parameters.Put("TableName",pattern);
                }                
                AttributeList<RSBItem> scriptItems = null;
                DbConnection2 cacheConnection = null;
                try {
                    // With metadata caching on, rows are read from the cache database first. Any
                    // failure or an empty read falls back to running the schema script, whose rows
                    // are then written back to the cache, and errors while writing back are
                    // ignored.
                    if (this.IsCacheMetadataEnabled()) {
                        cacheConnection = this.OpenCacheConnection(this.GetCacheProvider(),this.GetCacheConnectionString());
                        try {
                            scriptItems = this.ReadCachedRows(cacheConnection,cacheTable,pattern);
                        }
                        catch (Exception) {
                            scriptItems = null;
                        }
                    }
                    if (scriptItems == null || scriptItems.Count() < 1) {
                        LineItemGroupList rows = this.ExecuteCommand(scriptPath,parameters,0,RequestType.Schema);
                        scriptItems = ItemFactory.FromRows(rows);
                        if (this.IsCacheMetadataEnabled()) {
                            try {
                                this.InsertCachedRows(cacheConnection,cacheTable,scriptItems);
                            }
                            catch (Exception) {
                            }
                        }                    
                    }
                }
                finally{
                    this.CloseCacheConnection(cacheConnection);
                }

                using (SnapshotEnumerator<RSBItem> e = scriptItems.Enumerate()) {
                    for (;e.MoveNext();) { 
                        item = e.get_Current();
                        string name = item.GetAttr(CacheKeyUtil.TableNameAttr);
                        if (name == null || name.Length <= 0 || names.Contains(name.ToUpper())) {
                            continue;
                        }
                        string tableName = item.GetAttr(CacheKeyUtil.TableNameAttr); 
                        RSBItem table = CacheKeyUtil.TableItem(tableName,kind,item.GetAttr(CacheKeyUtil.DescriptionAttr));
                        names.Add(tableName);
                        tables.Add(table);
                        metadata.Add(item);
                    }
                }
            }
        }
        // Sorting the names puts the results in name order. Each table is stored in the schema
        // cache whether or not it matches the pattern, so a later single-table lookup can hit the
        // cache.
        names.Sort();
        
        string nameAttr = CacheKeyUtil.TableNameAttr;
        foreach(String name in names) {
            using (SnapshotEnumerator<RSBItem> e = tables.Enumerate()) {
                for (;e.MoveNext();) {
                    RSBItem table = e.get_Current();
                    string tableName = table.GetAttr(nameAttr);
                    if (!ColumnNameComparer.AreEqual(tableName,name)) {
                        continue;
                    }
                    this.StoreCachedTable(connectionSignature,tableName,table,SchemaCatalog.CatalogAccess.Schema,kind,SchemaCacheDuration);
                    if (!StringHelper.IsNullOrEmpty(pattern) && !ColumnNameComparer.AreEqual(tableName,pattern)) {                
                        continue;
                    }
                    if (!withData) {
                        result.Add(table);
                    }
                    break;
                }
            }
            using (SnapshotEnumerator<RSBItem> e = metadata.Enumerate()) {
                for (;e.MoveNext();) {
                    RSBItem table = e.get_Current();
                    string tableName = table.GetAttr(nameAttr);
                    if (!ColumnNameComparer.AreEqual(tableName,name)) {
                        continue;
                    }
                    this.StoreCachedTable(connectionSignature,tableName,table,SchemaCatalog.CatalogAccess.Metadata,kind,SchemaCacheDuration);

                    if (!StringHelper.IsNullOrEmpty(pattern) && !ColumnNameComparer.AreEqual(tableName,pattern)) {                
                        continue;
                    }
                    if (withData) {
                        result.Add(table);
                    }
                    break;
                }
            }
        }
    }
    catch (Exception ex) {
        message.Append("Error: "  + StringHelper.GetMessage(ex));
        if (log) {
            this.WriteLog(message.ToString(),1);
        }
        throw ex;
    }
    long end = ClockUtil.NowMillis();
    message.Append("Success: " + result.Count() + " results (" + (end - start) + " ms)");
    if (log) {
        this.WriteLog(message.ToString(),1);
    }
    
    return result;        
}

/// <summary>
/// The Metadata kind lists non-design (.rsb) scripts, while Table and View list design (.rsd)
/// scripts whose declared methods parse to that kind. Local files come first. Embedded scripts are
/// skipped when their name was already seen or starts with "SYS_".
/// </summary>
public AttributeList<RSBItem> GetCachedTableItems(SchemaKind kind) {
    bool isTable = (kind != SchemaKind.Metadata);
    AttributeList<string> names = new AttributeList<string>();
    AttributeList<RSBItem> result = new AttributeList<RSBItem>();
    AttributeList<RSBItem> files = new AttributeList<RSBItem>();
    if (this.GetLocation() != null && this.GetLocation() != "") {
        files = this.GetScriptFiles();
    }

    for (int j = 0; j < files.Count(); j++) {
        RSBItem file = files.ItemAt(j);
        string name = this.GetScriptName(file.GetAttr("rsb:filename"));
        bool isDesign = this.IsDesignFile(file.GetAttr("rsb:filename"));
        if (isTable && isDesign) {
            SchemaKind methods = this.ParseMethods(file.GetAttr("rsb:methods"));
            RSBItem item = ItemFactory.NewItem();
            if (kind == methods) {
                names.Add(name.ToUpper());
                item.SetAttr(CacheKeyUtil.TableNameAttr,name); 
                item.SetAttr(CacheKeyUtil.DescriptionAttr,file.GetAttr("rsb:properties"));
                result.Add(item);
            }
        }
        else if (!isTable && !isDesign) {
            RSBItem item = ItemFactory.NewItem();
            names.Add(name.ToUpper());
            item.SetAttr(CacheKeyUtil.TableNameAttr,name);
            item.SetAttr(CacheKeyUtil.DescriptionAttr,file.GetAttr("rsb:properties"));
            result.Add(item);
        }
    }

    // Embedded names carry an uppercase ".RSD" or ".RSB" suffix, added by GetEmbeddedScripts, so
    // the EndsWith checks here match them.
    AttributeList<RSBItem> embedded = this.GetEmbeddedScripts();
    for (int j = 0; j < embedded.Count(); j++) {
        string embeddedName = embedded.ItemAt(j).GetAttr("embeddedname");
        if (names.Contains(this.GetScriptName(embeddedName.ToUpper()))) {
            continue;
        }
        if (embeddedName.ToUpper().StartsWith("SYS_")) {
            continue;
        }
        if (isTable && embeddedName.EndsWith(".RSD")) {
            RSBItem item = ItemFactory.NewItem();
            SchemaKind methods = this.ParseMethods(embedded.ItemAt(j).GetAttr("info:methods"));
            if (kind == methods) {
                names.Add(this.GetScriptName(embeddedName).ToUpper());
                item.SetAttr(CacheKeyUtil.TableNameAttr,this.GetScriptName(embeddedName));
                item.SetAttr(CacheKeyUtil.DescriptionAttr,embedded.ItemAt(j).GetAttr("info:properties"));
                result.Add(item);
            }
        }
        else if (!isTable && !embeddedName.EndsWith(".RSD")) {
            RSBItem item = ItemFactory.NewItem();
            names.Add(this.GetScriptName(embeddedName).ToUpper());
            item.SetAttr(CacheKeyUtil.TableNameAttr,this.GetScriptName(embeddedName));
            item.SetAttr(CacheKeyUtil.DescriptionAttr,embedded.ItemAt(j).GetAttr("info:properties"));
            result.Add(item);
        }
    }
    return result;
}

/// <summary>
/// Runs every embedded .RSD or .RSB script in info mode to read its display name, removes spaces
/// and appends the uppercase extension. For example, an .RSD named "Sales Orders" becomes
/// "SalesOrders.RSD".
/// </summary>
private AttributeList<RSBItem> GetEmbeddedScripts() {
    ParameterMap parameters = new ParameterMap();
    string[] names = PairHolder.FileNames();
    parameters.Put("@info","1");
    AttributeList<RSBItem> scripts = new AttributeList<RSBItem>();
    for (int i = 0; i < names.Length; i++) {
        string name = names[i];
        if (!name.EndsWith(".RSD") && !name.EndsWith(".RSB")) {
            continue;
        }
        LineItemGroupList rows = this.ExecuteCommand(name,parameters,1,RequestType.Info);
        RSBItem info = (RSBItem)rows.GetItem(0);
        string displayName = info.GetAttr("info:name");
        displayName = displayName.Replace(" ","");
        if (name.EndsWith(".RSD")) {
            displayName = displayName + ".RSD";
        } else {
            displayName = displayName + ".RSB";
        }
        info.SetAttr("embeddedname",displayName);
        scripts.Add(info);
    }
    return scripts;
}

private string GetScriptName(string fileName) {
    string name = Path.GetFileNameWithoutExtension(fileName);
    return name;
}

/// <summary>
/// An empty value means View. A comma list must contain GET: GET alone means View, and GET with any
/// other method, as in "GET,POST", means Table. A single value other than GET (case-insensitive),
/// or a list without GET, throws.
/// </summary>
private SchemaKind ParseMethods(string methods) {
    LineItemGroupList list = new LineItemGroupList();
    if (methods == null || methods == "") {
        return SchemaKind.View;
    }
    else {
        if (methods.Contains(",")) {
            String[] parts = StringHelper.SplitOrNull(methods,true,", ");
            for(int i = 0; i < parts.Length; i++) {
                String part = parts[i];
                list.Add(part.ToUpper());
            }
            if (list.Contains("GET")) {
                if (list.GetCount() > 1) {
                    return SchemaKind.Table;
                }
                else {
                    return SchemaKind.View;
                }
            }
            else {
                throw new RSBException("","Illegal method " + methods + " found in script.");
            }
        }
        else {
            if (StringUtil.EqualsIgnoreCase(methods,"GET")) {
                return SchemaKind.View;
            }
            else {
                throw new RSBException("","Illegal method " + methods + " found in script.");
            }
        }
    }
}

/// <summary>
/// Lists the .rsb and .rsd files in the location folder whose names do not start with the system
/// prefix, checked on the lowercased name. It loads each file to record the methods and properties
/// from its header, and a file without a header keeps no methods, which ParseMethods treats as
/// View.
/// </summary>
private AttributeList<RSBItem> GetScriptFiles() {
    string directory = StringHelper.GetFolder(this.GetLocation());
    AttributeList<RSBItem> files = new AttributeList<RSBItem>();
    if (directory != null && !directory.Equals("")) {
        DirectoryInfo info = new DirectoryInfo(directory);
        FileInfo[] entries = info.GetFiles("*.*");
        for (int i = 0; i < entries.Length; i++) {
            FileInfo fileInfo = entries[i];
            string name = fileInfo.Name.ToLower();
            if((name.EndsWith(".rsb") || name.EndsWith(".rsd")) && !name.StartsWith(CacheKeyUtil.SysPrefix)) {
                RSBItem file = ItemFactory.NewItem();
                file.SetAttr("rsb:fullpath",fileInfo.FullName);
                file.SetAttr("rsb:filename",fileInfo.Name);
                files.Add(file);
            }
        }

        using (SnapshotEnumerator<RSBItem> e = files.Enumerate()) {
            for(;e.MoveNext();) {
                RSBItem entry = e.get_Current();
                string fullPath = entry.GetAttr("rsb:fullpath");
                TableScript script = new TableScript(fullPath);
                script.Load();
                ScriptHeader header = script.Content.GetHeader();
                if (header != null) {
                    entry.SetAttr("rsb:methods",header.Methods);
                    entry.SetAttr("rsb:properties",header.Properties);
                }
            }
        }
    }
    return files;
}

public AttributeList<RSBItem> GetCommandItems(string table) {
    AttributeList<RSBItem> items = this.QueryColumnSchema(table,SchemaCatalog.CatalogAccess.Schema);
    return items;
}

/// <summary>
/// For script tables, it returns the input items, with the "*=*" pattern allowing every input. For
/// generic tables, it returns one string column per name in the PseudoColumns constant. Other table
/// kinds give an empty list.
/// </summary>
public AttributeList<RSBItem> GetSchemaColumnItems(string table) {
    TableKind tableType = CacheKeyUtil.GetTableKind(this.GetLocation(),table);
    AttributeList<RSBItem> result = new AttributeList<RSBItem>();
    if (tableType == TableKind.Script) {
        AttributeList<RSBItem> items = this.GetFilteredItems(table,"*=*");
        using (SnapshotEnumerator<RSBItem> e = items.Enumerate()) {
            while (e.MoveNext()) {
                RSBItem item = e.get_Current();
                string type = item.GetAttr("info:type");
                if ("INPUT".Equals(type.ToUpper())) {
                    result.Add(item);
                }
            }
        }
    }
    else if (tableType == TableKind.Generic) {
        string pseudoColumns = QuickBooksDefaults.Store.GetConstant("PseudoColumns");
        string[] names = StringHelper.SplitOrNull(pseudoColumns,true,",");
        for(int r = 0;r < names.Length;r++) {
            string name = names[r];
            result.Add(CacheKeyUtil.ColumnItem(table,name,0,"string",false,false));
        }
    }
    return result;
}

/// <summary>
/// Kind 1 selects metadata access, and every other value selects schema access.
/// </summary>
public AttributeList<RSBItem> GetColumnsForKind(string table,int kind) {
    SchemaCatalog.CatalogAccess access = SchemaCatalog.CatalogAccess.Schema;     
    if (kind == 0) {
        access = SchemaCatalog.CatalogAccess.Schema;
    } 
    else if (kind == 1) {
        access = SchemaCatalog.CatalogAccess.Metadata;
    }
    AttributeList<RSBItem> columns = this.QueryColumnSchema(table,access);
    return columns;
}

/// <summary>
/// Returns cached copies when both columns and metadata are cached. Otherwise it builds them:
/// generic tables from the sys_tablecolumns metadata, and script tables from their filtered items,
/// which serve as both lists. Either way both lists are published into ResultCache under the
/// lowercased table name. An empty result, including for any other table kind, is logged and
/// thrown.
/// </summary>
public AttributeList<RSBItem> QueryColumnSchema(string table,SchemaCatalog.CatalogAccess access) {
    InfoBuilder message = new InfoBuilder();
    message.Append("Executed column schema query: [" + table + "]. ");
    long start = ClockUtil.NowMillis();
    AttributeList<RSBItem> result = null;
    AttributeList<RSBItem> cachedColumns = null;
    AttributeList<RSBItem> cachedMetadata = null;
    TableKind tableType;
    long end;
    try {
        cachedColumns = this.GetCachedColumns(connectionSignature,table,SchemaCatalog.CatalogAccess.Schema,SchemaCacheDuration);
        cachedMetadata = this.GetCachedColumns(connectionSignature,table,SchemaCatalog.CatalogAccess.Metadata,SchemaCacheDuration);
        if (cachedColumns != null && cachedMetadata != null) {
            if (ResultCache != null) {
                ResultCache.MetadataByTable.Put(table.ToLower(),cachedMetadata);
                ResultCache.ColumnsByTable.Put(table.ToLower(),cachedColumns); 
            }
            if (access == SchemaCatalog.CatalogAccess.Schema) {
                result = cachedColumns;
            }
            else {
                result = cachedMetadata;
            }
        }
        else {
            AttributeList<RSBItem> columns = new AttributeList<RSBItem>();
            AttributeList<RSBItem> metadata = new AttributeList<RSBItem>();
            tableType = CacheKeyUtil.GetTableKind(this.GetLocation(),table);
            if (tableType == TableKind.Generic) {
                metadata = this.GetTableColumnItems(table);
                columns = this.BuildColumnItems(table,metadata);
            }
            else if (tableType == TableKind.Script) {
                columns = this.GetPatternItems(table);
                metadata = columns;
            }
            if (ResultCache != null) {
                ResultCache.MetadataByTable.Put(table.ToLower(),metadata);
                ResultCache.ColumnsByTable.Put(table.ToLower(),columns);
            }
            // StoreCachedColumns skips empty lists, so a failed lookup is not cached and is
            // retried on the next call.
            this.StoreCachedColumns(connectionSignature,table,columns,SchemaCatalog.CatalogAccess.Schema,SchemaCacheDuration);
            this.StoreCachedColumns(connectionSignature,table,metadata,SchemaCatalog.CatalogAccess.Metadata,SchemaCacheDuration);
            if (access == SchemaCatalog.CatalogAccess.Metadata) {
                result = metadata;
            }
            else {
                result = columns;
            }
        }
        if (result.Count() <= 0) {
            throw new Exception("Unable to retrieve columns for table [" + table + "].");
        }
    }
    catch (Exception ex) {
        message.Append("Error: " + StringHelper.GetMessage(ex));
        this.WriteLog(message.ToString(),1);
        throw ex;
    }
    end = ClockUtil.NowMillis();
    message.Append("Success: " + result.Count() + " results (" + (end - start) + " ms)");    
    this.WriteLog(message.ToString(),1);
    return result;
}

/// <summary>
/// Maps generic metadata rows to column items. Scale is read from the numeric-scale, scale and
/// "scale" attributes in that order, and nullability falls back to the AllowDBNull attribute.
/// Ordinals follow the row order starting at 0.
/// </summary>
public AttributeList<RSBItem> BuildColumnItems(string table,AttributeList<RSBItem> metadata) {
    AttributeList<RSBItem> columns = new AttributeList<RSBItem>();
    int ordinal = 0;
    for (int index = 0; index < metadata.Count(); index++) {
        RSBItem item = metadata.ItemAt(index);
        string dataType = item.GetAttr(CacheKeyUtil.DataTypeAttr);
        dataType = this.MapIgnoredType(dataType);
        string scale = item.GetAttr(CacheKeyUtil.NumericScaleAttr);
        if (scale == null) {
            scale = item.GetAttr(CacheKeyUtil.ScaleAttr);
        }
        if (scale == null) {
            scale = item.GetAttr("scale");
        }
        string columnSize = item.GetAttr(CacheKeyUtil.ColumnSizeAttr);
        columnSize = this.AdjustColumnSize(columnSize,dataType);
        scale = this.AdjustScale(columnSize,scale,dataType);
        string isNullable = item.GetAttr(CacheKeyUtil.IsNullableAttr);
        if (isNullable == null) {
            isNullable = item.GetAttr(CacheKeyUtil.AllowDBNullAttr);
        }
        RSBItem column = CacheKeyUtil.ColumnItem(table,item.GetAttr(CacheKeyUtil.ColumnNameAttr),
                          columnSize,
                          ordinal++,
                          dataType,
                          StringHelper.GetAsBool(item.GetAttr(CacheKeyUtil.IsKeyAttr),false),
                          StringHelper.GetAsBool(item.GetAttr(CacheKeyUtil.IsReadOnlyAttr),false),
                          isNullable,
                          item.GetAttr(CacheKeyUtil.ColumnDescriptionAttr),
                          item.GetAttr(CacheKeyUtil.PropertiesAttr),
                          scale);
                          
        columns.Add(column);
    }
    return columns;
}

/// <summary>
/// Reads column rows from the metadata cache database when that is enabled. It runs the
/// sys_tablecolumns script only when nothing was cached and the connection is not offline. Before
/// writing the rows back, it tags each one with the table name, so ReplaceTableRows and later reads
/// can select them per table.
/// </summary>
public AttributeList<RSBItem> GetTableColumnItems(string table) {
    AttributeList<RSBItem> columns = new AttributeList<RSBItem>();
    string scriptName = CacheKeyUtil.SysTableColumns + "." + CacheKeyUtil.ScriptExtension;
    string scriptPath = StringHelper.CombinePath(this.GetLocation(),scriptName);
    ParameterMap parameters = new ParameterMap();
    parameters.Put("TableName",table); 
    DbConnection2 cacheConnection = null;
    try {
        if (this.IsCacheMetadataEnabled()) {
            cacheConnection = this.OpenCacheConnection(this.GetCacheProvider(),this.GetCacheConnectionString());
            try {
                columns = this.ReadCachedRows(cacheConnection,CacheKeyUtil.SysTableColumns,table);
            }
            catch (Exception) {
            }
        }
        if (columns.Count() == 0 && !this.IsOffline()) {
            LineItemGroupList rows = this.ExecuteCommand(scriptPath,parameters,0, RequestType.Schema);
            columns = ItemFactory.FromRows(rows);
            if (this.IsCacheMetadataEnabled()) {
                using (SnapshotEnumerator<RSBItem> e = columns.Enumerate()) {
                    for (;e.MoveNext();) {
                        RSBItem column = e.get_Current();
                        column.SetAttr("tablename",table);
                    }
                }
                try {
                    this.ReplaceTableRows(cacheConnection,CacheKeyUtil.SysTableColumns,columns,table);
                }
                catch (Exception) {
                }                            
            }
        }
    }
    finally {
        this.CloseCacheConnection(cacheConnection);        
    }
    return columns;
}

/// <summary>
/// Runs the disconnect script when one exists. A failure is logged and swallowed, so Close still
/// releases the connection.
/// </summary>
private void Disconnect() {
    InfoBuilder message = new InfoBuilder();
    message.Append("Executed sys_disconnect: ");
    long start = ClockUtil.NowMillis();
    string scriptName = CacheKeyUtil.SysDisconnect + "." + CacheKeyUtil.ScriptExtension;
    if (StringHelper.PathExists(StringHelper.CombinePath(this.GetLocation(),scriptName)) || CacheKeyUtil.IsShippedScript(scriptName.ToUpper())) {        
        string scriptPath = StringHelper.CombinePath(this.GetLocation(),scriptName);
        ParameterMap parameters = new ParameterMap();
        try {
            this.ExecuteCommand(scriptPath,parameters,0,RequestType.Disconnect);
        }
        catch (Exception ex) {
            message.Append(" Error: " + StringHelper.GetMessage(ex));
            this.WriteLog(message.ToString(),1);            
            return;
        }                
    }
    long end = ClockUtil.NowMillis();
    message.Append("Success: (" + (end-start) + " ms)");
    this.WriteLog(message.ToString(),1);            
    return;
}

private void CloseCacheConnection(DbConnection2 connection) { 
    if (connection == null) {
        return;
    }
    connection.Close();
}

/// <summary>
/// Deletes the existing rows for the given table name, with single quotes doubled so "O'Brien"
/// becomes 'O''Brien', then inserts the new rows. Any failure returns false rather than throwing.
/// </summary>
protected internal bool ReplaceTableRows(DbConnection2 connection, string table, AttributeList<RSBItem> rows,string tableName) {
    bool success = false;
    if (connection == null || rows == null || rows.Count() == 0 || table == null || table.Equals("")) {
        return success;
    }
    String sql;
    try {
        if (DbOperations.TableExists(connection,table)) {
            if (tableName != null && tableName.Length > 0) {
                tableName = "tablename = '" + tableName.Replace("'","''") + "'";
            }
            String format = "DELETE FROM {0} WHERE ({1})";
            sql = StringHelper.FormatInvariant(format,connection.QuoteIdentifier(table),tableName);
            DbOperations.ExecuteSql(connection,sql);
        }
        success = this.InsertCachedRows(connection,table,rows);
    } 
    catch (Exception) {
        success = false;
    }
    
    return success;
}

/// <summary>
/// Takes the column list from the first row's attributes, creates the table with every column as a
/// 2000-character string type if it is missing, and inserts each row through numbered parameters p1
/// to pn. Later rows are read by the first row's attribute names, so an attribute present only in a
/// later row is not stored.
/// </summary>
private bool InsertCachedRows(DbConnection2 connection, string table, AttributeList<RSBItem> rows) {
    bool success = false;
    string paramPrefix = connection.ParameterMarker();
    int paramIndex = 1;
    if (connection == null || rows == null || rows.Count() == 0 || table == null || table.Equals("")) {
        return success;
    }
    try {
        string columnDefs = "";
        string columnNames = "";
        string paramNames = "";
        LineItemGroupList attrNames = new LineItemGroupList();
        String[] attrs = rows.ItemAt(0).ListAttrs();
        for (int index = 0; index < attrs.Length; index++) {
            string attr = attrs[index];
            if (!columnNames.Equals("")) {
                columnDefs = columnDefs + ",";
                columnNames = columnNames + ",";
                paramNames = paramNames + ",";
            }
            attrNames.Add(attr);
            columnDefs = columnDefs + connection.QuoteIdentifier(attr) + " " + connection.ColumnType("string",2000);
            columnNames = columnNames + connection.QuoteIdentifier(attr);
            paramNames = paramNames + paramPrefix + "p" + (paramIndex++);
        }
        String insertSql = "INSERT INTO " + connection.QuoteIdentifier(table) + " (" + columnNames + ") VALUES (" + paramNames + ")";
        String createSql = "CREATE TABLE " + connection.QuoteIdentifier(table) + " (" + columnDefs + ")";
        if (!DbOperations.TableExists(connection,table)) {
            DbOperations.ExecuteSql(connection,createSql);
        }
        using (SnapshotEnumerator<RSBItem> e = rows.Enumerate()) {
            while (e.MoveNext()) {
                RSBItem row = e.get_Current();
                LineItemGroupList values = new LineItemGroupList(); 
                for(int column = 0; column < attrNames.GetCount(); column++) {
                    string attr = (string)attrNames.GetItem(column);
                    object value = row.GetAttr(attr);
                    values.Add(value);
                }
                DbOperations.ExecuteWithValues(connection,insertSql,values);
            }
        }
        success = true;
    }
    catch (Exception) {
        if (connection != null) {
            DbOperations.t(connection,table);            
        }
    }
    return success;
}

/// <summary>
/// Returns null for a missing connection or table name, and an empty list when the table does not
/// exist. Each row becomes an engine item whose values are all strings, with nulls read as empty
/// strings. On any error the partial results are discarded.
/// </summary>
private AttributeList<RSBItem> ReadCachedRows(DbConnection2 connection,string table,string tableName) {
    AttributeList<RSBItem> rows = new AttributeList<RSBItem>();
    if (table == null || table.Length == 0 || connection == null) {
        return null;
    }
    string sql;
    try {
        if (DbOperations.TableExists(connection,table)) {
            if (tableName != null && tableName.Length > 0) {
                tableName = connection.QuoteIdentifier("tablename") + "= '" + tableName.Replace("'","''") + "'"; 
            }
            sql = DbOperations.SelectSql(connection,table,tableName);
            connection.Execute(sql,false);
            connection.ED();
            while(connection.Read()) {
                DataRecord record = new DataRecord();
                QbItemWrapper wrapper = new QbItemWrapper(record);
                wrapper.SetEngineItem(true);
                RSBItem row = wrapper;
                int count = connection.FieldCount();
                for (int index = 0; index < count; index++) {
                    Object value = connection.GetValue(index);
                    if (value == null || value == DBNull.Value) {
                        value = "";
                    }
                    row.SetAttr(connection.GetName(index),""+value);
                }
                rows.Add(row);
            }
        }    
    } 
    catch (Exception) {
        rows.Clear();
        try {
            DbOperations.t(connection,table);
        }
        catch (Exception) {
        }
    }
    return rows;           
}

/// <summary>
/// Returns null instead of throwing, so callers treat an unreachable cache database like a cache
/// miss.
/// </summary>
private DbConnection2 OpenCacheConnection(string provider,string connectionString) {
    DbConnection2 connection = null;
    try {
        connection = DbOperations.Open(provider,connectionString);
    } catch (Exception) {
        connection = null;
    }
    return connection;
}

/// <summary>
/// Logs the outcome at level 3 and rethrows initialization errors.
/// </summary>
public void Open() {
    try{
        this.InitializeConnection();    
    }
    catch(Exception ex) {
        this.WriteLog("Connection failed to open.",3);
        throw ex;
    }
    this.WriteLog("Connection opened successfully.",3);
}

/// <summary>
/// ResolveSchemaDirectory must run before LoadDynamicProperties. The latter runs the connection
/// script through ExecuteQuery, which would call InitializeConnection again if engineConnection
/// were still null.
/// </summary>
public void InitializeConnection() {
    this.ValidateLocation();
    this.catalog = new SchemaCatalog(this);
    this.connectionGuard = new AuthorizationGuard(this);

    this.LoadDefaultSettings();
    this.LoadRuntimeSettings();
    this.ResolveSchemaDirectory();
    this.LoadDynamicProperties();
    int verbosity = this.GetVerbosity();
    string provider = this.GetCacheProvider();
    string connection = this.GetCacheConnectionString();
    // A provider other than the default needs an explicit cache connection string, because only
    // the default provider can derive one from the location.
    if (!StringUtil.EqualsIgnoreCase(provider,DefaultCacheProvider) && StringHelper.IsNullOrEmpty(connection)) {
        throw new Exception("You must provide the cache connection.");
    }
    if (!StringHelper.IsNullOrEmpty(connection)) {
        CacheStore = new CacheDatabase(provider,connection,this.GetCacheDbType());
        CacheOptions options = this.BuildCacheOptions();
        CacheStore.Set(options); 
        CacheStore.Connection = this;
    }
    // Built after all settings sources are loaded, so the schema and query cache scopes reflect
    // the full configuration.
    connectionSignature = this.BuildConnectionString(false);
    
    string processor = QuickBooksDefaults.Store.GetConstant("QueryProcessor");
    if (!processor.Equals("")) {
        QueryProcessorStore = QueryProcessors.Create().CreateDatabase(settings);
        QueryProcessorStore.Set(this);
        QueryProcessorStore.Connection = this;
        QueryProcessorStore.Open();
    }
    
    // A non-numeric value throws. A positive value reuses, or creates, the query cache registered
    // under the connection signature.
    string cacheQueryStr = GetSetting("querycache");
    if (cacheQueryStr != null && cacheQueryStr.Length > 0) {
        QueryCacheCount = 0;
        try {
            QueryCacheCount = Int32.Parse(cacheQueryStr);            
        } catch (Exception) {
            throw new Exception("You must provide a numeric value for QueryCache.");
        }
        if (QueryCacheCount > 0) {
            QueryCache = QueryCacheManager.Find(connectionSignature);
            if (QueryCache == null){
                QueryCache = QueryCacheManager.Create(connectionSignature);
            }
        }
    }
    // A value of 0 or less here disables schema caching for this connection; a non-numeric value
    // throws.
    string schemaCache = GetSetting("schemacacheduration");
    if (schemaCache != null && schemaCache.Length > 0) {
        SchemaCacheDuration = 0;
        try {
            SchemaCacheDuration = Int32.Parse(schemaCache);            
        } catch (Exception) {
            throw new Exception("You must provide a numeric value for SchemaCache.");
        }
    }

    if (this.settings.ContainsKey("emptyvaluemode")){
        EmptyValueMode = ValueMode.FromName(settings.Get("emptyvaluemode"));
    }
    if (this.settings.ContainsKey("nullvaluemode")){
        NullValueMode = ValueMode.FromName(settings.Get("nullvaluemode"));
    }
    // Applies a process-wide connection limit through ConnectionRegistry; a non-integer value
    // throws.
    string maxconnections = settings.Get("maxconnections");
    if (maxconnections != null && maxconnections.Length > 0){
        try {            
            int numconnections = Int32.Parse(maxconnections);
            ConnectionRegistry.SetMaxConnections(numconnections);
        } catch (Exception){
            throw new Exception("You must provide an integer value for MaxConnections.");
        }                    
    }
    
    this.CreateIdentityTracker();
    ConnectionRegistry.Instance().Add(ConnectionKey,this);              
    isOpen =  true;
}

/// <summary>
/// Matches the cachedbtype setting case-insensitively; an unset value means Generic and an
/// unrecognized value throws.
/// </summary>
private CacheDbType GetCacheDbType() {
    string dbType = settings.Get("cachedbtype");
    CacheDbType defaultType = CacheDbType.Generic;
    if (dbType == null || dbType.Length <= 0) {
        return defaultType;
    }
    if (StringUtil.EqualsIgnoreCase(dbType,"MySQL")) {
        return CacheDbType.MySql;
    }
    else if (StringUtil.EqualsIgnoreCase(dbType,"SQLServer")) {
        return CacheDbType.SqlServer;
    }
    else if (StringUtil.EqualsIgnoreCase(dbType,"Oracle")) {
        return CacheDbType.Oracle;
    }
    else if (StringUtil.EqualsIgnoreCase(dbType,"PostgreSQL")) {
        return CacheDbType.PostgreSql;
    }
    else if (StringUtil.EqualsIgnoreCase(dbType,"Generic")) {
        return CacheDbType.Generic;
    }
    throw new Exception("Unrecognized 'Cache DB Type' value encountered: [" + dbType + "]. Possible values are: 'MySQL', 'SQLServer', 'Oracle' and 'Generic'.");
}

/// <summary>
/// Opens a SQLite temporary database with the same cache options, using an in-memory database when
/// no path is configured. Failures are logged and rethrown with a combined message.
/// </summary>
internal  CacheDatabase CreateTempDatabase() {
    string path = GetSetting(""); 
    try {
        if (path == null || path.Length <= 0) {
            path = ":memory:";
        }
        TempDatabase = new CacheDatabase(CacheProviders.SQLite,"data source=file:" + path);
        TempDatabase.Set(this.BuildCacheOptions());
        TempDatabase.Open();
    } catch (Exception ex){
        String error = "Temp database creation failed. Error: " + StringHelper.GetMessage(ex);
        this.WriteLog(error,3);
        throw new Exception(error);
    }
    this.WriteLog("Temp database created successfully.",3);
    return TempDatabase;
}

/// <summary>
/// Custom functions are allowed only when allowcustomfunctions parses as true. SCOPE_IDENTITY is
/// registered in every case.
/// </summary>
private void CreateIdentityTracker() {
    IdentityTracker = new IdentityTracker(RSBUtils.GetAsBool(this.GetSetting(AllowCustomFunctionsKey)));
    IdentityTracker.Register("SCOPE_IDENTITY",new ScopeIdentityFunction(this));
}

/// <summary>
/// Unregistering and clearing isOpen run in finally, so the connection leaves the registry even
/// when ResetState throws.
/// </summary>
public void ReleaseConnection() {
    try{
        this.ResetState();
    }
    finally{
        ConnectionRegistry.Instance().Remove(ConnectionKey);
        isOpen = false;
    }
}

/// <summary>
/// Disconnect runs first, while settings and the engine are still in place. ReleaseConnection then
/// clears them.
/// </summary>
public void Close() {
    try{
        this.Disconnect();
        this.ReleaseConnection();
    }
    catch(Exception ex) {
        this.WriteLog("Connection failed to close.",3);
        throw ex;
    }
    this.WriteLog("Connection closed successfully.",3);       
}

/// <summary>
/// Replaces the settings with an empty store after the resources are released, so a reopen starts
/// from no configuration.
/// </summary>
protected internal virtual void ResetState() {
    this.ReleaseResources();
    if (QueryProcessorStore != null) {
        this.QueryProcessorStore.Close();
    }
    settings = new KeyedStore<string,string>();
}

/// <summary>
/// The cache store is flushed but not closed. The engine and writer references are nulled, so a
/// later ExecuteQuery reinitializes.
/// </summary>
protected internal void ReleaseResources() {
    if (statusListener != null) {
        statusListener.Close();
    }
    if (MetadataStore != null) {
        MetadataStore.Close();    
    }
    if (CacheStore != null) {
        CacheStore.Flush();
    }
    if (TempDatabase != null) {
        try {
            TempDatabase.Close();
        } catch (Exception ex) {
            String error = "Temp database failed to close. Error: " + StringHelper.GetMessage(ex);
            this.WriteLog(error,3);
            throw new Exception(error);
        }
        this.WriteLog("Temp database closed successfully.",3);
    }
    if (engineConnection != null) {
        engineConnection.Dispose();
    }
    engineConnection = null;
    CacheWriter = null;
}

public void SetStatusListener(DataResult listener) {
    statusListener = listener;
}

/// <summary>
/// Returns an empty list when a different key was cached, comparing case-insensitively, so "orders"
/// matches "Orders". Otherwise it returns the stored list, which may be null.
/// </summary>
public AttributeList<RSBItem> GetCachedItemsFor(string key) {
    if (!StringHelper.IsNullOrEmpty(CachedKey) && key != null && !key.Equals("") && !StringUtil.EqualsIgnoreCase(key,CachedKey)) {
        return new AttributeList<RSBItem>();
    }
    return  cachedItems;
}

public AttributeList<RSBItem> GetCachedItems() {
    return cachedItems;
}

public void SetCachedItems(string key,AttributeList<RSBItem> items) {
    CachedKey = key;
    cachedItems = items;
}

/// <summary>
/// Runs the stored next-page request and re-evaluates the token from the last returned row. It
/// stores the new pending query, or null when paging ends, back on the result. With no next page it
/// returns an empty list without running anything.
/// </summary>
public AttributeList<RSBItem> ExecuteNextPage(DataResult result) {
    AttributeList<RSBItem> items = new AttributeList<RSBItem>();
    if (result.NextPage == null) {
        return items;
    }
    pendingQuery = result.NextPage;
    ResultCache = pendingQuery.ResultCache;
    InfoBuilder message = new InfoBuilder();
    message.Append("Executed query [" + ResultCache.GetCommand().GetText() + "]. NextToken: [" + pendingQuery.Token + "]. ");
    long start = ClockUtil.NowMillis();
    LineItemGroupList rows = null;
    try {
        rows = this.ExecuteCommand(pendingQuery.Script,pendingQuery.Parameters,0,RequestType.Data);
        if (rows.GetCount() > 0) {
            RSBItem last = (RSBItem)rows.GetItem(rows.GetCount() - 1);
            this.SetPendingQuery(last,pendingQuery.Parameters,pendingQuery.Script,pendingQuery.ResultCache);
        }
        else {
            this.ClearPendingQuery();
        }
        result.NextPage = pendingQuery;
    }
    catch (Exception ex) {
        message.Append("Error: " + StringHelper.GetMessage(ex));
        this.WriteLog(message.ToString(),1);
        throw ex;
    }
    long end = ClockUtil.NowMillis();
    message.Append("Success: (" + (end-start) + " ms)");
    this.WriteLog(message.ToString(),1);
    return ItemFactory.FromRows(rows);    
}

internal  DataResult CreateQueryListener(SqlCommand command, AttributeList<ColumnInfo> columns) {
    DataResult result = catalog.Query(command,columns);
    return result;
}

/// <summary>
/// Keeps a SQLite cache file in a per-product folder under application data, taking the product
/// name from the assembly's product attribute or its name. A file not accessed for more than 30
/// minutes is deleted, after closing any open store. Touching the access time afterwards restarts
/// that 30-minute window.
/// </summary>
internal void EnsureDesignTimeCache() {
    Assembly assembly = Assembly.GetExecutingAssembly();
    string product = null;
    object [] attributes = assembly.GetCustomAttributes(typeof(AssemblyProductAttribute),false);
    if (attributes.Length > 0) {
        AssemblyProductAttribute productAttribute = attributes[0] as AssemblyProductAttribute;
        if (productAttribute != null) {
            product = productAttribute.Product;
        }
    }
    if (product == null) {
        product = assembly.GetName().Name;
    }

    String folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),"MelmeTro\\" + product);
    DirectoryInfo directory = new DirectoryInfo(folder);
    if (!directory.Exists) {
        try{
            directory.Create();
        }
        catch (Exception ex) {
            throw new Exception("Unable to create the metadata which makes the design-time experience better. Detail: " + ex.Message);
        }
    }
    string cachePath = Path.Combine(folder,"cache.db");
    FileInfo cacheFile = new FileInfo(cachePath);
    
    if (cacheFile.Exists && (DateTime.Now.Subtract(cacheFile.LastAccessTime).TotalMinutes > 30.0)) {
        if (DesignTimeStore != null) {
            DesignTimeStore.Close();
            DesignTimeStore = null;
        } 
        try {
            cacheFile.Delete();
        }
        catch (Exception ex){
            throw new Exception("Unable to create the metadata which makes the design-time experience better. Detail: " + ex.Message);
        }
    }    
    if (DesignTimeStore == null){
        DesignTimeStore = new CacheDatabase(CacheProviderName.SQLite.GetName(),"data source=file:" + cachePath);
    }
    cacheFile = new FileInfo(cachePath);
    if (cacheFile.Exists) {
        cacheFile.LastAccessTime = DateTime.Now;
    }
}

/// <summary>
/// Saves the columns of every table (flag false) and every procedure (flag true) into the
/// design-time store, then saves the inputs of every non-design script. This touches every schema
/// entry, so it runs the schema paths above once per object.
/// </summary>
internal  void RefreshDesignTimeCache() {
    if (DesignTimeStore != null && !DesignTimeStore.EC() ) {
        DesignTimeStore.Eb();
        AttributeList<string> names = new AttributeList<string>();
        AttributeList<RSBItem> items = this.GetTableItems(null);
        using (SnapshotEnumerator<RSBItem> e = items.Enumerate()) {
            for(;e.MoveNext();) {
                RSBItem item = e.get_Current();
                names.Add(CacheKeyUtil.GetTableName(item));
            }
        }
        using (SnapshotEnumerator<string> e = names.Enumerate()) {
            for(;e.MoveNext();) {
                string name = e.get_Current();
                AttributeList<RSBItem> columns = this.GetSchemaItems(name);
                DesignTimeStore.SaveColumns(name,false,columns);
            }
        }
        names = new AttributeList<string>();
        items = this.GetProcedureItems(null);
        using (SnapshotEnumerator<RSBItem> e = items.Enumerate()) {
            for(;e.MoveNext();) {
                RSBItem item = e.get_Current();
                names.Add(CacheKeyUtil.GetTableName(item));
            }
        }
        using (SnapshotEnumerator<string> e = names.Enumerate()) {
            for(;e.MoveNext();) {
                string name = e.get_Current();
                AttributeList<RSBItem> columns = this.GetSchemaItems(name);
                DesignTimeStore.SaveColumns(name,true,columns);
            }
        }

        AttributeList<RSBItem> tables = this.GetTableMetadata();
        using (SnapshotEnumerator<RSBItem> e = tables.Enumerate()) {
            for(;e.MoveNext();) {
                RSBItem table = e.get_Current();
                string name = table.GetAttr(CacheKeyUtil.TableNameAttr);
                AttributeList<RSBItem> inputs = this.GetTableInputItems(name);
                DesignTimeStore.SaveInputs(name,inputs);
            }
        }
    }
}

public void SetStreaming(bool value) {
    this.streaming = value;
}

public bool IsStreaming() {
    return this.streaming;
}

/// <summary>
/// Lists metadata scripts whose name equals the pattern, ignoring case; an empty pattern returns
/// all of them.
/// </summary>
public AttributeList<RSBItem> GetTablesMatching(string pattern) {
    AttributeList<RSBItem> result = new AttributeList<RSBItem>();
    AttributeList<RSBItem> tables = this.GetCachedTableItems(SchemaKind.Metadata);
    for (int index = 0; index < tables.Count(); index++) {
        string name = tables.ItemAt(index).GetAttr(CacheKeyUtil.TableNameAttr);
        if (!StringHelper.IsNullOrEmpty(pattern) && !StringUtil.EqualsIgnoreCase(pattern,name)) {
            continue;
        }
        RSBItem item = CacheKeyUtil.TableItem(name);
        result.Add(item);
    }
    return result;
}

public AttributeList<RSBItem> GetTableInputItems(string table) {
    AttributeList<RSBItem> result = new AttributeList<RSBItem>();
    AttributeList<RSBItem> items = null;
    items = this.GetTableItemsForName(table);
    int ordinal = 0;
    for (int index = 0; index < items.Count(); index++) {
        RSBItem item = items.ItemAt(index);
        string type = item.GetAttr("info:type").ToUpper();
        if (!type.Equals("INPUT")) {
            continue;
        }
        string name = item.GetAttr("info:name");
        if (name.Contains("*")) {
            continue;
        }
        string xsType = item.GetAttr("xs:type");
        if (name != null) {
            RSBItem column = ItemFactory.NewItem();
            column.SetAttr(CacheKeyUtil.ParamFullNameAttr,"[" + table + "][@" + name + "]");
            column.SetAttr(CacheKeyUtil.ParamTableNameAttr,table);
            column.SetAttr(CacheKeyUtil.ParamColumnNameAttr,"@" + name);
            column.SetAttr(CacheKeyUtil.ParamTypeNameAttr,(xsType == null || xsType.Equals("")) ? "string" : xsType);
            column.SetAttr(CacheKeyUtil.DataTypeAttr,(xsType == null || xsType.Equals("")) ? "string" : xsType);
            column.SetAttr(CacheKeyUtil.ParamDescriptionAttr,item.GetAttr("info:description"));
            column.SetAttr(CacheKeyUtil.ParamColumnKindAttr,CacheKeyUtil.InputKind);
            column.SetAttr(CacheKeyUtil.ParamOrdinalAttr,"" + (ordinal++));
            column.SetAttr(CacheKeyUtil.ParamKeyAttr,""+CacheKeyUtil.QualifiedColumnName(column));
            
            result.Add(column);
        }
    }
    return result;
}

/// <summary>
/// A name that matches a known non-design script loads that script's ".rsb" file. Any other value
/// is run directly as a script path.
/// </summary>
public AttributeList<RSBItem> GetTableItemsForName(string table) {
    AttributeList<RSBItem> tables = this.GetCachedTableItems(SchemaKind.Metadata);
    AttributeList<string> names = new AttributeList<string>();
    for (int i = 0; i < tables.Count(); i++) {
        names.Add(tables.ItemAt(i).GetAttr(CacheKeyUtil.TableNameAttr).ToUpper());
    } 
    if (names.Contains(table.ToUpper())) {
        return this.LoadSchemaItems(table,false);
    }
    else {
        return this.LoadSchemaItemsFromScript(table);
    }
}

public bool IsCacheEnabled() {
    return this.ToBool(this.GetSetting(""));
}

/// <summary>
/// Normalization is on unless the NormalizeQuery setting is present and parses as false.
/// </summary>
public bool IsQueryNormalized() {
    string value = this.GetSetting("NormalizeQuery");  
    if (value == null || value.Length <= 0) {
        return true; 
    }
    return this.ToBool(value);
}

/// <summary>
/// Uses the invariant culture when the setting is empty or "invariant" in any case. Otherwise
/// CultureInfo.GetCultureInfo resolves the name and throws for one it does not recognize.
/// </summary>
public CultureInfo GetCultureInfo() {
    String value = this.GetSetting(CultureKey);
    CultureInfo cultureInfo = CultureInfo.InvariantCulture;
    if (!string.IsNullOrEmpty(value) && !value.ToLowerInvariant().Equals("invariant")) {
        cultureInfo = CultureInfo.GetCultureInfo(value);
    }
    return cultureInfo;
}

public bool IsAutoCacheEnabled() {
    return this.ToBool(this.GetSetting("AutoCache"));
}

public bool IsOpen() {
    return this.isOpen;
}

/// <summary>
/// Passes the log file, base directory and verbosity on every call, and swallows logging failures
/// so they never interrupt a command.
/// </summary>
public void WriteLog(string message,int level) {
    try {
        ProviderState.WriteLog(this.ConnectionKey,message,level,this.GetLogFile(),this.GetBaseDirectory(),this.GetVerbosity());
    }
    catch (Exception){
    }
}}}
