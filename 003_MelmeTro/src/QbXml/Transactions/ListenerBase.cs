using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace QbXml.Transactions
{
	/// <summary>
	/// Shared listening core: binds a TCP socket, runs the accept loop on its own thread and leaves
	/// slot checks and per-connection setup to subclasses.
	/// </summary>
	internal abstract class ListenerBase : ServerBase
	{
		public Thread ListenerThread = null;

		private Socket serverSocket = null;

		protected internal bool ExclusiveAddress = true;
		protected internal int Backlog = 0;

		protected internal bool Listening = false;
		protected internal bool HasDefaultHost = false;
		protected internal bool UseAnyAddress = false;

		private string portRange = Constants.EmptyValue;
		private int currentPort = -1;

		internal ListenerBase(object owner, object context) : base(owner, context)
		{
		}

		/// <summary>
		/// Checked under the lock right after each Accept; false makes the accepted socket close at
		/// once.
		/// </summary>
		protected internal abstract bool HasConnectionSlot();

		/// <summary>
		/// Returns false to have the accepted socket closed; an exception also closes it and is
		/// reported as a listening error.
		/// </summary>
		protected internal abstract bool CanAcceptSocket(Socket socket);

		protected internal override string ReadSetting(ConfigSource setting)
		{
			string text;
			// A read returns the current flag as text; a write stores it and returns an empty
			// string.
			if (setting.NameEquals("BindExclusively"))
			{
				if (setting.IsRead())
				{
					text = Constants.EmptyValue + this.GetExclusiveAddress();
				}
				else
				{
					this.SetExclusiveAddress(setting.GetBoolValue());
					text = Constants.EmptyValue;
				}
			}
			else if (setting.NameEquals("ServerSocketHandle") && setting.IsRead())
			{
				// Returns an empty string when there is no socket or its handle is zero, not an
				// error.
				text = ((this.serverSocket != null && this.serverSocket.Handle != IntPtr.Zero) ? this.serverSocket.Handle.ToString() : Constants.EmptyValue);
			}
			else
			{
				text = base.ReadSetting(setting);
			}
			return text;
		}

		public override void SetLocalPort(int port)
		{
			object deg;
			Monitor.Enter(deg = this.deg);
			try
			{
				// The port is fixed once bound, so a change while listening throws instead of
				// being silently ignored.
				if (this.Listening)
				{
					throw new QbException(106, "Cannot change LocalPort when Listening is true.");
				}
				base.SetLocalPort(port);
			}
			finally
			{
				Monitor.Exit(deg);
			}
		}

		public override void SetLocalHost(string host)
		{
			object deg;
			Monitor.Enter(deg = this.deg);
			try
			{
				if (this.Listening)
				{
					throw new QbException(107, "Cannot change LocalHost when Listening is true.");
				}
				this.dym = host;
				this.dyo.fR(HttpText.UrlDecode(host));
			}
			finally
			{
				Monitor.Exit(deg);
			}
		}

		public override int GetLocalPort()
		{
			int result;
			object deg;
			Monitor.Enter(deg = this.deg);
			try
			{
				// While listening, the port comes from the bound socket, so a configured port of 0
				// reports the port actually chosen.
				if (this.Listening)
				{
					result = SocketUtil.PN(this.serverSocket);
				}
				else
				{
					result = base.GetLocalPort();
				}
			}
			finally
			{
				Monitor.Exit(deg);
			}
			return result;
		}

		public override string GetLocalHost()
		{
			string result;
			object deg;
			Monitor.Enter(deg = this.deg);
			try
			{
				// Order matters: bound address first, then the configured host, then the default
				// host if enabled, else an empty string.
				if (this.Listening)
				{
					result = SocketUtil.Pi(this.serverSocket);
				}
				else if (this.dym != null && this.dym.Length > 0)
				{
					result = this.dym;
				}
				else if (this.HasDefaultHost)
				{
					result = this.GetDefaultHost();
				}
				else
				{
					result = "";
				}
			}
			finally
			{
				Monitor.Exit(deg);
			}
			return result;
		}

		protected internal virtual string GetDefaultHost()
		{
			return SocketUtil.PP();
		}

		public void SetExclusiveAddress(bool value)
		{
			this.ExclusiveAddress = value;
		}

		public bool GetExclusiveAddress()
		{
			return this.ExclusiveAddress;
		}

		public bool IsListening()
		{
			return this.Listening;
		}

		public virtual void SetListening(bool listen)
		{
			if (listen)
			{
				// Listening again while already listening first stops the old socket and waits for
				// its thread, then rebinds.
				if (this.Listening)
				{
					this.Stop();
				}
				this.wv();
				// With the SSL flag set and mode 1, the server refuses to start unless a
				// certificate is present.
				if (this.b && this.RR() == 1 && this.ws() == null)
				{
					string message = "A valid certificate is required before the server can be activated.";
					throw new QbException(282, message);
				}
				IPAddress bindAddr = null;
				string text = this.GetLocalHost();
				int port = this.GetLocalPort();
				Exception ex = null;
				try
				{
					bindAddr = (base.wx() ? IPAddress.IPv6Any : IPAddress.Any);
					// An empty host or "localhost" binds to the wildcard address. Any other name
					// is resolved and the first address of the wanted family is used, falling back
					// to the last address in the list.
					if (text.Length > 0 && string.Compare(text, "localhost", true) != 0)
					{
						IPHostEntry hostByName = Dns.GetHostByName(text);
						if (hostByName.AddressList.Length > 0)
						{
							for (int i = 0; i < hostByName.AddressList.Length; i++)
							{
								bindAddr = hostByName.AddressList[i];
								if (hostByName.AddressList[i].AddressFamily == (base.wx() ? AddressFamily.InterNetworkV6 : AddressFamily.InterNetwork))
								{
									break;
								}
							}
						}
					}
					this.serverSocket = new Socket(bindAddr.AddressFamily, SocketType.Stream, ProtocolType.Tcp);
				}
				catch (Exception ex2)
				{
					this.serverSocket = null;
					ex = ex2;
				}
				try
				{
					// Fallback only when creation failed, no host was given and UseAnyAddress is
					// set; otherwise the earlier exception is rethrown below.
					if (this.serverSocket == null && (text == null || text.Length == 0) && this.UseAnyAddress)
					{
						bindAddr = AddressHelper.PO();
						this.serverSocket = new Socket(bindAddr.AddressFamily, SocketType.Stream, ProtocolType.Tcp);
					}
				}
				catch (Exception ex2)
				{
					this.serverSocket = null;
					ex = ex2;
				}
				if (this.serverSocket == null)
				{
					string message = "Could not create server socket";
					if (ex != null)
					{
						message = message + ": " + QbException.GetMessageOf(ex);
					}
					else
					{
						message += ".";
					}
					// A SocketException keeps its error code; any other failure is reported with
					// code 0.
					throw new QbException((!(ex is SocketException)) ? 0 : ((SocketException)ex).ErrorCode, message);
				}
				try
				{
					// ExclusiveAddressUse is set only when not running on Mono.
					if (Type.GetType("Mono.Runtime", false) == null)
					{
						this.serverSocket.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ExclusiveAddressUse, this.ExclusiveAddress ? 1 : 0);
					}
					bool flag = (int)this.serverSocket.GetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress) == 1;
					// ReuseAddress is kept the opposite of ExclusiveAddress and is written only
					// when it differs, for example exclusive=true means reuse=0.
					if (flag == this.ExclusiveAddress)
					{
						this.serverSocket.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, this.ExclusiveAddress ? 0 : 1);
					}
				}
				catch (Exception ex2)
				{
					this.serverSocket = null;
					string message = "Could not configure server socket: " + QbException.GetMessageOf(ex2);
					throw new QbException((!(ex2 is SocketException)) ? 0 : ((SocketException)ex2).ErrorCode, message);
				}
				if (this.portRange != null && this.portRange.Length > 0)
				{
					// -1 means no port from the range has been tried yet, so the first one is
					// taken. Later calls reuse the last bound port.
					if (this.currentPort == -1)
					{
						this.currentPort = ListenerBase.NextPortInRange(this.portRange, this.currentPort);
					}
					port = this.currentPort;
				}
				while (true)
				{
					try
					{
						this.serverSocket.Bind(new IPEndPoint(bindAddr, port));
						// A Backlog of 0 means the default queue length of 50.
						this.serverSocket.Listen((this.Backlog == 0) ? 50 : this.Backlog);
						this.currentPort = port;
						break;
					}
					catch (Exception ex2)
					{
						int errorCode = QbException.GetErrorCode(ex2);
						string message = "Could not bind server socket: " + QbException.GetMessageOf(ex2);
						// With no range, or once the range is used up, the bind error is thrown.
						// Otherwise the next port is tried and the failure is reported as a server
						// error.
						if (this.portRange == null || this.portRange.Length <= 0 || (this.currentPort = ListenerBase.NextPortInRange(this.portRange, this.currentPort)) == -1)
						{
							this.serverSocket = null;
							throw new QbException(errorCode, message);
						}
						port = this.currentPort;
						this.ReportServerError(errorCode, message);
					}
				}
				try
				{
					this.ListenerThread = new Thread(new ThreadStart(this.AcceptLoop));
					this.ListenerThread.Start();
					// Blocks until AcceptLoop sets Listening, so callers see a live listener on
					// return.
					while (!this.Listening)
					{
						((ConnectionBase)this).wz();
					}
				}
				catch (QbException ex3)
				{
					this.Stop();
					throw ex3;
				}
			}
			else if (this.Listening)
			{
				this.Stop();
			}
		}

		/// <summary>
		/// Returns the smallest port above current from a list like "5000-5002,6000". Starting at
		/// -1 it gives 5000, then 5001, 5002, 6000, then -1. Parts that do not parse are skipped.
		/// </summary>
		private static int NextPortInRange(string ranges, int current)
		{
			string[] parts = HttpText.Split(ranges, ",", true);
			for (int i = 0; i < parts.Length; i++)
			{
				if (parts[i].Length != 0)
				{
					string[] array = HttpText.Split(parts[i], "-", true);
					int num = 0;
					int num2 = 0;
					try
					{
						if (array.Length > 0)
						{
							num = int.Parse(array[0]);
							if (num > current)
							{
								return num;
							}
						}
						if (array.Length > 1)
						{
							num2 = int.Parse(array[1]);
							if (current < num2)
							{
								return current + 1;
							}
						}
						else if (num == current)
						{
							continue;
						}
					}
					catch (Exception)
					{
					}
				}
			}
			return -1;
		}

		protected internal void Stop()
		{
			this.ShutdownListener(true);
		}

		protected internal virtual void ShutdownListener(bool wait)
		{
			object deg;
			Monitor.Enter(deg = this.deg);
			try
			{
				if (this.Listening || this.ListenerThread != null)
				{
					// Cleared before the socket is closed so the accept loop treats the Accept
					// failure that follows as shutdown.
					this.Listening = false;
					if (this.serverSocket != null)
					{
						try
						{
							this.serverSocket.Shutdown(SocketShutdown.Receive);
						}
						catch (Exception)
						{
						}
						try
						{
							this.serverSocket.Close();
						}
						catch (IOException)
						{
						}
					}
					SocketUtil.fx(this.deg);
					if (wait)
					{
						// With wait, blocks until AcceptLoop clears ListenerThread on exit.
						while (this.ListenerThread != null)
						{
							((ConnectionBase)this).wz();
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(deg);
			}
		}

		protected internal virtual void AcceptLoop()
		{
			object deg;
			// Set on the listener thread itself; SetListening spins on this flag.
			this.Listening = true;
			while (this.Listening)
			{
				Monitor.Enter(deg = this.deg);
				try
				{
					if (!this.Listening)
					{
						break;
					}
				}
				finally
				{
					Monitor.Exit(deg);
				}
				try
				{
					// Accept runs outside the lock so Stop can take the lock and close the socket
					// to end the call.
					Socket socket = this.serverSocket.Accept();
					Monitor.Enter(deg = this.deg);
					try
					{
						if (!this.HasConnectionSlot())
						{
							this.ReportServerError(0, "Out of connection slots.");
							try
							{
								socket.Shutdown(SocketShutdown.Both);
							}
							catch (Exception)
							{
							}
							try
							{
								socket.Close();
							}
							catch (Exception)
							{
							}
						}
						else
						{
							try
							{
								if (!this.CanAcceptSocket(socket))
								{
									try
									{
										socket.Shutdown(SocketShutdown.Both);
									}
									catch (Exception)
									{
									}
									try
									{
										socket.Close();
									}
									catch (Exception)
									{
									}
								}
							}
							catch (Exception ex)
							{
								try
								{
									socket.Shutdown(SocketShutdown.Both);
								}
								catch (Exception)
								{
								}
								try
								{
									socket.Close();
								}
								catch (Exception)
								{
								}
								string message = "Listening error: " + QbException.GetMessageOf(ex);
								this.ReportServerError(0, message);
								this.SetPendingError(ex);
							}
						}
					}
					finally
					{
						Monitor.Exit(deg);
					}
				}
				catch (SocketException)
				{
				}
				catch (IOException)
				{
				}
				catch (Exception ex2)
				{
					this.ReportServerError(0, QbException.GetMessageOf(ex2));
				}
			}
			Monitor.Enter(deg = this.deg);
			try
			{
				this.serverSocket = null;
				SocketUtil.fx(this.deg);
			}
			finally
			{
				Monitor.Exit(deg);
			}
			// Cleared last, outside the lock; ShutdownListener(true) waits on this.
			this.ListenerThread = null;
		}
	}
}
