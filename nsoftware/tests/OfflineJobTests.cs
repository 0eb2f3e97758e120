/*
 * Exercises engines in two ways. With an empty connection string, request and response documents
 * are built and parsed locally and compared as exact strings; with LocalFile, custom fields and
 * connection calls go to the host. Customer builds each customer engine the same way, so every
 * test starts from a fresh engine carrying only its connection string. Unique adds a random suffix
 * because all tests share LocalFile. The address test uses ibq41ar directly, with no connection.
 */
using System;
using nsoftware.core;
using nsoftware.core.j2cs;
using Xunit;

namespace nsoftware.Tests {
    /// <summary>
    /// The jobs that build and read documents for the caller, on engines constructed directly (behind
    /// the licence check): offline request and response, AXM export and import, the address aggregate;
    /// and the jobs that reach the desktop program on a record: custom fields and the connection calls.
    /// </summary>
    public class OfflineJobTests {
        /// <summary>
        /// The connection test checks that the file the engine reports ends with this string's file
        /// name.
        /// </summary>
        const string LocalFile = "CompanyFile=\"C:\\Hosts\\Offline.QBW\" ApplicationName=\"Offline tests\"";

        static string S(ibq41n value) { return ibq41n.a(value); }
        static ibq41n N(string value) { return ibq41n.a(value); }
        /// <summary>
        /// Appends eight hex digits of a new Guid, for example "Custom 1a2b3c4d".
        /// </summary>
        static string Unique(string name) { return name + " " + Guid.NewGuid().ToString("N").Substring(0, 8); }

        static ibq41ca Customer(string connectionString) {
            var engine = new ibq41ca(null, new object());
            engine.au(N(connectionString));
            return engine;
        }

        [Fact]
        public void Offline_BuildsRequestsAndReadsAGivenResponse() {
            ibq41ca customer = Customer("");
            customer.a(true);       // IsActive, as the component sets it
            customer.ae(N("ACME"));
            customer.h(N("555-1212"));
            // The credit limit is given in hundredths: 150000 is written as 1500.00, and reading
            // 1500.00 back from the response gives 150000.
            customer.c(150000);
            customer.at(N(""));
            Assert.Equal(
                "<CustomerAddRq><CustomerAdd><Name>ACME</Name><IsActive>1</IsActive><Phone>555-1212</Phone>" +
                "<CreditLimit>1500.00</CreditLimit></CustomerAdd></CustomerAddRq>",
                S(customer.a0()));
            // Given Get=80-1, bj returns a query for that ListID; given GetByName=ACME, it returns
            // one for that FullName; both carry OwnerID 0.
            Assert.Equal("<CustomerQueryRq><ListID>80-1</ListID><OwnerID>0</OwnerID></CustomerQueryRq>", S(customer.bj(N("Get=80-1"))));
            Assert.Equal("<CustomerQueryRq><FullName>ACME</FullName><OwnerID>0</OwnerID></CustomerQueryRq>", S(customer.bj(N("GetByName=ACME"))));

            // Once FullRequest=true is set, a0 returns the same add request wrapped in the XML
            // prolog, the qbxml 3.0 instruction and a stopOnError message set.
            customer.bj(N("FullRequest=true"));
            Assert.Equal(
                "<?xml version=\"1.0\" ?>\n<?qbxml version=\"3.0\"?>\n<QBXML><QBXMLMsgsRq onError = \"stopOnError\">" +
                "<CustomerAddRq><CustomerAdd><Name>ACME</Name><IsActive>1</IsActive><Phone>555-1212</Phone>" +
                "<CreditLimit>1500.00</CreditLimit></CustomerAdd></CustomerAddRq></QBXMLMsgsRq></QBXML>",
                S(customer.a0()));

            ibq41ca reader = Customer("");
            // The &amp; in the response is decoded when read and encoded again when the modify
            // request is built, as the expected strings show.
            reader.db(N("<?xml version=\"1.0\" ?>\n<QBXML><QBXMLMsgsRs>" +
                "<CustomerAddRs statusCode=\"0\" statusSeverity=\"Info\" statusMessage=\"Status OK\">" +
                "<CustomerRet><ListID>80-1</ListID><EditSequence>7</EditSequence><Name>ACME &amp; Sons</Name>" +
                "<Phone>555-1212</Phone><CreditLimit>1500.00</CreditLimit></CustomerRet></CustomerAddRs></QBXMLMsgsRs></QBXML>"));
            Assert.Equal("80-1", S(reader.e()));
            Assert.Equal("ACME & Sons", S(reader.an()));
            Assert.Equal(150000, reader.p());
            // The modify request carries ListID, EditSequence, Name and the changed Phone;
            // CreditLimit, though loaded, is left out.
            reader.h(N("555-9999"));
            Assert.Equal(
                "<CustomerModRq><CustomerMod><ListID>80-1</ListID><EditSequence>7</EditSequence>" +
                "<Name>ACME &amp; Sons</Name><Phone>555-9999</Phone></CustomerMod></CustomerModRq>",
                S(reader.a3()));
        }

        [Fact]
        public void Axm_ExportedRecordImportsIntoAnotherObject() {
            ibq41ca customer = Customer("");
            // The angle brackets in the name and the ampersand in the sender check escaping on
            // export and unescaping on import.
            customer.ae(N("ACME <West>"));
            customer.h(N("555-1212"));
            customer.bj(N("SenderName=Head & office"));
            string export = S(customer.ae());
            // The MIC attribute value between the asserted start and end is not compared; only the
            // fixed text around it is checked.
            Assert.StartsWith("<?xml version=\"1.0\" ?><AcctSync-Export Version=\"1.0.2\" MIC=\"", export);
            Assert.EndsWith("\"><SenderName>Head &amp; office</SenderName><Customer><Name>ACME &lt;West&gt;</Name><Phone>555-1212</Phone></Customer></AcctSync-Export>", export);

            ibq41ca imported = Customer("");
            // The exported document is read back: the name, the sender and the export Version come
            // out through an and bj.
            imported.am(N(export));
            Assert.Equal("ACME <West>", S(imported.an()));
            Assert.Equal("Head & office", S(imported.bj(N("SenderName"))));
            Assert.Equal("1.0.2", S(imported.bj(N("import-Version"))));
            Assert.Equal("<CustomerAddRq><CustomerAdd><Name>ACME &lt;West&gt;</Name><Phone>555-1212</Phone></CustomerAdd></CustomerAddRq>", S(imported.a0()));

            // A document changed after export fails its check.
            ComponentException changed = Assert.Throws<ComponentException>(() => Customer("").am(N(export.Replace("555-1212", "555-1213"))));
            Assert.Equal(999, changed.q());
        }

        [Fact]
        public void CustomField_IsSetReadBackAndCleared() {
            ibq41ca customer = Customer(LocalFile);
            customer.ae(N(Unique("Custom")));
            // The customer is added first and its Id kept, so a second engine can load the same
            // record and read the field back.
            customer.ai();
            string id = S(customer.e());
            customer.b(N("Region"), N("North"));
            Assert.Equal("North", S(customer.al(N("Region"))));
            // The second value replaces the first; the reader loaded by Id sees South, so the
            // value reached the file and not just this engine.
            customer.b(N("Region"), N("South"));

            ibq41ca reader = Customer(LocalFile);
            reader.b(N(id));
            Assert.Equal("South", S(reader.al(N("Region"))));

            // An empty value clears the field, and a field never set (Tier) also reads as an empty
            // string.
            customer.b(N("Region"), N(""));
            Assert.Equal("", S(customer.al(N("Region"))));
            Assert.Equal("", S(customer.al(N("Tier"))));

            // Custom fields need QBXML 3.0.
            reader.ak(N("2.1"));
            ComponentException old = Assert.Throws<ComponentException>(() => reader.b(N("Region"), N("East")));
            Assert.Equal(752, old.q());
        }

        [Fact]
        public void Address_BuildsAndParsesItsAggregate() {
            // Constructed with two nulls, unlike the other engines. Addr2 to Addr4 and Country,
            // though never set, are still written as empty elements, and the & in City is escaped.
            ibq41ar address = new ibq41ar(null, null);
            address.m(N("1 Main St"));
            address.j(N("Springfield & Co"));
            address.e(N("IL"));
            address.l(N("62701"));
            string aggregate = S(address.h());
            Assert.Equal("<Addr1>1 Main St</Addr1><Addr2></Addr2><Addr3></Addr3><Addr4></Addr4><City>Springfield &amp; Co</City>" +
                "<State>IL</State><PostalCode>62701</PostalCode><Country></Country>", aggregate);

            ibq41ar parsed = new ibq41ar(null, null);
            // A partial aggregate that includes County is accepted; a value absent from it, read
            // through f, comes back empty.
            parsed.d(N("<Addr1>PO Box 7</Addr1><City>Leeds</City><County>West Yorkshire</County><Country>UK</Country>"));
            Assert.Equal("PO Box 7", S(parsed.n()));
            Assert.Equal("Leeds", S(parsed.o()));
            Assert.Equal("West Yorkshire", S(parsed.j()));
            Assert.Equal("UK", S(parsed.i()));
            Assert.Equal("", S(parsed.f()));
        }

        [Fact]
        public void Connection_OpensReportsTheFileAndChecksAnEarlierRequest() {
            string name = Unique("Connected");
            ibq41ca customer = Customer(LocalFile);
            // b1 is paired with b4 in the finally block, so b4 runs even when an assertion fails.
            customer.b1();
            try {
                Assert.EndsWith("Offline.QBW", S(customer.bn()));
                customer.ae(N(name));
                // The request Id is taken before ai; ar given that Id returns an empty string for
                // the successful add.
                ibq41n requestId = customer.bi();
                customer.ai();
                Assert.Equal("", S(customer.ar(requestId)));

                ibq41ca again = Customer(LocalFile);
                again.ae(N(name));
                // The second add reuses the same name, so ai is expected to throw. ar then returns
                // text beginning with 805, and an Id that was never sent gives "Request not
                // processed.".
                requestId = again.bi();
                Assert.Throws<ComponentException>(() => again.ai());
                Assert.StartsWith("805: ", S(again.ar(requestId)));
                Assert.Equal("Request not processed.", S(again.ar(N("never-sent"))));
            } finally {
                customer.b4();
            }
        }
    }
}
