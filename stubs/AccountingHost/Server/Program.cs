// Stand-in for the remote connector (127.0.0.1:18080), the online edition (18081) and the merchant service (18082): small HTTP servers answering from what they are sent.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Runtime.InteropServices;
using System.Text;
using System.Threading;
using System.Xml.Linq;

namespace AccountingHost {
    static class Program {
        static readonly HashSet<string> sessionTickets = new HashSet<string>();
        static readonly Dictionary<string, CardTransaction> cardTransactions = new Dictionary<string, CardTransaction>();
        static int counter;

        class CardTransaction { public decimal Amount; public bool Voided; public bool Captured; }

        static int Main(string[] args) {
            var servers = new List<Thread> {
                Listen(18080, RemoteConnector),
                Listen(18081, OnlineEdition),
                Listen(18082, MerchantService)
            };
            Console.WriteLine("listening on 127.0.0.1:18080 (remote connector), 18081 (online edition), 18082 (merchant service)");
            servers.ForEach(t => t.Join());
            return 0;
        }

        static Thread Listen(int port, Func<HttpListenerRequest, string, string> answer) {
            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            var thread = new Thread(() => {
                while (true) {
                    HttpListenerContext context = listener.GetContext();
                    ThreadPool.QueueUserWorkItem(_ => Serve(context, answer));
                }
            });
            thread.Start();
            return thread;
        }

        static void Serve(HttpListenerContext context, Func<HttpListenerRequest, string, string> answer) {
            string body;
            using (var reader = new StreamReader(context.Request.InputStream, Encoding.UTF8)) body = reader.ReadToEnd();
            byte[] output;
            try {
                output = Encoding.UTF8.GetBytes(answer(context.Request, body));
                context.Response.ContentType = "text/xml";
            } catch (COMException e) {
                // A document that cannot be read: the service refuses it.
                context.Response.StatusCode = 400;
                output = Encoding.UTF8.GetBytes(e.Message);
            }
            context.Response.ContentLength64 = output.Length;
            context.Response.OutputStream.Write(output, 0, output.Length);
            context.Response.Close();
        }

        /// <summary>
        /// The connector runs each request through the desktop program's request processor on this machine:
        /// open, begin session, the interaction the headers ask for, end, close. A failure answers "Error: HRESULT".
        /// </summary>
        static string RemoteConnector(HttpListenerRequest request, string body) {
            int interaction = int.Parse(request.Headers["X-AcctSyncInteractionType"] ?? "0", CultureInfo.InvariantCulture);
            int mode = int.Parse(request.Headers["X-AcctSyncConnectionMode"] ?? "3", CultureInfo.InvariantCulture);
            var processor = new InternalRP.ibq41b();
            string ticket = null;
            try {
                processor.b(request.Headers["X-AcctSyncApplicationId"] ?? "", request.Headers["X-AcctSyncApplicationName"] ?? "");
                ticket = processor.a(request.Headers["X-AcctSyncCompanyFile"] ?? "", mode == 1 ? InternalRP.ibq41g.a : mode == 2 ? InternalRP.ibq41g.b : InternalRP.ibq41g.c);
                string result = interaction == 0 ? processor.a(ticket, body) : interaction == 1 ? processor.b(ticket) : "";
                processor.a(ticket);
                processor.a();
                return result;
            } catch (COMException e) {
                try { processor.a(); } catch (COMException) { }
                return "Error: " + e.ErrorCode;
            }
        }

        /// <summary>
        /// The online edition: a GET with sessiontkt= exchanges a preliminary ticket for a session ticket ("000" + ticket);
        /// a POST signs on (SignonDesktopRq gives a ticket, SignonTicketRq needs one) and answers QBXMLMsgsRq from the online company.
        /// </summary>
        static string OnlineEdition(HttpListenerRequest request, string body) {
            if (request.HttpMethod == "GET") return ExchangeTicket(request);
            XDocument doc = Company.Parse(body);
            var response = new XElement("QBXML");
            XElement signonRs = SignOn(doc.Root.Element("SignonMsgsRq"));
            response.Add(signonRs);
            XElement messages = doc.Root.Element("QBXMLMsgsRq");
            if (messages != null && (string)signonRs.Elements().First().Attribute("statusCode") == "0") {
                XElement answered = Company.Open("online").ProcessMessages(messages);
                if (answered != null) response.Add(answered);
            }
            return Company.Write(response);
        }

        static string ExchangeTicket(HttpListenerRequest request) {
            string preliminary = request.QueryString["sessiontkt"];
            if (string.IsNullOrEmpty(preliminary) || string.IsNullOrEmpty(request.QueryString["appid"])) return "100";
            return "000" + NewTicket();
        }

        static string NewTicket() {
            string ticket = "V1-" + Interlocked.Increment(ref counter) + "-" + Guid.NewGuid().ToString("N");
            lock (sessionTickets) sessionTickets.Add(ticket);
            return ticket;
        }

        static XElement Status(string name, int code, string severity, string message) {
            return new XElement(name, new XAttribute("statusCode", code), new XAttribute("statusSeverity", severity), new XAttribute("statusMessage", message));
        }

        /// <summary>Answers a sign-on: SignonDesktopRq (application login and connection ticket) or SignonTicketRq (a session ticket issued here).</summary>
        static XElement SignOn(XElement signon) {
            var rs = new XElement("SignonMsgsRs");
            XElement desktop = signon?.Element("SignonDesktopRq");
            XElement byTicket = signon?.Element("SignonTicketRq");
            string now = DateTime.Now.ToString("s", CultureInfo.InvariantCulture);
            if (desktop != null) {
                if (string.IsNullOrEmpty((string)desktop.Element("ApplicationLogin")) || string.IsNullOrEmpty((string)desktop.Element("ConnectionTicket")) || string.IsNullOrEmpty((string)desktop.Element("AppID")))
                    rs.Add(Status("SignonDesktopRs", 2000, "ERROR", "The application login, connection ticket and application ID are required."));
                else
                    rs.Add(Status("SignonDesktopRs", 0, "INFO", "Status OK"));
                XElement desktopRs = rs.Element("SignonDesktopRs");
                desktopRs.Add(new XElement("ServerDateTime", now));
                if ((string)desktopRs.Attribute("statusCode") == "0") desktopRs.Add(new XElement("SessionTicket", NewTicket()));
                return rs;
            }
            string ticket = (string)byTicket?.Element("SessionTicket");
            bool known;
            lock (sessionTickets) known = ticket != null && sessionTickets.Contains(ticket);
            if (string.IsNullOrEmpty(ticket))
                rs.Add(Status("SignonTicketRs", 2020, "ERROR", "Session authentication required."));
            else if (!known)
                rs.Add(Status("SignonTicketRs", 2000, "ERROR", "The session ticket is not valid."));
            else
                rs.Add(Status("SignonTicketRs", 0, "INFO", "Status OK"));
            rs.Element("SignonTicketRs").Add(new XElement("ServerDateTime", now));
            return rs;
        }

        /// <summary>
        /// The merchant service: a GET exchanges a preliminary ticket; a POST signs on and answers each card request
        /// of QBMSXMLMsgsRq with the result computed from the card data it carries.
        /// </summary>
        static string MerchantService(HttpListenerRequest request, string body) {
            if (request.HttpMethod == "GET") return ExchangeTicket(request);
            XDocument doc = Company.Parse(body);
            var response = new XElement("QBMSXML");
            XElement signonRs = SignOn(doc.Descendants("SignonMsgsRq").FirstOrDefault());
            response.Add(signonRs);
            XElement messages = doc.Descendants("QBMSXMLMsgsRq").FirstOrDefault();
            if (messages != null && (string)signonRs.Elements().First().Attribute("statusCode") == "0") {
                var results = new XElement("QBMSXMLMsgsRs");
                lock (cardTransactions)
                    foreach (XElement rq in messages.Elements()) results.Add(Card(rq));
                response.Add(results);
            }
            return "<?xml version=\"1.0\"?>\n" + response.ToString(SaveOptions.DisableFormatting);
        }

        static XElement Card(XElement rq) {
            string name = rq.Name.LocalName;
            string rsName = name.EndsWith("Rq", StringComparison.Ordinal) ? name.Substring(0, name.Length - 2) + "Rs" : name + "Rs";
            string transId = (string)rq.Element("CreditCardTransID");
            decimal amount;
            decimal.TryParse((string)rq.Element("Amount") ?? "0", NumberStyles.Number, CultureInfo.InvariantCulture, out amount);
            CardTransaction previous = null;
            if (transId != null && !cardTransactions.TryGetValue(transId, out previous))
                return Status(rsName, 10312, "ERROR", "The transaction ID \"" + transId + "\" is not valid.");
            if (name == "CustomerCreditCardTxnVoidRq") {
                if (previous.Voided) return Status(rsName, 10406, "ERROR", "The transaction has already been voided.");
                previous.Voided = true;
                return Result(Status(rsName, 0, "INFO", "Status OK"), transId, null, amount, rq);
            }
            if (name == "CustomerCreditCardCaptureRq") {
                if (previous.Voided || previous.Captured) return Status(rsName, 10406, "ERROR", "The authorization can no longer be captured.");
                if (amount == 0) amount = previous.Amount;
                if (amount > previous.Amount) return Status(rsName, 10409, "ERROR", "The capture amount exceeds the authorized amount.");
                previous.Captured = true;
                return Result(Status(rsName, 0, "INFO", "Status OK"), NewTransaction(amount), AuthorizationCode(), amount, rq);
            }
            string number = ((string)rq.Element("CreditCardNumber") ?? "").Replace(" ", "");
            if (!Luhn(number)) return Status(rsName, 10301, "ERROR", "This credit card number is invalid.");
            int month, year;
            if (!int.TryParse((string)rq.Element("ExpirationMonth"), out month) || !int.TryParse((string)rq.Element("ExpirationYear"), out year)
                || new DateTime(year, Math.Max(1, Math.Min(12, month)), 1).AddMonths(1) <= DateTime.Today)
                return Status(rsName, 10302, "ERROR", "This credit card has expired.");
            if (amount <= 0) return Status(rsName, 10303, "ERROR", "The amount must be greater than zero.");
            string authorization = name == "CustomerCreditCardVoiceAuthRq" ? (string)rq.Element("AuthorizationCode") : AuthorizationCode();
            return Result(Status(rsName, 0, "INFO", "Status OK"), NewTransaction(amount), name == "CustomerCreditCardRefundRq" ? null : authorization, amount, rq);
        }

        static XElement Result(XElement rs, string transId, string authorization, decimal amount, XElement rq) {
            rs.Add(new XElement("CreditCardTransID", transId));
            if (authorization != null) rs.Add(new XElement("AuthorizationCode", authorization));
            if (rq.Element("CreditCardNumber") != null) {
                rs.Add(new XElement("AVSStreet", rq.Element("CreditCardAddress") != null ? "Pass" : "NotAvailable"));
                rs.Add(new XElement("AVSZip", rq.Element("CreditCardPostalCode") != null ? "Pass" : "NotAvailable"));
                rs.Add(new XElement("CardSecurityCodeMatch", rq.Element("CardSecurityCode") != null ? "Pass" : "NotAvailable"));
            }
            rs.Add(new XElement("ReconBatchID", DateTime.Today.ToString("yyyyMMdd", CultureInfo.InvariantCulture)));
            rs.Add(new XElement("PaymentStatus", "Completed"));
            rs.Add(new XElement("TxnAuthorizationTime", DateTime.Now.ToString("s", CultureInfo.InvariantCulture)));
            rs.Add(new XElement("TxnAuthorizationStamp", DateTimeOffset.UtcNow.ToUnixTimeSeconds().ToString(CultureInfo.InvariantCulture)));
            return rs;
        }

        static string NewTransaction(decimal amount) {
            string id = (100000000 + Interlocked.Increment(ref counter)).ToString(CultureInfo.InvariantCulture);
            cardTransactions[id] = new CardTransaction { Amount = amount };
            return id;
        }

        static string AuthorizationCode() {
            return (Interlocked.Increment(ref counter) % 1000000).ToString("D6", CultureInfo.InvariantCulture);
        }

        static bool Luhn(string number) {
            if (number.Length < 12 || !number.All(char.IsDigit)) return false;
            int sum = 0;
            for (int i = 0; i < number.Length; i++) {
                int d = number[number.Length - 1 - i] - '0';
                if (i % 2 == 1) { d *= 2; if (d > 9) d -= 9; }
                sum += d;
            }
            return sum % 10 == 0;
        }
    }
}
