/*
 * Wraps a listening server object in a designer-friendly Component that exposes the server's
 * settings as properties and passes its callbacks on as .NET events. The server is built in the
 * constructor with this component and a lock object shared with it. Each Fire* method stamps a new
 * event-args object with the server's current connection id and runs the attached handler, either
 * directly or marshaled onto EventControl's thread. A handler exception becomes an OnError event
 * plus a FireException call on the server. A license check runs in the constructor or, if the
 * component is still unlicensed, when Active is set.
 */
using System;
using System.Runtime.InteropServices; // marshalling lib
using System.ComponentModel;
using System.Security.Permissions;
using System.Threading;
using Microsoft.Win32.SafeHandles;

using QbXml.Transactions;
namespace nsoftware.InQB {
  // The Qbconnector component.
[LicenseProviderAttribute(typeof(QbconnectorLicenseProvider))]
[DefaultEvent("OnStatus")]
internal class Qbconnector : System.ComponentModel.Component
    , IEventRaiser, IStatusNotifier {
  /// <summary>
  /// Shared key handed to both LicenseManager.LockContext and LicenseManager.UnlockContext; the two
  /// calls must receive this same object for the unlock to match the lock.
  /// </summary>
  private static readonly Object Key = new Object();

  /// <summary>
  /// One delegate type per event, each taking the sender and one Qbconnector*EventArgs type; the
  /// Fire* method with the matching name builds those arguments.
  /// </summary>
  public delegate void ConnectedHandler(Object sender, QbconnectorConnectedEventArgs e);
  public delegate void AuthorizationHandler(Object sender, QbconnectorAuthorizationEventArgs e);
  public delegate void ConnectionRequestHandler(Object sender, QbconnectorConnectionRequestEventArgs e);
  public delegate void ResponseHandler(Object sender, QbconnectorResponseEventArgs e);
  public delegate void HeaderHandler(Object sender, QbconnectorHeaderEventArgs e);
  public delegate void RequestHandler(Object sender, QbconnectorRequestEventArgs e);
  public delegate void SslStatusHandler(Object sender, QbconnectorSSLStatusEventArgs e);
  public delegate void DisconnectedHandler(Object sender, QbconnectorDisconnectedEventArgs e);
  public delegate void StatusHandler(Object sender, QbconnectorStatusEventArgs e);
  public delegate void SslClientAuthenticationHandler(Object sender, QbconnectorSSLClientAuthenticationEventArgs e);
  public delegate void ErrorHandler(Object sender, QbconnectorErrorEventArgs e);

  /// <summary>
  /// The wrapped server that every property below forwards to; each Fire* method also reads its
  /// current connection id.
  /// </summary>
  private QuickBooksSyncServer m_qbconnector;
  /// <summary>
  /// Lock object handed to the server at construction; the Fire* methods hold it while waiting for
  /// a handler marshaled onto EventControl.
  /// </summary>
  private Object m_lockobj;
  /// <summary>
  /// License key from the constructor argument, the LicenseKey setter or a lazy lookup in the
  /// LicenseKey getter; the deferred check in the Active setter passes it, even when null.
  /// </summary>
  private string m_strKey;

  /// <summary>
  /// Handler slots read by the Fire* methods; when a slot is null its Fire* method returns without
  /// building arguments. m_OnError also receives failures thrown by the other handlers.
  /// </summary>
  private AuthorizationHandler m_OnAuthorization;
  private ConnectedHandler m_OnConnected;
  private ConnectionRequestHandler m_OnConnectionRequest;
  private ResponseHandler m_OnResponse;
  private HeaderHandler m_OnHeader;
  private RequestHandler m_OnRequest;
  private SslStatusHandler m_OnSSLStatus;
  private DisconnectedHandler m_OnDisconnected;
  private StatusHandler m_OnStatus;
  private SslClientAuthenticationHandler m_OnSSLClientAuthentication;
  private ErrorHandler m_OnError;
  /// <summary>
  /// Only read by the Fire* methods, which marshal handlers onto this control's thread when it is
  /// set and InvokeRequired is true.
  /// </summary>
  private System.Windows.Forms.Control m_eventControl;

  static private Object GetLicenseManagerType() {
    return null;
  }

  /// <summary>
  /// Returns GetLicenseManagerType's result, or null if it throws, so the constructor can test it
  /// inside an if condition without its own try block.
  /// </summary>
  static private Object TryGetLicenseManagerType() {
    try {
      return GetLicenseManagerType();
    } catch {
      return null;
    }
  }

  /// <summary>
  /// No container and no key, so licensing falls through to the LicenseManager branches of the full
  /// constructor.
  /// </summary>
  public Qbconnector() : this(null, null) {}
  /// <summary>
  /// License returned by LicenseManager.Validate on the design-time path; DisposeObjects disposes
  /// it and sets it back to null.
  /// </summary>
  private System.ComponentModel.License license;

  /// <summary>
  /// Set to true by the lite and explicit-key paths of the constructor; while it is false, the
  /// Active setter runs the key check before it changes the listening state.
  /// </summary>
  private bool licensed = false;

  /// <summary>
  /// Server setup comes first, with port 2080, not paused and timeout 30. A QbException thrown
  /// during setup is swallowed, so the component is still built. Licensing then takes one of three
  /// paths: a lite runtime counts as licensed, an explicit key is checked through
  /// LicenseKeyService, and otherwise LicenseManager validates the type.
  /// </summary>
  public Qbconnector(System.ComponentModel.IContainer container, string strKey) {
  if(container != null) {
    container.Add(this);
  }
  try {
    m_lockobj = new Object();
    // The same lock object goes to the server and into m_lockobj, which the Fire* wait loops lock.
    m_qbconnector = new QuickBooksSyncServer(this, m_lockobj);
    m_qbconnector.SetLocalPort(2080);
    m_qbconnector.SetPaused(false);
    m_qbconnector.SetTimeout2(30);
  }
  catch (QbException) {}

  if(Constants.RuntimeDLLIsLite()) {
    licensed = true;
  }
  else {

    if(strKey != null) {
      m_strKey = strKey;
      int retcode = 0;
      // retcode is not read afterwards; licensed is set to true whenever this call returns
      // normally, whatever retcode then holds.
      LicenseKeyService.CheckKeyRuntime(14, typeof(Qbconnector), strKey, ref retcode);
      licensed = true;
    }
    else if ((TryGetLicenseManagerType() != null) && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)) {
      // Locking the LicenseManager type keeps other code in this process that locks it from
      // changing CurrentContext mid-check. The finally always unlocks and restores the previous
      // context, even when Validate throws, and any validation exception is swallowed here.
      lock (typeof(LicenseManager)) {
        LicenseContext oldContext = LicenseManager.CurrentContext;
        try {
          LicenseManager.CurrentContext = new RuntimeLicenseContext();
          LicenseManager.LockContext(Key);
          LicenseManager.Validate(typeof(Qbconnector), this);
        } catch (Exception) { 
        }
        finally {
          LicenseManager.UnlockContext(Key);
          LicenseManager.CurrentContext = oldContext;
        }
      }
    }
    else {
      // Default path: an exception from Validate leaves the constructor, and the returned license
      // is kept so DisposeObjects can release it.
      license = LicenseManager.Validate(typeof(Qbconnector), this);
    }
  }

  }

  /// <summary>
  /// The license field is cleared after disposal, so a second call skips it; the server is disposed
  /// whenever the field is non-null.
  /// </summary>
  private void DisposeObjects() {
    if(license != null) {
      license.Dispose();
      license = null;
    }

    if(m_qbconnector != null) {
      m_qbconnector.Dispose();
    }

  }
  
  [Category("QBConnector")]
  [Description("Runtime license key (derived automatically from the development license).")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
  [Browsable(false)]
  [DefaultValue("")]
  public string LicenseKey {
    // A stored non-empty key is returned as is. Otherwise the key is fetched from
    // LicenseKeyService with any exception ignored, cached, and returned, with "" in place of
    // null. For example, with no key and a lookup that throws, the getter returns "" and the next
    // read tries the lookup again.
    get {
      if(m_strKey != null && m_strKey.Length > 0) {
        return m_strKey;
      }
      else {
        try {
        int retcode = 0;
        m_strKey = LicenseKeyService.GetLicenseKeyRuntime(14, typeof(Qbconnector), ref retcode);
        } catch (Exception) {}
 
        return m_strKey == null ? "" : m_strKey;
      }
    }
    // Null or "" leaves the stored key unchanged. "-" is first stored, because it is non-empty,
    // and then cleared to null, so the next get performs a fresh lookup. Any other text replaces
    // the key.
    set {
      if(value != null && value.Length > 0) {
        m_strKey = value;
      }
      if (value == "-"){
        m_strKey = null;
      }
    }
  }

  /// <summary>
  /// The finally makes base.Dispose run even when disposing the license or the server throws.
  /// </summary>
  protected override void Dispose(bool disposing) {
    try {
      DisposeObjects();
    } finally {
      base.Dispose(disposing);
    }
  }

  
  [DefaultValue("QuickBooks Integrator V6 - www.componentvendor.example")]
  [Editor(typeof(nsoftware.InQB.AboutQbconnectorTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
  [ParenthesizePropertyName(true)]
  [Description("Information about the component. Click to visit the product web page.")]
  public string About {
    // Always returns the same fixed text; the empty setter discards anything assigned, including
    // values the designer writes back.
    get {
      return "MelmeTro ADO.NET Provider for QuickBooks V3 [Build 5072]";
    }
    set { }
  }

  /// <summary>
  /// When this is null, or the caller already runs on the control's thread, handlers run
  /// synchronously on the calling thread.
  /// </summary>
  [DefaultValue(null)]
  [Browsable(true)]
  [Description("If set to a valid Control, all event calls are synchronized through it.")]
  public System.Windows.Forms.Control EventControl { set { m_eventControl = value; } get { return m_eventControl; } }

  /// <summary>
  /// Both accessors go straight to the server; this class never reads the value itself.
  /// </summary>
  [Description("Gets or sets an object that can be used to synchronize access to this component.")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [Browsable(false)]
  public object SynchronizingObject { set { m_qbconnector.SetSynchronizingObject(value); } get { return m_qbconnector.GetSynchronizingObject(); } }

  // Authorization request
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireAuthorization(string ServerName, int Attempt, string UserName, string Password, bool[] Accepted) {
    // Accepted is a one-element array used in both directions: element 0 seeds e.Accepted and
    // receives the handler's final choice. For example, Accepted = {false} and a handler that sets
    // e.Accepted = true leaves Accepted[0] true on return. The copy-back comes after the catch, so
    // a value set before a handler throws is still written back.
    if (m_OnAuthorization != null) {
      QbconnectorAuthorizationEventArgs e = new QbconnectorAuthorizationEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.ServerName = ServerName;
      e.Attempt = Attempt;
      e.UserName = UserName;
      e.Password = Password;
      e.Accepted = Accepted[0];
      try {

        // Marshaled path: BeginInvoke queues the handler on the control's thread. With m_lockobj
        // held, the loop checks IsCompleted and calls SocketUtil.Wait on the lock with 10 between
        // checks; EndInvoke then finishes the call.
        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnAuthorization, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnAuthorization(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

      Accepted[0] = e.Accepted;
    }
  }

  // Connected
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireConnected(string ServerName, int Port, string SessionId) {
    // Dispatches the same way as FireAuthorization; nothing flows back to the caller.
    if (m_OnConnected != null) {
      QbconnectorConnectedEventArgs e = new QbconnectorConnectedEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.ServerName = ServerName;
      e.Port = Port;
      e.SessionId = SessionId;
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnConnected, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnConnected(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

    }
  }

  // Connection request
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireConnectionRequest(string ClientName, int Port, bool[] Accepted) {
    // Accepted works as in FireAuthorization: Accepted = {true} with a handler that sets
    // e.Accepted = false returns with Accepted[0] false.
    if (m_OnConnectionRequest != null) {
      QbconnectorConnectionRequestEventArgs e = new QbconnectorConnectionRequestEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.ClientName = ClientName;
      e.Port = Port;
      e.Accepted = Accepted[0];
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnConnectionRequest, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnConnectionRequest(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

      Accepted[0] = e.Accepted;
    }
  }

  // Disconnected
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireDisconnected(string ServerName, int Reason, string Message) {
    // Reason and Message reach the handler exactly as passed, next to the current connection id.
    if (m_OnDisconnected != null) {
      QbconnectorDisconnectedEventArgs e = new QbconnectorDisconnectedEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.ServerName = ServerName;
      e.Reason = Reason;
      e.Message = Message;
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnDisconnected, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnDisconnected(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

    }
  }

  // Error information received.
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireError(string ServerName, int ErrorCode, string Message) {
    // Unlike the other Fire* methods, the catch here does not call m_OnError again, so an error
    // handler that throws is not re-entered; its exception goes straight to FireException.
    if (m_OnError != null) {
      QbconnectorErrorEventArgs e = new QbconnectorErrorEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.ServerName = ServerName;
      e.ErrorCode = ErrorCode;
      e.Message = Message;
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnError, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnError(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        m_qbconnector.FireException(appError);
      }
    }
  }

  // Header received.
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireHeader(string Value, string Path, string Method) {
    // Fills the arguments from the server's connection id and the three given values, then
    // dispatches and handles failures like the other Fire* methods.
    if (m_OnHeader != null) {
      QbconnectorHeaderEventArgs e = new QbconnectorHeaderEventArgs();
      e.Name = m_qbconnector.GetConnectionId();
      e.Value = Value;
      e.Path = Path;
      e.Method = Method;
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnHeader, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnHeader(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

    }
  }

  // Raised when a request is received.
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireRequest(string Path, int Length, string Body) {
    // Path, Length and Body are copied into the arguments as given; nothing is returned to the
    // caller.
    if (m_OnRequest != null) {
      QbconnectorRequestEventArgs e = new QbconnectorRequestEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.Path = Path;
      e.Length = Length;
      e.Body = Body;
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnRequest, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnRequest(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

    }
  }

  // Response
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireResponse(string Path, int StatusCode, string Body) {
    // Same dispatch as the other notification events; StatusCode and Body reach the handler as
    // passed.
    if (m_OnResponse != null) {
      QbconnectorResponseEventArgs e = new QbconnectorResponseEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.Path = Path;
      e.StatusCode = StatusCode;
      e.Body = Body;
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnResponse, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnResponse(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

    }
  }

  // Raised when a client presents a certificate.
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireSslClientAuthentication(string ServerName, byte[] Token, string CertificateName, string Issuer, string Subject, bool[] Accepted) {
    // The certificate details go to the handler, and the decision comes back through Accepted[0]
    // as in FireAuthorization, written back even if the handler threw.
    if (m_OnSSLClientAuthentication != null) {
      QbconnectorSSLClientAuthenticationEventArgs e = new QbconnectorSSLClientAuthenticationEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.ServerName = ServerName;
      e.Token = Token;
      e.CertificateName = CertificateName;
      e.Issuer = Issuer;
      e.Subject = Subject;
      e.Accepted = Accepted[0];
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnSSLClientAuthentication, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnSSLClientAuthentication(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

      Accepted[0] = e.Accepted;
    }
  }

  // Raised when the progress of a negotiation is reported.
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireSslStatus(string ServerName, string Status) {
    // Handler failures here are reported through OnError and FireException like the other events.
    if (m_OnSSLStatus != null) {
      QbconnectorSSLStatusEventArgs e = new QbconnectorSSLStatusEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.ServerName = ServerName;
      e.Status = Status;
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnSSLStatus, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnSSLStatus(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

    }
  }

  // Shows the progress of the connection.
  [EditorBrowsable(EditorBrowsableState.Never)]
  public void FireStatus(string ServerName, string Status) {
    // Status is the component's default event; the dispatch matches the other notification events.
    if (m_OnStatus != null) {
      QbconnectorStatusEventArgs e = new QbconnectorStatusEventArgs();
      e.ConnectionId = m_qbconnector.GetConnectionId();
      e.ServerName = ServerName;
      e.Status = Status;
      try {

        if (m_eventControl != null && m_eventControl.InvokeRequired) {
          IAsyncResult ar;
          lock (m_lockobj) {
          ar = m_eventControl.BeginInvoke(m_OnStatus, new Object[] {this, e});

            while (!ar.IsCompleted)
              SocketUtil.Wait(m_lockobj, 10);

            m_eventControl.EndInvoke(ar);
          }
        } else {
          m_OnStatus(this, e);
        }
      } catch(Exception ex) {
        QbException appError = new QbException(ex, -1, "External application error: " + ex.Message);
        if (m_OnError != null) {
          QbconnectorErrorEventArgs err = new QbconnectorErrorEventArgs();
          err.ErrorCode = appError.ReadErrorCode();
          err.Message = appError.ReadDescription();
          m_OnError(this, err);
        }
        m_qbconnector.FireException(appError);
      }

    }
  }

  /// <summary>
  /// Each read builds a new AuthorizedUserList over the server's default host. Errors become
  /// InQBException here, while the properties below use InQBQbconnectorException.
  /// </summary>
  [Category("QBConnector")]
  [Description("A list of clients allowed to connect to the server.")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
  [Browsable(true)]
  public AuthorizedUserList Authorization {
    get {
      try {
        return new AuthorizedUserList(m_qbconnector.GetDefaultHost(), false);
      } catch (QbException qbe) {
        throw new nsoftware.InQB.InQBException(qbe);
      }
    }
  }

  /// <summary>
  /// Null maps to null both ways: a null CertificateData reads as a null Certificate, and assigning
  /// null passes null to the server. Each read wraps the data in a new Certificate.
  /// </summary>
  [Description("The certificate to be used during SSL negotiation.")]
  [Category("QBConnector")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
  [Browsable(true)]
  public Certificate SSLCert {
    get {
      try {
      CertificateData sslcert = m_qbconnector.GetSslCert();
      return (sslcert != null) ? new Certificate(sslcert) : null;
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
    set {
      try {
      m_qbconnector.SetSslCert((value != null) ? value.GetNativeCertificate() : null);
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
  }

  [Description("Opens or closes a persistent connection to QuickBooks.")]
  [Category("QBConnector")]
  [Browsable(false)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [DefaultValue(false)]
  [ReadOnly(true)]
  public bool Connected {
    // Read-only; a server error while reading becomes an InQBQbconnectorException.
    get {
      try {
        return m_qbconnector.GetExclusiveAddress();
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
  }

  /// <summary>
  /// In both accessors a QbException from the server is rethrown as InQBQbconnectorException, as in
  /// the properties that follow.
  /// </summary>
  [Category("QBConnector")]
  [Description("Indicates whether server starts in SSL-mode.")]
  [Browsable(false)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [DefaultValue(false)]
  public bool SSLEnabled {
    get {
      try {
        return m_qbconnector.Stop();
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
    set {
      try {
        m_qbconnector.SetPersistentMode(value);
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
  }

  [Category("QBConnector")]
  [Description("If True, the component accepts incoming connections on LocalPort.")]
  [Browsable(false)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [DefaultValue(false)]
  public bool Active {
    get {
      try {
        // The cast picks ListenerBase's bool-returning IsListening, a different member from the
        // one the Timeout getter reaches without a cast.
        return ((ListenerBase)m_qbconnector).IsListening();
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
    // Deferred license check: when the constructor did not set licensed, the key check runs here
    // before listening starts or stops, for both true and false. Once it returns, licensed is true
    // and later sets skip it.
    set {
      if (!licensed) {
        int retcode = 0;
        LicenseKeyService.CheckKeyRuntime(14, typeof(Qbconnector), m_strKey, ref retcode);
        licensed = true;
      }
      try {
        m_qbconnector.SetListening(value);
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
  }

  [Category("QBConnector")]
  [Description("The name of the local host or user-assigned IP interface through which connections are initiated or accepted.")]
  [Browsable(true)]
  [DefaultValue("")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  public string LocalHost {
    get {
      try {
        return m_qbconnector.GetLocalHost();
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
    set {
      try {
        m_qbconnector.SetLocalHost(value);
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
  }

  /// <summary>
  /// The default of 2080 matches the port the constructor sets on the server.
  /// </summary>
  [Category("QBConnector")]
  [Description("The TCP port in the local host where the component listens.")]
  [Browsable(true)]
  [DefaultValue(2080)]
  public int LocalPort {
    get {
      try {
        return m_qbconnector.GetLocalPort();
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
    set {
      try {
        m_qbconnector.SetLocalPort(value);
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
  }

  [Category("QBConnector")]
  [Description("If true, the server asks the client(s) for a certificate.")]
  [Browsable(true)]
  [DefaultValue(false)]
  public bool SSLVerifyPeerCert {
    get {
      try {
        return m_qbconnector.IsPausedState();
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
    set {
      try {
        m_qbconnector.SetPaused(value);
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
  }

  /// <summary>
  /// The default of 30 matches the value the constructor passes to SetTimeout2; the setter forwards
  /// through the same method.
  /// </summary>
  [Category("QBConnector")]
  [Description("An initial timeout value to be used by incoming connections.")]
  [Browsable(true)]
  [DefaultValue(30)]
  public int Timeout {
    get {
      try {
        return m_qbconnector.IsListening();
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
    set {
      try {
        m_qbconnector.SetTimeout2(value);
      } catch (QbException qbce) {
        throw new nsoftware.InQB.InQBQbconnectorException(qbce);
      }
    }
  }
}
}

namespace QbXml.Transactions {
  using nsoftware;
  using System;
  using System.Threading;
  internal sealed partial class QbconnectorLicenseProvider : System.ComponentModel.LicenseProvider {
    /// <summary>
    /// Provider type named by the LicenseProviderAttribute on Qbconnector, which
    /// LicenseManager.Validate looks up; its constructor only calls the base constructor.
    /// </summary>
    public QbconnectorLicenseProvider() : base() {}
  }
}
