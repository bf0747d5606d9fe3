// Tests of 003_MelmeTro's HTTP client, connector server and QuickBooks session worker: the internal classes are created and called
// as 003's own code creates and calls them, against a local HttpListener on 127.0.0.1.

using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Threading;
using System.Threading.Tasks;
using QbXml.Transactions;
using Xunit;

namespace MelmeTro.Tests
{
    public class HttpAndSessionMendTests
    {
        private static readonly Assembly Product = typeof(QbRequestContext).Assembly;

        private static int FreePort()
        {
            TcpListener probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            int port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();
            return port;
        }

        [Fact]
        public void CookieIsNotSentToTheHostARedirectLeadsTo()
        {
            int port = FreePort();
            HttpListener listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Prefixes.Add("http://localhost:" + port + "/");
            listener.Start();
            string cookieAtOtherHost = "none";
            Thread server = new Thread(() =>
            {
                HttpListenerContext first = listener.GetContext();
                first.Response.StatusCode = 302;
                first.Response.AddHeader("Set-Cookie", "sid=secret");
                first.Response.AddHeader("Location", "http://localhost:" + port + "/next");
                first.Response.Close();
                HttpListenerContext second = listener.GetContext();
                cookieAtOtherHost = second.Request.Headers["Cookie"];
                second.Response.Close();
            });
            server.Start();
            try
            {
                // The client as the connector session creates it, following redirects.
                Type type = Product.GetType("QbXml.Transactions.HttpDownloader", true);
                object client = Activator.CreateInstance(type, new object(), new object());
                type.GetMethod("SetFollowRedirects").Invoke(client, new object[] { 1 });
                type.GetMethod("Get").Invoke(client, new object[] { "http://127.0.0.1:" + port + "/start" });
                Assert.True(server.Join(10000));
                Assert.Null(cookieAtOtherHost);
            }
            finally
            {
                listener.Close();
            }
        }

        [Fact]
        public async Task SessionRequestAfterARemoteOneStillGetsItsWorker()
        {
            string file = Path.Combine(Path.GetTempPath(), "melmetro-session-" + Guid.NewGuid().ToString("N") + ".xml");
            Type type = Product.GetType("QbXml.Transactions.QbConnection", true);
            object qb = Activator.CreateInstance(type, new object());
            MethodInfo setConnection = type.GetMethod("SetConnectionString");
            try
            {
                setConnection.Invoke(qb, new object[] { "CompanyFile=\"" + file + "\"" });
                type.GetMethod("EstablishSession").Invoke(qb, null);
                // A request to a Remote Connector (none listens there) while the persistent session is open.
                setConnection.Invoke(qb, new object[] { "CompanyFile=\"" + file + "\" URL=\"http://127.0.0.1:" + FreePort() + "/\"" });
                type.GetMethod("GetCompanyFileName").Invoke(qb, null);
                setConnection.Invoke(qb, new object[] { "CompanyFile=\"" + file + "\"" });
                Task<object> local = Task.Run(() => type.GetMethod("GetCompanyFileName").Invoke(qb, null));
                Assert.Same(local, await Task.WhenAny(local, Task.Delay(10000)));
                type.GetMethod("CloseSession").Invoke(qb, null);
            }
            finally
            {
                File.Delete(file);
            }
        }

        [Fact]
        public async Task SessionWorkerHandsAFailureToTheCallerAndOutlivesAnInterrupt()
        {
            string file = Path.Combine(Path.GetTempPath(), "melmetro-session-" + Guid.NewGuid().ToString("N") + ".xml");
            Type type = Product.GetType("QbXml.Transactions.QbConnection", true);
            object qb = Activator.CreateInstance(type, new object());
            MethodInfo setConnection = type.GetMethod("SetConnectionString");
            try
            {
                // An empty company file: QuickBooks fails to read it while the worker opens the session.
                File.WriteAllText(file, "");
                setConnection.Invoke(qb, new object[] { "CompanyFile=\"" + file + "\"" });
                Task<Exception> open = Task.Run(() => Record.Exception(() => type.GetMethod("EstablishSession").Invoke(qb, null)));
                Assert.Same(open, await Task.WhenAny(open, Task.Delay(10000)));
                Assert.Contains("Root element is missing", (await open).InnerException.Message);

                // An interrupt while the open session's worker is idle.
                File.Delete(file);
                type.GetMethod("EstablishSession").Invoke(qb, null);
                setConnection.Invoke(qb, new object[] { "interrupt" });
                Task<object> local = Task.Run(() => type.GetMethod("GetCompanyFileName").Invoke(qb, null));
                Assert.Same(local, await Task.WhenAny(local, Task.Delay(10000)));
                type.GetMethod("CloseSession").Invoke(qb, null);
            }
            finally
            {
                File.Delete(file);
            }
        }

        [Fact]
        public async Task ServerKeepAliveLeavesTheLockFreeBetweenItsChecks()
        {
            // A listening connector server with a persistent idle timeout runs its keep-alive thread.
            Type type = Product.GetType("QbXml.Transactions.QuickBooksSyncServer", true);
            object server = Activator.CreateInstance(type, new object(), new object());
            ((Constants)server).Config("PersistentIdleTimeout=60");
            type.GetMethod("SetLocalPort").Invoke(server, new object[] { FreePort() });
            type.GetMethod("SetListening").Invoke(server, new object[] { true });
            try
            {
                // Reading the port takes the server's lock; 20 reads 10 ms apart.
                Task reads = Task.Run(() => { for (int i = 0; i < 20; i++) { Thread.Sleep(10); type.GetMethod("GetLocalPort").Invoke(server, null); } });
                Assert.Same(reads, await Task.WhenAny(reads, Task.Delay(2000)));
            }
            finally
            {
                Product.GetType("QbXml.Transactions.ListenerBase", true).GetMethod("ShutdownListener", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(server, new object[] { false });
            }
        }

        [Fact]
        public void InterruptBeforeAnyRequestIsAccepted()
        {
            Type type = Product.GetType("QbXml.Transactions.QbConnection", true);
            object qb = Activator.CreateInstance(type, new object());
            type.GetMethod("SetConnectionString").Invoke(qb, new object[] { "interrupt" });
        }

        [Fact]
        public void ClosingAfterAFailedOpenDoesNotRepeatItsError()
        {
            Type type = Product.GetType("QbXml.Transactions.QbConnection", true);
            object qb = Activator.CreateInstance(type, new object());
            type.GetMethod("SetConnectionString").Invoke(qb, new object[] { "CompanyFile=\"" + Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "none.qbw") + "\"" });
            Assert.Throws<TargetInvocationException>(() => type.GetMethod("EstablishSession").Invoke(qb, null));

            type.GetMethod("CloseSession").Invoke(qb, null);
        }
    }
}
