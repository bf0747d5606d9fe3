/*
 * Runs an HTTP endpoint that takes POSTed QBXML, checks Basic credentials and a checksum header,
 * and passes the request to one shared ListRequest. NotifyOpened gives each connection a
 * SyncRequest in connections. NotifyData then moves it through the AcceptState values: request
 * line, then headers copied into SyncRequest fields, then body chunks collected until
 * Content-Length is reached. ProcessXmlRequest picks a connection string from the matched
 * AuthOption, and ProcessRequest runs the action named by the interaction-type header. The
 * ListRequest and currentUser are shared by all connections, so a request under a different
 * connection string closes the open session first. Logs and notifications go to the IEventRaiser,
 * when the interface object implements it.
 */
namespace QbXml.Transactions {
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed class QuickBooksSyncServer : SecureConnectionServer, IServerEvents, IComponentHost, IChargeSettings {
	/// <summary>
	/// Holds the connection string last given to qb.SetConnectionString by ProcessRequest. Each
	/// request's string is compared with it to decide whether the open session must be closed
	/// first. GetTimeout clears it.
	/// </summary>
	string currentUser;

	[DllImport("kernel32.dll", CharSet=CharSet.Auto, ExactSpelling=false)]
	internal static extern bool CloseHandle(IntPtr hObject);

	/// <summary>
	/// Authorize passes logon type 2 (interactive) when useInteractiveLogon is set and 3 (network)
	/// otherwise, with provider 0 (default). It judges success only by whether a non-zero token
	/// came back.
	/// </summary>
	[DllImport("advapi32.dll", SetLastError=true)]
	public static extern bool LogonUser(string lpszUsername, string lpszDomain, string lpszPassword, int dwLogonType, int dwLogonProvider, out IntPtr phToken);

	/// <summary>
	/// Stays null when the interface object does not implement IEventRaiser; every Notify method
	/// then does nothing.
	/// </summary>
	private IEventRaiser eventRaiser = null;
	public QuickBooksSyncServer(object iface, object msgLog) : base(iface, msgLog)
	{
		if (iface is IEventRaiser)
		{
		    eventRaiser = (IEventRaiser) iface;
		}
		// qb must exist before GetTimeout runs, because GetTimeout calls into it to reset the
		// defaults.
		qb = new ListRequest(this, msgLog);
		GetTimeout();
	}
	
	/// <summary>
	/// FindAuthOption matches these AuthOption entries by name. The matched index is stored in
	/// SyncRequest.MaxResults, so ProcessXmlRequest can use that option's description as the
	/// connection string.
	/// </summary>
	private ConnectionList authOptions = new ConnectionList();
	public ConnectionList GetDefaultHost()
	{
		return authOptions;
	}
	
    /// <summary>
    /// Used when an authenticated request has no option index (-1), and by writes to the
    /// ConnectedToQB setting.
    /// </summary>
    private string defaultConnectionString = "";
	/// <summary>
	/// Sent to qb as an "AuthFlags=" config line before every request.
	/// </summary>
	private int authFlags = 0;
	private ListRequest qb = null;
	private bool useInteractiveLogon = false;
	/// <summary>
	/// One SyncRequest per open connection, found by connection id. Entries are added in
	/// NotifyOpened and removed in NotifyClosed.
	/// </summary>
	private ConnectionList connections = new ConnectionList();
	
    public bool GetExclusiveAddress()
    {
	    // True when wO() is non-empty. Callers use this to decide whether CloseSession is needed,
	    // and ReadSetting reports it as ConnectedToQB.
	    return qb.RequestHandler.wO().Length > 0;
    }
    
    public int IsListening()
    {
	    return base.GetTimeout();
    }
    
    public bool Stop()
    {
	    return ((RR() == (int) SOCKET_STATUS.STATE_LISTENING) ? true : false);        
    }
    
    public void SetTimeout2(int timeout)
    {
        // Zero is refused with code 105; GetTimeout passes 30, so the reset never trips this.
        if (timeout == 0)
	        throw new QbException(105, "Invalid timeout. All connections must be synchronous.");

	    base.SetTimeout(timeout);
    }
    
    public void SetPersistentMode(bool On)
    {
        if (On == true)
	        RN((int) SOCKET_STATUS.STATE_LISTENING);
        else
        {
            // Turning the mode off also clears the pause before the state is set to closed.
            SetPaused(false);
            RN((int) SOCKET_STATUS.STATE_CLOSED);
        }        
    }
    
    public void GetTimeout()
    {
        // Restores the defaults: first shuts down and closes any session, then sets port 2080,
        // clears the user, connection string and flags, sets the timeout to 30 and starts an empty
        // auth list.
        GetMaxLineLength();
        if (GetExclusiveAddress())
        {
            qb.CloseSession();
        }
        SetPaused(false);
        RN((int) SOCKET_STATUS.STATE_CLOSED);
        SetLocalPort(2080);
        qb.ResetState();
        ((Constants)qb).Config("ParseResponse=False");
        this.currentUser = "";
        defaultConnectionString = "";
        authFlags = 0;
        SetTimeout2(30);
	    authOptions = new ConnectionList();
    }
    
    public void GetMaxLineLength()
    {
	    NotifyLog("", "Shutting down server.");
	    try
	    {
                // The finally block makes sure a session left open is closed even if
                // base.GetDefaultHost throws.
                base.GetDefaultHost();
        }
        finally
        {
            if (GetExclusiveAddress())
            {
                qb.CloseSession();
            }
        }
    }
    
    
    protected internal override void AcceptLoop()
    {
        // The keep-alive thread starts only when PersistentIdleTimeout (wA) is non-zero.
        if (qb.RequestHandler.wA() != 0)
        {
            Thread t = new Thread(new ThreadStart(KeepAliveLoop));
            t.Start();
        }
        base.AcceptLoop();
    }
    
    private void KeepAliveLoop()
    {
        // Spins without sleeping until listening starts. After that it repeats wy, fx and ih on
        // deg under the lock for as long as listening lasts.
        while (Listening == false)
        ;
        
        while (Listening)
        {
            lock (deg)
            {
                // Checked again inside the lock because Listening may change while the lock is
                // being waited for. On stop, wx runs only if a session is still open.
                if (Listening == false)
                {
                    if (GetExclusiveAddress())
                    {
                        qb.RequestHandler.wx();
                        SocketUtil.fx(deg);
                    }
                    break;
                }
                    
                qb.RequestHandler.wy();
                SocketUtil.fx(deg);
	        SocketUtil.ih(deg, 100);
            }
        }
    }

    
    private void Log(string connectionId, string t)
    {
	    // Builds "[MM/dd/yyyy HH:mm:ss] text", inserting " - " plus GetRemoteHost(id) before the
	    // bracket only for a non-empty id other than "-1". Log("", "x") therefore reaches
	    // NotifyLog with id "-1" and no host.
	    string t2 = TimeFormatter.iN(System.DateTime.Now, "MM/dd/yyyy HH:mm:ss");
	    String logTime = "[" + t2;
	    if (!connectionId.Equals("-1") && connectionId.Length > 0)
	    {
		    logTime += " - " + GetRemoteHost(connectionId);
	    }
	    logTime += "] " + t;
	
        NotifyLog( (connectionId.Length > 0) ? connectionId : "-1", logTime);
    }
    
    private string ProcessRequest(string qbxmlRequest, string User, int authMode)
    {
	    string response = "";
	
	    // A value of -1 is treated as authModeNone, which runs the raw QBXML.
	    if (authMode == -1)
		    authMode = (int) AUTH_MODES.authModeNone;
		
	    if (GetExclusiveAddress())
	    {
            // When a session is open for a different connection string, it is closed and qb is
            // reset, so one user's session never serves another user's request.
            if (this.currentUser.Equals(User) == false)
            {
                qb.CloseSession();
                qb.ResetState();
                ((Constants)qb).Config("ParseResponse=False");
            }
	    }

	    // This also runs right after the close above, so the new string is applied and recorded in
	    // currentUser.
	    if (GetExclusiveAddress() == false)
	    {
            qb.SetConnectionString(User);
            ((Constants)qb).Config("ParseResponse=False");
            this.currentUser = User;
	    }

        ((Constants)qb).Config("AuthFlags=" + authFlags);

	    // Values not listed in AUTH_MODES match no case and return "".
	    switch (authMode)
	    {
            case (int) AUTH_MODES.authModeQBPassword:
                response = qb.GetDllVersion();
                break;
            case (int) AUTH_MODES.authModeUseLoginDialog:
                response = qb.GetSupportedVersions();
                break;
            case (int) AUTH_MODES.authModeBasic:
                response = qb.GetCompanyFileName();
                break;
            case (int) AUTH_MODES.authModeNone:
                try
                {	        
                    response = qb.ProcessRawXml(qbxmlRequest);
                }
                catch (Exception ex)
                {
                    // On failure the session is closed and the error is logged. The exception is
                    // then rethrown, so ProcessXmlRequest answers with status 517.
                    qb.CloseSession();
                    Log("-1", "QuickBooks Error: " + ex.Message);
                    Log("", "Closed persistent connection to QuickBooks.");
                    throw ex;
                }
                break;
            case (int) AUTH_MODES.authModeKeepOpen:
                // Opens a session only if none is open, so repeated keep-open requests do nothing
                // more.
                if (GetExclusiveAddress() == false)
                {
                    qb.EstablishSession();
                    Log("", "Opened persistent connection to QuickBooks.");
                }
                break;
            case (int) AUTH_MODES.authModeClose:
                // When PersistentIdleTimeout is non-zero, close requests are logged and ignored,
                // leaving the session to the keep-alive thread.
                if (qb.RequestHandler.wA() > 0)
                {
                    Log("", "Persistent connection enabled, ignoring close connection request.");
                }
                else
                {
                    if (GetExclusiveAddress() == true)
                        qb.CloseSession();
                    Log("", "Closed persistent connection to QuickBooks.");
                }
                break;
	    }
	
	    return response;
    }

    private void ProcessXmlRequest(string connectionId)
    {
    
	    string response = "";
	    string htmlResponse = "";
	    SyncRequest conn = null;

	    try
	    {
		    // A connection id that is not registered throws here, and the request is dropped with
		    // only a log line.
		    conn = (SyncRequest) connections.GetItem(connections.IndexOf(connectionId));
	    }
	    catch (Exception ex)
	    {
		    Log(connectionId, "No data at specified ConnectionId. (ProcessXMLRequest)");
		    return;
	    }

	    // Get the QBXML request
	    string qbxmlRequest = conn.Ticket;
	    
	    // Verify MIC
	    try
	    {
		    // conn.Result holds the X-AcctSyncMIC header. A mismatch, signalled by
		    // QbStatusException, gives status 400 and the connection is closed.
		    ChecksumHelper.VerifyChecksum(qbxmlRequest, conn.Result);
	    }
	    catch (QbStatusException ex)
	    {			
		    htmlResponse = "HTTP/1.0 400 Bad Request\r\n";
		    htmlResponse += "Connection: close\r\n";
		    htmlResponse += "\r\n\r\n";
		    
		    Log(connectionId, HttpText.ToTextBytes(htmlResponse));

		    // Close the connection
		    CloseConnection(connectionId, false);

		    Log(connectionId, "Integrity check failed, request was refused.");
		    return;
	    }


	    string certiPath = this.defaultConnectionString;

	    // Authorize sets MaxResults to the matched AuthOption index, or to -1 when no option
	    // applies.
	    int connectionIndex = conn.MaxResults;
	    if (connectionIndex != -1)
	    {
		    AuthOption item = (AuthOption) authOptions.GetItem(connectionIndex);
		    certiPath = item.GetDescription();
	    }
	    
	    try
	    {
		    response = ProcessRequest(qbxmlRequest, certiPath, conn.ErrorCode);
	    }
	    catch (Exception ex)
	    {
		    
		    // An exception has occurred, get the message and return an HTTP error response
		    string errMsg = "Error: " + ex.Message;
		    
		    Log(connectionId, errMsg);

		    // The error message appears both in the status line and in the body.
		    htmlResponse = "HTTP/1.0 517 Server " + errMsg + "\r\n";
            htmlResponse += "X-AcctSyncConnectorVersion: 2.0\r\n";
		    htmlResponse += "\r\n" + errMsg + "\r\n";

		    Log(connectionId, HttpText.ToTextBytes(htmlResponse));

		    // Close the connection
		    CloseConnection(connectionId, false);
		    return;
	    }
	    
	    htmlResponse = "HTTP/1.0 200 OK\r\n";
	    htmlResponse += "Content-Type: text/plain\r\n";
	    htmlResponse += "X-AcctSyncConnectorVersion: 2.0\r\n";
	    // The +2 covers the trailing "\r\n". For example, a response of "abc" gives Content-Length
	    // 5.
	    htmlResponse += "Content-Length: " + (response.Length+2) + "\r\n";
	    htmlResponse += "\r\n" + response + "\r\n";

        try
        {
            Log(connectionId, HttpText.ToTextBytes(htmlResponse));
        }
        catch (QbException ex)
        {
            Log(connectionId, "Send Error: " + ex.Message);
            CloseConnection(connectionId, false);
        }

	    NotifyResponse(connectionId, connectionIndex, response);

	    // Close the connection
	    CloseConnection(connectionId, false);
    }
    
    private void CloseConnection(string connectionId, bool keepAlive)
    {
	    GetConnection(connectionId).Rs(keepAlive);
    }
    
    private void SendRaw(string connectionId, string data, int dataLen)
    {
	    GetConnection(connectionId).EP(HttpText.ToTextBytes(data), 0, dataLen);
    }
    
    private string GetRemoteHost(string connectionId)
    {
	    string output = GetConnection(connectionId).RJ();
	    return output;
    }

    protected internal override void NotifyData(string connectionId, byte[] indata, bool bPartial)
    {
    
        // Each call handles one incoming chunk according to conn.InteractionMode, which holds an
        // AcceptState value.
        RequestBuffer myData = new RequestBuffer();
        
        myData.uE(indata);
        
	    SyncRequest conn = null;

	    try
	    {
		    conn = (SyncRequest) connections.GetItem(connections.IndexOf(connectionId));
	    }
	    catch (Exception ex)
	    {
		    Log(connectionId, "No data at specified ConnectionId (DataIn).");
		    return;
	    }
	    
	    // Process the data
	    switch (conn.InteractionMode)
	    {
		    case 4:
			    // In ACC_ST_INIT, "POST / HTTP" must appear in the chunk. Otherwise the reply is
			    // 404 and the mode becomes 0 (ACC_ST_NONE), which no case handles, so later data
			    // is ignored.
			    if (myData.ui("POST / HTTP") != -1)
			    {
				    // The header starts with "POST / HTTP",
				    // wait for the headers
				    conn.InteractionMode = 2;
			    }
			    else
			    {
				    Log(connectionId, "Invalid request refused: " + myData.Pq());
				    Log(connectionId, HttpText.ToTextBytes("HTTP/1.0 404 Not Found\r\nConnection: close\r\n\r\n\r\n"));
				    CloseConnection(connectionId, false);
				    if (conn != null)
				    {
					    conn.InteractionMode = 0;
				    }
			    }
			    break;
		    case 2:
			    {
				    // Each chunk is treated as one header line and split into name and value.
				    String strKey = HttpHeaderParser.GetName(myData.Pq());
				    String strValue = HttpHeaderParser.GetValue(myData.Pq());
				    NotifyHeader(connectionId, strKey, strValue);
				
				    // Content-Length goes to Flags, Authorization to CompanyFile (read by
				    // Authorize), X-AcctSyncInteractionType to ErrorCode (the mode for
				    // ProcessRequest) and X-AcctSyncMIC to Result (the checksum).
				    if (strKey.Equals("Content-Length"))
				    {
					    conn.Flags = ((Constants)this).ParseHeaderInt(strValue.Trim());
				    }
				    else if (strKey.Equals("Authorization"))
				    {
					    conn.CompanyFile = strValue.Trim();
				    }
				    else if (strKey.Equals("X-QBXMLVersion"))
				    {
					    conn.SessionId = strValue.Trim();
				    }
				    else if (strKey.Equals("X-AcctSyncVersion"))
				    {
					    conn.Token = strValue.Trim();
				    }
				    else if (strKey.Equals("X-AcctSyncInteractionType"))
				    {
					    conn.ErrorCode = ((Constants)this).ParseHeaderInt(strValue.Trim());
				    }
				    else if (strKey.Equals("X-AcctSyncApplicationName"))
				    {
				  	    conn.ApplicationId = strValue.Trim();
				    }
				    else if (strKey.Equals("X-AcctSyncCompanyFile"))
				    {
					    conn.ApplicationName = strValue.Trim();
				    }
                    else if (strKey.Equals("X-AcctSyncConnectionMode"))
                    {
                        conn.StatusCode = ((Constants)this).ParseHeaderInt(strValue.Trim());
                    }
                    else if (strKey.Equals("X-AcctSyncMIC"))
                    {
                        conn.Result = strValue.Trim();
                    }
                    else if (strKey.Equals("X-AcctSyncAuthFlags"))
                    {
                        conn.QbxmlVersion = strValue.Trim();
                    }
				    else if (myData.Px() == 0)
				    {
					    // Reached when no known header matched and Px() returns 0. A zero
					    // Content-Length goes back to waiting for a request line; otherwise body
					    // collection starts with an empty Ticket.
					    if (conn.Flags == 0)
					    {
						    conn.InteractionMode = 4;
					    }
					    else
					    {
						    conn.InteractionMode = 3;
						    SendRaw(connectionId, "", 0);
						    conn.Ticket = "";
					    }
				    }
			    }
			    break;
		    case 3:
			    // Authorize runs on every body chunk, so a rejected credential ends the connection
			    // before that chunk is appended.
			    if (Authorize(connectionId, conn))
			    {
				    conn.Ticket += myData.Pq();
				
				    // send it to the UI
				    NotifyData(connectionId, conn.MaxResults, myData.Pq());
				
				    // Length is counted in characters. With Content-Length 10 and chunks of 6 and
				    // 4, the second chunk brings Ticket to 10 and the request is processed.
				    if (conn.Ticket.Length >= conn.Flags)
				    {
					    ProcessXmlRequest(connectionId);
				    }
			    }
			    break;
	    }
    }

	/// <summary>
	/// Linear search with a case-insensitive name match. It returns the first matching index, or -1
	/// when nothing matches or the list is empty.
	/// </summary>
	private int FindAuthOption(string user)
	{
		int i = -1;
		
		for (int j=0; j < authOptions.GetCount(); j++)
		{
			AuthOption item = (AuthOption) authOptions.GetItem(j);
			if (HttpText.EqualsIgnoreCase(item.GetName(), user) == true)
			{
				i = j;
				break;
			}
		}
		return i;
	}
	
	private bool Authorize(string connectionId, SyncRequest conn)
	{
	    // Reset first, so a failed or unknown login leaves -1.
	    conn.MaxResults = -1;

		string basicAuth = conn.CompanyFile.Trim();
		if (basicAuth.StartsWith("Basic ") == true)
			basicAuth = basicAuth.Substring(6).Trim();
		
		// The decoded credentials are split by HttpHeaderParser into name and value, the same way
		// a header line is split.
		basicAuth = HttpText.GetString(HttpText.FromBase64(HttpText.ToTextBytes(basicAuth))).Trim();
		
		string username = HttpHeaderParser.GetName(basicAuth);
		string password = HttpHeaderParser.GetValue(basicAuth);

		if (username == null)
			username = "";
		if (password == null)
			password = "";
		
		// A one-element array, so the NotifyAuthorization handler can change the outcome. If it
		// grants an unknown user (j is -1), MaxResults stays -1 and the default connection string
		// is used.
		bool[] b = new bool[1];
		b[0] = false;

		int j = -1;

	    try
	    {
		    j = FindAuthOption(username);
            if (j != -1)
            {
	            AuthOption item = (AuthOption) authOptions.GetItem(j);
			    if (item.GetAuthMode() == 1) // if it's windows user
			    {
				    String dm = "";
				    String u = username;
				    int pos = u.IndexOf("\\");
				    if (pos > -1)
				    {
					    dm = u.Substring(0, pos);
					    u = u.Substring(pos + 1, u.Length - pos - 1);
				    }
				    
				    System.IntPtr token = System.IntPtr.Zero;
				    QuickBooksSyncServer.LogonUser(u, dm, password, useInteractiveLogon ? 2 : 3, 0, out token);
				    if (token != System.IntPtr.Zero)
				    {
					    b[0] = true;
					    CloseHandle(token); // prevent a handle leak
				    }
				    else
				    {
					    this.LogError(ErrorCodes.Rh());
					    b[0] = false;
				    }
			    }
			    else
			    {
				    // The password must match exactly, while the user name match is
				    // case-insensitive.
				    if (password.Equals(item.GetValue()))
				    {
					    b[0] = true;
				    }
			    }
            }
	    }
	    catch (Exception ex)
	    {
		    // Any exception during the check denies access.
		    b[0] = false;
	    }
	
	    NotifyAuthorization(connectionId, j, username, password, b);

	    if (b[0] == false)
		    {
			    string response = "";
			    response = "HTTP/1.0 401 Authorization Required\r\n";
			    response += "WWW-Authenticate: Basic realm=\"EvsaVelQB Remote Connector\"\r\n";
			    response += "Connection: close\r\n";
			    response += "\r\n\r\n";

			    Log(connectionId, HttpText.ToTextBytes(response));
			
			    // Close the connection
			    CloseConnection(connectionId, false);
			    
			    Log(connectionId, "Connection refused: " + username);
			    
			    return false;
		    }
		    else
		    {
               conn.MaxResults = j;
			   return true;
		    } 
    }
    
    protected internal override void NotifyOpened(string connectionId, int index, string remoteHostIP)
    {
        Log(connectionId, "Client has connected.");
		// "\r\n" is sent as soon as the client connects. The SyncRequest is then registered in
		// ACC_ST_INIT, so NotifyData can find it.
		SendRaw(connectionId, "\r\n", 2);
		
       	if (eventRaiser != null)
       	{
	        eventRaiser.C(connectionId, index, remoteHostIP);
	    }

        connections.Append(new SyncRequest(connectionId, (int) AcceptState.ACC_ST_INIT));
    }
    
    protected internal override void NotifyClosed(string connectionId, int index, string remoteHostIP)
    {
        Log(connectionId, "Client has disconnected.");
        try
        {
            // The finally block makes sure event D is raised even if the removal throws.
            connections.RemoveIfPresent(connections.IndexOf(connectionId));
        }
        finally
        {        
            if (eventRaiser != null)
       	    {
	            eventRaiser.D(connectionId, index, remoteHostIP);
	        }
	    }
    }
    
    protected internal void NotifyLog(string connectionId, string output)
    {
	    if (eventRaiser != null)
	    {
	        eventRaiser.Eg(connectionId, output);
	    }
    }

    /// <summary>
    /// bret is passed to the handler as is, so its element can be changed before Authorize reads
    /// it.
    /// </summary>
    protected internal void NotifyAuthorization(string connectionId, int accessIndex, string user, string password, bool[] bret)
    {
	    if (eventRaiser != null)
	    {
	        eventRaiser.E(connectionId, accessIndex, user, password, bret);
	    }
    }

    protected internal void NotifyData(string connectionId, int accessIndex, string data)
    {
	    if (eventRaiser != null)
	    {
	        eventRaiser.q(connectionId, accessIndex, data);
	    }
    }

    protected internal void NotifyResponse(string connectionId, int accessIndex, string response)
    {
	    if (eventRaiser != null)
	    {
	        eventRaiser.g(connectionId, accessIndex, response);
	    }
    }

    protected internal void NotifyHeader(string connectionId, string headerId, string headerValue)
    {
	    if (eventRaiser != null)
	    {
	        eventRaiser.x(connectionId, headerId, headerValue);
	    }
    }

    protected internal override string ReadSetting(ConfigSource objProps)
    {
	    // Both names read and write the same authFlags field.
	    if (objProps.NameEquals("DefaultAuthFlags") || objProps.NameEquals("AuthFlags"))
	    {
		    if (objProps.IsRead())
		    {
			    return authFlags+"";
		    }
		    else
		    {
			    authFlags = objProps.GetIntValue();
			    return Constants.EmptyValue;
		    }
	    }
	    
	    if (objProps.NameEquals("DefaultConnectionString"))
	    {
		    if (objProps.IsRead())
		    {
			    return defaultConnectionString;
		    }
		    else
		    {
			    this.defaultConnectionString = objProps.GetValue();
			    return Constants.EmptyValue;
		    }
	    }

	    if (objProps.NameEquals("ConnectedToQB"))
	    {
		    if (objProps.IsRead())
		    {
			    return ((GetExclusiveAddress()) ? "True" : "False");
		    }
		    else
		    {
			    // Writing false closes any session. Writing true requires that no session is open
			    // (code 104) and uses defaultConnectionString rather than a per-user string.
			    if (objProps.GetBoolValue() == false)
			    {
				    qb.CloseSession();
				    return Constants.EmptyValue;
			    }
			    else
			    {
				    if (GetExclusiveAddress())
				    {
					    throw new QbException(104, "Already connected to QuickBooks.");
				    }
				    qb.SetConnectionString(this.defaultConnectionString);
				    qb.EstablishSession();
				    Log("", "Opened persistent connection to QuickBooks.");
				    return Constants.EmptyValue;
			    }
		    }
	    }
	    
	    if (objProps.NameEquals("UseInteractiveLogon"))
	    {
		    if (objProps.IsRead())
		    {
			    return useInteractiveLogon+"";
		    }
		    else
		    {
			    useInteractiveLogon = objProps.GetBoolValue();
			    return Constants.EmptyValue;
		    }
	    }

	    // A non-zero value makes AcceptLoop start KeepAliveLoop and makes ProcessRequest ignore
	    // close requests.
	    if (objProps.NameEquals("PersistentIdleTimeout"))
	    {
	        if (objProps.IsRead())
	        {
	            return qb.RequestHandler.wA()+"";
	        }
	        else
	        {
	            qb.RequestHandler.ww(objProps.GetIntValue());
	            return Constants.EmptyValue;
	        }
	    }

	    // Names not handled above fall through to the base class.
	    return base.ReadSetting(objProps);
    }

    public void HandleNoOp(int msgid, string msg)
    {
    }
    
	public void LogError(string t)
	{
		// Passes the text to NotifyLog directly, without Log's timestamp prefix.
		NotifyLog("-1", t);
	}
}

    /// <summary>
    /// These values are passed to RN and compared with the result of RR.
    /// </summary>
    internal enum SOCKET_STATUS {
	    STATE_LISTENING = 1,
	    STATE_CLOSED = 3
    };

    /// <summary>
    /// Matched against the X-AcctSyncInteractionType header value stored in SyncRequest.ErrorCode.
    /// </summary>
    internal enum AUTH_MODES {
        authModeNone = 0,
        authModeBasic = 1,
        authModeKeepOpen = 101,
        authModeClose = 102,
        authModeQBPassword = 103,
        authModeUseLoginDialog = 104
    };

    /// <summary>
    /// Stored in SyncRequest.InteractionMode; NotifyData tests them as the literals 4, 2 and 3.
    /// </summary>
    internal enum AcceptState {
	    ACC_ST_INIT = 4,
	    ACC_ST_WAIT_HEADERS = 2,
	    ACC_ST_WAIT_DATA = 3,
	    ACC_ST_NONE = 0
    }
}
