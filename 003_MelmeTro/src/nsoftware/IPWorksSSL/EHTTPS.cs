using System;
using System.Runtime.Serialization;
using System.Security.Permissions;
using QbXml.Transactions;

namespace nsoftware.IPWorksSSL {
	/// <summary>
	/// Serializable so the error code survives crossing a serialization boundary.
	/// </summary>
	[System.Serializable]
	internal class IPWorksSSLException : System.SystemException {
		/// <summary>
		/// Stores mcode under "code" next to the base exception state.
		/// </summary>
		[System.Security.Permissions.SecurityPermissionAttribute(System.Security.Permissions.SecurityAction.Demand, SerializationFormatter=true)]
		public override void GetObjectData(System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context) {
			base.GetObjectData(info, context);
			info.AddValue("code", this.mcode);
		}
		
		/// <summary>
		/// -1 means the exception did not come from a QbException.
		/// </summary>
		private int mcode = -1;
		public IPWorksSSLException() { }
		internal IPWorksSSLException(QbXml.Transactions.QbException e) : this(e.ReadDescription(), e) { }
		/// <summary>
		/// Skips every QbException layer, so InnerException is the first non-QbException cause, or
		/// null; the engine's detail lives in the message and code instead.
		/// </summary>
		private static System.Exception chkException(System.Exception e) {
			while (e != null && e is QbXml.Transactions.QbException)
				e = e.InnerException;
			return e;
		}
		/// <summary>
		/// The code is read from the argument itself, not from the stripped chain passed to base.
		/// </summary>
		public IPWorksSSLException(string uMessage, System.Exception uinnerException) : base(uMessage, chkException(uinnerException)) {
			if (uinnerException == null)
				return;
			if (!(uinnerException is QbXml.Transactions.QbException))
				return;
			this.mcode = ((QbXml.Transactions.QbException) uinnerException).ReadErrorCode();
		}
	}
	/// <summary>
	/// Wraps an HttpDownloader and passes itself in twice, as both the settings object and the
	/// event sink.
	/// </summary>
	internal class EHTTPS : QbXml.Transactions.HttpsComponentBase, QbXml.Transactions.IHttpEventSink, QbXml.Transactions.IChargeSettings, IDisposable {
		public EHTTPS() : this(null) { }
		private QbXml.Transactions.HttpDownloader downloader = null;
		private IEHTTPSEvents events = null;
		public EHTTPS(IEHTTPSEvents events) {
			this.events = events;
			// A QbException during default setup is swallowed, so construction succeeds with only
			// the settings applied before the failure.
			try {
				this.downloader = new QbXml.Transactions.HttpDownloader(this, this);
				this.downloader.SetAccept("");
				this.downloader.SetKeepAlive(false);
				this.downloader.SetContentType("");
				this.downloader.SetFollowRedirects(0);
				this.downloader.SetAuthScheme(0);
				this.downloader.SetLocalFile("");
				this.downloader.SetPassword("");
				this.downloader.SetRange("");
				// 60 is the default for the setting later written by set_TimeOut.
				this.downloader.Nv(60);
				this.downloader.SetTransferredDataLimit(0L);
				this.downloader.SetAuthorizationIfAny("");
				this.downloader.SetUser("");
			} catch (QbXml.Transactions.QbException e) { } 
		}
		/// <summary>
		/// Nulling the field makes a second Dispose a no-op; any other member called afterwards
		/// dereferences null.
		/// </summary>
		public void Dispose() {
			if (downloader != null) {
				downloader.Dispose();
				downloader = null;
			}
		}
		/// <summary>
		/// Getters here have no try block, so engine exceptions escape without being wrapped.
		/// </summary>
		public string GetLastError() {
			string ret = this.downloader.GetTransferredHeaders();
			return (ret);
		}
		public void set_Body(string value) {
			try {
				this.downloader.SetContentType(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		/// <summary>
		/// The three cookie setters go through the ServerBase view of the downloader and write to
		/// the object returned by Rs().
		/// </summary>
		public void set_CookieCount(int value) {
			try {
				((QbXml.Transactions.ServerBase) this.downloader).GetFirewall().SetTunnelType(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_CookieName(string value) {
			try {
				((QbXml.Transactions.ServerBase) this.downloader).GetFirewall().SetHost(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_CookieValue(int value) {
			try {
				((QbXml.Transactions.ServerBase) this.downloader).GetFirewall().SetPort(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public byte[] GetBody() {
			byte[] ret = this.downloader.GetPostData();
			return (ret);
		}
		public void SetBody(byte[] value) {
			try {
				this.downloader.SetPostData(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		/// <summary>
		/// The text is converted by HttpText.Ps and stored through the same call SetBody uses.
		/// </summary>
		public void SetBodyText(string value) {
			try {
				this.downloader.SetPostData(QbXml.Transactions.HttpText.GetBytes(value));
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		/// <summary>
		/// Passes a new ProxySettings instance to Rg rather than clearing a collection in place.
		/// </summary>
		public void RemoveAllCookies() {
			try {
				this.downloader.SetProxy(new QbXml.Transactions.ProxySettings());
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		/// <summary>
		/// These setters all write to the object returned by Rq(), so they share its state.
		/// </summary>
		public void set_Expires(int value) {
			try {
				this.downloader.GetProxy().SetAuthScheme(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_NewCookieName(string value) {
			try {
				this.downloader.GetProxy().SetPassword(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_NewCookieValue(int value) {
			try {
				this.downloader.GetProxy().SetPort(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_Path(string value) {
			try {
				this.downloader.GetProxy().SetServer(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_RequestSettingInt(int value) {
			try {
				this.downloader.GetProxy().SetSsl(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_RequestSettingString(string value) {
			try {
				this.downloader.GetProxy().SetUser(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void set_TimeOut(int value) {
			try {
				this.downloader.Nv(value);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public byte[] GetResponseBody() {
			byte[] ret = this.downloader.GetTransferredData();
			return (ret);
		}
		public string GetResponseText() {
			string ret = this.downloader.GetTransferredText();
			return (ret);
		}
		/// <summary>
		/// The header field name goes to the engine unchanged; lookup failures come back as
		/// IPWorksSSLException.
		/// </summary>
		public string GetResponseHeaderValue(string headerField) {
			try {
				return this.downloader.iR(headerField);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void FTPPut(string fileName) {
			try {
				this.downloader.Post(fileName);
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		public void Reset() {
			try {
				this.downloader.ResetRequest();
			} catch (QbXml.Transactions.QbException e) {
				throw new nsoftware.IPWorksSSL.IPWorksSSLException(e);
			}
		}
		/// <summary>
		/// Every forwarder drops the event when no listener was given.
		/// </summary>
		public virtual void fireConnectionStatus(int connectionEvent, string description) {
			if (this.events != null) {
				this.events.ConnectionStatus(connectionEvent, description);
			}
		}
		public virtual void OnHeaderEvent(string url, int statusCode, string description) {
			if (this.events != null) {
				this.events.HeaderEvent(url, statusCode, description);
			}
		}
		public virtual void fireEndTransfer(int direction, string text) {
			if (this.events != null) {
				this.events.EndTransfer(direction, text);
			}
		}
		public virtual void fireError(int errorCode) {
			if (this.events != null) {
				this.events.Error(errorCode);
			}
		}
		public virtual void fireHeader(int index, string value) {
			if (this.events != null) {
				this.events.Header(index, value);
			}
		}
		public virtual void fireHeaders(string field, string value) {
			if (this.events != null) {
				this.events.Headers(field, value);
			}
		}
		/// <summary>
		/// doRedirect is an in/out flag array; the listener writes into it and the engine reads it.
		/// </summary>
		public virtual void fireRedirect(string location, bool[] doRedirect) {
			if (this.events != null) {
				this.events.Redirect(location, doRedirect);
			}
		}
		public virtual void fireResponse(string version, string statusCode, string description, string reason, string statusLine, bool done) {
			if (this.events != null) {
				this.events.Response(version, statusCode, description, reason, statusLine, done);
			}
		}
		/// <summary>
		/// done is an in/out flag array that the listener may set.
		/// </summary>
		public virtual void fireTransfer(byte[] bytes, string direction, string contentType, string transferId, bool[] done) {
			if (this.events != null) {
				this.events.Response(bytes, direction, contentType, transferId, done);
			}
		}
		public virtual void fireEndTransfer(string text) {
			if (this.events != null) {
				this.events.EndTransfer(text);
			}
		}
		public virtual void fireStartTransfer(int direction) {
			if (this.events != null) {
				this.events.Header(direction);
			}
		}
		public virtual void fireStatus(string url, int statusCode, string description) {
			if (this.events != null) {
				this.events.Status(url, statusCode, description);
			}
		}
		public virtual void OnTransferEvent(int direction, long byteswritten, int bytestotal, byte[] text) {
			if (this.events != null) {
				this.events.TransferEvent(direction, byteswritten, bytestotal, text);
			}
		}
	}
}
