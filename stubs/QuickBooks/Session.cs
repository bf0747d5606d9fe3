// Stands in for QuickBooks and its SDK's request processor: one connection of an application to QuickBooks and its
// session on a company file. Failures are raised as COMExceptions with the request processor's HRESULTs.

using System;
using System.Collections.Generic;
using System.IO;
using System.Runtime.InteropServices;

namespace QbDesktop
{
    /// <summary>
    /// Enforces an order of calls on one connection: OpenConnection, then BeginSession, which picks
    /// the company file and returns a new braced GUID ticket that ProcessRequest, CompanyFileName,
    /// QbXmlVersions and EndSession must present. The file is the one named; otherwise the
    /// application's last named file; otherwise Company.xml under the application data folder. That
    /// last file per application is kept in a static map shared by every Session, under a lock.
    /// </summary>
    internal sealed class Session
    {
        internal const short MajorVersion = 13;
        internal const short MinorVersion = 0;

        internal static readonly string[] Versions =
        {
            "1.0", "1.1", "2.0", "2.1", "3.0", "4.0", "4.1", "5.0", "6.0", "7.0", "8.0", "9.0", "10.0", "11.0", "12.0", "13.0"
        };

        // HRESULTs of the request processor.
        private const int ParseError = -2147220480;
        private const int FileNotFound = -2147220474;
        private const int SessionNotBegun = -2147220468;
        private const int ConnectionNotOpen = -2147220467;
        private const int SessionAlreadyBegun = -2147220463;
        private const int ConnectionAlreadyOpen = -2147220462;

        /// <summary>The company file QuickBooks keeps open for each application: the one its last session named.</summary>
        private static readonly Dictionary<string, string> OpenFiles = new Dictionary<string, string>();

        private bool open;
        private string application;
        private bool readOnly;
        private string ticket = "";
        private Company company;

        internal void OpenConnection(string applicationName, bool readOnly)
        {
            if (open)
                throw new COMException("The connection is already open.", ConnectionAlreadyOpen);
            open = true;
            application = applicationName ?? "";
            this.readOnly = readOnly;
        }

        internal string BeginSession(string companyFile)
        {
            if (!open)
                throw new COMException("The connection is not open.", ConnectionNotOpen);
            if (ticket.Length > 0)
                throw new COMException("A session is already open.", SessionAlreadyBegun);
            string path;
            lock (OpenFiles)
            {
                if (String.IsNullOrEmpty(companyFile))
                    path = OpenFiles.ContainsKey(application) ? OpenFiles[application] : DefaultCompanyFile();
                else
                    path = OpenFiles[application] = Path.GetFullPath(companyFile);
            }
            string folder = Path.GetDirectoryName(path);
            if (!Directory.Exists(folder))
                throw new COMException("The company file " + path + " does not exist.", FileNotFound);
            company = Company.Open(path);
            ticket = "{" + Guid.NewGuid().ToString().ToUpper() + "}";
            return ticket;
        }

        internal string ProcessRequest(string ticket, string request)
        {
            CheckTicket(ticket);
            string response = RequestProcessor.Process(company, request, readOnly);
            if (response == null)
                throw new COMException("QuickBooks could not parse the request.", ParseError);
            return response;
        }

        internal void EndSession(string ticket)
        {
            CheckTicket(ticket);
            this.ticket = "";
            company = null;
        }

        internal void CloseConnection()
        {
            if (!open)
                throw new COMException("The connection is not open.", ConnectionNotOpen);
            ticket = "";
            company = null;
            open = false;
        }

        internal string CompanyFileName(string ticket)
        {
            CheckTicket(ticket);
            return company.Path;
        }

        internal string[] QbXmlVersions(string ticket)
        {
            CheckTicket(ticket);
            return (string[])Versions.Clone();
        }

        private void CheckTicket(string ticket)
        {
            if (!open)
                throw new COMException("The connection is not open.", ConnectionNotOpen);
            if (this.ticket.Length == 0 || ticket != this.ticket)
                throw new COMException("The session was not begun.", SessionNotBegun);
        }

        /// <summary>The company file used when none is named nor open: Company.xml in QuickBooks under the application data folder.</summary>
        private static string DefaultCompanyFile()
        {
            string folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "QuickBooks");
            Directory.CreateDirectory(folder);
            return Path.Combine(folder, "Company.xml");
        }
    }
}
