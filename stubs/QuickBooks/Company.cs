// Stands in for QuickBooks and its SDK's request processor: the company file. Here it is an XML file that holds
// the company record, every list and transaction entity as the <X>Ret element QuickBooks answers with, and the
// record of deleted ones.

using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace QbDesktop
{
    internal sealed class Company
    {
        private static readonly Dictionary<string, Company> OpenFiles = new Dictionary<string, Company>();

        internal readonly string Path;
        private XDocument document;
        private DateTime savedAt;

        private Company(string path)
        {
            Path = path;
        }

        /// <summary>The company file at the path, shared by every session of this process; read again when another process changed it.</summary>
        internal static Company Open(string path)
        {
            lock (OpenFiles)
            {
                Company company;
                if (!OpenFiles.TryGetValue(path, out company))
                {
                    company = new Company(path);
                    OpenFiles[path] = company;
                }
                lock (company)
                {
                    company.Load();
                }
                return company;
            }
        }

        private void Load()
        {
            if (!File.Exists(Path))
            {
                if (document == null)
                {
                    document = new XDocument(new XElement("QBCompanyFile", new XAttribute("NextID", 1),
                        new XElement("CompanyRet",
                            new XElement("CompanyName", System.IO.Path.GetFileNameWithoutExtension(Path)),
                            new XElement("FirstMonthFiscalYear", "January"),
                            new XElement("FirstMonthIncomeTaxYear", "January")),
                        new XElement("Entities"),
                        new XElement("Deleted")));
                }
                return;
            }
            DateTime stamp = File.GetLastWriteTimeUtc(Path);
            if (document == null || stamp != savedAt)
            {
                document = XDocument.Load(Path);
                savedAt = stamp;
            }
        }

        internal void Save()
        {
            document.Save(Path);
            savedAt = File.GetLastWriteTimeUtc(Path);
        }

        internal XElement CompanyRet { get { return document.Root.Element("CompanyRet"); } }
        internal XElement Entities { get { return document.Root.Element("Entities"); } }
        internal XElement Deleted { get { return document.Root.Element("Deleted"); } }

        /// <summary>A new ListID ("80000001-&lt;seconds&gt;"), TxnID ("1-&lt;seconds&gt;") or TxnLineID.</summary>
        internal string NewId(bool list)
        {
            long next = (long)document.Root.Attribute("NextID");
            document.Root.SetAttributeValue("NextID", next + 1);
            return (list ? next + 0x80000000L : next).ToString("X") + "-" + UnixSeconds();
        }

        /// <summary>An edit sequence that differs from the previous one and grows with time.</summary>
        internal static string NewEditSequence(string previous)
        {
            long now = UnixSeconds();
            long last;
            if (previous != null && Int64.TryParse(previous, out last) && last >= now)
                now = last + 1;
            return now.ToString(CultureInfo.InvariantCulture);
        }

        internal static string Now()
        {
            return DateTime.Now.ToString("yyyy-MM-ddTHH:mm:sszzz", CultureInfo.InvariantCulture);
        }

        internal static string Today()
        {
            return DateTime.Today.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture);
        }

        private static long UnixSeconds()
        {
            return (long)(DateTime.UtcNow - new DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds;
        }

        internal IEnumerable<XElement> All()
        {
            return Entities.Elements();
        }

        internal IEnumerable<XElement> Transactions()
        {
            return Entities.Elements().Where(e => Entity.IsTransaction(Entity.TypeOf(e)));
        }
    }
}
