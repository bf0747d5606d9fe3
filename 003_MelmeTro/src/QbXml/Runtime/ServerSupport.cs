using System;
using System.Collections;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Runtime.InteropServices;
using System.Text;
using System.Threading;

namespace QbXml.Transactions
{
    /// <summary>
    /// Helpers of the socket servers: lock pulses and waits (fx, ih), the connection table
    /// (EA add, iA get, fz keys, PE count) and socket end points (Pw/PR remote address and port,
    /// Pi/PN local address and port, PP this host's name).
    /// </summary>
    internal static class SocketUtil
    {
        public static void fx(object lockObject)
        {
            Monitor.PulseAll(lockObject);
        }

        public static void ih(object lockObject, int milliseconds)
        {
            Monitor.Wait(lockObject, milliseconds);
        }

        public static void Wait(object lockObject, int milliseconds)
        {
            Monitor.Wait(lockObject, milliseconds);
        }

        public static void EA(Hashtable table, object key, object value)
        {
            lock (table.SyncRoot)
                table[key] = value;
        }

        public static object iA(Hashtable table, object key)
        {
            lock (table.SyncRoot)
                return table[key];
        }

        public static IEnumerator fz(Hashtable table)
        {
            return table.Keys.GetEnumerator();
        }

        public static int PE(Hashtable table)
        {
            lock (table.SyncRoot)
                return table.Count;
        }

        public static string Pw(Socket socket)
        {
            IPEndPoint end = socket.RemoteEndPoint as IPEndPoint;
            return end == null ? "" : end.Address.ToString();
        }

        public static int PR(Socket socket)
        {
            IPEndPoint end = socket.RemoteEndPoint as IPEndPoint;
            return end == null ? 0 : end.Port;
        }

        public static string Pi(Socket socket)
        {
            IPEndPoint end = socket.LocalEndPoint as IPEndPoint;
            return end == null ? "" : end.Address.ToString();
        }

        public static int PN(Socket socket)
        {
            IPEndPoint end = socket.LocalEndPoint as IPEndPoint;
            return end == null ? 0 : end.Port;
        }

        public static string PP()
        {
            return Dns.GetHostName();
        }
    }

    /// <summary>
    /// Address a server binds to when no host is given.
    /// </summary>
    internal static class AddressHelper
    {
        public static IPAddress PO()
        {
            return IPAddress.Any;
        }
    }

    /// <summary>
    /// Major version of the running framework.
    /// </summary>
    internal static class RuntimeInfo
    {
        public static int Rm()
        {
            return Environment.Version.Major;
        }
    }

    /// <summary>
    /// Text of the last operating system error.
    /// </summary>
    internal static class ErrorCodes
    {
        public static string Rh()
        {
            int code = Marshal.GetLastWin32Error();
            return "System error " + code + ".";
        }
    }

    /// <summary>
    /// Formats a time for the server log.
    /// </summary>
    internal static class TimeFormatter
    {
        public static string iN(DateTime time, string format)
        {
            return time.ToString(format);
        }
    }

    /// <summary>
    /// One block of request data received by the connector server: uE loads it, Pq gives the
    /// text, Px its length and ui finds a text in it.
    /// </summary>
    internal sealed class RequestBuffer
    {
        private string text = "";

        public void uE(byte[] data)
        {
            text = HttpText.GetString(data);
        }

        public string Pq()
        {
            return text;
        }

        public int Px()
        {
            return text.Length;
        }

        public int ui(string value)
        {
            return text.IndexOf(value);
        }
    }

    /// <summary>
    /// Options a server hands to each accepted connection.
    /// </summary>
    internal sealed class ConnectionOptions
    {
    }

    /// <summary>
    /// Base of a component that supplies SSL settings to its server.
    /// </summary>
    internal abstract class SslConfig
    {
    }

    /// <summary>
    /// A server that accepts SSL connections.
    /// </summary>
    internal interface IServerHost
    {
    }

    /// <summary>
    /// A component that listens to its own engine's events.
    /// </summary>
    internal interface IEventListener
    {
    }

    /// <summary>
    /// One accepted connection of a ConnectionServer. Nb(true, ...) runs it: reports the
    /// connection as opened, hands every block read (or every line, when a line end is set) to
    /// the server and reports the close; Nb(false, ...) closes it. RD and EP send.
    /// </summary>
    internal sealed class ClientConnection : ServerBase
    {
        private readonly ConnectionServer server;
        private readonly Socket socket;
        private readonly object lockObject;
        private readonly string connectionId;
        private ConnectionOptions options;
        private bool closed;

        public ClientConnection(ConnectionServer server, Socket socket, object lockObject, string connectionId) : base(server, null)
        {
            this.server = server;
            this.socket = socket;
            this.lockObject = lockObject;
            this.connectionId = connectionId;
            SetRemote(SocketUtil.Pw(socket), SocketUtil.PR(socket));
        }

        public void Ru(ConnectionOptions value)
        {
            options = value;
        }

        public override void Nb(bool run, bool notify)
        {
            if (run)
                Run();
            else
                Close();
        }

        private void Run()
        {
            server.CurrentConnectionId = connectionId;
            server.ConnectionOpened(connectionId, 0, GetRemoteHost());
            byte[] buffer = new byte[Math.Max(ff(), 4096)];
            MemoryStream line = new MemoryStream();
            try
            {
                while (!closed)
                {
                    int read;
                    try
                    {
                        read = socket.Receive(buffer);
                    }
                    catch (SocketException)
                    {
                        break;
                    }
                    catch (ObjectDisposedException)
                    {
                        break;
                    }
                    if (read <= 0)
                        break;
                    if (LineEnd.Length == 0)
                    {
                        byte[] data = new byte[read];
                        Array.Copy(buffer, data, read);
                        server.CurrentConnectionId = connectionId;
                        server.ReceiveData(connectionId, data, false);
                        continue;
                    }
                    for (int i = 0; i < read; i++)
                    {
                        line.WriteByte(buffer[i]);
                        byte[] bytes = line.GetBuffer();
                        int length = (int)line.Length;
                        if (length >= LineEnd.Length && EndsWith(bytes, length, LineEnd))
                        {
                            byte[] data = new byte[length - LineEnd.Length];
                            Array.Copy(bytes, data, data.Length);
                            line.SetLength(0);
                            server.CurrentConnectionId = connectionId;
                            server.ReceiveData(connectionId, data, true);
                        }
                    }
                }
            }
            finally
            {
                Close();
                server.OnDisconnect(connectionId);
                server.ConnectionClosed(connectionId, 0, GetRemoteHost());
            }
        }

        private static bool EndsWith(byte[] bytes, int length, byte[] end)
        {
            for (int i = 0; i < end.Length; i++)
            {
                if (bytes[length - end.Length + i] != end[i])
                    return false;
            }
            return true;
        }

        private void Close()
        {
            if (closed)
                return;
            closed = true;
            try
            {
                socket.Shutdown(SocketShutdown.Both);
            }
            catch (Exception)
            {
            }
            socket.Close();
        }

        public override void RD(byte[] data)
        {
            EP(data, 0, data.Length);
        }

        /// <summary>Sends count bytes of data from offset.</summary>
        public override void EP(byte[] data, int offset, int count)
        {
            if (closed)
                throw new QbException(126, "The connection is closed.");
            socket.Send(data, offset, count, SocketFlags.None);
        }
    }

    /// <summary>
    /// Text of HttpText.Pv: usable as text and as its UTF-8 bytes.
    /// </summary>
    internal struct TextBytes
    {
        private readonly string text;

        public TextBytes(string text)
        {
            this.text = text ?? "";
        }

        public static implicit operator string(TextBytes value)
        {
            return value.text ?? "";
        }

        public static implicit operator byte[](TextBytes value)
        {
            return HttpText.GetBytes(value.text);
        }
    }
}
