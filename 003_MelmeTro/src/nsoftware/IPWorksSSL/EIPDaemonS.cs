using System;
using System.Security.Permissions;
using QbXml.Transactions;

namespace nsoftware.IPWorksSSL {
	/// <summary>
	/// Wraps a SecureConnectionServer and passes itself in twice, as both the settings object and
	/// the event sink, so engine callbacks reach the fire/On methods below.
	/// </summary>
	internal class EIPDaemonS : QbXml.Transactions.SslConfig, QbXml.Transactions.EventSink, QbXml.Transactions.IStatusNotifier, IDisposable {
		public EIPDaemonS() : this(null) { }
		private QbXml.Transactions.SecureConnectionServer server = null;
		private IEIPDaemonSEvents events = null;
		public EIPDaemonS(IEIPDaemonSEvents events) {
			this.events = events;
			// A QbException during default setup is swallowed, so the instance still builds with
			// only the settings applied before the failing call.
			try {
				// Creating the server must come first; every setter below dereferences it.
				this.server = new QbXml.Transactions.SecureConnectionServer(this, this);
				// Starts with an empty key array rather than null.
				this.server.SetKey(new byte[0]);
				// 2048 is the default later replaced by set_ConnectionBacklog, which writes the
				// same setting.
				this.server.SetMaxLineLength(2048);
				this.server.ShutdownListener(false);
				this.server.SetTimeout(0);
				this.server.Rz(false);
				this.server.Rg(true);
				this.server.SetLocalPort(0);
				this.server.SetPaused(false);
				// Same setting that set_LocalPort writes; it starts at 0 here.
				this.server.RN(0);
			} catch (QbXml.Transactions.QbException e) { } 
		}
		/// <summary>
		/// Nulling the field makes a second Dispose a no-op, but any other member called after
		/// Dispose dereferences null.
		/// </summary>
		public void Dispose() {
			if (server != null) {
				server.Dispose();
				server = null;
			}
		}
		/// <summary>
		/// Forwards to SetMaxLineLength and wraps engine errors in IPWorksSSLException, as every
		/// setter here does.
		/// </summary>
		public void set_ConnectionBacklog(int value) {
			try {
				this.server.SetMaxLineLength(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_DontLinger(bool value) {
			try {
				this.server.ShutdownListener(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		/// <summary>
		/// Not wrapped in try, so engine exceptions reach the caller unconverted.
		/// </summary>
		public bool GetIsActive() {
			bool ret = ((QbXml.Transactions.ListenerBase) this.server).IsListening();
			return (ret);
		}
		public void set_DoSSLClientAuth(bool value) {
			try {
				this.server.SetListening(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public int GetPort() {
			int ret = this.server.GetLocalPort();
			return (ret);
		}
		public void set_DoSSLNegotiate(int value) {
			try {
				this.server.SetLocalPort(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		/// <summary>
		/// The array is cloned so the caller may reuse or change its buffer after the call returns;
		/// a null array passes through as null.
		/// </summary>
		public void SendData(int connId, byte[] data, string remoteHost, string remotePort) {
			try {
				this.server.ww(new QbXml.Transactions.CertificateData(connId, (data == null) ? (null) : ((byte[]) (data.Clone())), remoteHost, remotePort));
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_LocalPort(int value) {
			try {
				this.server.RN(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		/// <summary>
		/// Engine errors here surface as IPWorksSSLException carrying the engine's code and
		/// description.
		/// </summary>
		public void Start() {
			try {
				((QbXml.Transactions.ConnectionBase) this.server).wL();
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void SendText(string localHost, string localPort) {
			try {
				this.server.SendText(localHost, localPort);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void Stop() {
			try {
				this.server.GetDefaultHost();
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		/// <summary>
		/// All forwarders silently drop the event when no listener was given to the constructor.
		/// </summary>
		public virtual void OnConnectedEvent(string remoteAddress, int remotePort, string text) {
			if (this.events != null) {
				this.events.ConnectedEvent(remoteAddress, remotePort, text);
			}
		}
		/// <summary>
		/// The bool array lets the listener hand a decision back by writing into it; the engine
		/// reads it after this returns.
		/// </summary>
		public virtual void OnDataReceivedEvent(string remoteAddress, int remotePort, bool[] accept) {
			if (this.events != null) {
				this.events.DataReceivedEvent(remoteAddress, remotePort, accept);
			}
		}
		public virtual void fireDataIn(string connId, byte[] text, bool EOL) {
			if (this.events != null) {
				this.events.DataIn(connId, text, EOL);
			}
		}
		public virtual void fireDisconnected(string connId, int statusCode, string description) {
			if (this.events != null) {
				this.events.Disconnected(connId, statusCode, description);
			}
		}
		public virtual void fireError(string connId, int errorCode, string description) {
			if (this.events != null) {
				this.events.Error(connId, errorCode, description);
			}
		}
		public virtual void OnDisconnectedEvent(string message) {
			if (this.events != null) {
				this.events.DisconnectedEvent(message);
			}
		}
		/// <summary>
		/// done is an in/out flag array like accept above; the listener writes into it and the
		/// engine reads it.
		/// </summary>
		public virtual void fireTransfer(string connId, byte[] text, string remoteHost, string remotePort, string message, bool[] done) {
			if (this.events != null) {
				this.events.Transfer(connId, text, remoteHost, remotePort, message, done);
			}
		}
		public virtual void fireStatusText(string connId, string message) {
			if (this.events != null) {
				this.events.StatusText(connId, message);
			}
		}
	}
}
