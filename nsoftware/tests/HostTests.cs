using System;
using System.Globalization;
using System.Threading;
using nsoftware.core;
using nsoftware.core.j2cs;
using Xunit;

// The desktop program is one per machine: its open company file is shared by every connection, so
// tests that reach it do not run at the same time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace nsoftware.Tests {
    /// <summary>
    /// One request through each host path, on engines constructed directly (behind the licence
    /// check): the desktop program's request processor (in process; its requests are the list and
    /// transaction jobs' own), and the remote connector, the online edition and the merchant service
    /// (stubs/AccountingHost, started by its start.sh).
    /// </summary>
    public class HostTests {
        const string Connector = "http://127.0.0.1:18080/";
        const string OnlineEdition = "http://127.0.0.1:18081/";
        const string MerchantService = "http://127.0.0.1:18082/";

        static string Unique(string name) { return name + " " + Guid.NewGuid().ToString("N").Substring(0, 8); }

        static ibq41ca Customer(string connectionString) {
            var engine = new ibq41ca(null, new object());
            engine.au(ibq41n.a(connectionString));
            return engine;
        }

        [Fact]
        public void LocalProcessor_FailureIsMappedFromItsHResult() {
            // While one connection keeps a session on a file, another file cannot be opened:
            // the processor's HRESULT 0x8004040A reaches the caller as error 602.
            ibq41ca holder = Customer("CompanyFile=\"C:\\Hosts\\First.QBW\" ApplicationName=\"Host tests\"");
            holder.b1();
            try {
                ibq41ca other = Customer("CompanyFile=\"C:\\Hosts\\Second.QBW\" ApplicationName=\"Host tests\"");
                other.ae(ibq41n.a(Unique("Other")));
                ComponentException error = Assert.Throws<ComponentException>(() => other.ai());
                Assert.Equal(602, error.q());
                Assert.Contains("different file", error.Message);
            } finally {
                holder.b4();
            }
        }

        [Fact]
        public void LocalProcessor_ReadsBackPerItemPricesAndInvoiceTotals() {
            string connection = "CompanyFile=\"C:\\Hosts\\Totals.QBW\" ApplicationName=\"Host tests\"";
            var level = new ibq41dd(null, new object());
            level.au(ibq41n.a(connection));
            level.d(ibq41n.a(Unique("Level")));
            level.a(1);
            level.c(0, ibq41n.a("Widget"));
            level.a(0, 1250);
            level.ai();
            Assert.Equal(2, level.e());
            Assert.Equal("Widget 1250", ibq41n.a(level.g(0)) + " " + level.c(0));
            // A line priced by an adjustment percentage is sent too.
            level.b(0, ibq41n.a("10"));
            level.b(0, 1);
            level.aj();
            Assert.Equal("10", ibq41n.a(level.h(0)));

            // Amounts are written and read with a dot where the culture writes a comma.
            CultureInfo culture = Thread.CurrentThread.CurrentCulture;
            Thread.CurrentThread.CurrentCulture = new CultureInfo("de-DE");
            try {
                var invoice = new ibq41b2(null, new object());
                invoice.au(ibq41n.a(connection));
                invoice.bj(ibq41n.a("CustomerName=Acme"));
                invoice.m(2);
                invoice.t(0, ibq41n.a("Widget"));
                invoice.e(0, 2500);
                invoice.t(1, ibq41n.a("Widget"));
                invoice.b(1, 4);
                invoice.c(1, 2995);
                invoice.ai();
                Assert.Equal(2500 + 4 * 2995, invoice.l());
            } finally {
                Thread.CurrentThread.CurrentCulture = culture;
            }
        }

        [Fact]
        public void RemoteConnector_AddsAndReportsStatusErrors() {
            string name = Unique("Remote");
            string connection = "URL=\"" + Connector + "\" CompanyFile=\"C:\\Hosts\\Remote.QBW\" User=\"tester\" Password=\"secret\"";
            ibq41ca engine = Customer(connection);
            engine.ae(ibq41n.a(name));
            engine.ai();
            Assert.False(string.IsNullOrEmpty(ibq41n.a(engine.e())));

            // The same name again: the host answers status 3100, which the engine maps to 805.
            ibq41ca again = Customer(connection);
            again.ae(ibq41n.a(name));
            ComponentException error = Assert.Throws<ComponentException>(() => again.ai());
            Assert.Equal(805, error.q());
        }

        [Fact]
        public void OnlineEdition_SignsOnWithTicketAndAdds() {
            ibq41ca engine = Customer("QBOESessionTicket=\"preliminary\" QBOEConnectionTicket=\"connection\" ApplicationId=\"host-tests\"");
            engine.bj(ibq41n.a("qboeposturl=" + OnlineEdition));
            engine.bj(ibq41n.a("qboeloginurl=" + OnlineEdition + "connauth"));
            engine.b1();
            string name = Unique("Online");
            engine.ae(ibq41n.a(name));
            engine.ai();
            Assert.False(string.IsNullOrEmpty(ibq41n.a(engine.e())));
            Assert.Equal(name, ibq41n.a(engine.an()));
        }

        [Fact]
        public void MerchantService_ExchangesTheSessionTicket() {
            var engine = new QBMerchantSvcsEngine(null, new object());
            engine.bj(ibq41n.a("QBMSServer=" + MerchantService));
            engine.bj(ibq41n.a("SessionTicketUpdateURL=" + MerchantService + "connauth"));
            engine.SetApplicationId(JString.Of("host-tests"));
            engine.SetConnectionTicket(JString.Of("connection"));
            engine.SetPreliminarySessionTicket(JString.Of("preliminary"));
            // The card request itself leaves without its root element (the engine's header and
            // footer strings are hidden), so the service refuses it; the ticket exchange before it
            // goes through and fills the engine's session ticket.
            Assert.ThrowsAny<ibq41ea>(() => engine.Charge());
            Assert.StartsWith("V1-", JString.Str(engine.GetSessionTicket()));

            // A session ticket given directly is kept, with no desktop sign-on before the request.
            var given = new QBMerchantSvcsEngine(null, new object());
            given.bj(ibq41n.a("QBMSServer=" + MerchantService));
            given.SetApplicationId(JString.Of("host-tests"));
            given.SetSessionTicket(JString.Of("V1-given"));
            Assert.DoesNotContain("Application Login", Assert.ThrowsAny<ibq41ea>(() => given.Charge()).Message);
            Assert.Equal("V1-given", JString.Str(given.GetSessionTicket()));
        }

        [Fact]
        public void RemoteConnector_ReadsBackANonAsciiName() {
            string name = Unique("Kaf\u00e9");
            string connection = "URL=\"" + Connector + "\" CompanyFile=\"C:\\Hosts\\Remote.QBW\" User=\"tester\" Password=\"secret\"";
            ibq41ca added = Customer(connection);
            added.ae(ibq41n.a(name));
            added.ai();
            ibq41ca got = Customer(connection);
            got.b(added.e());
            Assert.Equal(name, ibq41n.a(got.an()));
        }
    }
}
