using System;
using System;
using System.IO;
using System.Diagnostics;
using System.Threading;
using System.Security.AccessControl;
using System.Security.Principal;

namespace QbXml.Transactions
{   
    ///<summary>
    ///Class that provides functionality for performing a primitiveI/O job
    ///</summary>
    internal sealed partial class SyncSession : IChargeSettings   
    {
        #region Fields
        //Data Members        
        private string requestXml; //XML request string
        private string applicationId; //id of the QB application
        private string applicationName;//name of the QB application
        private string companyFile;//Full path of the company file        
        private string result; //response from QB operation
        private string connectorUrl; //address of the Remote Connector
        private string connectorUser;
        private string connectorPassword;
        
        private bool interrupted;//true if the thread is interrupted
        private int requestTimeout; //timeout for the remote request
        private int interactionType; //Type of the primitive Job
        private int connectionMode;//connection mode        
        private int closeDelay;//Time to sleep after closing the connection
        private ConnectionBase context;        
        private byte[] previousDigest;//the MIC for previous request
        private object syncRoot;    //sync object
        private System.Threading.Thread workerThread;//thread for the job                
        internal string LastError = "";//error message from Qb operation
        private string qbxmlVersion = "";//XML version
        private string recordFile = "";//File name to record requestand response
        private string requestUrl = ""; //URL for the direct request
        private int pendingJob = 0;// which method to call in the new thread        
        private int authFlags = 0;//authentication flags
        private bool unattendedMode = false;
        private int userPermissionMode = 2;//user permission prompt mode
        private int personalDataMode = 2;//personal data prompt mode
        private bool workerRunning = false; //keeps the worker thread running
        private IRequestProcessor requestProcessor = null; //Object for communicating with QuickBooks              
        private string ticket = "";//ticket for QuickBooks Request Processor
        private string openError = "";//error message for OpenConnection
        private int sessionTimeout = 0;//Connection timeout in ms
        private int timeoutDeadline = 0;//Tick count when the connection times out
        #endregion

        #region Constructor
        /// <summary>
        /// Default Constructor
        /// </summary>
        public SyncSession(): base()
        {

        }
        /// <summary>
        /// Sets the authentication flags
        /// </summary>
        /// <param name="authFlags">QBXMLRP.AuthFlags</param>
        public void SetAuthFlags(int authFlags)
        {
            this.authFlags = authFlags;
        }
        /// <summary>
        /// Returns the authentication flags
        /// </summary>
        /// <returns>QBXMLRP.AuthFlags</returns>
        public int GetAuthFlags()
        {
            return authFlags;
        }
        /// <summary>
        /// Set the Force Multi-UserMode mode flag
        /// </summary>
        /// <param name="value">boolean value</param>
        public void SetUnattendedMode(bool value)
        {
            unattendedMode = value;
        }
        /// <summary>
        /// Get the Force Multi-User mode flag
        /// </summary>
        /// <returns>boolean value</returns>
        public bool IsUnattendedMode()
        {
            return unattendedMode;
        }
        /// <summary>
        /// Sets the User Modal prompt interaction mode flag
        /// </summary>
        /// <param name="value">User model prompt interaction mode string</param>
        public void SetUserPermissionMode(string value)
        {
            value = value == null ? "" : value.ToLower();
                                    
            if (value.Equals("umpoptional"))
            {
                userPermissionMode = 2;
            }
            else if (value.Equals("umprequired"))
            {
                userPermissionMode = 1;
            }
        }
        /// <summary>
        /// Gets the User Modal prompt interaction mode flag
        /// </summary>
        /// <returns>User model prompt interaction mode string</returns>
        public string GetUserPermissionMode()
        {
            switch (userPermissionMode)
            {
                case 2:
                    return "umpOptional";
                case 1:
                    return "umpRequired";
                default:
                    return "umpOptional";
            }
        }
        /// <summary>
        /// Sets the mode for OfflineMode Prompt interaction mode
        /// </summary>
        /// <param name="value">OfflineMode prompt interaction mode string</param>
        public void SetPersonalDataMode(string value)
        {
            value = value == null ? "" : value.ToLower();
            
            if (value.Equals("pdpnotneeded"))
            {
                personalDataMode = 3;
            }
            else if (value.Equals("pdpoptional"))
            {
                personalDataMode = 2;
            }
            else if (value.Equals("pdprequired"))
            {
                personalDataMode = 1;
            }
        }
        /// <summary>
        /// Gets the mode of the OfflineMode prompt interaction flag
        /// </summary>
        /// <returns>OfflineMode prompt interaction mode string</returns>
        public string GetPersonalDataMode()
        {
            switch (personalDataMode)
            {
                case 3:
                    return "pdpNotNeeded";
                case 2:
                    return "pdpOptional";
                case 1:
                    return "pdpRequired";
                default:
                    return "pdpOptional";
            }
        }
        /// <summary>
        /// Sets the name of the log file that the operation will record the transaction between integration and QuickBooks.
        /// </summary>
        /// <param name="value">log file name</param>
        public void SetRecordFile(string value)
        {
            recordFile = value;
        }
        /// <summary>
        /// Return the name of the log file that the operation will record the transaction between integration and QuickBooks.
        /// </summary>
        /// <returns>log file name</returns>
        public string GetRecordFile()
        {
            return recordFile;
        }
        /// <summary>
        /// Overload constructor to get the thread and delegate object
        /// </summary>
        public SyncSession(System.Object syncRoot, System.Object context)
        {
            this.syncRoot = syncRoot;
            SetContext(context);
        }

        /// <summary>
        /// Returns the timeout value of the connection between integration to QuickBooks (Units: seconds)
        /// </summary>
        /// <returns></returns>
        public int GetSessionTimeout()
        {
            return sessionTimeout/1000;
        }
        /// <summary>
        /// Sets the timeout value of the connection between integration to QuickBooks (Units: seconds)
        /// </summary>
        /// <param name="value">New timeout value</param>
        public void SetSessionTimeout(int value)
        {
            sessionTimeout = value*1000;
        }
        /// <summary>
        /// Returns the ticket of the current session. Empty string returned 
        /// if no session is opened.
        /// </summary>
        /// <returns>the session ticket</returns>
        public string GetSessionTicket()
        {        
            return ticket;
        }
        #endregion

        #region Methods
        /// <summary>
        /// Creates a new thread to create the work and keeps checking in intervals if the JOB is not completed.
        /// </summary>
        private void StartWorker()
        {
            pendingJob = 0;
            workerRunning = true;
            workerThread = new System.Threading.Thread(new System.Threading.ThreadStart(this.RunWorkerLoop));
            workerThread.ApartmentState = System.Threading.ApartmentState.STA;
            workerThread.Start();
           
        }

        /// <summary>
        /// Waits until the worker thread has completed the JOB.
        /// </summary>
        /// <returns>Returns the response from QuickBooks Operation.</returns>
        private string WaitForJob()
        {
            //Thread Synchronization
            System.Threading.Monitor.Enter(syncRoot);
            try
            {
                SocketUtil.fx(syncRoot);
                while (pendingJob != 0)
                {
                    context.NC(100);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(syncRoot);
            }

            if (interrupted == true)//Catch Thread Interrupted Exception
                return "Error: " + 12345;
            else
                return result;
        }

        /// <summary>
        /// Set the delegate object
        /// </summary>
        /// <param name="context">Delegate object</param>
        private void SetContext(System.Object context)
        {
            if (context is ConnectionBase)
            {
                this.context = (ConnectionBase)context;
            }
            else
            {
                this.context = null;
            }
        }

        /// <summary>
        /// Trigger the Progress Event with the message parameter
        /// </summary>
        /// <param name="message">string message parameter</param>
        private void ReportProgress(string message)
        {

            if (context != null)
            {
                if (context is QbConnection)
                {
                    ((QbConnection)context).NotifyStatusText(message);                
                }
            }
        }

        /// <summary>
        /// Check whether the user need notification operation.
        /// </summary>
        /// <returns>true if the user need notification else false</returns>
        private bool IsTraceEnabled()
        {
            if (context != null)
            {
                if (context is QbConnection)
                {
                    return ((QbConnection)context).IsDebugTrace();
                }
            }
            
            return false;
        }
        #endregion

        #region Class specific implementation
        /// <summary>
        /// Sends the request directly to the given URL
        /// </summary>        
        /// <param name="request">XML request</param>
        /// <param name="url">URL that receives the request</param>
        /// <returns>the response or error message</returns>
        public string SubmitLocalRequest(string request, string url) 
        {
            interrupted = false;
            this.requestXml = request;
            requestUrl = url;

            //Create A New THread and execute THE JOB; an open persistent session's thread runs it instead.
            if (ticket.Equals(""))
            {
                this.StartWorker();
            }

            pendingJob = 5;
            //KEEP CHECKING THE JOB is complete or not
            this.WaitForJob();

            if (ticket.Equals(""))
            {
                //EXIT FROM A NEW THREAD
                workerRunning = false;
            }
            
            return result;
        }

        /// <summary>
        /// Sends the request to the Remote Connector.
        /// </summary>
        /// <param name="request">xml request</param>
        /// <param name="interactionType">type of the job</param>
        /// <param name="connectorUrl">address of the Remote Connector</param>
        /// <param name="connectorUser">user for the Remote Connector</param>
        /// <param name="connectorPassword">password for the Remote Connector</param>
        /// <param name="timeout">timeout for the request</param>
        /// <param name="applicationId">QuickBooks application id</param>
        /// <param name="applicationName">QuickBooks application name</param>
        /// <param name="companyFile">Full path of the QuickBooks company file</param>
        /// <param name="connectionMode">connection mode</param>
        /// <param name="closeDelay">time to sleep after closing the connection</param>
        /// <param name="qbxmlVersion">xml version</param>
        /// <param name="digest">the MIC for the request</param>
        /// <returns>the request processor result</returns>
        public string SubmitRemoteRequest(string request, int interactionType, string connectorUrl, string connectorUser, string connectorPassword, int timeout, string applicationId, string applicationName, string companyFile, int connectionMode, int closeDelay, string qbxmlVersion, Byte[] digest)
        {
            interrupted = false;
                        
            this.requestXml = request;            
            this.interactionType = interactionType;
            this.connectorUrl = connectorUrl;
            this.connectorUser = connectorUser;
            this.connectorPassword = connectorPassword;
            requestTimeout = timeout;    
            
            this.applicationId = applicationId;
            this.applicationName = applicationName;
            this.companyFile = companyFile;
            this.connectionMode = connectionMode;            
            this.closeDelay = closeDelay;
            this.qbxmlVersion = qbxmlVersion;
            previousDigest = digest;
                     

            //Create A New THread and execute THE JOB; an open persistent session's thread runs it instead.
            if (ticket.Equals(""))
            {
                this.StartWorker();
            }
            pendingJob = 2;
            
            //KEEP CHECKING THE JOB is complete or not
            this.WaitForJob();

            if (ticket.Equals(""))
            {
                //EXIT FROM A NEW THREAD
                workerRunning = false;
            }

            return result;
        }

        /// <summary>
        /// Opens the connection and begin the QuickBooks session to specified company file or the open company file.
        /// </summary> 
        /// <param name="request">XML request</param>
        /// <param name="interactionType">type of the job</param>
        /// <param name="applicationId">QuickBooks application id</param>
        /// <param name="applicationName">QuickBooks application name</param>
        /// <param name="companyFile">Full path of the QuickBooks company file or blank to specify the open company file</param>
        /// <param name="connectionMode">connection mode</param>
        /// <param name="closeDelay">time to sleep after closing the connection</param>
        /// <param name="qbxmlVersion">xml version</param>
        /// <returns>blank string on success else error message</returns>
        public string ExecuteRequest(string request, int interactionType, string applicationId, string applicationName, string companyFile, int connectionMode, int closeDelay, string qbxmlVersion)
        {
            interrupted = false;

            if (NeedsReconnect(interactionType, applicationId, applicationName, companyFile, connectionMode, qbxmlVersion) == true)
            {
                ReportProgress("Need to close old persistent connection.");                
                CloseSession();
            }

            this.requestXml = request;
            this.interactionType = interactionType;
            this.applicationId = applicationId;
            this.applicationName = applicationName;            
            this.companyFile = companyFile;
            this.connectionMode = connectionMode;            
            this.closeDelay = closeDelay;
            
            this.qbxmlVersion = qbxmlVersion;

            
            if (ticket.Equals(""))
            {
                //Create A New THread and execute THE JOB.
                this.StartWorker();
            }

            if (interactionType == 101)
            {
                pendingJob = 3;
            }
            else if(interactionType == 102)
            {
                pendingJob = 4;
            }
            else
            {
                pendingJob = 1;
            }
            
            //KEEP CHECKING THE JOB is complete or not
            this.WaitForJob();

            if (ticket.Equals(""))
            {
                //EXIT FROM A NEW THREAD
                workerRunning = false;
            }

            return result;
        }

        /// <summary>
        /// Interrupts the thread if it is not completed
        /// </summary>
        public void Abort()
        {
            interrupted = true;
            if (workerThread != null)
            {
                workerThread.Interrupt();
            }
              
        }

        /// <summary>
        /// Excutes JOB in a new thread
        /// </summary>
        public void RunWorkerLoop()
        {
            //Thread Synchronization
            System.Threading.Monitor.Enter(syncRoot);
            try
            {
                while (workerRunning)
                {
                    try
                    {
                        if (pendingJob != 0)
                        {
                            switch (pendingJob)
                            {
                                case 1:
                                    result = ProcessLocalRequest();
                                    break;
                                case 2:
                                    result = ProcessRemoteRequest();
                                    break;
                                case 3:
                                    result = OpenSession();
                                    break;
                                case 4:
                                    CloseSession();
                                    result = "";
                                    break;
                                case 5:
                                    result = ProcessDirectRequest();
                                    break;
                            }
                            pendingJob = 0;
                        }

                        SocketUtil.fx(syncRoot);
                        SocketUtil.ih(syncRoot, 100);
                    }
                    catch (System.Exception e)
                    {
                        //A failed job (or an interrupt) ends the job with an error for the waiting caller; the thread keeps running
                        if (pendingJob != 0)
                        {
                            LastError = QbException.GetMessageOf(e);
                            result = "Error: -" + 4;
                            pendingJob = 0;
                        }
                    }
                }   
            }            
            finally
            {
                System.Threading.Monitor.Exit(syncRoot);
            }                     
        }

        private void EnsureProcessor()
        {
            //version of the existing qbxmlOp used
            //  0 - uninitialized
            //  1 - EqbxmlOpEx
            //  2 - EqbxmlOpEx_2
            int qbxmlOpExistVersion = 0;
            if (requestProcessor == null)
            {
                qbxmlOpExistVersion = 0;
            }
            else if (requestProcessor is LegacyRequestProcessor)
            {
                qbxmlOpExistVersion = 1;
            }
            else if (requestProcessor is ModernRequestProcessor)
            {
                qbxmlOpExistVersion = 2;
            }

            //version of the qbxmlOp required for this xml version
            //  1 - EqbxmlOpEx
            //  2 - EqbxmlOpEx_2
            int reqVersion = 1;
            if (QbConnection.IsVersionAtMost(qbxmlVersion, "3.0"))
            {
                reqVersion = 2;
            }
            if (qbxmlVersion.Length == 0)
            {
                reqVersion = 2;
            }

            if (qbxmlOpExistVersion >= reqVersion)
            {
                return;
            }

            if (requestProcessor != null)
            {
                CloseSession();
            }
            
            if (reqVersion == 1)
            {
                requestProcessor = new LegacyRequestProcessor();
            }
            else if(reqVersion == 2)
            {
                requestProcessor = new ModernRequestProcessor();                
            }            
        }

        /// <summary>
        /// Persistent Connection Timeout
        /// </summary>
        public void CheckSessionTimeout()
        {            
            if (sessionTimeout == 0)
                return;

            if (timeoutDeadline == 0)
                return;                
            
            if (ticket.Length == 0)
                return;

            //Check it is timeout
            if (Environment.TickCount > timeoutDeadline)
            {
                ReportProgress("QuickBooks persistent connection timeout. Closing the connection/session.");
                CloseSession();
            }            
        }

        /// <summary>
        /// Check whether old session has the same authentication details or not
        /// </summary>
        /// <param name="interactionType">New job type</param>        
        /// <param name="applicationId">New Id</param>
        /// <param name="applicationName">New Name</param>
        /// <param name="companyFile">New company file</param>
        /// <param name="connectionMode">New connection mode</param>
        /// <param name="qbxmlVersion">New xml version</param>
        private bool NeedsReconnect(int interactionType, string applicationId, string applicationName, string companyFile, int connectionMode, string qbxmlVersion)
        {
            if (ticket.Length == 0)//connection is not opened
                return false;

            if (interactionType == 102)//brakewire job
                return false;

            if (applicationId.Equals(this.applicationId) == false)
                return true;

            if (applicationName.Equals(this.applicationName) == false)
                return true;

            if (companyFile.Equals(this.companyFile) == false)    
                return true;

            if (connectionMode != this.connectionMode)
                return true;

            int qbxmlOpExistVersion = 0;
            if (requestProcessor == null)
            {
                qbxmlOpExistVersion = 0;
            }
            else if (requestProcessor is LegacyRequestProcessor)
            {
                qbxmlOpExistVersion = 1;
            }
            else if (requestProcessor is ModernRequestProcessor)
            {
                qbxmlOpExistVersion = 2;
            }

            //version of the qbxmlOp required for this xml version
            //  1 - EqbxmlOpEx
            //  2 - EqbxmlOpEx_2
            int reqVersion = 1;
            if (QbConnection.IsVersionAtMost(this.qbxmlVersion, "3.0"))
            {
                reqVersion = 2;
            }
            if (this.qbxmlVersion.Length == 0)
            {
                reqVersion = 2;
            }

            if (qbxmlOpExistVersion < reqVersion)
            {
                return true;
            }

            return false;
        }

        private void ResetTimeoutDeadline()
        {
            if (sessionTimeout > 0)
            {
                timeoutDeadline = Environment.TickCount + sessionTimeout;
            }
            else
            {
                timeoutDeadline = 0;
            }
        }

        /// <summary>
        /// Open the connection and start a session
        /// </summary>
        /// <returns>blank string on success else error message</returns>
        public string OpenSession()
        {
            EnsureProcessor();
                        
            openError = "";

            //Call OpenConnection method
            requestProcessor.SetAuthFlags(authFlags);
            requestProcessor.SetReadOnly(unattendedMode);
            requestProcessor.SetUnattendedMode(userPermissionMode);
            requestProcessor.SetPersonalDataPref(personalDataMode);
            requestProcessor.SendRequest(applicationId, applicationName);
            if (requestProcessor.GetLastErrorCode() != 0)
            {
                openError = "Error: " + requestProcessor.GetLastErrorCode();
                requestProcessor = null;
                return openError;
            }
            else
            {
                ReportProgress("Connection to QuickBooks opened.");
            }

            //call BeginSession method
            ticket = requestProcessor.ReadResponse(companyFile, connectionMode);

            if (requestProcessor.GetLastErrorCode() != 0)
            {
                openError = "Error: " + requestProcessor.GetLastErrorCode();
                requestProcessor.CloseProcessor();
                requestProcessor = null;
                return openError;
            }
            else
            {
                ReportProgress("Session with company file opened.");
            }

            return "";
        }
        /// <summary>
        /// Close the session and close the connection
        /// </summary>
        public void CloseSession()
        {
            if (ticket.Equals(""))
            {
                return;
            }

            openError = "";

            //call EndSession function
            requestProcessor.SubmitRequest(ticket);            
            ReportProgress("Session with company file closed.");

            //call CloseConnection function
            requestProcessor.CloseProcessor();
            ReportProgress("Connection to QuickBooks closed.");
            ticket = "";
            timeoutDeadline = 0;
            if (closeDelay > 0)
            {
                System.Threading.Thread.Sleep(closeDelay);
            }
            requestProcessor.ResetErrorCode();
        }

        /// <summary>
        /// Process the request
        /// </summary>
        /// <returns>the response on success else error message</returns>
        private string ProcessLocalRequest()
        {        
            string resp = "";
            bool closeAfterRequest = ticket.Equals("");
            
            if(interactionType == 1)
            {
                companyFile = "";
            }

            EnsureProcessor();

            //Open Connection and BeginSession if ticket is blank
            if (ticket.Equals("") && this.interactionType != 102)
            {
                if (this.OpenSession().Equals("") == false)
                {
                    return openError;
                }
            }

            ReportProgress("Posting data to QuickBooks request processor.");
            switch (interactionType)
            {
                //Process the request XML
                case 0:
                    //Display request                            
                    if (IsTraceEnabled())
                    {
                        ReportProgress(requestXml);
                    }

                    //Process the request
                    resp = requestProcessor.InvokeWithArgs(ticket, requestXml);
                    //update the PersistentConnectionTimeout            
                    ResetTimeoutDeadline();

                    if ((closeAfterRequest) && (sessionTimeout > 0))
                    {
                        closeAfterRequest = false;
                    }

                    break;
                //Get the XML Document from EXE Response    
                case 1:                    
                    resp = requestProcessor.GetResponse(ticket);
                    ResetTimeoutDeadline();
                    if ((closeAfterRequest) && (sessionTimeout > 0))
                    {
                        closeAfterRequest = false;
                    }
                    break;
                //Get the current version of the QuickBooks request processor (QBFC, QBXMLRP)
                case 103:
                    int majorVersion = requestProcessor.GetStatus();
                    int minorVersion = requestProcessor.GetMajorVersion();

                    if ((minorVersion == -1) || (majorVersion == -1))
                    {
                        resp = "Unable to determine Request Processor DLL version.";
                    }
                    else
                    {
                        resp = majorVersion + "." + minorVersion;
                    }

                    ResetTimeoutDeadline();
                    if ((closeAfterRequest) && (sessionTimeout > 0))
                    {
                        closeAfterRequest = false;
                    }

                    break;
                ///Get the the current QuickBooks company file name
                case 104:                    
                    resp = requestProcessor.GetTextLines((ticket));
                    ResetTimeoutDeadline();
                    if ((closeAfterRequest) && (sessionTimeout > 0))
                    {
                        closeAfterRequest = false;
                    }

                    break;
                //Operation is invalid
                default:
                    resp = "";
                    break;
            }
            
            //if Request Processor Failed
            ReportProgress("Response received from QuickBooks request processor.");
            if (requestProcessor.GetLastErrorCode() != 0)
            {
                resp = "Error: " + requestProcessor.GetLastErrorCode();
            }


            if (closeAfterRequest)
            {
                CloseSession();
            }

            //Display response            
            if (IsTraceEnabled())
            {
                ReportProgress(resp);
            }

            return resp;
        }

        /// <summary>
        /// Sends the request XML to the Remote Connector
        /// </summary>
        /// <returns>the response on success else error message</returns>
        private string ProcessRemoteRequest()
        {
            HttpDownloader processor = null;
            string resp;
            try
            {
                //EqbxmlOp object call the request processor methods
                processor = new HttpDownloader(this, new System.Object());

                try
                {
                    processor.SetAccept("*");
                }            
                catch (QbException)
                {
                }

                processor.SetUser(connectorUser);
                               
                processor.SetPassword(connectorPassword);

                //Set timeout for the transaction (QBP)
                processor.Nv(requestTimeout != 0 ? requestTimeout : 30);
                //Set HTTP Header to the transaction (QBP)
                string header = "";
                header += "X-AcctSyncVersion: " + SdkConstants.SdkVersion + "\r\n";
                header += "X-AcctSyncInteractionType: " + interactionType + "\r\n";
                if((applicationId != null) && (applicationId.Equals("") == false))
                {
                    header += "X-AcctSyncApplicationId: " + applicationId + "\r\n";
                }

                header += "X-AcctSyncApplicationName: " + applicationName + "\r\n";
                if ((companyFile != null) && (companyFile.Equals("") == false))
                {
                    header += "X-AcctSyncCompanyFile: " + companyFile + "\r\n";
                }
                header += "X-AcctSyncConnectionMode: " + connectionMode + "\r\n";
                header += "X-QBXMLVersion: " + qbxmlVersion + "\r\n";
                header += "X-AcctSyncMIC: " + ChecksumHelper.ComputeChecksum((requestXml));

                if (authFlags != 0)
                {
                    header += "\r\nX-AcctSyncAuthFlags: " + authFlags;
                }

                processor.SetOtherHeaders(header);

                if ((recordFile != null) && (recordFile.Equals("") == false))
                {
                    processor.iR("RecordToFile=\"" + recordFile + "\"");
                }

                if (context != null)
                {
                    if (context is QbConnection)
                    {
                        ((ServerBase)processor).GetFirewall().SetHost(((QbConnection)context).FirewallHost);
                        ((ServerBase)processor).GetFirewall().SetPassword(((QbConnection)context).FirewallPassword);
                        ((ServerBase)processor).GetFirewall().SetPort(((QbConnection)context).FirewallPort);
                        ((ServerBase)processor).GetFirewall().SetTunnelType(((QbConnection)context).FirewallType);
                        ((ServerBase)processor).GetFirewall().SetUser(((QbConnection)context).FirewallUser);
                        processor.GetProxy().SetAuthorization(((QbConnection)context).ProxyAuthorization);
                        processor.GetProxy().SetPassword(((QbConnection)context).ProxyPassword);
                        processor.GetProxy().SetPort(((QbConnection)context).ProxyPort);
                        processor.GetProxy().SetSsl(((QbConnection)context).ProxySsl);
                        processor.GetProxy().SetServer(((QbConnection)context).ProxyServer);
                        processor.GetProxy().SetUser(((QbConnection)context).ProxyUser);
                        processor.wf(((QbConnection)context).LocalHost);
                        processor.wP(((QbConnection)context).LocalPort);
                    }
                }


                //Set temp XML document buffer to Response XML buffer
                processor.SetPostData(HttpText.GetBytes(requestXml));
                //Set XML document size to zero
                processor.SetTransferredDataLimit(0);

                //Send Request XML and get Response from the AsynchProcessRequest
                ReportProgress("Posting data to Remote Connector.");
                if (IsTraceEnabled())
                {
                    ReportProgress(requestXml);
                }

                processor.Post(connectorUrl);
                ReportProgress("Response received from Remote Connector.");

                Byte[] temp = processor.GetTransferredData();

                //Display the response
                if (IsTraceEnabled())
                {
                    ReportProgress(HttpText.GetString(temp));
                }

                if (temp.Length > 1)
                {
                    if (temp[temp.Length - 1] == '\n')
                    {
                        if (temp[temp.Length - 2] == '\r')
                        {
                            resp = HttpText.GetString(temp, 0, temp.Length - 2);
                        }
                        else
                        {
                            resp = HttpText.GetString(temp);
                        }
                    }
                    else
                    {
                        resp = HttpText.GetString(temp);
                    }
                }
                else
                {
                    resp = HttpText.GetString(temp);
                }
            }
            catch (System.Exception e)
            {
                //Received Bad Response Message
                string responsexml = QbException.GetMessageOf(e);

                string header = "517 Server Error: ";

                int truncPos = responsexml.IndexOf(header, 0);
                if (truncPos != -1)
                {
                    responsexml = HttpText.Slice(responsexml, 0, truncPos) + HttpText.Slice(responsexml, truncPos + header.Length);
                }
                
                LastError = responsexml;
                resp = "Error: -" + 4;
            }
            return resp;
        }

        /// <summary>
        /// Sends the XML request directly and returns the response
        /// </summary>
        /// <returns>XML response string on success else error message</returns>
        private string ProcessDirectRequest()
        {
            HttpDownloader qbxmlop = null;
            try
            {

                //Display request            
                if (IsTraceEnabled())
                {
                    ReportProgress("Posting Data.");
                    ReportProgress(requestXml);
                }

                qbxmlop = new HttpDownloader(this, new System.Object());

                //Set temp XML document buffer to Response XML buffer
                qbxmlop.SetPostData(HttpText.GetBytes(requestXml));

                //Set XML document size to zero
                qbxmlop.SetTransferredDataLimit(0);

                //Set Timeout for the request            
                int tm = ((QbConnection)context).dej;
                qbxmlop.Nv(tm != 0 ? tm : 30);

                //Set emplty message to the Request Processor                
                qbxmlop.SetContentType("");

                //Set record file
                if ((recordFile != null) && (recordFile.Equals("") == false))
                {
                    qbxmlop.iR("RecordToFile=\"" + recordFile + "\"");
                }

                if (context != null)
                {
                    if (context is QbConnection)
                    {
                        ((ServerBase)qbxmlop).GetFirewall().SetHost(((QbConnection)context).FirewallHost);
                        ((ServerBase)qbxmlop).GetFirewall().SetPassword(((QbConnection)context).FirewallPassword);
                        ((ServerBase)qbxmlop).GetFirewall().SetPort(((QbConnection)context).FirewallPort);
                        ((ServerBase)qbxmlop).GetFirewall().SetTunnelType(((QbConnection)context).FirewallType);
                        ((ServerBase)qbxmlop).GetFirewall().SetUser(((QbConnection)context).FirewallUser);
                        qbxmlop.GetProxy().SetAuthorization(((QbConnection)context).ProxyAuthorization);
                        qbxmlop.GetProxy().SetPassword(((QbConnection)context).ProxyPassword);
                        qbxmlop.GetProxy().SetPort(((QbConnection)context).ProxyPort);
                        qbxmlop.GetProxy().SetSsl(((QbConnection)context).ProxySsl);
                        qbxmlop.GetProxy().SetServer(((QbConnection)context).ProxyServer);
                        qbxmlop.GetProxy().SetUser(((QbConnection)context).ProxyUser);
                    }
                }

                qbxmlop.Post(requestUrl);

                //Display response            
                if (IsTraceEnabled())
                {
                    ReportProgress("Received Response.");
                    ReportProgress(HttpText.GetString(qbxmlop.GetTransferredData()));
                }

                //return the response
                return HttpText.GetString(qbxmlop.GetTransferredData());

            }
            catch (QbException qbxmlopEe)
            {
                string xmlPacket = HttpText.GetString(qbxmlop.GetTransferredData());
                if (xmlPacket.Length > 500)
                {
                    xmlPacket = HttpText.Slice(xmlPacket, 0, 500);
                }

                LastError = qbxmlopEe.ReadDescription() + ": " + xmlPacket;

                return "Error: -" + 4;
            }
        }

        /// <summary>
        /// Perform operation when alert window appear.
        /// Do not need to close when "YES" button is clicked for the alert window.
        /// When "NO" button is clicked for the alert window, close the integration.
        /// </summary>
        public void NotifyStatus(string message)
        {
        }

        /// <summary>
        /// Callback method to check the request XML is identical with the previous request XML.
        /// </summary>
        /// <param name="mic">MIC from the previous request xml</param>
        public void VerifyDigest(byte[] mic, string applicationId, string applicationName, string companyFile, Boolean[] identical) 
        {         
            if (previousDigest != null)
            {
                if (HttpText.BytesEqual(mic, previousDigest))
                {
                    identical[0] = true;
                }
            }
        }   
        #endregion Class specific implementation
    }  
}
