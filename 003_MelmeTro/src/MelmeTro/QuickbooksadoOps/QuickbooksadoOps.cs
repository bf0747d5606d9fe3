/*
 * Implements pluggable operations that an engine runs through RSBContext: adding and deleting
 * records, running a named report operation and closing open connections. A static Connection
 * helper turns the session's stored connection record into a connection string and related
 * settings. Each Exec prepares an input item (through CommonSetup or SetupConnection) and forwards
 * it with ctx.Call to a named back-end operation. It passes itself as the callback, so FireItem
 * collects the returned records into the inherited results list, and then pushes outputs. results,
 * _input, _ctx, objectType and objectName are fields shared through Core, which is why results is
 * cleared before each call.
 */
using System;
using System.Collections;
using System.IO;
using System.Reflection;
using System.Diagnostics;
using System.Xml.Serialization;
using System.Xml.Schema;
using QbXml.Transactions;

namespace MelmeTro.QuickbooksadoOps
{
	/// <summary>
	/// Adds an entity, transaction or line item; FireItem appends each record the called operation
	/// returns to results.
	/// </summary>
	public class Add : Core, RSBOperation, RSBCallback
	{

		#region RSBOperation Members

		/// <summary>
		/// Chooses the back-end operation name from objectType and adds custom fields. When the
		/// parsed query carries INSERTSELECT, it folds the selected rows into the single input
		/// item. It then makes one call and pushes output in the shape that matches objectType.
		/// </summary>
		public void Exec(RSBContext ctx)
		{

			// CommonSetup must run first because objectType, objectName and _input are read
			// immediately afterward.
			CommonSetup(ctx);

			// An empty name at the end of the branching means objectType matched nothing.
			string updateName = "";
			// Known types get a dedicated operation; for example, objectName "Invoice" yields
			// "qbAddInvoice". The generic List, Transaction and OtherCollection types share
			// "qbAdd" and rely on SetGenericUpdate to describe the target.
			if (objectType.Equals("KnownList") || objectType.Equals("KnownTransaction"))
			{
				updateName = "qbAdd" + objectName;
			}
			else if(objectType.Equals("List") || objectType.Equals("Transaction") || 
					objectType.Equals("OtherCollection"))
			{
				updateName = "qbAdd";
				SetGenericUpdate(ctx, this);
			}
			else if(objectType.Equals("LineItem")){
				updateName = "qbAdd" + objectName;

				string parentName = GetParentName();
				if(!StringHelper.IsNullOrEmpty(ctx.GetInput(parentName + "id")))
				{
					updateName = "qbUpdate" + objectName;
					_input.SetAttr("id", ctx.GetInput(parentName + "id"));
				}
					

				// Passes ADD as the item behavior so the line item is handled as an addition.
				SetItemBehavior(ctx, "ADD");

			}
				
			// Any other objectType, including an empty one, stops here before anything is sent.
			if (StringHelper.IsNullOrEmpty(updateName))
			{
				throw new ProviderException("The ObjectType must be KnownList, KnownTransaction, LineItem, List, or Transaction.");
			}

			
			// Handle the custom fields.
			pseudoColumns = _ctx.CreateItem();
			// Pseudo-columns are copied only when the pseudocolumns input contains '*'; otherwise
			// pseudoColumns stays an empty item.
			if(!StringHelper.IsNullOrEmpty(ctx.GetInput("pseudocolumns")) && ctx.GetInput("pseudocolumns").IndexOf('*') != -1)
			{
				Connection.GetPseudoColumns(pseudoColumns, _ctx);
			}
			// Aggregates are built before the call, and their count later decides which push
			// method runs for entities.
			this.BuildAggregateCollections(this);
			SetCustomFields(_input, ctx);

			
			// Handle bulk inserts.
			TextService ts = (TextService) ctx.GetService("language.service");
			RSBItem queryItem = ts.GetItem("_query");
			// A non-empty INSERTSELECT attribute on the parsed _query item switches on bulk insert
			// handling; null or empty skips the whole block.
			string insertSelect = queryItem.GetAttr("INSERTSELECT");

			if(insertSelect != null && insertSelect.Length > 0)
			{
				// Bulk inserts are accepted only for line item tables; every other objectType
				// fails here before any call is made.
				if(!objectType.Equals("LineItem")){
					throw new ProviderException("Bulk inserts to the " + queryItem.GetAttr("table") + " are not allowed at this time. Only bulk inserts to Line Item tables are currently available.");
				}

				
				// get all the columns from the metadata so we can do additional columns.
				RSBItem col = ctx.CreateItem();
				// Requests the target table's column metadata; FireItem fills results with the
				// returned column records.
				col.SetAttr("query:table", queryItem.GetAttr("table"));
				col.SetAttr("sysresults", "TRUE");
				col.SetAttr("connectionobject", Connection.GetConnectionHashcode(_ctx));
				

				results.Clear();
				_ctx.Call("quickbooksadoGetTableColumns", col, this);

				// Collects the lower-cased names of columns flagged islist. These take a value
				// from every selected row instead of one shared value.
				LineItemGroupList lists = new LineItemGroupList();
				for(int i = 0; i < results.Count; i++)
				{
					// Each metadata record must be a DataRecord with columnname and islist values.
					DataRecord pc = (DataRecord)results[i];

					if(StringHelper.GetAsBool(pc["islist"], false))
					{
						lists.Add(((string)pc["columnname"]).ToLower());
					}
				}

				// Create the pseudocolumn that we're grouping on.  
				// Grouping is the most important piece to performing bulk inserts.
				Hashtable groupHash = new Hashtable();

				// LINEKEY is resolved from the raw _lineKey before it is rewritten with the "qb:"
				// prefix further down.
				string LINEKEY = GetBehaviorAttr(_lineKey);
				RSBItem subitem = ctx.CreateItem();
				// Runs the select part through providerSelect. results is cleared first because it
				// still holds the column metadata.
				subitem.SetAttr("query", insertSelect);
				subitem.SetAttr("connection", "");
				
				results.Clear();
				ctx.Call("providerSelect", subitem, this, null, null);

				if(results.Count > 0)
				{
					// The key list from the first row is used for every row.
					LineItemGroupList rs = ((DataRecord)results[0]).GetKeys(null);

					for(int i = 0; i < results.Count; i++)
					{
						// Each selected row contributes its list values plus one ADD marker under
						// LINEKEY.
						DataRecord row = (DataRecord)results[i];

						for(int j = 0; j < rs.Count; j++)
						{
							string val = (string)rs[j];

							// List columns are written under the name with a '#' suffix for every
							// row. All other columns are grouping values that must match across
							// rows: the first row sets them, and a later row with a different
							// value, such as "A" then "B", throws.
							if(lists.Contains(val)){
								_input.SetAttr(val + "#", (string)row[val]);
							}else if(!groupHash.ContainsKey(val)){
								_input.SetAttr(val, (string)row[val]);
								groupHash.Add(val, row[val]);
							}else if(!((string)groupHash[val]).Equals(row[val])){
								throw new ProviderException("Multiple values found for the " + val + " column. Please only specify a single value.");
							}
						}

						// Rows are tagged with 1-based indexes, so three rows set LINEKEY#1,
						// LINEKEY#2 and LINEKEY#3 to ADD.
						_input.SetAttr(LINEKEY + "#" + (i+1), "ADD");
					}

					// If the shared grouping values include "<objectname>id", the lines belong to
					// an existing parent, so the call becomes qbUpdate<name> with that id.
					if(groupHash.Contains(objectName.ToLower() + "id"))
					{
						updateName = "qbUpdate" + objectName;
						_input.SetAttr("id", (string)groupHash[objectName.ToLower() + "id"]);
					}
				}
			}

			results.Clear();
			// Plain and bulk adds both end in this single call; results gathers what it returns.
			ctx.Call(updateName, _input, this);


			// _lineKey gains the "qb:" prefix and is lower-cased only after the call, so the
			// earlier GetBehaviorAttr lookup saw the unprefixed value.
			if(!StringHelper.IsNullOrEmpty(_lineKey))
			{
				_lineKey = "qb:" + _lineKey.ToLower();
			}

			// Entities push with or without aggregates depending on the aggregates count; line
			// items and OtherCollection push through the line-key based methods.
			if(objectType.Equals("List") || objectType.Equals("Transaction") ||
				objectType.Equals("KnownList") || objectType.Equals("KnownTransaction"))
			{
				if(aggregates.Count < 1)
				{
					PushEntity();
				}else{
					PushEntityWithAggregate();
				}

			}else if(objectType.Equals("LineItem")){
				PushLineItem(_lineKey, true);
			}else if(objectType.Equals("OtherCollection"))
			{
				PushLineItemOld(_lineKey);
			}

		}

		/// <summary>
		/// Returns a static rsb:info XML fragment describing accepted inputs and outputs; it does
		/// not vary with objectType.
		/// </summary>
		public string Info()
		{

			InfoBuilder buffer = new InfoBuilder();
			buffer.Append("<rsb:info" +
							"                     desc='Searches for an entity in QuickBooks given an objecttype, entityname, and .'>");
			buffer.Append("<input name='entityname'      desc='The name of the entity being searched for.' required='true' />");
			buffer.Append("<input name='objecttype'      desc='The type of object. For instance, KnownTransaction, KnownList, LineItem, List, Transaction, OtherCollection.' value='KnownList, KnownTransaction, LineItem, List, Transaction, OtherCollection' required='true' />");
			buffer.Append("<input name='conn'            desc='The connection property.' />");
			buffer.Append("<input name='tablename'       desc='Optional input in case the tablename is different from the entityname.' />");
			buffer.Append("<input name='*'               desc='Inputs may vary for various operations.' />");
			buffer.Append("<output name='id'             desc='Id of the returned entity.' />");
			buffer.Append("<output name='*'              desc='Entities may be returned with many values.' />");
			buffer.Append("</rsb:info>");
			return buffer.ToString();
		}
		#endregion

		#region RSBCallback Members

		/// <summary>
		/// The cast requires every emitted item to be a QbItemWrapper; records accumulate in
		/// results until the next Clear.
		/// </summary>
		public void FireItem(RSBItem item)
		{
			DataRecord row = ((QbItemWrapper)item).GetRecord();
			results.Add(row);
		}

		#endregion
	}

	/// <summary>
	/// Closes the back-end connections of every query tracked in the inherited queries table and
	/// then reports success.
	/// </summary>
	public class CloseConnection : Core, RSBOperation
	{

		#region RSBOperation Members

		public void Exec(RSBContext ctx)
		{
			// A fresh item is used instead of the request input, so only connection settings and
			// the query guids are sent.
			_input = ctx.CreateItem();

			RSBItem connection = _input;
			Connection.SetupConnection(ctx, connection);


			// Register each open query for closing and forget it.
			int j=0;
			// Each tracked guid is written at the next index of connectionguid, so two open
			// queries give indexes 0 and 1, and is dropped from queries.
			foreach (string connectionGuid in queries.Keys) 
			{
				connection.SetAttr("connectionguid", connectionGuid, j++);
				queries.Remove(connectionGuid);
			}

			
			// Close the connections of the registered queries.
			ctx.Call("qbCloseConnections", _input);
			ctx.SetOutput("success", "true");
			ctx.PushItem();
		
		}

		public string Info()
		{

			InfoBuilder buffer = new InfoBuilder();
			buffer.Append("<rsb:info" +
				"                     desc='Close any open connections to QuickBooks as we close the ADO.NET connection.'>");
			buffer.Append("<output name='success'        desc='Whether the test was successful or not.' />");
			buffer.Append("</rsb:info>");
			return buffer.ToString();
		}

		#endregion
	}


	/// <summary>
	/// Static helpers that read the session's "_connection" record to build connection settings,
	/// locate and configure the connector process, and copy pseudo-column inputs.
	/// </summary>
	public class Connection
	{

		/// <summary>
		/// Builds a space-separated list of Name='value' pairs from the session record and stores
		/// it as "conn" on item, along with page size, version, verbosity, logging and include
		/// flags. Empty settings are skipped, so an empty record gives an empty conn with page size
		/// "500" and verbosity "1".
		/// </summary>
		public static void SetupConnection(RSBContext ctx, RSBItem item)
		{

			// The context must be a QbRequestContext; settings come from the session record, not
			// from the request inputs.
			QbSessionScope sess = ((QbRequestContext)ctx).GetSession();
			DataRecord conn = sess.GetRecord("_connection");

			// url and companyfile are mutually exclusive; having both throws before item is
			// touched.
			if(!StringHelper.IsNullOrEmpty(conn["url"]) && !StringHelper.IsNullOrEmpty(conn["companyfile"]))
			{
				throw new ProviderException("You may only specify a URL or a Company File. If you are using the RemoteConnector, the Company File parameter will be ignored. Set the Company File in the RemoteConnector.");
			}

			string connection = "";
			
			// Auto-start applies only when no url is set and autostartremoteconnector equals
			// "true" in any letter case. The connector then supplies URL, User, Password,
			// ApplicationName and CompanyFile in place of the record's own values.
			if(StringHelper.IsNullOrEmpty(conn["url"]) && !StringHelper.IsNullOrEmpty(conn["autostartremoteconnector"]) && conn["autostartremoteconnector"].ToLower().Equals("true"))
			{
				connection += StartRemoteConnector(conn);
			}else
			{
				if(!StringHelper.IsNullOrEmpty(conn["url"]))
				{
					// Each pair ends with a space so later pairs append directly; url "x" and user
					// "u" give "URL='x' User='u' ".
					connection = connection + "URL='" + conn["url"] + "' ";
				}
				if(!StringHelper.IsNullOrEmpty(conn["user"]))
				{
					connection = connection + "User='" + conn["user"] + "' ";
				}
				if(!StringHelper.IsNullOrEmpty(conn["password"]))
				{
					connection = connection + "Password='" + conn["password"] + "' ";
				}
				if(!StringHelper.IsNullOrEmpty(conn["applicationname"]))
				{
					connection = connection + "ApplicationName='" + conn["applicationname"] + "' ";
				}
				if(!StringHelper.IsNullOrEmpty(conn["companyfile"]))
				{
					connection = connection + "CompanyFile='" + conn["companyfile"] + "' ";
				}

			}

			
			// The pairs from here on are appended in both the auto-start and manual branches.
			if(!StringHelper.IsNullOrEmpty(conn["timeout"]))
			{
				connection = connection + "Timeout='" + conn["timeout"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["delayafterclose"]))
			{
				connection = connection + "DelayAfterClose='" + conn["delayafterclose"] + "' ";
			}
			
			if(!StringHelper.IsNullOrEmpty(conn["applicationid"]))
			{
				connection = connection + "ApplicationId='" + conn["applicationid"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["connectionticket"]))
			{
				connection = connection + "QBOEconnectionTicket='" + conn["connectionticket"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["sessionticket"]))
			{
				connection = connection + "QBOESessionTicket='" + conn["sessionticket"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["onlinelogin"]))
			{
				connection = connection + "QBOELogin='" + conn["onlinelogin"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["firewallhost"]))
			{
				connection = connection + "FirewallHost='" + conn["firewallhost"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["firewallpassword"]))
			{
				connection = connection + "FirewallPassword='" + conn["firewallpassword"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["firewallport"]))
			{
				connection = connection + "FirewallPort='" + conn["firewallport"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["firewalltype"]))
			{
				// Firewall type names are matched case-insensitively to fixed codes; an
				// unrecognised name appends nothing, so the setting is dropped.
				string ftype = conn["firewalltype"].ToUpper();
				if(ftype.Equals("TUNNEL"))
				{
					connection += "FirewallType='1' ";
				}else if(ftype.Equals("SOCKS4"))
				{
					connection += "FirewallType='2' ";
				}else if(ftype.Equals("SOCKS5"))
				{
					connection += "FirewallType='3' ";
				}
			}
			if(!StringHelper.IsNullOrEmpty(conn["firewalluser"]))
			{
				connection = connection + "FirewallUser='" + conn["firewalluser"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["proxyauthorization"]))
			{
				// Proxy authorization follows the same name-to-code mapping; unmatched values
				// append nothing.
				string atype = conn["proxyauthorization"].ToUpper();
				if(atype.Equals("BASIC"))
				{
					connection += "ProxyAuthorization='0' ";
				}else if(atype.Equals("DIGEST"))
				{
					connection += "ProxyAuthorization='1' ";
				}else if(atype.Equals("NONE"))
				{
					connection += "ProxyAuthorization='3' ";
				}else if(atype.Equals("NTLM"))
				{
					connection += "ProxyAuthorization='4' ";
				}
			}
			if(!StringHelper.IsNullOrEmpty(conn["proxypassword"]))
			{
				connection = connection + "ProxyPassword='" + conn["proxypassword"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["proxyport"]))
			{
				connection = connection + "ProxyPort='" + conn["proxyport"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["proxyssl"]))
			{
				// The proxy SSL mode follows the same mapping; unmatched values append nothing.
				string sslmethod = conn["proxyssl"].ToUpper();
				if(sslmethod.Equals("AUTO"))
				{
					connection += "ProxySSL='0' ";
				}else if(sslmethod.Equals("ALWAYS"))
				{
					connection += "ProxySSL='1' ";
				}else if(sslmethod.Equals("NEVER"))
				{
					connection += "ProxySSL='2' ";
				}else if(sslmethod.Equals("TUNNEL"))
				{
					connection += "ProxySSL='3' ";
				}
			}
			if(!StringHelper.IsNullOrEmpty(conn["proxyserver"]))
			{
				connection = connection + "ProxyServer='" + conn["proxyserver"] + "' ";
			}
			if(!StringHelper.IsNullOrEmpty(conn["proxyuser"]))
			{
				connection = connection + "ProxyUser='" + conn["proxyuser"] + "' ";
			}
			
			// store out the connection.
			item.SetAttr("conn", connection);

			// The server certificate setting goes on the item as its own attribute rather than
			// into conn.
			if(!StringHelper.IsNullOrEmpty(conn["sslacceptservercert"]))
			{
				item.SetAttr("SSLServerCert", conn["sslacceptservercert"]);
			}
				
			// default the packet size with 500 if connection ticket isn't used.
			string pagesize = "500";
			if(!StringHelper.IsNullOrEmpty(conn["connectionticket"])){
				pagesize = "-1";
			}
			if(!StringHelper.IsNullOrEmpty(conn["qbpagesize"])){
				pagesize = conn["qbpagesize"];
			}
			
			item.SetAttr("pagesize", pagesize);


			if(!StringHelper.IsNullOrEmpty(conn["qbxmlversion"]))
			{
				item.SetAttr("qbxmlversion", conn["qbxmlversion"]);
			}

			// Verbosity defaults to 1. A logfile is passed on only when verbosity is above 1, so
			// verbosity 1 with a logfile configured writes no Logfile attribute.
			int level = 1;
			if(!StringHelper.IsNullOrEmpty(conn["verbosity"]))
			{
				level = StringHelper.ParseInt(conn["verbosity"]);
			}
			item.SetAttr("Verbosity", "" + level);
			if(!StringHelper.IsNullOrEmpty(conn["logfile"]) && level > 1)
			{
				item.SetAttr("Logfile", conn["logfile"]);
			}

			// Timeout is also set as a separate item attribute, besides the Timeout pair inside
			// conn.
			if(!StringHelper.IsNullOrEmpty(conn["Timeout"]))
			{
				item.SetAttr("timeout", conn["Timeout"]);
			}

			if(!StringHelper.IsNullOrEmpty(conn["IncludeLineItems"]))
			{
				// The connection-level includelineitems default is lower-cased and applied only
				// when item has no value of its own and no id.
				if(StringHelper.IsNullOrEmpty(item.GetAttr("includelineitems")) && StringHelper.IsNullOrEmpty(item.GetAttr("id")))
				{
					item.SetAttr("includelineitems", conn["IncludeLineItems"].ToLower());
				}
			}

			if(!StringHelper.IsNullOrEmpty(conn["IncludeLinkedTxns"]))
			{
				// includelinkedtxns follows the same rule: lower-cased, and only when item has
				// neither its own value nor an id.
				if(StringHelper.IsNullOrEmpty(item.GetAttr("includelinkedtxns")) && StringHelper.IsNullOrEmpty(item.GetAttr("id")))
				{
					item.SetAttr("includelinkedtxns", conn["IncludeLinkedTxns"].ToLower());
				}
			}

			if(!StringHelper.IsNullOrEmpty(conn["WriteToFile"]))
			{
				item.SetAttr("writetofile", conn["WriteToFile"]);
			}
			if(!StringHelper.IsNullOrEmpty(conn["RecordToFile"]))
			{
				item.SetAttr("recordtofile", conn["RecordToFile"]);
			}

		}


		/// <summary>
		/// Returns the configured qbxmlversion, or "3.0" when none is set.
		/// </summary>
		public static string GetQBXMLVersion(RSBContext ctx)
		{

			QbSessionScope sess = ((QbRequestContext)ctx).GetSession();
			DataRecord conn = sess.GetRecord("_connection");

			string version;

			if(!StringHelper.IsNullOrEmpty(conn["qbxmlversion"])){
				version = conn["qbxmlversion"];
			}else{
				version = "3.0";
			}

			return version;
		}

		/// <summary>
		/// Returns the record's connectionobject value; Add passes it with the table-columns
		/// lookup.
		/// </summary>
		public static string GetConnectionHashcode(RSBContext ctx)
		{
			QbSessionScope sess = ((QbRequestContext)ctx).GetSession();
			DataRecord conn = sess.GetRecord("_connection");
			string hashcode = (string)conn["connectionobject"];
			return hashcode;
		}


		/// <summary>
		/// Copies each name in Core.PSEUDO_COLUMNS that has a non-empty input value onto
		/// pseudoColumns; names with empty inputs stay unset.
		/// </summary>
		public static void GetPseudoColumns(RSBItem pseudoColumns, RSBContext ctx)
		{
			for(int i = 0; i < Core.PSEUDO_COLUMNS.Length; i++)
			{
				string pc = Core.PSEUDO_COLUMNS[i];
				if(!StringHelper.IsNullOrEmpty(ctx.GetInput(pc))){
					pseudoColumns.SetAttr(pc, ctx.GetInput(pc));
				}

			}
		}

		/// <summary>
		/// Finds the connector executable and aligns its ini file with the record's port, user,
		/// password, application name and company file. It then starts the connector with -restart
		/// if anything changed, or -start otherwise, and returns connection pairs pointing at it on
		/// the local host. It returns an empty string when the executable is not found, leaving
		/// conn without URL or credentials.
		/// </summary>
		private static string StartRemoteConnector(DataRecord h)
		{
			string retStr = "";
			
			string remoteConnectorLocation = (string)h["remoteconnectorlocation"];
			
			remoteConnectorLocation = GetRemoteConnectorLocation(remoteConnectorLocation);
			
			if(remoteConnectorLocation == null  || !(new FileInfo(remoteConnectorLocation).Exists))
			{
				return retStr;
			}

			// The ini path is the executable path with ".exe" replaced by ".ini"; a missing ini
			// starts from an empty config, which the restart path then writes out.
			string optionsLocation = remoteConnectorLocation.Replace(".exe", ".ini");


			IniFileReader config = null;
			if(optionsLocation != null
				&& optionsLocation.Length > 0
				&& new FileInfo(optionsLocation).Exists)
			{
				config = new IniFileReader(optionsLocation);
			}else{
				config = new IniFileReader();
			}

			string port = (string)h["port"];
			string user = (string)h["user"];
			string password = (string)h["password"];
			string companyFile = (string)h["companyfile"];
			string appname = (string)h["applicationname"];
			
			IniSection options = null;
			IniSection serviceUser = null;

			// find the options and the service user
			for(int i = 0; i < config.Sections.Count; i++)
			{
				// The "options" section is matched by name. The service user is the section named
				// like the user, case-insensitively, or, when no user is given, the first
				// non-options section.
				IniSection iniSection = config.Sections[i];
				if(iniSection.SectionName.ToLower().Equals("options"))
				{
					options = iniSection;
				}else{
					if(((user == null || user.Length == 0) && serviceUser == null)
						|| (user != null && iniSection.SectionName.ToLower().Equals(user.ToLower())))
					{
						serviceUser = iniSection;
					}
				}
			}

			bool restart = false;

			// A missing options section or a changed port forces a restart; a null port keeps the
			// stored one.
			if(options == null)
			{
				restart = true;
				options = new IniSection();
				options.SectionName = "options";
				config.Sections.Add(options);
			}else{
				if(port != null && (!port.Equals(options.Lookup["port"])))
				{
					restart = true;
					options.Lookup["port"] = port;
				}
			}

			//now for any null options we will set a default.
			if(StringHelper.IsNullOrEmpty((string)options.Lookup["port"]))
			{
				options.Lookup["port"] = "2080";
			}
			
			// With no matching user section, a new one is built from the record, filling in a
			// default user name, a generated random password and a default application name, and a
			// restart is forced.
			if(serviceUser == null)
			{
				restart = true;
				if(user == null || user.Length == 0)
					user = "melmetro";
				if(password == null || password.Length == 0)
					password = Tools.GenerateRandomString(RandomNumbers.GenerateRandomInteger(10));
				if(appname == null || appname.Length == 0)
					appname = "MelmeTro QuickBooks Connector";

				serviceUser = new IniSection();
				serviceUser.SectionName = user;
				serviceUser.Lookup["password"]= password;
				serviceUser.Lookup["appname"] = appname;
				if(companyFile != null && companyFile.Length > 0)
				{
					serviceUser.Lookup["companyfile"] = companyFile;
				}
				config.Sections.Add(serviceUser);
			}else{
				// For an existing user, a differing password, appname or company file updates the
				// section and forces a restart. A null password or appname keeps the stored value,
				// but a null or empty company file clears a stored one.
				if(password != null && (!password.Equals(serviceUser.Lookup["password"])))
				{
					restart = true;
					serviceUser.Lookup["password"] = password;
				}
				if(appname != null && (!appname.Equals(serviceUser.Lookup["appname"])))
				{
					restart = true;
					serviceUser.Lookup["appname"] = appname;
				}
				string currentCompanyFile = (string)serviceUser.Lookup["companyfile"];
				if((Tools.IsNullOrEmpty(companyFile) && !Tools.IsNullOrEmpty(currentCompanyFile))
					|| (companyFile != null && !companyFile.Equals(currentCompanyFile)))
				{
					restart = true;
					serviceUser.Lookup["companyfile"] = companyFile;
				}
			}

			
			// The ini is rewritten only on restart, options first and then the other sections in
			// order; write and close failures surface as ProviderException.
			if(restart)
			{

				TextWriter optionsTw = null;
				try
				{
					optionsTw = new StreamWriter(optionsLocation);

					WriteSectionData(optionsTw, options);

					for(int i = 0; i < config.Sections.Count; i++)
					{
						IniSection iniSection = config.Sections[i];
						if(!iniSection.SectionName.ToLower().Equals("options"))
						{
							WriteSectionData(optionsTw, iniSection);
						}
					}

				}
				catch (Exception e)
				{
					throw new ProviderException(e);
				}
				finally
				{
					if (optionsTw != null)
					{
						try { optionsTw.Close(); }
						catch (IOException e) { throw new ProviderException(e); }
					}
				}

				StartProcess(remoteConnectorLocation, "-restart");

			}else{

				StartProcess(remoteConnectorLocation, "-start");
			
			}
			
			// The pairs come from the possibly updated sections, so generated credentials reach
			// the connection string.
			retStr += "URL='http://localhost:" + options.Lookup["port"] + "' ";
			retStr += "User='" + serviceUser.SectionName + "' ";
			retStr += "Password='" + serviceUser.Lookup["password"] + "' ";
			retStr += "ApplicationName='" + serviceUser.Lookup["appname"] + "' ";
			if(serviceUser.Lookup["companyfile"] != null && ((string)serviceUser.Lookup["companyfile"]).Length > 0){
				retStr += "CompanyFile='" + serviceUser.Lookup["companyfile"] + "' ";
			}
			
			return retStr;
			
		}
		
		/// <summary>
		/// Launches the executable hidden, with its own directory as working directory and args
		/// only when non-empty, and returns after at most two seconds whether or not it has exited.
		/// </summary>
		private static void StartProcess(string processName, string args){
			
			Process proc = new Process();
			proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden;
			FileInfo fi = new FileInfo(processName);
			proc.StartInfo.WorkingDirectory = fi.Directory.FullName;

			if(!(args == null || args.Equals("")))
			{
				proc.StartInfo.Arguments = args;
			}
			
			proc.StartInfo.CreateNoWindow = true;
			proc.StartInfo.FileName = processName;
			proc.StartInfo.UseShellExecute = false;
			
			proc.Start();
			proc.WaitForExit(2000);
			
		}

		/// <summary>
		/// Writes a blank line, "[name]", and then one key=value line per entry with CRLF endings,
		/// in the Lookup's key enumeration order.
		/// </summary>
		private static void WriteSectionData(TextWriter tw, IniSection iniSection)
		{
			try
			{
				tw.Write("\r\n[" + iniSection.SectionName + "]\r\n");
				IEnumerator en = iniSection.Lookup.Keys.GetEnumerator();
				while (en.MoveNext())
				{
					string key = (string)en.Current;

					tw.Write(key + "=" + iniSection.Lookup[key] + "\r\n");
				}
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
		}
		
		/// <summary>
		/// Searches dirLoc itself and then its fixed connector subfolder; returns null when neither
		/// has the file.
		/// </summary>
		private static string FindFile(string name, string dirLoc)
		{
			string retStr = FindFile2(name, dirLoc);
			if(!StringHelper.IsNullOrEmpty(retStr))
			{
				return retStr;
			}
			retStr = FindFile2(name, dirLoc+"\\QuickBooksRemoteConnector");
			if(!StringHelper.IsNullOrEmpty(retStr))
			{
				return retStr;
			}
			return null;
		}
		
		
		/// <summary>
		/// Returns the first file in dirLoc whose trimmed, lower-cased full path ends with name, so
		/// name must be lower case to match. A null, empty or missing directory gives null, and
		/// subfolders are not searched.
		/// </summary>
		private static string FindFile2(string name, string dirLoc)
		{
			if(dirLoc != null && dirLoc.Length > 0)
			{
				DirectoryInfo di = new DirectoryInfo(dirLoc);
				if(di.Exists)
				{
					FileInfo[] files = di.GetFiles();
					for(int i = 0; i< files.Length; i++)
					{
						if((files[i].FullName.Trim().ToLower()).EndsWith(name)){
							return files[i].FullName;
						}
					}
				}
			}
			
			return null;
			
			
		}
		
		/// <summary>
		/// A given path to an existing .exe is used as is. Otherwise the fixed file name is
		/// searched in the given directory, the current directory and then the executing assembly's
		/// directory, each with its subfolder, and null is returned if none has it.
		/// </summary>
		private static string GetRemoteConnectorLocation(string remoteConnector)
		{

			string rcName = "qbconnectorservice.exe";
			
			remoteConnector = remoteConnector==null?"":remoteConnector;
			
			FileInfo fi = remoteConnector.Length > 0 ? new FileInfo(remoteConnector) : null;
			
			if(fi != null && fi.Exists && fi.Name.EndsWith(".exe"))
			{
				return remoteConnector;
			}
			
			string retStr = FindFile(rcName, remoteConnector);
			if(!StringHelper.IsNullOrEmpty(retStr))
			{
				return retStr;
			}
			
			retStr = FindFile(rcName, Directory.GetCurrentDirectory());
			if(!StringHelper.IsNullOrEmpty(retStr))
			{
				return retStr;
			}

			
			String loc = System.IO.Path.GetDirectoryName(
					new Uri(Assembly.GetExecutingAssembly().GetName().CodeBase).LocalPath);
			retStr = FindFile(rcName, loc);
			if(!StringHelper.IsNullOrEmpty(retStr))
			{
				return retStr;
			}
			
			return null;
			
		}
		

	}

	/// <summary>
	/// Deletes an entity, transaction or line item; FireItem collects the records returned by the
	/// call.
	/// </summary>
	public class Delete : Core, RSBOperation, RSBCallback
	{

		#region RSBOperation Members

		/// <summary>
		/// Requires an id, chooses the delete operation from objectType, and echoes the input id as
		/// the only output.
		/// </summary>
		public void Exec(RSBContext ctx)
		{


			// Checked before CommonSetup, so a missing id fails without any setup.
			if(StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
			{
				throw new ProviderException("The Id must be specified to perform an delete.");
			}

			CommonSetup(ctx);

			
			string updateName = "";
			// Known types call qbDelete<name> with the id; generic List and Transaction call
			// qbDelete with objecttype "List" or "Txn" plus objectname.
			if (objectType.Equals("KnownList") || objectType.Equals("KnownTransaction"))
			{
				updateName = "qbDelete" + objectName;
				_input.SetAttr("id", ctx.GetInput("id"));
			}
			else if(objectType.Equals("List") || objectType.Equals("Transaction"))
			{
				updateName = "qbDelete";
				if(objectType.Equals("List"))
				{
					_input.SetAttr("objecttype", "List");
				}else{
					_input.SetAttr("objecttype", "Txn");
				}
				_input.SetAttr("objectname", objectName);
			}
			else if(objectType.Equals("LineItem"))
			{
				// Deleting a line item is an update of its parent: SetLineId targets the line and
				// DELETE is the item behavior. OtherCollection has no branch and is rejected
				// below.
				updateName = "qbUpdate" + objectName;
				SetLineId(ctx.GetInput("id"));
				SetItemBehavior(ctx, "DELETE");
			}
			
			if (StringHelper.IsNullOrEmpty(updateName))
			{
				throw new ProviderException("The ObjectType must be KnownList, KnownTransaction, LineItem, List, or Transaction.");
			}

			

			// execute the query
			results.Clear();
			ctx.Call(updateName, _input, this);

			// The pushed id is the input id, not a value read from results.
			ctx.SetOutput("id", ctx.GetInput("id"));
			ctx.PushItem();

		}

		public string Info()
		{

			InfoBuilder buffer = new InfoBuilder();
			buffer.Append("<rsb:info" +
							"                     desc='Deletes a single entity, transaction, or lineitem from QuickBooks.'>");
			buffer.Append("<input name='entityname'      desc='The name of the entity being searched for.' required='true' />");
			buffer.Append("<input name='id'              desc='The id of the object if performing a get operation.' required='true' />");
			buffer.Append("<input name='objecttype'      desc='The type of object. For instance, KnownTransaction, KnownList, LineItem, List, Transaction, OtherCollection.' value='KnownList, KnownTransaction, LineItem, List, Transaction, OtherCollection' required='true' />");
			buffer.Append("<input name='conn'            desc='The connection property.' />");
			buffer.Append("<input name='*'               desc='Inputs may vary for various operations.' />");
			buffer.Append("<output name='id'             desc='Id of the returned entity.' />");
			buffer.Append("<output name='*'              desc='Entities may be returned with many values.' />");
			buffer.Append("</rsb:info>");
			return buffer.ToString();
		}

		#endregion

		#region RSBCallback Members

		public void FireItem(RSBItem item)
		{
			DataRecord row = ((QbItemWrapper)item).GetRecord();
			results.Add(row);
		}

		#endregion
	}

	/// <summary>
	/// Runs the operation named by operationname with the request input plus connection settings,
	/// and turns each returned record into one output row.
	/// </summary>
	public class ExecuteReport : Core, RSBOperation, RSBCallback
	{
		#region RSBOperation Members
		public void Exec(RSBContext ctx)
		{
			_ctx = ctx;
			_input = ctx.CreateItem();
			// The request input is copied onto a fresh item, which then receives the connection
			// attributes.
			_input.CopyFrom(ctx.GetInputItem());

			RSBItem connection = _input;
			Connection.SetupConnection(ctx, connection);


			string name = ctx.GetInput("operationname");


			results.Clear();
			ctx.Call(name, _input, this);
			
			PushStoredProc();
		}
		#endregion
		#region RSBCallback Members
		/// <summary>
		/// Uses the _ctx assigned in Exec, so it must run after Exec. Each record becomes one item
		/// with a 1-based id, rowtype from qb:rowtype, and ColumnValue1..n from the indexed
		/// qb:column_value values. The count n comes from GetInt("column_value"), so 3 gives
		/// ColumnValue1 to ColumnValue3.
		/// </summary>
		public void PushStoredProc(){

			for(int i = 0; i < results.Count; i++)
			{

				DataRecord row = (DataRecord)results[i];
				_ctx.SetOutput("id", "" + (i+1));
				_ctx.SetOutput("rowtype", (string)row["qb:rowtype"]);
				for(int j = 0; j < row.GetInt("column_value"); j++)
				{
					_ctx.SetOutput("ColumnValue" + (j+1), (string)row["qb:column_value", j+1]);
				}
				_ctx.PushItem();
			}
		}

		public string Info()
		{

			InfoBuilder buffer = new InfoBuilder();
			buffer.Append("<rsb:info" +
							"                     desc='Executes a stored procedure.'>");
			buffer.Append("<input name='operationname'   desc='The name of the operation being executed.' required='true' />");
			buffer.Append("<input name='*'               desc='Inputs may vary for various operations.' />");
			buffer.Append("<output name='id'             desc='Id of the returned entity.' />");
			buffer.Append("<output name='*'              desc='Entities may be returned with many values.' />");
			buffer.Append("</rsb:info>");
			return buffer.ToString();
		}

		/// <summary>
		/// Same collection as in Add: each emitted QbItemWrapper's record is appended to results
		/// for PushStoredProc.
		/// </summary>
		public void FireItem(RSBItem item)
		{
			DataRecord row = ((QbItemWrapper)item).GetRecord();
			results.Add(row);
		}

		#endregion
	}
}
