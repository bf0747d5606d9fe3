/*
 * Wraps two COM request processor objects behind IRequestProcessor. In both, SendRequest creates
 * the COM object and must run first, because every other call goes through the processor field it
 * sets. Failures of COM calls are not thrown: the HRESULT, -2 for a failed cast or -1 for other
 * errors goes into errorCode, and the call returns "" or -1. That code persists through later
 * successful calls until ResetErrorCode. LegacyRequestProcessor reports fixed preference values
 * and ignores setters. ModernRequestProcessor stores them and applies them to the COM object
 * during SendRequest.
 */
namespace QbXml.Transactions
{
	using System;

	/// <summary>
	/// Preference getters report fixed values (auth flags 0, not read-only, unattended mode 2,
	/// personal data 2), and their setters do nothing.
	/// </summary>
	internal sealed class LegacyRequestProcessor : IRequestProcessor
	{
		/// <summary>
		/// Last failure code: a COM HRESULT, -2 when the COM object lacks the expected interface,
		/// or -1 for any other failure.
		/// </summary>
		private int errorCode;
		/// <summary>
		/// Set only by SendRequest.
		/// </summary>
		private IRequestProcessorCom processor;

		public LegacyRequestProcessor()
		{
			errorCode = 0;
		}
		
		public void ResetErrorCode()
		{
			errorCode = 0;
		}
		
		/// <summary>
		/// Creates the COM object and passes the two application values to its E method; any
		/// failure is recorded in errorCode rather than thrown.
		/// </summary>
		public void SendRequest(string applicationId, string applicationName)
		{
			try
			{
				ComProcessorFactory rp;
				rp = new ComProcessorFactory();
				processor = (IRequestProcessorCom) rp;
		        processor.E(applicationId, applicationName);
			}
			catch (System.Runtime.InteropServices.COMException ex)
			{
				errorCode = ex.ErrorCode;
			}
			catch (System.InvalidCastException)
			{
				// The COM object was created but does not implement IRequestProcessorCom.
				errorCode = -2;
			}
			catch (Exception)
			{
				errorCode = -1;
			} 
		}

        public string ReadResponse(string connectionId, int connMode)
        {
            try
	        {
		        switch (connMode)
		        {
			        // connMode 1 maps to cmCreate and 2 to cmJoin; any other value maps to
			        // cmDoNotCare.
			        case 1:
				        return processor.N(connectionId, ResponseMode.cmCreate);
			        case 2:
				        return processor.N(connectionId, ResponseMode.cmJoin);
			        default:
				        return processor.N(connectionId, ResponseMode.cmDoNotCare);
		        }
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return "";
		    }
	    }

	    /// <summary>
	    /// On a COM error returns "" and sets errorCode, so callers must check GetLastErrorCode to
	    /// tell a failure from an empty reply.
	    /// </summary>
	    public string InvokeWithArgs(string connectionID, string request)
	    {
		    try
		    {
			    return processor.K(connectionID, request);
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return "";
		    }
	    }

	    public void SubmitRequest(string connectionID)
	    {
		    try
		    {
			    processor.K(connectionID);
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
		    }
	    }

	    public void CloseProcessor()
	    {
		    try
		    {
			    processor.K();
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
		    }
	    }

	    public string GetResponse(string connectionID)
	    {
		    try
		    {
			    return processor.E(connectionID);
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return "";
		    }
	    }

	    /// <summary>
	    /// -1 signals a COM failure, with the HRESULT in errorCode.
	    /// </summary>
	    public short GetStatus()
	    {
		    try
		    {
			    return processor.E();
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return -1;
		    }
	    }

	    public short GetMajorVersion()
	    {
		    try
		    {
			    return processor.N();
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return -1;
		    }
	    }


	    /// <summary>
	    /// Joins the returned strings with '\n' after each one, so {"a","b"} gives "a\nb\n". A null
	    /// array gives "", as does a COM error.
	    /// </summary>
	    public string GetTextLines(string value)
	    {
		    string o = "";
		    string[] i = null;
		    try
		    {
			    i = processor.N(value);
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return "";
		    }
		    if (i != null)
		    {
			    for (int n = 0; n < i.Length; n++)
			    {
				    o += i[n] + '\n';
			    }
		    }
		    return o;
	    }

        /// <summary>
        /// Ignored; GetAuthFlags always reports 0.
        /// </summary>
        public void SetAuthFlags(int value)
	    {
	    }
	
	    public int GetAuthFlags()
	    {
		    return 0;
	    }

	    public bool IsReadOnly()
	    {
		    return false;
	    }

	    public void SetReadOnly(bool value)
	    {
	    }

	    /// <summary>
	    /// Value 2 maps to UMP_REQUIRED in ModernRequestProcessor.SendRequest.
	    /// </summary>
	    public int GetUnattendedMode()
	    {
		    return 2;
	    }

	    public void SetUnattendedMode(int value)
	    {
	    }

	    public int GetPersonalDataPref()
	    {
		    return 2;
	    }

	    public void SetPersonalDataPref(int value)
	    {
	    }
        
        /// <summary>
        /// Both processor classes return this fixed text; error detail is available only as the
        /// number from GetLastErrorCode.
        /// </summary>
        public string GetErrorMessage()
        {
	        return "Error messages not supported by RequestProcessor object.";
        }
        
        public int GetLastErrorCode()
        {
	        return errorCode;
        }
	}

	/// <summary>
	/// Holds auth flags, read-only mode, unattended mode and personal data preferences. These only
	/// reach QuickBooks when SendRequest runs, so they must be set before it.
	/// </summary>
	internal sealed class ModernRequestProcessor
	    : IRequestProcessor
	{
	    #region Private Declarations
	    
	    private int errorCode;
	    private IRequestProcessorCom2 processor;
        /// <summary>
        /// Starts at 0 (authModeNone); zero means no flags are sent.
        /// </summary>
        private int authFlags = (int) AUTH_MODES.authModeNone;
        private bool readOnly = false;
        /// <summary>
        /// Defaults 2 for both preferences give UMP_REQUIRED for unattended mode and
        /// PD_PREF_UMP_OPTIONAL for personal data.
        /// </summary>
        private int unattendedMode = 2;
        private int personalDataPref = 2;

        #endregion
	    
		public ModernRequestProcessor()
		{
			errorCode = 0;
		}
		
		public void ResetErrorCode()
		{
			errorCode = 0;
		}
		
		/// <summary>
		/// Steps run in order: create the object, cast it, push preferences if supported, then call
		/// E with the application values. Creation and cast failures set errorCode and return
		/// before any preferences are pushed.
		/// </summary>
		public void SendRequest(string applicationId, string applicationName)
		{
			ComRequestProcessor rp;
			try
			{
				rp = new ComRequestProcessor();
			}
			catch (System.Runtime.InteropServices.COMException ex)
			{
				errorCode = ex.ErrorCode;
				return;
			}
			catch (Exception)
			{
				errorCode = -1;
				return;
			}

			try
			{
				processor = (IRequestProcessorCom2) rp;
			}
			catch (System.InvalidCastException)
			{
				errorCode = -2;
				return;
			}

			// Preferences are pushed only when the object exposes IPreferencesProcessor and its
			// holder is writable; otherwise they are skipped silently.
			if (processor is IPreferencesProcessor)
			{
				IPreferencesProcessor rp5;
				rp5 = (IPreferencesProcessor) processor;
				IPreferencesHolder holder = rp5.P();

				IPreferencesWriter rp6 = null;
				if (holder is IPreferencesWriter)
				{
					rp6 = (IPreferencesWriter) holder;
				}

				if (rp6 != null)
				{
					// The order here is significant.  If a given method is not
					// supported by the current RequestProcessor object, the
					// method call will throw an exception.

					try
					{
						// Unlike other failures here, a refused preference is thrown as
						// QbException 701 and is not recorded in errorCode, so E is never called.
						if (GetAuthFlags() != 0)
						{
							rp6.P(GetAuthFlags());
						}
					}
					catch (System.Runtime.InteropServices.COMException)
					{
						throw new QbException(701, "The current Request Processor does not support AuthFlags.");
					}
					catch (Exception)
					{
						throw new QbException(701, "The current Request Processor does not support AuthFlags.");
					}

					try
					{
						rp6.N((IsReadOnly()) ? true : false);
					}
					catch (System.Runtime.InteropServices.COMException)
					{
						throw new QbException(701, "The current Request Processor does not support PutIsReadOnly.");
					}
					catch (Exception)
					{
						throw new QbException(701, "The current Request Processor does not support PutIsReadOnly.");
					}

					try
					{
						// 2 and any unrecognized value map to UMP_REQUIRED; 1 maps to
						// UMP_OPTIONAL.
						switch (GetUnattendedMode())
						{
							case 2:
								rp6.w(UnattendedModePref.UMP_REQUIRED);
								break;
							case 1:
								rp6.w(UnattendedModePref.UMP_OPTIONAL);
								break;
							default:
								rp6.w(UnattendedModePref.UMP_REQUIRED);
								break;
						}
					}
					catch (System.Runtime.InteropServices.COMException)
					{
						throw new QbException(701, "The current Request Processor does not support PutUnattendedModePref.");
					}
					catch (Exception)
					{
						throw new QbException(701, "The current Request Processor does not support PutUnattendedModePref.");
					}
					try
					{
					    // 3 maps to REQUIRED and 1 to NONE; 2 and any other value map to OPTIONAL.
					    switch (GetPersonalDataPref())
					    {
						    case 3:
							    rp6.f(PersonalDataPref.PD_PREF_UMP_REQUIRED);
							    break;
						    case 2:
							    rp6.f(PersonalDataPref.PD_PREF_UMP_OPTIONAL);
							    break;
						    case 1:
							    rp6.f(PersonalDataPref.PD_PREF_UMP_NONE);
							    break;
						    default:
							    rp6.f(PersonalDataPref.PD_PREF_UMP_OPTIONAL);
							    break;
					    }
					}
					catch (System.Runtime.InteropServices.COMException)
					{
						throw new QbException(701, "The current Request Processor does not support PutPersonalDataPref.");
					}
					catch (Exception)
					{
						throw new QbException(701, "The current Request Processor does not support PutPersonalDataPref.");
					}
				}
			}

			// Runs whether or not preferences were pushed.
			try
			{
				processor.E(applicationId, applicationName);
			}
			catch (System.InvalidCastException)
			{
				errorCode = -2;
			}
			catch (System.Runtime.InteropServices.COMException ex)
			{
				errorCode = ex.ErrorCode;
			}
			catch (Exception)
			{
				errorCode = -1;
			}
		}

        public string ReadResponse(string connectionId, int connMode)
	    {
		    try
		    {
			    switch (connMode)
			    {
				    case 1:
					    return processor.N(connectionId, ResponseMode.cmCreate);
				    case 2:
					    return processor.N(connectionId, ResponseMode.cmJoin);
				    default:
					    return processor.N(connectionId, ResponseMode.cmDoNotCare);
			    }
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return "";
		    }
	    }

	    public string InvokeWithArgs(string connectionID, string request)
	    {
		    try
		    {
			    return processor.K(connectionID, request);
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return "";
		    }
	    }

	    public void SubmitRequest(string connectionID)
	    {
		    try
		    {
			    processor.K(connectionID);
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
		    }
	    }

	    public void CloseProcessor()
	    {
		    try
		    {
			    processor.K();
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
		    }
	    }

	    public string GetResponse(string connectionID)
	    {
		    try
		    {
			    return processor.E(connectionID);
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return "";
		    }
	    }

	    public short GetStatus()
	    {
		    try
		    {
			    return processor.E();
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return -1;
		    }
	    }

	    public short GetMajorVersion()
	    {
		    try
		    {
			    return processor.N();
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return -1;
		    }
	    }

	    public string GetTextLines(string value)
	    {
		    string o = "";
		    string[] i = null;
		    try
		    {
			    i = processor.N(value);
		    }
		    catch (System.Runtime.InteropServices.COMException e)
		    {
			    errorCode = e.ErrorCode;
			    return "";
		    }
		    if (i != null)
		    {
			    for (int n = 0; n < i.Length; n++)
			    {
				    o += i[n] + '\n';
			    }
		    }
		    return o;
	    }

	    /// <summary>
	    /// Stored only; it takes effect at the next SendRequest, and only if nonzero.
	    /// </summary>
	    public void SetAuthFlags(int value)
	    {
            authFlags = value;
	    }

	    public int GetAuthFlags()
	    {
		    return authFlags;
	    }

	    public bool IsReadOnly()
	    {
		    return readOnly;
	    }

	    public void SetReadOnly(bool value)
	    {
		    readOnly = value;
	    }

	    public int GetUnattendedMode()
	    {
		    return unattendedMode;
	    }

	    public void SetUnattendedMode(int value)
	    {
		    unattendedMode = value;
	    }

	    public int GetPersonalDataPref()
	    {
		    return personalDataPref;
	    }

	    public void SetPersonalDataPref(int value)
	    {
		    personalDataPref = value;
	    }

        public string GetErrorMessage()
        {
	        return "Error messages not supported by RequestProcessor object.";
        }
        
        /// <summary>
        /// Holds its value until ResetErrorCode, so an error from any earlier call still shows here
        /// after later calls succeed.
        /// </summary>
        public int GetLastErrorCode()
        {
	        return errorCode;
        }
	}
}
