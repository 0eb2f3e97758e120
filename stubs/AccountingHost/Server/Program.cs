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
        static int counter;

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
            // Any non-empty sessiontkt and appid pass, and the preliminary ticket is never checked
            // against one issued before; a real service would refuse an unknown ticket.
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
                // Only presence is tested, so any login, connection ticket and AppID sign on,
                // where the real service checks them.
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
        /// The merchant service: a GET exchanges a preliminary ticket; a POST answers the sign-on it carries.
        /// </summary>
        static string MerchantService(HttpListenerRequest request, string body) {
            if (request.HttpMethod == "GET") return ExchangeTicket(request);
            XDocument doc = Company.Parse(body);
            // Only the sign-on is answered: any other request in the body gets no reply element,
            // though the real merchant service processes it.
            var response = new XElement("QBMSXML");
            XElement signonRs = SignOn(doc.Descendants("SignonMsgsRq").FirstOrDefault());
            response.Add(signonRs);
            return "<?xml version=\"1.0\"?>\n" + response.ToString(SaveOptions.DisableFormatting);
        }
    }
}
