/*
 * Declares the argument types for the connector's events. Each is a plain EventArgs subclass whose
 * fields start as null, 0 or false. Because these are internal fields rather than properties, only
 * code in this assembly can read or write them, and nothing validates the values.
 */
using System;
using QbXml.Transactions;

namespace nsoftware.InQB {
	/// <summary>
	/// All fields are mutable. A handler can change UserName, Password or Accepted on the same
	/// instance the raiser holds, and Accepted reads false unless someone sets it.
	/// </summary>
	internal class QbconnectorAuthorizationEventArgs : System.EventArgs {
		internal string ConnectionId = null;
		internal string ServerName = null;
		internal int Attempt = 0;
		internal string UserName = null;
		internal string Password = null;
		internal bool Accepted = false;
	}
	internal class QbconnectorConnectedEventArgs : System.EventArgs {

		internal string ConnectionId = null;

		internal string ServerName = null;

		internal int Port = 0;

		internal string SessionId = null;
	}
	internal class QbconnectorConnectionRequestEventArgs : System.EventArgs {

		internal string ConnectionId = null;

		internal string ClientName = null;

		internal int Port = 0;

		internal bool Accepted = false;
	}
	internal class QbconnectorDisconnectedEventArgs : System.EventArgs {

		internal string ConnectionId = null;

		internal string ServerName = null;

		/// <summary>
		/// Reason is a bare int with no enum here, so its meaning depends on the code that fills
		/// it.
		/// </summary>
		internal int Reason = 0;

		internal string Message = null;
	}
	internal class QbconnectorErrorEventArgs : System.EventArgs {

		internal string ConnectionId = null;

		internal string ServerName = null;

		internal int ErrorCode = 0;

		internal string Message = null;
	}
	/// <summary>
	/// Unlike the other classes here, this one has no ConnectionId. It carries a single name and
	/// value pair together with Path and Method.
	/// </summary>
	internal class QbconnectorHeaderEventArgs : System.EventArgs {
		internal string Name = null;
		internal string Value = null;
		internal string Path = null;
		internal string Method = null;
	}
	internal class QbconnectorRequestEventArgs : System.EventArgs {
		internal string ConnectionId = null;
		internal string Path = null;
		internal int Length = 0;
		internal string Body = null;
	}
	internal class QbconnectorResponseEventArgs : System.EventArgs {
		internal string ConnectionId = null;
		internal string Path = null;
		internal int StatusCode = 0;
		internal string Body = null;
	}
	internal class QbconnectorSSLClientAuthenticationEventArgs : System.EventArgs {
		internal string ConnectionId = null;
		internal string ServerName = null;
		/// <summary>
		/// Token holds an array reference, so readers share the very bytes the raiser stored rather
		/// than a copy.
		/// </summary>
		internal byte[] Token = null;
		internal string CertificateName = null;
		internal string Issuer = null;
		internal string Subject = null;
		internal bool Accepted = false;
	}

	internal class QbconnectorSSLStatusEventArgs : System.EventArgs {
		internal string ConnectionId = null;
		internal string ServerName = null;
		internal string Status = null;
	}

	internal class QbconnectorStatusEventArgs : System.EventArgs {

		internal string ConnectionId = null;

		internal string ServerName = null;

		internal string Status = null;
	}
}
