// Stands in for QuickBooks and its SDK's request processor: answers a qbXML message set against the company file.
// One engine serves every entity type, driven by the element names: <X>AddRq, <X>ModRq, <X>QueryRq (with
// iterators), ListDelRq/TxnDelRq, the deleted-entity and transaction queries, DataExt requests, the company and
// host queries and (in Reports.cs) the report queries.

using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml;
using System.Xml.Linq;

namespace QbDesktop
{
    /// <summary>A request that QuickBooks answers with a status code of 500 or more.</summary>
    internal sealed class StatusError : Exception
    {
        internal readonly int Code;

        internal StatusError(int code, string message) : base(message)
        {
            Code = code;
        }
    }

    internal static class RequestProcessor
    {
        private const string NotFoundEnd = "that could not be found in QuickBooks.";

        private sealed class Iterator
        {
            internal List<string> Ids;
        }

        private static readonly Dictionary<string, Iterator> Iterators = new Dictionary<string, Iterator>();

        /// <summary>The response to a qbXML request, or null when the request is not qbXML.</summary>
        internal static string Process(Company company, string request, bool readOnly)
        {
            XDocument doc;
            try
            {
                var settings = new XmlReaderSettings { DtdProcessing = DtdProcessing.Ignore, XmlResolver = null };
                using (XmlReader reader = XmlReader.Create(new StringReader(request), settings))
                    doc = XDocument.Load(reader);
            }
            catch (XmlException)
            {
                return null;
            }
            XElement messages = doc.Root == null || doc.Root.Name != "QBXML" ? null : doc.Root.Element("QBXMLMsgsRq");
            if (messages == null)
                return null;
            bool stopOnError = (string)messages.Attribute("onError") != "continueOnError";

            var responses = new XElement("QBXMLMsgsRs");
            lock (company)
            {
                bool changed = false;
                foreach (XElement rq in messages.Elements())
                {
                    XElement rs = Answer(company, rq, readOnly, ref changed);
                    responses.Add(rs);
                    if (stopOnError && (string)rs.Attribute("statusSeverity") == "Error")
                        break;
                }
                if (changed)
                    company.Save();
            }
            return "<?xml version=\"1.0\" ?>\n" + new XElement("QBXML", responses).ToString(SaveOptions.DisableFormatting);
        }

        private static XElement Answer(Company company, XElement rq, bool readOnly, ref bool changed)
        {
            string name = rq.Name.LocalName;
            string op = name.EndsWith("Rq") ? name.Substring(0, name.Length - 2) : name;
            var rs = new XElement(op + "Rs");
            if (rq.Attribute("requestID") != null)
                rs.SetAttributeValue("requestID", (string)rq.Attribute("requestID"));
            rs.SetAttributeValue("statusCode", "0");
            rs.SetAttributeValue("statusSeverity", "Info");
            rs.SetAttributeValue("statusMessage", "Status OK");
            int code;
            string message;
            try
            {
                bool write = op.EndsWith("Add") || op.EndsWith("Mod") || op.EndsWith("Del");
                if (write && readOnly)
                    throw new StatusError(3260, "Insufficient permission level to perform this action: the connection is read-only.");
                message = Dispatch(company, op, rq, rs, out code);
                changed |= write;
            }
            catch (StatusError e)
            {
                rs.RemoveNodes();
                code = e.Code;
                message = e.Message;
            }
            if (code != 0)
            {
                rs.SetAttributeValue("statusCode", code.ToString());
                rs.SetAttributeValue("statusSeverity", code < 500 ? "Info" : code < 1000 ? "Warn" : "Error");
                rs.SetAttributeValue("statusMessage", message);
            }
            return rs;
        }

        private static string Dispatch(Company company, string op, XElement rq, XElement rs, out int code)
        {
            code = 0;
            if (op.EndsWith("ReportQuery"))
            {
                Reports.Answer(company, op, rq, rs);
                return "";
            }
            switch (op)
            {
                case "ListDel":
                case "TxnDel":
                    Delete(company, op == "TxnDel", rq, rs);
                    return "";
                case "ListDeletedQuery":
                case "TxnDeletedQuery":
                    return DeletedQuery(company, op, rq, rs, out code);
                case "TransactionQuery":
                    return TransactionQuery(company, rq, rs, out code);
                case "CompanyQuery":
                    rs.Add(new XElement(company.CompanyRet));
                    return "";
                case "HostQuery":
                    rs.Add(HostRet());
                    return "";
                case "DataExtAdd":
                case "DataExtMod":
                case "DataExtDel":
                    DataExt(company, op, rq, rs);
                    return "";
            }
            if (op.EndsWith("Add"))
            {
                rs.Add(Output(company, Add(company, op.Substring(0, op.Length - 3), rq), null));
                return "";
            }
            if (op.EndsWith("Mod"))
            {
                rs.Add(Output(company, Mod(company, op.Substring(0, op.Length - 3), rq), null));
                return "";
            }
            if (op.EndsWith("Query"))
                return Query(company, op.Substring(0, op.Length - 5), rq, rs, out code);
            throw new StatusError(3000, "The request \"" + rq.Name.LocalName + "\" is not supported by this QuickBooks.");
        }

        // ---------------------------------------------------------------- add and modify

        private static XElement Add(Company company, string type, XElement rq)
        {
            XElement add = rq.Element(type + "Add");
            if (add == null)
                throw new StatusError(3000, "The request has no " + type + "Add element.");
            bool txn = Entity.IsTransaction(type);
            string now = Company.Now();
            var ret = new XElement(type + "Ret",
                new XElement(txn ? "TxnID" : "ListID", company.NewId(!txn)),
                new XElement("TimeCreated", now),
                new XElement("TimeModified", now),
                new XElement("EditSequence", Company.NewEditSequence(null)));
            // Children are copied as given, with no check against the qbXML schema. QuickBooks
            // validates a request against that schema and refuses one whose elements are missing,
            // unknown or out of order. This stub accepts such a request and stores whatever it
            // holds.
            foreach (XElement child in add.Elements())
                ret.Add(Convert(child));
            NumberLines(company, ret);

            if (txn)
            {
                if (ret.Element("TxnDate") == null && type != "TimeTracking")
                    ret.Add(new XElement("TxnDate", Company.Today()));
            }
            else
            {
                if (ret.Element("Name") == null && (ret.Element("FirstName") != null || ret.Element("LastName") != null))
                {
                    string name = String.Join(" ", new[] { "FirstName", "MiddleName", "LastName" }
                        .Select(n => Entity.Text(ret, n)).Where(s => s.Length > 0));
                    ret.Element("EditSequence").AddAfterSelf(new XElement("Name", name));
                }
                if (ret.Element("IsActive") == null && ret.Element("Name") != null)
                    ret.Element("Name").AddAfterSelf(new XElement("IsActive", "true"));
                SetFullName(company, ret);
                if (type == "Employee")
                    Entity.CompletePayrollInfo(ret);
            }
            ResolveRefs(company, ret);
            if (type == "InventoryAdjustment")
                AdjustmentDifferences(company, ret);
            foreach (XElement applied in ret.Elements("AppliedToTxnRet"))
                CompleteAppliedTo(company, applied);
            Entity.ComputeAmounts(ret);
            company.Entities.Add(ret);
            return ret;
        }

        /// <summary>
        /// A payment's applied-to transaction as QuickBooks returns it: the paid transaction's type, date, number and
        /// remaining balance, and the amount paid.
        /// </summary>
        private static void CompleteAppliedTo(Company company, XElement applied)
        {
            string id = Entity.Text(applied, "TxnID");
            XElement paid = company.Transactions().FirstOrDefault(t => Entity.Text(t, "TxnID") == id);
            if (paid == null)
                return;
            decimal paidBefore = company.Transactions().SelectMany(t => t.Elements("AppliedToTxnRet"))
                .Where(a => Entity.Text(a, "TxnID") == id).Sum(a => Entity.Amount(a, "PaymentAmount"));
            decimal balance = Entity.TransactionAmount(paid) - paidBefore - Entity.Amount(applied, "PaymentAmount");
            applied.Element("TxnID").AddAfterSelf(new XElement("TxnType", Entity.TypeOf(paid)),
                new XElement("TxnDate", Entity.Text(paid, "TxnDate")), new XElement("RefNumber", Entity.Text(paid, "RefNumber")),
                new XElement("BalanceRemaining", Entity.Format(balance)), new XElement("Amount", Entity.Format(Entity.Amount(applied, "PaymentAmount"))));
        }

        /// <summary>
        /// An inventory adjustment's lines as QuickBooks returns them: the quantity difference (a new quantity less the
        /// item's quantity on hand) and, for a value adjustment, the value difference in place of the adjustment asked for.
        /// </summary>
        private static void AdjustmentDifferences(Company company, XElement ret)
        {
            foreach (XElement line in ret.Elements("InventoryAdjustmentLineRet"))
            {
                XElement adjustment = line.Element("QuantityAdjustment") ?? line.Element("ValueAdjustment");
                if (adjustment == null)
                    continue;
                string itemId = line.Element("ItemRef") == null ? "" : Entity.Text(line.Element("ItemRef"), "ListID");
                XElement item = company.Entities.Elements().FirstOrDefault(e => itemId.Length > 0 && Entity.Text(e, "ListID") == itemId);
                decimal quantity = adjustment.Element("NewQuantity") != null
                    ? Entity.Amount(adjustment, "NewQuantity") - (item == null ? 0m : Entity.Amount(item, "QuantityOnHand"))
                    : Entity.Amount(adjustment, "QuantityDifference");
                var differences = new List<XElement> { new XElement("QuantityDifference", quantity.ToString(System.Globalization.CultureInfo.InvariantCulture)) };
                if (adjustment.Element("NewValue") != null)
                    differences.Add(new XElement("ValueDifference", Entity.Format(Entity.Amount(adjustment, "NewValue") - (item == null ? 0m : Entity.Amount(item, "TotalValue")))));
                adjustment.ReplaceWith(differences);
            }
        }

        private static XElement Mod(Company company, string type, XElement rq)
        {
            XElement mod = rq.Element(type + "Mod");
            if (mod == null)
                throw new StatusError(3000, "The request has no " + type + "Mod element.");
            string id = Entity.Text(mod, Entity.IsTransaction(type) ? "TxnID" : "ListID");
            XElement ret = company.All().FirstOrDefault(e => Entity.TypeOf(e) == type && Entity.IdOf(e) == id);
            if (ret == null)
                throw new StatusError(3120, "The " + type + " \"" + id + "\" named in the request is an object " + NotFoundEnd);
            string sequence = Entity.Text(mod, "EditSequence");
            if (sequence != Entity.Text(ret, "EditSequence"))
                throw new StatusError(3200, "The provided edit sequence \"" + sequence + "\" is out-of-date.");

            XElement changes = Convert(mod);
            ResolveRefs(company, changes);
            changes.Elements().Where(e => e.Name == "ListID" || e.Name == "TxnID" || e.Name == "EditSequence").Remove();
            List<XElement> lines = changes.Elements().Where(Entity.IsLine).ToList();
            lines.ForEach(l => l.Remove());
            // A journal entry's JournalLineMod changes the debit or credit line it names (a new one is of its JournalLineType).
            foreach (XElement line in lines.Where(l => l.Name == "JournalLineRet"))
            {
                XElement existing = ret.Elements().Where(Entity.IsLine).FirstOrDefault(o => Entity.Text(o, "TxnLineID") == Entity.Text(line, "TxnLineID"));
                line.Name = existing != null ? existing.Name : Entity.Text(line, "JournalLineType") == "Credit" ? "JournalCreditLine" : "JournalDebitLine";
                line.Elements("JournalLineType").Remove();
            }
            Merge(ret, changes);

            // The lines of a kind that the request names are the transaction's lines from now on: TxnLineID -1
            // adds a line, a known TxnLineID changes that line and a line left out is removed.
            foreach (var kind in lines.GroupBy(l => l.Name))
            {
                List<XElement> old = ret.Elements(kind.Key).ToList();
                var updated = new List<XElement>();
                foreach (XElement line in kind)
                {
                    XElement existing = old.FirstOrDefault(o => Entity.Text(o, "TxnLineID") == Entity.Text(line, "TxnLineID"));
                    if (existing == null)
                    {
                        line.Elements("TxnLineID").Remove();
                        updated.Add(line);
                    }
                    else
                    {
                        var copy = new XElement(existing);
                        if (line.Element("Amount") == null && (line.Element("Quantity") != null || line.Element("Rate") != null || line.Element("Cost") != null))
                            copy.Elements("Amount").Remove();
                        Merge(copy, line);
                        updated.Add(copy);
                    }
                }
                if (old.Count > 0)
                    old[0].AddBeforeSelf(updated);
                else
                    ret.Add(updated);
                old.ForEach(o => o.Remove());
            }
            NumberLines(company, ret);

            if (!Entity.IsTransaction(type) && ret.Element("Name") != null)
                SetFullName(company, ret);
            ResolveRefs(company, ret);
            Entity.ComputeAmounts(ret);
            ret.Element("TimeModified").Value = Company.Now();
            ret.Element("EditSequence").Value = Company.NewEditSequence(sequence);
            return ret;
        }

        /// <summary>The modify aggregates whose returned form is the plain name, not &lt;XRet&gt;.</summary>
        private static readonly HashSet<string> PlainMods = new HashSet<string> { "EmployeePayrollInfoMod", "SalesOrPurchaseMod", "SalesAndPurchaseMod" };

        /// <summary>A request aggregate as QuickBooks returns it: &lt;XAdd&gt;/&lt;XMod&gt; aggregates become &lt;XRet&gt; (or &lt;X&gt;, see PlainMods).</summary>
        private static XElement Convert(XElement e)
        {
            string name = e.Name.LocalName;
            if (!e.HasElements)
                return new XElement(name, e.Value);
            if (name.EndsWith("Add") || name.EndsWith("Mod"))
                name = name.Substring(0, name.Length - 3) + (PlainMods.Contains(name) ? "" : "Ret");
            return new XElement(name, e.Elements().Select(Convert));
        }

        /// <summary>
        /// Copies the fields of source onto target. A single aggregate other than a reference is merged field by
        /// field; elements given more than once (or stored more than once) replace all stored ones of their name.
        /// </summary>
        private static void Merge(XElement target, XElement source)
        {
            foreach (var given in source.Elements().GroupBy(e => e.Name).ToList())
            {
                List<XElement> stored = target.Elements(given.Key).ToList();
                List<XElement> copies = given.Select(e => new XElement(e)).ToList();
                if (copies.Count == 1 && stored.Count <= 1)
                {
                    XElement s = copies[0];
                    XElement t = stored.FirstOrDefault();
                    if (t == null)
                        target.Add(s);
                    else if (s.HasElements && t.HasElements && !s.Name.LocalName.EndsWith("Ref"))
                        Merge(t, s);
                    else
                        t.ReplaceWith(s);
                }
                else if (stored.Count > 0)
                {
                    stored[0].AddBeforeSelf(copies);
                    stored.ForEach(e => e.Remove());
                }
                else
                {
                    target.Add(copies);
                }
            }
        }

        private static void NumberLines(Company company, XElement ret)
        {
            foreach (XElement line in ret.Descendants().Where(Entity.IsLine))
            {
                if (line.Element("TxnLineID") == null)
                    line.AddFirst(new XElement("TxnLineID", company.NewId(false)));
            }
        }

        /// <summary>Sets FullName (parent's FullName:Name) and Sublevel of a list entity and checks that the name is free.</summary>
        private static void SetFullName(Company company, XElement ret)
        {
            XElement name = ret.Element("Name");
            if (name == null)
                return;
            string type = Entity.TypeOf(ret);
            string fullName = name.Value;
            int sublevel = 0;
            XElement parentRef = ret.Element("ParentRef");
            if (parentRef != null)
            {
                XElement parent = company.All().FirstOrDefault(e => Entity.TypeOf(e) == type && Entity.RefMatches(parentRef, e));
                if (parent == null)
                    throw new StatusError(3140, "There is an invalid reference to QuickBooks " + type + " \"" + Entity.Text(parentRef, "FullName") + Entity.Text(parentRef, "ListID") + "\" in the " + type + ".");
                parentRef.ReplaceNodes(new XElement("ListID", Entity.IdOf(parent)), new XElement("FullName", Entity.Text(parent, "FullName")));
                fullName = Entity.Text(parent, "FullName") + ":" + fullName;
                sublevel = (int)Entity.Amount(parent, "Sublevel") + 1;
            }
            string family = Entity.Family(type);
            if (company.All().Any(e => e != ret && Entity.Family(Entity.TypeOf(e)) == family
                && String.Equals(Entity.Text(e, "FullName"), fullName, StringComparison.OrdinalIgnoreCase)))
                throw new StatusError(3100, "The name \"" + fullName + "\" of the list element is already in use.");

            if (ret.Element("FullName") == null)
                name.AddAfterSelf(new XElement("FullName", fullName));
            else
                ret.Element("FullName").Value = fullName;
            if (ret.Element("Sublevel") == null)
                (parentRef ?? ret.Element("IsActive") ?? ret.Element("FullName")).AddAfterSelf(new XElement("Sublevel", sublevel));
            else
                ret.Element("Sublevel").Value = sublevel.ToString();
        }

        /// <summary>Gives each reference both its ListID and its FullName; a reference to a list entity the file doesn't hold is refused.</summary>
        private static void ResolveRefs(Company company, XElement ret)
        {
            foreach (XElement r in ret.Descendants().Where(e => e.Name.LocalName.EndsWith("Ref") && e.Name != "ParentRef").ToList())
            {
                bool hasId = r.Element("ListID") != null;
                bool hasName = r.Element("FullName") != null;
                if (hasId == hasName)
                    continue;
                string want = r.Name.LocalName.Substring(0, r.Name.LocalName.Length - 3);
                List<XElement> found = company.All().Where(e => !Entity.IsTransaction(Entity.TypeOf(e)) && Entity.RefMatches(r, e)).ToList();
                XElement target = found.FirstOrDefault(e => RefKindMatches(want, Entity.TypeOf(e))) ?? found.FirstOrDefault();
                if (target == null)
                    throw new StatusError(3140, "There is an invalid reference to QuickBooks " + (want.EndsWith("Account") ? "Account" : want) + " \"" + Entity.Text(r, "FullName") + Entity.Text(r, "ListID") + "\" in the " + Entity.TypeOf(ret) + ".");
                if (hasId)
                    r.Add(new XElement("FullName", Entity.Text(target, "FullName")));
                else
                    r.AddFirst(new XElement("ListID", Entity.IdOf(target)));
            }
        }

        private static bool RefKindMatches(string want, string type)
        {
            if (want.EndsWith("Account"))
                return type == "Account";
            if (want.StartsWith("Item"))
                return Entity.Family(type) == "Item";
            return want == type;
        }

        // ---------------------------------------------------------------- queries

        /// <summary>What QuickBooks returns for a stored entity: balances worked out, and only the parts the query asks for.</summary>
        private static XElement Output(Company company, XElement stored, XElement query)
        {
            var ret = new XElement(stored);
            string type = Entity.TypeOf(ret);
            switch (type)
            {
                case "Invoice":
                    Entity.SetChild(ret, "BalanceRemaining", Entity.Format(Entity.OpenAmount(company, stored)));
                    Entity.SetChild(ret, "AppliedAmount", Entity.Format(-Entity.Applied(company, Entity.IdOf(stored))));
                    Entity.SetChild(ret, "IsPaid", Entity.IsPaid(company, stored).Value ? "true" : "false");
                    break;
                case "Bill":
                    Entity.SetChild(ret, "OpenAmount", Entity.Format(Entity.OpenAmount(company, stored)));
                    Entity.SetChild(ret, "IsPaid", Entity.IsPaid(company, stored).Value ? "true" : "false");
                    break;
                case "CreditMemo":
                    Entity.SetChild(ret, "CreditRemaining", Entity.Format(-Entity.OpenAmount(company, stored)));
                    break;
                case "ReceivePayment":
                    Entity.SetChild(ret, "UnusedPayment", Entity.Format(Entity.Amount(ret, "TotalAmount") - ret.Elements("AppliedToTxnRet").Sum(a => Entity.Amount(a, "PaymentAmount"))));
                    break;
                case "Customer":
                    Entity.SetChild(ret, "Balance", Entity.Format(Entity.Balance(company, stored)));
                    Entity.SetChild(ret, "TotalBalance", Entity.Format(Entity.TotalBalance(company, stored)));
                    break;
                case "Vendor":
                    Entity.SetChild(ret, "Balance", Entity.Format(Entity.Balance(company, stored)));
                    break;
            }
            if (query == null)
            {
                ret.Elements("DataExtRet").Remove();
                return ret;
            }
            if (Entity.IsTransaction(type) && Entity.Text(query, "IncludeLineItems") != "true")
                ret.Elements().Where(Entity.IsLine).Remove();
            if (query.Element("OwnerID") == null)
                ret.Elements("DataExtRet").Remove();
            List<string> only = query.Elements("IncludeRetElement").Select(e => e.Value).ToList();
            if (only.Count > 0)
                ret.Elements().Where(e => !only.Contains(e.Name.LocalName)).Remove();
            return ret;
        }

        private static string Query(Company company, string type, XElement rq, XElement rs, out int code)
        {
            code = 0;
            string iterator = (string)rq.Attribute("iterator");
            List<XElement> found;
            string message = "";
            if (iterator == "Continue")
            {
                string iteratorId = (string)rq.Attribute("iteratorID") ?? "";
                Iterator it;
                lock (Iterators)
                {
                    if (!Iterators.TryGetValue(iteratorId, out it))
                        throw new StatusError(3175, "The iterator \"" + iteratorId + "\" is not known or has ended.");
                }
                found = it.Ids.Select(id => company.All().FirstOrDefault(e => Entity.IdOf(e) == id)).Where(e => e != null).ToList();
            }
            else
            {
                found = Find(company, company.All().Where(e => Entity.TypeMatches(type, Entity.TypeOf(e))), rq, !Entity.IsTransaction(type), out message);
                if (message.Length > 0)
                    code = 500;
            }

            int max = Int32.MaxValue;
            if (rq.Element("MaxReturned") != null)
                Int32.TryParse(rq.Element("MaxReturned").Value, out max);
            List<XElement> page = found.Take(max).ToList();
            if (iterator == "Start" || iterator == "Continue")
            {
                string iteratorId = iterator == "Start" ? "{" + Guid.NewGuid().ToString() + "}" : (string)rq.Attribute("iteratorID");
                List<string> rest = found.Skip(page.Count).Select(Entity.IdOf).ToList();
                lock (Iterators)
                {
                    if (rest.Count > 0)
                        Iterators[iteratorId] = new Iterator { Ids = rest };
                    else
                        Iterators.Remove(iteratorId);
                }
                rs.SetAttributeValue("iteratorRemainingCount", rest.Count);
                rs.SetAttributeValue("iteratorID", iteratorId);
            }
            foreach (XElement e in page)
                rs.Add(Output(company, e, rq));
            if (code == 0 && page.Count == 0)
            {
                code = 1;
                message = "A query request did not find a matching object in QuickBooks";
            }
            return message;
        }

        /// <summary>
        /// The entities a query selects. ListID/TxnID/FullName elements name entities; one that is missing sets the
        /// not-found message. Otherwise the filters select; lists answer only active entities unless asked.
        /// </summary>
        private static List<XElement> Find(Company company, IEnumerable<XElement> candidates, XElement rq, bool list, out string notFound)
        {
            notFound = "";
            List<XElement> all = candidates.ToList();
            List<XElement> named = rq.Elements().Where(e => e.Name == "ListID" || e.Name == "TxnID" || e.Name == "FullName").ToList();
            if (named.Count > 0)
            {
                var result = new List<XElement>();
                foreach (XElement n in named)
                {
                    XElement hit = n.Name == "FullName"
                        ? all.FirstOrDefault(e => String.Equals(Entity.Text(e, "FullName"), n.Value, StringComparison.OrdinalIgnoreCase))
                        : all.FirstOrDefault(e => Entity.IdOf(e) == n.Value);
                    if (hit == null)
                        notFound = "The query names an object (\"" + n.Value + "\") " + NotFoundEnd;
                    else if (!result.Contains(hit))
                        result.Add(hit);
                }
                return result;
            }

            var tests = new List<Func<XElement, bool>>();
            string active = list ? "ActiveOnly" : "All";
            foreach (XElement f in rq.Elements())
            {
                string name = f.Name.LocalName;
                if (name.StartsWith("Transaction") && name.Length > "Transaction".Length)
                    name = name.Substring("Transaction".Length);
                switch (name)
                {
                    case "ActiveStatus":
                        active = f.Value;
                        break;
                    case "RefNumber":
                        tests.Add(e => String.Equals(Entity.Text(e, "RefNumber"), f.Value, StringComparison.OrdinalIgnoreCase));
                        break;
                    case "RefNumberCaseSensitive":
                        tests.Add(e => Entity.Text(e, "RefNumber") == f.Value);
                        break;
                    case "FromModifiedDate":
                    case "ToModifiedDate":
                        tests.Add(DateTest("TimeModified", name == "FromModifiedDate" ? f.Value : null, name == "ToModifiedDate" ? f.Value : null, null));
                        break;
                    case "ModifiedDateRangeFilter":
                        tests.Add(DateTest("TimeModified", Entity.Text(f, "FromModifiedDate"), Entity.Text(f, "ToModifiedDate"), Entity.Text(f, "DateMacro")));
                        break;
                    case "TxnDateRangeFilter":
                    case "DateRangeFilter":
                        tests.Add(DateTest("TxnDate", Entity.Text(f, "FromTxnDate"), Entity.Text(f, "ToTxnDate"), Entity.Text(f, "DateMacro")));
                        break;
                    case "NameFilter":
                        tests.Add(e => Matches(Entity.Text(e, "FullName"), Entity.Text(f, "MatchCriterion"), Entity.Text(f, "Name")));
                        break;
                    case "RefNumberFilter":
                        tests.Add(e => Matches(Entity.Text(e, "RefNumber"), Entity.Text(f, "MatchCriterion"), Entity.Text(f, "RefNumber")));
                        break;
                    case "NameRangeFilter":
                        tests.Add(e => InRange(Entity.Text(e, "FullName"), Entity.Text(f, "FromName"), Entity.Text(f, "ToName")));
                        break;
                    case "RefNumberRangeFilter":
                        tests.Add(e => e.Element("RefNumber") != null && InRange(Entity.Text(e, "RefNumber"), Entity.Text(f, "FromRefNumber"), Entity.Text(f, "ToRefNumber")));
                        break;
                    case "TotalBalanceFilter":
                        tests.Add(e => Compare(Entity.TotalBalance(company, e), Entity.Text(f, "Operator"), Entity.Amount(f, "Amount")));
                        break;
                    case "AccountType":
                        tests.Add(e => Entity.Text(e, "AccountType") == f.Value);
                        break;
                    case "EntityFilter":
                    case "TimeTrackingEntityFilter":
                        tests.Add(e => RefFilter(company, e.Descendants().Where(d => Entity.EntityRefs.Contains(d.Name.LocalName)), f));
                        break;
                    case "AccountFilter":
                        tests.Add(e => RefFilter(company, e.Descendants().Where(d => d.Name.LocalName.EndsWith("AccountRef")), f));
                        break;
                    case "ItemFilter":
                        tests.Add(e => RefFilter(company, e.Descendants("ItemRef"), f));
                        break;
                    case "ClassFilter":
                        tests.Add(e => RefFilter(company, e.Descendants("ClassRef"), f));
                        break;
                    case "PaidStatus":
                    case "PaidStatusFilter":
                        string paid = f.HasElements ? Entity.Text(f, "PaidStatus") : f.Value;
                        // A transaction query asks for Open (unpaid) or Closed (paid) transactions.
                        if (paid == "PaidOnly" || paid == "NotPaidOnly" || paid == "Closed" || paid == "Open")
                            tests.Add(e => Entity.IsPaid(company, e) != (paid == "NotPaidOnly" || paid == "Open"));
                        break;
                    case "TypeFilter":
                        List<string> types = f.Elements("TxnTypeFilter").Select(t => t.Value).ToList();
                        if (types.Count > 0 && !types.Contains("All"))
                            tests.Add(e => types.Contains(Entity.TypeOf(e)));
                        break;
                }
            }
            if (active == "ActiveOnly")
                tests.Add(e => !Inactive(e));
            else if (active == "InactiveOnly")
                tests.Add(Inactive);
            return all.Where(e => tests.All(t => t(e))).ToList();
        }

        private static bool Inactive(XElement e)
        {
            string active = Entity.Text(e, "IsActive");
            return active == "false" || active == "0";
        }

        internal static Func<XElement, bool> DateTest(string field, string from, string to, string macro)
        {
            DateTime? start = Entity.RangeEnd(from, false);
            DateTime? end = Entity.RangeEnd(to, true);
            DateTime[] range = String.IsNullOrEmpty(macro) ? null : Entity.Macro(macro);
            if (range != null)
            {
                start = range[0];
                end = range[1].AddDays(1).AddTicks(-1);
            }
            return e =>
            {
                DateTime? value = Entity.ParseDate(Entity.Text(e, field));
                if (value == null)
                    return start == null && end == null;
                return (start == null || value >= start) && (end == null || value <= end);
            };
        }

        private static bool Matches(string value, string criterion, string text)
        {
            switch (criterion)
            {
                case "StartsWith": return value.StartsWith(text, StringComparison.OrdinalIgnoreCase);
                case "EndsWith": return value.EndsWith(text, StringComparison.OrdinalIgnoreCase);
                default: return value.IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0;
            }
        }

        private static bool InRange(string value, string from, string to)
        {
            decimal v, a, b;
            bool numeric = Decimal.TryParse(value, out v);
            if (from.Length > 0)
            {
                if (numeric && Decimal.TryParse(from, out a) ? v < a : String.Compare(value, from, StringComparison.OrdinalIgnoreCase) < 0)
                    return false;
            }
            if (to.Length > 0)
            {
                if (numeric && Decimal.TryParse(to, out b) ? v > b : String.Compare(value, to, StringComparison.OrdinalIgnoreCase) > 0)
                    return false;
            }
            return true;
        }

        private static bool Compare(decimal value, string op, decimal amount)
        {
            switch (op)
            {
                case "LessThan": return value < amount;
                case "LessThanEqual": return value <= amount;
                case "Equal": return value == amount;
                case "GreaterThan": return value > amount;
                default: return value >= amount;
            }
        }

        /// <summary>Whether one of the references names the list entity a filter gives (ListID, FullName, or either with its children).</summary>
        internal static bool RefFilter(Company company, IEnumerable<XElement> refs, XElement filter)
        {
            List<XElement> list = refs.ToList();
            foreach (XElement by in filter.Elements())
            {
                string v = by.Value;
                switch (by.Name.LocalName)
                {
                    case "ListID":
                        if (list.Any(r => Entity.Text(r, "ListID") == v)) return true;
                        break;
                    case "FullName":
                        if (list.Any(r => String.Equals(Entity.Text(r, "FullName"), v, StringComparison.OrdinalIgnoreCase))) return true;
                        break;
                    case "ListIDWithChildren":
                        XElement parent = company.All().FirstOrDefault(e => Entity.IdOf(e) == v);
                        string parentName = parent == null ? null : Entity.Text(parent, "FullName");
                        if (parentName != null && list.Any(r => UnderName(Entity.Text(r, "FullName"), parentName))) return true;
                        break;
                    case "FullNameWithChildren":
                        if (list.Any(r => UnderName(Entity.Text(r, "FullName"), v))) return true;
                        break;
                    case "EntityTypeFilter":
                    case "ItemTypeFilter":
                        if (list.Any(r => TypeIs(company, r, by.Name.LocalName, v))) return true;
                        break;
                }
            }
            return false;
        }

        /// <summary>Whether the list entity a reference names is of the type an entity or item type filter gives.</summary>
        private static bool TypeIs(Company company, XElement reference, string filter, string value)
        {
            XElement target = company.All().FirstOrDefault(e => !Entity.IsTransaction(Entity.TypeOf(e)) && Entity.RefMatches(reference, e));
            string type = target == null ? "" : Entity.TypeOf(target);
            if (filter == "EntityTypeFilter")
                return type == value;
            switch (value)
            {
                case "Assembly": return type == "ItemInventoryAssembly";
                case "InventoryAndAssembly": return type == "ItemInventory" || type == "ItemInventoryAssembly";
                case "AllExceptFixedAsset": return Entity.Family(type) == "Item" && type != "ItemFixedAsset";
                default: return type == "Item" + value;
            }
        }

        private static bool UnderName(string fullName, string parent)
        {
            return String.Equals(fullName, parent, StringComparison.OrdinalIgnoreCase)
                || fullName.StartsWith(parent + ":", StringComparison.OrdinalIgnoreCase);
        }

        private static string TransactionQuery(Company company, XElement rq, XElement rs, out int code)
        {
            code = 0;
            string message;
            List<XElement> found = Find(company, company.Transactions(), rq, false, out message);
            if (message.Length > 0)
                code = 500;
            int max = Int32.MaxValue;
            if (rq.Element("MaxReturned") != null)
                Int32.TryParse(rq.Element("MaxReturned").Value, out max);
            foreach (XElement t in found.Take(max))
            {
                var ret = new XElement("TransactionRet",
                    new XElement("TxnType", Entity.TypeOf(t)),
                    new XElement("TxnID", Entity.IdOf(t)),
                    new XElement(t.Element("TimeCreated")),
                    new XElement(t.Element("TimeModified")));
                XElement entityRef = Entity.EntityRef(t);
                if (entityRef != null)
                    ret.Add(new XElement("EntityRef", entityRef.Elements()));
                XElement accountRef = t.Elements().FirstOrDefault(e => e.Name.LocalName.EndsWith("AccountRef"));
                if (accountRef != null)
                    ret.Add(new XElement("AccountRef", accountRef.Elements()));
                foreach (string n in new[] { "TxnDate", "RefNumber" })
                {
                    if (t.Element(n) != null)
                        ret.Add(new XElement(t.Element(n)));
                }
                ret.Add(new XElement("Amount", Entity.Format(Entity.TransactionAmount(t))));
                if (t.Element("Memo") != null)
                    ret.Add(new XElement(t.Element("Memo")));
                rs.Add(ret);
            }
            if (code == 0 && !rs.HasElements)
            {
                code = 1;
                message = "A query request did not find a matching object in QuickBooks";
            }
            return message;
        }

        // ---------------------------------------------------------------- deletes

        private static void Delete(Company company, bool txn, XElement rq, XElement rs)
        {
            string kind = txn ? "Txn" : "List";
            string type = Entity.Text(rq, kind + "DelType");
            string id = Entity.Text(rq, kind + "ID");
            XElement ret = company.All().FirstOrDefault(e => Entity.TypeOf(e) == type && Entity.IdOf(e) == id);
            if (ret == null)
                throw new StatusError(3120, "The " + type + " \"" + id + "\" named in the request is an object " + NotFoundEnd);
            if (!txn && company.All().Any(e => e.Descendants().Any(d => d.Name.LocalName.EndsWith("Ref") && Entity.Text(d, "ListID") == id)))
                throw new StatusError(3170, "The " + type + " \"" + Entity.Text(ret, "FullName") + "\" cannot be deleted: it is used by other entries in the company file.");
            string now = Company.Now();
            var deleted = new XElement(kind + "DeletedRet",
                new XElement(kind + "DelType", type),
                new XElement(kind + "ID", id),
                new XElement(ret.Element("TimeCreated")),
                new XElement("TimeDeleted", now));
            string label = txn ? "RefNumber" : "FullName";
            if (ret.Element(label) != null)
                deleted.Add(new XElement(ret.Element(label)));
            ret.Remove();
            company.Deleted.Add(deleted);
            rs.Add(new XElement(kind + "DelType", type), new XElement(kind + "ID", id), new XElement("TimeDeleted", now));
            if (deleted.Element(label) != null)
                rs.Add(new XElement(deleted.Element(label)));
        }

        private static string DeletedQuery(Company company, string op, XElement rq, XElement rs, out int code)
        {
            code = 0;
            string kind = op == "TxnDeletedQuery" ? "Txn" : "List";
            List<string> types = rq.Elements(kind + "DelType").Select(e => e.Value).ToList();
            XElement range = rq.Element("DeletedDateRangeFilter");
            Func<XElement, bool> inRange = range == null ? (e => true)
                : DateTest("TimeDeleted", Entity.Text(range, "FromDeletedDate"), Entity.Text(range, "ToDeletedDate"), null);
            foreach (XElement d in company.Deleted.Elements(kind + "DeletedRet"))
            {
                if ((types.Count == 0 || types.Contains(Entity.Text(d, kind + "DelType"))) && inRange(d))
                    rs.Add(new XElement(d));
            }
            if (!rs.HasElements)
            {
                code = 1;
                return "A query request did not find a matching object in QuickBooks";
            }
            return "";
        }

        // ---------------------------------------------------------------- custom fields, company and host

        /// <summary>DataExtAdd/Mod sets a custom field on a list entity (ListObjRef) or transaction (TxnID); DataExtDel removes it.</summary>
        private static void DataExt(Company company, string op, XElement rq, XElement rs)
        {
            XElement body = rq.Element(op);
            if (body == null)
                throw new StatusError(3000, "The request has no " + op + " element.");
            string owner = Entity.Text(body, "OwnerID");
            string name = Entity.Text(body, "DataExtName");
            XElement target;
            if (body.Element("TxnID") != null)
            {
                string type = Entity.Text(body, "TxnDataExtType");
                target = company.All().FirstOrDefault(e => Entity.TypeOf(e) == type && Entity.IdOf(e) == Entity.Text(body, "TxnID"));
            }
            else
            {
                string type = Entity.Text(body, "ListDataExtType");
                XElement objRef = body.Element("ListObjRef") ?? new XElement("ListObjRef");
                target = company.All().FirstOrDefault(e => Entity.TypeMatches(type, Entity.TypeOf(e)) && Entity.RefMatches(objRef, e));
            }
            if (target == null)
                throw new StatusError(3120, "The object whose custom field \"" + name + "\" the request sets is an object " + NotFoundEnd);
            // No custom-field definition is looked up here, so any OwnerID and DataExtName pair
            // can be set. QuickBooks only sets a custom field whose definition exists, either set
            // up in the product or added with DataExtDefAdd.
            XElement existing = target.Elements("DataExtRet").FirstOrDefault(d => Entity.Text(d, "OwnerID") == owner && Entity.Text(d, "DataExtName") == name);
            if (op == "DataExtDel")
            {
                if (existing == null)
                    throw new StatusError(3120, "The custom field \"" + name + "\" is an object " + NotFoundEnd);
                existing.Remove();
                var del = new XElement("DataExtDelRet", new XElement("OwnerID", owner), new XElement("DataExtName", name));
                del.Add(body.Elements().Where(e => e.Name.LocalName.EndsWith("DataExtType") || e.Name == "ListObjRef" || e.Name == "TxnID").Select(e => new XElement(e)));
                del.Add(new XElement("TimeDeleted", Company.Now()));
                rs.Add(del);
                return;
            }
            if (existing != null)
                existing.Remove();
            // DataExtType is always STR255TYPE, and the value is stored unchecked. QuickBooks
            // returns the type that the field's definition gives, such as AMTTYPE or DATETYPE, and
            // checks the value against that type.
            var ret = new XElement("DataExtRet",
                new XElement("OwnerID", owner),
                new XElement("DataExtName", name),
                new XElement("DataExtType", "STR255TYPE"),
                new XElement("DataExtValue", Entity.Text(body, "DataExtValue")));
            target.Add(ret);
            rs.Add(new XElement(ret));
        }

        private static XElement HostRet()
        {
            // Country, IsAutomaticLogin and QBFileMode are fixed values here, and ProductName is
            // always the bare word QuickBooks. QuickBooks reports the edition, country and file
            // mode of the running product and session.
            var ret = new XElement("HostRet",
                new XElement("ProductName", "QuickBooks"),
                new XElement("MajorVersion", Session.MajorVersion),
                new XElement("MinorVersion", Session.MinorVersion),
                new XElement("Country", "US"));
            foreach (string v in Session.Versions)
                ret.Add(new XElement("SupportedQBXMLVersion", v));
            ret.Add(new XElement("IsAutomaticLogin", "false"), new XElement("QBFileMode", "SingleUser"));
            return ret;
        }
    }
}
