// Stand-in for the accounting desktop program's company data: answers each request of a request document from the records it keeps.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Xml;
using System.Xml.Linq;

namespace AccountingHost {
    /// <summary>
    /// The records of one company file, kept in memory. Process takes a request document and returns the
    /// response document: one response element per request element, its status attributes first
    /// (statusCode, statusSeverity, statusMessage), then the records the request added, found, changed or removed.
    /// </summary>
    public class Company {
        static readonly Dictionary<string, Company> files = new Dictionary<string, Company>(StringComparer.OrdinalIgnoreCase);

        // Types whose records carry a TxnID; all others are list records with a ListID.
        static readonly HashSet<string> transactionTypes = new HashSet<string>(StringComparer.Ordinal) {
            "Bill", "BillPaymentCheck", "BillPaymentCreditCard", "Check", "CreditCardCharge", "CreditCardCredit",
            "CreditMemo", "Deposit", "Estimate", "InventoryAdjustment", "Invoice", "ItemReceipt", "JournalEntry",
            "PurchaseOrder", "ReceivePayment", "SalesOrder", "SalesReceipt", "TimeTracking", "VendorCredit", "Charge",
            "StatementCharge", "Transfer", "ARRefundCreditCard", "BuildAssembly", "VehicleMileage"
        };

        // The totals of each transaction type the engines add, each the sum of the transaction's line amounts.
        static readonly Dictionary<string, string[]> totals = new Dictionary<string, string[]> {
            { "Bill", new[] { "AmountDue" } }, { "CreditCardCharge", new[] { "Amount" } }, { "CreditCardCredit", new[] { "Amount" } },
            { "VendorCredit", new[] { "CreditAmount" } }, { "PurchaseOrder", new[] { "TotalAmount" } }, { "Deposit", new[] { "DepositTotal" } },
            { "Invoice", new[] { "Subtotal", "BalanceRemaining" } }, { "CreditMemo", new[] { "Subtotal", "TotalAmount", "CreditRemaining" } },
            { "Estimate", new[] { "Subtotal", "TotalAmount" } }, { "SalesOrder", new[] { "Subtotal", "TotalAmount" } },
            { "SalesReceipt", new[] { "Subtotal", "TotalAmount" } }
        };

        readonly List<XElement> records = new List<XElement>();
        readonly Dictionary<string, Queue<XElement>> iterators = new Dictionary<string, Queue<XElement>>();
        readonly Dictionary<string, XElement> messageSets = new Dictionary<string, XElement>();
        int nextId = 0x10000;
        long nextEditSequence = DateTimeOffset.UtcNow.ToUnixTimeSeconds();

        Company() { }

        public static Company Open(string fileName) {
            lock (files) {
                Company company;
                // Any file name is accepted, and a new empty company is made for one not seen
                // before; the real program fails a session whose company file does not exist.
                if (!files.TryGetValue(fileName, out company)) {
                    company = new Company();
                    files.Add(fileName, company);
                }
                return company;
            }
        }

        /// <summary>Parses a whole request document; one that cannot be read raises HRESULT 0x80040400.</summary>
        public string Process(string request) {
            // The request is not checked against the message schema, so elements the real program
            // would reject are copied into records as sent.
            XDocument doc = Parse(request);
            XElement messages = doc.Root.Name == "QBXML" ? doc.Root.Element("QBXMLMsgsRq") : null;
            if (messages == null) InternalRP.RequestProcessor.Fail(0x80040400, "The request has no QBXML/QBXMLMsgsRq element.");
            XElement response = new XElement("QBXML");
            XElement answered = ProcessMessages(messages);
            if (answered != null) response.Add(answered);
            return Write(response);
        }

        public static XDocument Parse(string request) {
            try {
                var settings = new XmlReaderSettings { DtdProcessing = DtdProcessing.Ignore, XmlResolver = null };
                using (var reader = XmlReader.Create(new System.IO.StringReader(request ?? ""), settings))
                    return XDocument.Load(reader);
            } catch (XmlException e) {
                InternalRP.RequestProcessor.Fail(0x80040400, "The request could not be parsed: " + e.Message);
                return null;
            }
        }

        public static string Write(XElement root) {
            return "<?xml version=\"1.0\" ?>\n" + root.ToString(SaveOptions.DisableFormatting);
        }

        /// <summary>
        /// Answers a QBXMLMsgsRq element. With oldMessageSetID, returns the response kept for that message
        /// set, or null when there is none. With newMessageSetID, keeps the response for a later check.
        /// </summary>
        public XElement ProcessMessages(XElement messages) {
            lock (this) {
                string oldSet = (string)messages.Attribute("oldMessageSetID");
                string newSet = (string)messages.Attribute("newMessageSetID");
                if (oldSet != null) {
                    XElement kept;
                    return messageSets.TryGetValue(oldSet, out kept) ? new XElement(kept) : null;
                }
                bool stopOnError = (string)messages.Attribute("onError") != "continueOnError";
                var result = new XElement("QBXMLMsgsRs");
                foreach (XElement rq in messages.Elements()) {
                    XElement rs = Answer(rq);
                    string requestId = (string)rq.Attribute("requestID");
                    if (requestId != null) rs.Add(new XAttribute("requestID", requestId));
                    result.Add(rs);
                    if (stopOnError && (string)rs.Attribute("statusSeverity") == "Error") break;
                }
                if (!string.IsNullOrEmpty(newSet)) messageSets[newSet] = new XElement(result);
                return result;
            }
        }

        XElement Answer(XElement rq) {
            string rqName = rq.Name.LocalName;
            if (!rqName.EndsWith("Rq", StringComparison.Ordinal))
                InternalRP.RequestProcessor.Fail(0x80040400, "Unknown element " + rqName + ".");
            string op = rqName.Substring(0, rqName.Length - 2);
            var rs = new XElement(op + "Rs");
            if (op == "ListDel" || op == "TxnDel") return Delete(rq, rs, op.Substring(0, op.Length - 3));
            if (op == "TxnVoid") return Void(rq, rs);
            if (op.StartsWith("DataExt", StringComparison.Ordinal)) return DataExt(rq, rs, op.Substring(7));
            if (op.EndsWith("Add", StringComparison.Ordinal)) return Add(rq, rs, op.Substring(0, op.Length - 3));
            if (op.EndsWith("Mod", StringComparison.Ordinal)) return Modify(rq, rs, op.Substring(0, op.Length - 3));
            if (op.EndsWith("Query", StringComparison.Ordinal)) return Query(rq, rs, op.Substring(0, op.Length - 5));
            InternalRP.RequestProcessor.Fail(0x80040400, "Unknown request " + rqName + ".");
            return null;
        }

        static XElement Status(XElement rs, int code, params object[] content) {
            string severity = code == 0 || code == 1 ? "Info" : code < 1000 ? "Warn" : "Error";
            // Only codes 0 and 1 get a message here; any other code gets an empty statusMessage
            // unless Error sets it, whereas the real program sends a message with every status.
            string message = code == 0 ? "Status OK" : code == 1 ? "A query request did not find a matching object" : "";
            rs.Add(new XAttribute("statusCode", code), new XAttribute("statusSeverity", severity), new XAttribute("statusMessage", message));
            rs.Add(content);
            return rs;
        }

        static XElement Error(XElement rs, int code, string message) {
            Status(rs, code);
            rs.Attribute("statusMessage").Value = message;
            return rs;
        }

        static string TypeOf(XElement record) {
            string n = record.Name.LocalName;
            return n.Substring(0, n.Length - 3);
        }

        static string IdName(string type) { return transactionTypes.Contains(type) ? "TxnID" : "ListID"; }

        string NewId() { return (nextId++).ToString("X") + "-" + DateTimeOffset.UtcNow.ToUnixTimeSeconds(); }

        static string Now() { return DateTime.Now.ToString("yyyy-MM-ddTHH:mm:sszzz", CultureInfo.InvariantCulture); }

        XElement Find(string type, string id) {
            return records.FirstOrDefault(r => (type == null || TypeOf(r) == type) && (string)r.Element(IdName(TypeOf(r))) == id);
        }

        /// <summary>Copies request children into a record: XLineAdd/XLineMod become XLineRet with a TxnLineID,
        /// a price level's PriceLevelPerItem becomes PriceLevelPerItemRet, another XMod block becomes X.</summary>
        XElement ToRet(XElement child) {
            string n = child.Name.LocalName;
            if (!child.HasElements) return new XElement(child);
            bool mod = n.EndsWith("Mod", StringComparison.Ordinal);
            bool line = n.Contains("Line") && (mod || n.EndsWith("Add", StringComparison.Ordinal));
            var ret = new XElement(line ? n.Substring(0, n.Length - 3) + "Ret" : mod ? n.Substring(0, n.Length - 3) : n == "PriceLevelPerItem" ? n + "Ret" : n);
            if (line) {
                string lineId = (string)child.Element("TxnLineID");
                ret.Add(new XElement("TxnLineID", string.IsNullOrEmpty(lineId) || lineId == "-1" ? NewId() : lineId));
            }
            foreach (XElement c in child.Elements())
                if (c.Name != "TxnLineID") ret.Add(ToRet(c));
            return ret;
        }

        string FullNameOf(XElement record) {
            // A sales rep is named by its initials.
            string own = (string)record.Element("Name") ?? (string)record.Element("Initial");
            if (own == null) {
                string first = (string)record.Element("FirstName"), last = (string)record.Element("LastName");
                if (first == null && last == null) return null;
                own = string.Join(" ", new[] { first, (string)record.Element("MiddleName"), last }.Where(s => !string.IsNullOrEmpty(s)));
            }
            XElement parent = record.Element("ParentRef");
            string parentName = parent == null ? null : (string)parent.Element("FullName")
                ?? (string)Find(null, (string)parent.Element("ListID"))?.Element("FullName");
            return string.IsNullOrEmpty(parentName) ? own : parentName + ":" + own;
        }

        void SetFullName(XElement record) {
            if (IdName(TypeOf(record)) != "ListID") return;
            string fullName = FullNameOf(record);
            if (fullName == null) return;
            XElement e = record.Element("FullName");
            if (e != null) e.Value = fullName;
            else (record.Element("Name") ?? record.Element("EditSequence")).AddAfterSelf(new XElement("FullName", fullName));
        }

        XElement Add(XElement rq, XElement rs, string type) {
            XElement add = rq.Element(type + "Add");
            if (add == null) return Error(rs, 3000, "The request has no " + type + "Add element.");
            string idName = IdName(type);
            string stamp = Now();
            var record = new XElement(type + "Ret",
                new XElement(idName, NewId()),
                new XElement("TimeCreated", stamp),
                new XElement("TimeModified", stamp),
                new XElement("EditSequence", (nextEditSequence++).ToString(CultureInfo.InvariantCulture)));
            foreach (XElement c in add.Elements()) record.Add(ToRet(c));
            foreach (XElement line in record.Elements("InventoryAdjustmentLineRet")) Adjust(line);
            Compute(record);
            SetFullName(record);
            string fullName = (string)record.Element("FullName");
            // Duplicate names are looked for only among records of the same type; the real program
            // also refuses a name already used by a customer, vendor, employee or other name.
            if (fullName != null && records.Any(r => TypeOf(r) == type && string.Equals((string)r.Element("FullName"), fullName, StringComparison.OrdinalIgnoreCase)))
                return Error(rs, 3100, "The name \"" + fullName + "\" of the list element is already in use.");
            records.Add(record);
            return Status(rs, 0, new XElement(record));
        }

        /// <summary>A price level is per item when it has per-item lines. A transaction's totals are the sum of its
        /// line amounts, a line sent without one answering its quantity times its rate (or cost), nothing applied to
        /// it yet; an invoice or bill with an amount to pay is not paid.</summary>
        void Compute(XElement record) {
            string type = TypeOf(record);
            if (type == "PriceLevel") record.Add(new XElement("PriceLevelType", record.Element("PriceLevelPerItemRet") != null ? "PerItem" : "FixedPercentage"));
            if (!totals.ContainsKey(type)) return;
            var lines = record.Elements().Where(e => e.Name.LocalName.EndsWith("LineRet", StringComparison.Ordinal)).ToList();
            foreach (XElement l in lines.Where(l => l.Element("Amount") == null && l.Element("Quantity") != null && (l.Element("Rate") ?? l.Element("Cost")) != null))
                l.Add(new XElement("Amount", ((decimal)l.Element("Quantity") * (decimal)(l.Element("Rate") ?? l.Element("Cost"))).ToString("F2", CultureInfo.InvariantCulture)));
            // Totals here are only the sum of line amounts, with no sales tax and nothing applied,
            // so each total of a record comes out the same; the real program adds tax and
            // subtracts payments and credits applied.
            decimal sum = lines.Sum(l => (decimal?)l.Element("Amount") ?? 0);
            foreach (string total in totals[type]) record.Add(new XElement(total, sum.ToString("F2", CultureInfo.InvariantCulture)));
            if (type == "Invoice" || type == "Bill") record.Add(new XElement("IsPaid", sum == 0 ? "true" : "false"));
        }

        /// <summary>An inventory adjustment line answers with the difference it makes to the item's quantity on hand,
        /// which it changes.</summary>
        void Adjust(XElement line) {
            XElement adjustment = line.Element("QuantityAdjustment");
            if (adjustment == null) return;
            string itemName = (string)line.Element("ItemRef")?.Element("FullName");
            XElement item = records.FirstOrDefault(r => TypeOf(r).StartsWith("ItemInventory", StringComparison.Ordinal)
                && string.Equals((string)r.Element("FullName"), itemName, StringComparison.OrdinalIgnoreCase));
            decimal onHand = (decimal?)item?.Element("QuantityOnHand") ?? 0;
            decimal difference = (decimal?)adjustment.Element("QuantityDifference") ?? ((decimal?)adjustment.Element("NewQuantity") ?? onHand) - onHand;
            adjustment.ReplaceWith(new XElement("QuantityDifference", difference));
            item?.SetElementValue("QuantityOnHand", onHand + difference);
        }

        XElement Modify(XElement rq, XElement rs, string type) {
            XElement mod = rq.Element(type + "Mod");
            if (mod == null) return Error(rs, 3000, "The request has no " + type + "Mod element.");
            string idName = IdName(type);
            string id = (string)mod.Element(idName);
            XElement record = Find(type, id);
            if (record == null) return Error(rs, 3120, "Object \"" + id + "\" specified in the request cannot be found.");
            string sequence = (string)mod.Element("EditSequence");
            if (sequence != (string)record.Element("EditSequence"))
                return Error(rs, 3200, "The provided edit sequence \"" + sequence + "\" is out-of-date.");
            var lineKinds = new HashSet<string>();
            var oldLines = record.Elements().Where(e => e.Element("TxnLineID") != null).ToList();
            foreach (XElement c in mod.Elements()) {
                if (c.Name == idName || c.Name == "EditSequence") continue;
                XElement value = ToRet(c);
                if (value.Element("TxnLineID") != null && c.Name.LocalName.EndsWith("Mod", StringComparison.Ordinal)) {
                    // Lines sent replace the lines kept, each keeping the fields it does not change;
                    // a line left out of the request is removed.
                    if (lineKinds.Add(value.Name.LocalName)) record.Elements(value.Name).Remove();
                    XElement oldLine = oldLines.FirstOrDefault(l => l.Name == value.Name && (string)l.Element("TxnLineID") == (string)value.Element("TxnLineID"));
                    if (oldLine != null) {
                        XElement merged = new XElement(oldLine);
                        foreach (XElement field in value.Elements().Skip(1)) {
                            XElement kept = merged.Element(field.Name);
                            if (kept != null) kept.ReplaceWith(field); else merged.Add(field);
                        }
                        value = merged;
                    }
                    record.Add(value);
                    continue;
                }
                XElement old = record.Element(value.Name);
                if (old != null) old.ReplaceWith(value); else record.Add(value);
            }
            // Totals and IsPaid are not computed again after lines change, unlike the real
            // program, which recalculates them on each change.
            SetFullName(record);
            record.Element("TimeModified").Value = Now();
            record.Element("EditSequence").Value = (nextEditSequence++).ToString(CultureInfo.InvariantCulture);
            return Status(rs, 0, new XElement(record));
        }

        XElement Query(XElement rq, XElement rs, string type) {
            string iterator = (string)rq.Attribute("iterator");
            if (iterator == "Continue") {
                string iteratorId = (string)rq.Attribute("iteratorID");
                Queue<XElement> rest;
                if (iteratorId == null || !iterators.TryGetValue(iteratorId, out rest))
                    return Error(rs, 3170, "The iterator \"" + iteratorId + "\" is not valid.");
                return Page(rs, rest, MaxReturned(rq), iteratorId);
            }
            IEnumerable<XElement> found = records.Where(r => TypeOf(r) == type || (type == "Item" && TypeOf(r).StartsWith("Item", StringComparison.Ordinal)));
            var ids = rq.Elements("ListID").Concat(rq.Elements("TxnID")).Select(e => e.Value).ToList();
            var names = rq.Elements("FullName").Select(e => e.Value).ToList();
            var refNumbers = rq.Elements("RefNumber").Concat(rq.Elements("RefNumberCaseSensitive")).ToList();
            var selected = new List<XElement>();
            if (ids.Count + names.Count + refNumbers.Count > 0) {
                foreach (string id in ids) selected.AddRange(found.Where(r => (string)r.Element(IdName(TypeOf(r))) == id));
                foreach (string n in names) selected.AddRange(found.Where(r => string.Equals((string)r.Element("FullName"), n, StringComparison.OrdinalIgnoreCase)));
                foreach (XElement n in refNumbers) selected.AddRange(found.Where(r => string.Equals((string)r.Element("RefNumber"), n.Value,
                    n.Name == "RefNumber" ? StringComparison.OrdinalIgnoreCase : StringComparison.Ordinal)));
                string missing = ids.Concat(names).FirstOrDefault(k => !selected.Any(r => (string)r.Element(IdName(TypeOf(r))) == k
                    || string.Equals((string)r.Element("FullName"), k, StringComparison.OrdinalIgnoreCase)));
                if (missing != null)
                    return Error(rs, 500, "The query request has not been fully completed. There was a required element (\"" + missing + "\") that could not be found.");
            } else {
                string active = (string)rq.Element("ActiveStatus") ?? "ActiveOnly";
                selected.AddRange(found.Where(r => active == "All" || ((string)r.Element("IsActive") == "0" || (string)r.Element("IsActive") == "false") == (active == "InactiveOnly")));
                selected = selected.Where(r => Passes(rq, r)).ToList();
            }
            if (iterator == "Start") {
                string iteratorId = "{" + Guid.NewGuid().ToString() + "}";
                var rest = new Queue<XElement>(selected);
                iterators[iteratorId] = rest;
                return Page(rs, rest, MaxReturned(rq), iteratorId);
            }
            int max = MaxReturned(rq);
            if (max > 0 && selected.Count > max) selected = selected.Take(max).ToList();
            if (selected.Count == 0) return Status(rs, 1);
            return Status(rs, 0, selected.Select(r => new XElement(r)).ToArray());
        }

        /// <summary>Whether a record passes each filter a query carries: modified and transaction dates, name and
        /// reference number (a match or a range), entity, account, total balance and paid status.</summary>
        bool Passes(XElement rq, XElement r) {
            Func<string, string> f = n => (string)rq.Descendants(n).FirstOrDefault();
            XElement entity = rq.Element("EntityFilter"), worker = rq.Element("TimeTrackingEntityFilter"), account = rq.Element("AccountFilter"), balance = rq.Element("TotalBalanceFilter");
            string name = (string)r.Element("FullName") ?? (string)r.Element("Name"), refNumber = (string)r.Element("RefNumber"), paid = f("PaidStatus");
            decimal open = (decimal?)r.Element("OpenBalance") ?? 0, limit = (decimal?)balance?.Element("Amount") ?? 0;
            return InRange((string)r.Element("TimeModified"), f("FromModifiedDate"), f("ToModifiedDate"))
                && InRange((string)r.Element("TxnDate"), f("FromTxnDate"), f("ToTxnDate"))
                && InRange(name, f("FromName"), f("ToName")) && InRange(refNumber, f("FromRefNumber"), f("ToRefNumber"))
                && Matches(name, rq.Element("NameFilter"), "Name") && Matches(refNumber, rq.Element("RefNumberFilter"), "RefNumber")
                && (entity == null || r.Descendants().Any(e => new[] { "CustomerRef", "VendorRef", "PayeeEntityRef", "EntityRef" }.Contains(e.Name.LocalName) && Refers(e, entity)))
                && (worker == null || Refers(r.Element("EntityRef"), worker))
                && (account == null || r.Descendants().Any(e => e.Name.LocalName.EndsWith("AccountRef", StringComparison.Ordinal) && Refers(e, account)))
                && (balance == null || ((string)balance.Element("Operator") == "GreaterThanEqual" ? open >= limit : open <= limit))
                && (paid == null || ((string)r.Element("IsPaid") == "true") == (paid == "PaidOnly"));
        }

        /// <summary>Whether a value lies between from and to, each compared over its own length (a date takes in
        /// every time of that day).</summary>
        static bool InRange(string value, string from, string to) {
            return (from == null || value != null && string.Compare(value, 0, from, 0, from.Length, StringComparison.OrdinalIgnoreCase) >= 0)
                && (to == null || value != null && string.Compare(value, 0, to, 0, to.Length, StringComparison.OrdinalIgnoreCase) <= 0);
        }

        static bool Matches(string value, XElement filter, string partName) {
            if (filter == null) return true;
            string criterion = (string)filter.Element("MatchCriterion"), part = (string)filter.Element(partName) ?? "";
            value = value ?? "";
            return criterion == "StartsWith" ? value.StartsWith(part, StringComparison.OrdinalIgnoreCase)
                : criterion == "EndsWith" ? value.EndsWith(part, StringComparison.OrdinalIgnoreCase)
                : value.IndexOf(part, StringComparison.OrdinalIgnoreCase) >= 0;
        }

        /// <summary>Whether a reference names the record a filter names, by full name or by list ID.</summary>
        bool Refers(XElement reference, XElement filter) {
            string id = (string)filter.Element("ListID"), fullName = (string)filter.Element("FullName") ?? (string)Find(null, id)?.Element("FullName");
            return reference != null && (id != null && (string)reference.Element("ListID") == id
                || fullName != null && string.Equals((string)reference.Element("FullName"), fullName, StringComparison.OrdinalIgnoreCase));
        }

        static int MaxReturned(XElement rq) {
            int max;
            return int.TryParse((string)rq.Element("MaxReturned"), out max) ? max : 0;
        }

        XElement Page(XElement rs, Queue<XElement> rest, int max, string iteratorId) {
            var page = new List<XElement>();
            while (rest.Count > 0 && (max <= 0 || page.Count < max)) page.Add(new XElement(rest.Dequeue()));
            Status(rs, page.Count == 0 ? 1 : 0, page.ToArray());
            rs.Add(new XAttribute("iteratorRemainingCount", rest.Count), new XAttribute("iteratorID", iteratorId));
            if (rest.Count == 0) iterators.Remove(iteratorId);
            return rs;
        }

        XElement Delete(XElement rq, XElement rs, string kind) {
            string type = (string)rq.Element(kind + "DelType");
            string idName = kind == "Txn" ? "TxnID" : "ListID";
            string id = (string)rq.Element(idName);
            XElement record = Find(type, id);
            if (record == null) return Error(rs, 3120, "Object \"" + id + "\" specified in the request cannot be found.");
            // The record is removed even when other records still refer to it; the real program
            // refuses to delete a list element that transactions use.
            records.Remove(record);
            Status(rs, 0, new XElement(kind + "DelType", type), new XElement(idName, id), new XElement("TimeDeleted", Now()));
            if (record.Element("FullName") != null) rs.Add(new XElement(record.Element("FullName")));
            if (record.Element("RefNumber") != null) rs.Add(new XElement(record.Element("RefNumber")));
            return rs;
        }

        /// <summary>A voided transaction stays, its amounts set to zero and its memo marked.</summary>
        XElement Void(XElement rq, XElement rs) {
            string type = (string)rq.Element("TxnVoidType");
            string id = (string)rq.Element("TxnID");
            XElement record = Find(type, id);
            if (record == null) return Error(rs, 3120, "Object \"" + id + "\" specified in the request cannot be found.");
            foreach (XElement amount in record.Descendants().Where(e => e.Name.LocalName.EndsWith("Amount", StringComparison.Ordinal) && !e.HasElements).ToList())
                amount.Value = "0.00";
            XElement memo = record.Element("Memo");
            if (memo == null) record.Add(new XElement("Memo", "VOID:"));
            else memo.Value = "VOID: " + memo.Value;
            record.Element("EditSequence").Value = (nextEditSequence++).ToString(CultureInfo.InvariantCulture);
            return Status(rs, 0, new XElement("TxnVoidType", type), new XElement("TxnID", id), new XElement("TimeVoided", Now()));
        }

        /// <summary>Custom fields: DataExtAdd/DataExtMod set a DataExtRet on the owning record, DataExtDel removes it.</summary>
        XElement DataExt(XElement rq, XElement rs, string op) {
            XElement body = rq.Element("DataExt" + op);
            if (body == null) return Error(rs, 3000, "The request has no DataExt" + op + " element.");
            XElement listRef = body.Element("ListObjRef");
            string id = listRef != null ? (string)listRef.Element("ListID") : (string)body.Element("TxnID");
            XElement record = id == null && listRef != null
                ? records.FirstOrDefault(r => (string)r.Element("FullName") == (string)listRef.Element("FullName"))
                : Find(null, id);
            if (record == null) return Error(rs, 3120, "Object \"" + id + "\" specified in the request cannot be found.");
            string fieldName = (string)body.Element("DataExtName");
            XElement old = record.Elements("DataExtRet").FirstOrDefault(d => (string)d.Element("DataExtName") == fieldName);
            if (op == "Del") {
                if (old == null) return Error(rs, 3120, "Object \"" + fieldName + "\" specified in the request cannot be found.");
                old.Remove();
                return Status(rs, 0, new XElement("DataExtDelRet", new XElement(old.Element("OwnerID")), new XElement(old.Element("DataExtName")), new XElement("TimeDeleted", Now())));
            }
            // The field's type is always STR255TYPE and no field definition is looked up; the real
            // program takes the type from the field's definition and refuses a field that was
            // never defined.
            var ret = new XElement("DataExtRet",
                new XElement("OwnerID", (string)body.Element("OwnerID") ?? "0"),
                new XElement("DataExtName", fieldName),
                new XElement("DataExtType", "STR255TYPE"),
                new XElement("DataExtValue", (string)body.Element("DataExtValue") ?? ""));
            if (old != null) old.ReplaceWith(ret); else record.Add(ret);
            return Status(rs, 0, new XElement(ret));
        }
    }
}
