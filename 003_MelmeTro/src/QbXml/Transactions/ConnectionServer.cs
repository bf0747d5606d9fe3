using System;
using System.Collections;
using System.Globalization;
using System.Net.Sockets;
using System.Threading;

namespace QbXml.Transactions
{
	/// <summary>
	/// Multi-connection server: tracks connections by id, copies its settings to each accepted
	/// socket and forwards events to the owner.
	/// </summary>
	internal class ConnectionServer : ListenerBase
	{
		protected internal int MaxConnections = 100000;

		protected internal int ConnectionCount = 0;

		private bool closingAll = false;

		protected internal bool IsPaused = false;

		protected internal IStatusNotifier Proxy = null;

		protected ConnectionOptions Options = new ConnectionOptions();

		public Hashtable Connections = new Hashtable();

		private byte[] key = Constants.NoBytes;

		private bool connectionFlag = false;

		private int timeout = 0;

		private int maxLineLength = 2048;

		private EventSink eventSink = null;

		public ConnectionServer(object owner, object context) : base(owner, context)
		{
			if (owner is EventSink)
			{
				this.eventSink = (EventSink)owner;
			}
			this.Nv(0);
			// Both buffer sizes are set to 16384 only when the value from RuntimeInfo.Rm() is at
			// least 6.
			if (RuntimeInfo.Rm() >= 6)
			{
				this.wu(16384);
				this.wh(16384);
			}
			base.HasDefaultHost = false;
			base.UseAnyAddress = true;
			if (owner is IStatusNotifier)
			{
				this.Proxy = (IStatusNotifier)owner;
				this.Ri(false);
				this.b = true;
			}
		}

		public override void SetActive(bool active)
		{
			if (active && !base.dee)
			{
				this.GetExclusiveAddress();
			}
			base.SetActive(active);
		}

		public void SendBytes(object connectionId, byte[] data)
		{
			this.GetConnection(connectionId).RD(data);
		}

		public void SendText(object connectionId, string text)
		{
			this.GetConnection(connectionId).RD(this.deb.PK(text + Constants.CrLf));
		}

		public void GetDefaultHost()
		{
			this.GetExclusiveAddress();
		}

		public virtual void GetExclusiveAddress()
		{
			object deg;
			Monitor.Enter(deg = this.deg);
			try
			{
				// Guards against re-entry while connections are being closed; a second call
				// returns at once.
				if (this.closingAll)
				{
					return;
				}
				this.closingAll = true;
				try
				{
					this.SetListening(false);
				}
				catch (QbException)
				{
				}
			}
			finally
			{
				Monitor.Exit(deg);
			}
			try
			{
				// Iterates a copy because closing a connection removes it from Connections during
				// the loop.
				Hashtable hashtable = (Hashtable)this.Connections.Clone();
				IEnumerator enumerator = SocketUtil.fz(hashtable);
				while (enumerator.MoveNext())
				{
					object current = enumerator.Current;
					if (this.Connections.ContainsKey(current))
					{
						this.GetConnection(current).Nb(false, false);
					}
				}
				// Blocks until every connection has closed and removed itself.
				while (SocketUtil.PE(this.Connections) > 0)
				{
					((ConnectionBase)this).wz();
				}
				this.ConnectionCount = 0;
			}
			finally
			{
				this.closingAll = false;
			}
		}

		public override void SetPaused(bool paused)
		{
			this.IsPaused = paused;
		}

		public override bool IsPausedState()
		{
			return this.IsPaused;
		}

		protected internal override string ReadSetting(ConfigSource setting)
		{
			string text;
			if (setting.NameEquals("MaxConnections"))
			{
				if (setting.IsRead())
				{
					text = Constants.EmptyValue + this.GetMaxConnections();
				}
				else
				{
					this.SetMaxConnections(setting.GetIntValue());
					text = Constants.EmptyValue;
				}
			}
			else if (setting.NameEquals("MaxLineLength") || setting.NameEquals("DefaultMaxLineLength"))
			{
				if (setting.IsRead())
				{
					// The getters return the value as text; the setters return an empty string.
					text = string.Concat(this.GetMaxLineLength());
				}
				else
				{
					this.SetMaxLineLength(setting.GetIntValue());
					text = Constants.EmptyValue;
				}
			}
			else if (setting.NameEquals("SSLProvider"))
			{
				if (setting.IsRead())
				{
					text = Constants.EmptyValue + this.wP();
				}
				else
				{
					this.iz(setting.GetValue());
					text = Constants.EmptyValue;
				}
			}
			else if (setting.NameEquals("SSLCipherStrength"))
			{
				if (setting.IsRead())
				{
					text = Constants.EmptyValue + this.wu();
				}
				else
				{
					this.wK(setting.GetIntValue());
					text = Constants.EmptyValue;
				}
			}
			else if (setting.NameEquals("SSLEnabledProtocols"))
			{
				if (setting.IsRead())
				{
					text = Constants.EmptyValue + this.wh();
				}
				else
				{
					this.wE(setting.GetIntValue());
					text = Constants.EmptyValue;
				}
			}
			else if (setting.NameEquals("SSLSecurityFlags"))
			{
				if (setting.IsRead())
				{
					text = Constants.EmptyValue + this.wm();
				}
				else
				{
					this.wN(setting.GetIntValue());
					text = Constants.EmptyValue;
				}
			}
			else if (setting.NameEquals("SSLClientMode"))
			{
				if (setting.IsRead())
				{
					text = Constants.EmptyValue + this.wA();
				}
				else
				{
					this.Ri(setting.GetBoolValue());
					text = Constants.EmptyValue;
				}
			}
			else if (setting.NameEquals("KeepAlive"))
			{
				if (setting.IsRead())
				{
					text = Constants.EmptyValue + this.fi();
				}
				else
				{
					this.Rz(setting.GetBoolValue());
					text = Constants.EmptyValue;
				}
			}
			else if (setting.NameEquals("Linger"))
			{
				if (setting.IsRead())
				{
					text = Constants.EmptyValue + this.fK();
				}
				else
				{
					this.Rg(setting.GetBoolValue());
					text = Constants.EmptyValue;
				}
			}
			else
			{
				text = base.ReadSetting(setting);
			}
			return text;
		}

		public byte[] IsListening()
		{
			return this.key;
		}

		public void SetKey(byte[] value)
		{
			this.key = value;
		}

		public bool Stop()
		{
			return this.connectionFlag;
		}

		public void ShutdownListener(bool value)
		{
			this.connectionFlag = value;
		}

		public int GetTimeout()
		{
			return this.timeout;
		}

		public virtual void SetTimeout(int value)
		{
			this.timeout = value;
			this.dyo.fh(value > 0);
		}

		public int GetMaxLineLength()
		{
			return this.maxLineLength;
		}

		public void SetMaxLineLength(int value)
		{
			this.maxLineLength = value;
		}

		protected internal override bool HasConnectionSlot()
		{
			return this.Connections.Count < this.MaxConnections;
		}

		protected internal override bool CanAcceptSocket(Socket socket)
		{
			bool[] accept = new bool[1];
			// Default verdict is whether a slot is free; the accepting event may change it.
			accept[0] = this.Connections.Count < this.MaxConnections;
			this.NotifyAccepting(SocketUtil.Pw(socket), SocketUtil.PR(socket), accept);
			if (accept[0])
			{
				// The connection id is the socket hash code as text, which is also the key in
				// Connections.
				string text = Constants.EmptyValue + socket.GetHashCode();
				ServerBase connection = this.CreateConnection(socket, text);
				connection.wA(false);
				connection.Nv(this.GetTimeout());
				connection.RC(this.IsListening());
				connection.wC(this.Stop());
				connection.Ry(this.GetMaxLineLength());
				connection.Rg(this.fK());
				connection.RL(this.fN());
				connection.fE(this.fR());
				connection.fK(this.fw());
				connection.Rz(this.fi());
				connection.wh(this.fP());
				connection.wu(this.ff());
				connection.wJ(base.wz());
				connection.fN(this.fu());
				connection.NA(((Constants)this).GetSocketTimeout());
				connection.iw(((Constants)this).GetSocketBufferSize());
				connection.@if(this.iq());
				connection.iP(this.ig());
				connection.wO(((ServerBase)this).wq());
				connection.iz(this.wP());
				connection.wK(this.wu());
				connection.RP(this.Rt());
				connection.wE(this.wh());
				connection.wN(this.wm());
				connection.RE(this.Rw());
				connection.RN(this.RR());
				connection.iz(this.wP());
				connection.Ri(false);
				connection.ww(this.ws());
				connection.SetPaused(this.IsPausedState());
				connection.wD(this.Ri());
				connection.Rw(this.Rf());
				// Registered before the worker starts, so events it raises find the id.
				SocketUtil.EA(this.Connections, text, connection);
				ThreadPool.QueueUserWorkItem(new WaitCallback(this.RunConnection), connection);
			}
			return accept[0];
		}

		protected internal virtual void RunConnection(object state)
		{
			try
			{
				if (!HttpText.IsNullOrEmpty(this.ig()))
				{
					// An invalid culture name leaves the worker thread with its current culture.
					Thread.CurrentThread.CurrentUICulture = new CultureInfo(this.ig());
				}
				if (!HttpText.IsNullOrEmpty(this.iq()))
				{
					Thread.CurrentThread.CurrentCulture = new CultureInfo(this.iq());
				}
			}
			catch
			{
			}
			ClientConnection connection = (ClientConnection)state;
			object obj = ((Constants)connection).GetSyncRoot();
			Monitor.Enter(obj);
			try
			{
				connection.Nb(true, false);
			}
			finally
			{
				Monitor.Exit(obj);
			}
		}

		protected internal virtual ServerBase CreateConnection(Socket socket, string connectionId)
		{
			ClientConnection connection = new ClientConnection(this, socket, this.deg, connectionId);
			connection.Ru(this.Options);
			return connection;
		}

		public void SetMaxConnections(int value)
		{
			object deg;
			Monitor.Enter(deg = this.deg);
			try
			{
				this.MaxConnections = value;
			}
			finally
			{
				Monitor.Exit(deg);
			}
		}

		public int GetMaxConnections()
		{
			object deg;
			Monitor.Enter(deg = this.deg);
			int result;
			try
			{
				result = this.MaxConnections;
			}
			finally
			{
				Monitor.Exit(deg);
			}
			return result;
		}

		protected internal ServerBase GetConnection(object connectionId)
		{
			object obj = null;
			object deg;
			Monitor.Enter(deg = this.deg);
			try
			{
				obj = SocketUtil.iA(this.Connections, connectionId);
			}
			finally
			{
				Monitor.Exit(deg);
			}
			if (obj == null)
			{
				throw new QbException(126, "Invalid connectionID.");
			}
			return (ServerBase)obj;
		}

		protected internal virtual void NotifyAccepting(string address, int port, bool[] accept)
		{
			if (this.eventSink != null)
			{
				this.eventSink.ED(address, port, accept);
			}
		}

		public void ConnectionOpened(object connectionId, int code, string description)
		{
			if (this.Connections.ContainsKey(connectionId))
			{
				if (code == 0)
				{
					// Only successful opens are counted. A failed open removes the connection
					// after the event is raised, so handlers can still look it up.
					this.ConnectionCount++;
				}
				this.NotifyOpened((string)connectionId, code, description);
				if (code != 0 && this.Connections.ContainsKey(connectionId))
				{
					this.Connections.Remove(connectionId);
				}
			}
		}

		protected internal virtual void NotifyOpened(string connectionId, int code, string description)
		{
			if (this.eventSink != null)
			{
				this.eventSink.Eb(connectionId, code, description);
			}
		}

		public void ReceiveData(object connectionId, byte[] data, bool endOfLine)
		{
			this.NotifyData((string)connectionId, data, endOfLine);
		}

		protected internal virtual void NotifyData(string connectionId, byte[] data, bool endOfLine)
		{
			if (this.eventSink != null)
			{
				this.eventSink.Ey(connectionId, data, endOfLine);
			}
		}

		public void ConnectionClosed(object connectionId, int code, string description)
		{
			if (this.Connections.ContainsKey(connectionId))
			{
				this.NotifyClosed((string)connectionId, code, description);
				// Decremented for every tracked close, including connections whose open failed and
				// was never counted.
				this.ConnectionCount--;
				this.Connections.Remove(connectionId);
			}
		}

		protected internal virtual void NotifyClosed(string connectionId, int code, string description)
		{
			if (this.eventSink != null)
			{
				this.eventSink.Eq(connectionId, code, description);
			}
		}

		public void OnDisconnect(object connectionId)
		{
			this.NotifyDisconnect((string)connectionId);
		}

		public virtual void NotifyDisconnect(string connectionId)
		{
			if (this.eventSink != null)
			{
				this.eventSink.PR(connectionId);
			}
		}

		public void ReportError(object connectionId, int code, string description)
		{
			this.NotifyError((string)connectionId, code, description);
		}

		protected internal virtual void NotifyError(string connectionId, int code, string description)
		{
			if (this.eventSink != null)
			{
				this.eventSink.Eg(connectionId, code, connectionId + ": " + description);
			}
		}

		public override void ReportServerError(int code, string description)
		{
			// Server-wide errors use connection id "0".
			this.NotifyError("0", code, description);
		}

		public virtual void NotifyMessage(object connectionId, string message)
		{
			if (this.Proxy != null)
			{
				this.Proxy.Eq((string)connectionId, message);
			}
		}

		public virtual void ForwardData(object K, byte[] E, string N, string i, string w, bool[] R)
		{
			if (this.Proxy != null)
			{
				this.Proxy.N((string)K, E, N, i, w, R);
			}
		}
	}
}
