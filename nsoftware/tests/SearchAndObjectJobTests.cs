/*
 * Runs the search engine ibq41b5 and the generic object ibq41fk against a new file per test, so
 * results depend only on what each test adds. The search test pages a four-customer file two
 * results at a time. The generic object tests pass one vendor record between separate engines by
 * ListID, EditSequence and name. They then send a queue of requests and a raw document, and read
 * the results by index.
 */
using System;
using nsoftware.core;
using nsoftware.core.j2cs;
using Xunit;

namespace nsoftware.Tests {
    /// <summary>
    /// Search with result paging, and the generic object with raw XML and the request queue, on
    /// engines constructed directly (behind the licence check) against the desktop program's
    /// request processor (in process).
    /// </summary>
    public class SearchAndObjectJobTests {
        static string S(ibq41n value) { return ibq41n.a(value); }
        static ibq41n N(string value) { return ibq41n.a(value); }

        // A file of its own for each test, so a search sees only the records the test adds.
        static string NewFile() {
            // Gives names such as Objects-1a2b3c4d.QBW, so no two tests share a file.
            return "CompanyFile=\"C:\\Hosts\\Objects-" + Guid.NewGuid().ToString("N").Substring(0, 8) + ".QBW\" ApplicationName=\"Object tests\"";
        }

        /// <summary>
        /// Adds a customer with only a name through its own engine; nothing is checked here, but
        /// the search counts rely on these records.
        /// </summary>
        static void AddCustomer(string file, string name) {
            var customer = new ibq41ca(null, new object());
            customer.au(N(file));
            customer.ae(N(name));
            customer.ai();
        }

        [Fact]
        public void Search_PagesThroughResultsOnAnOpenConnection() {
            string file = NewFile();
            // NameContains "a" matches Able, Baker and Charlie but not Other, so the match ignores
            // case. With MaxResults 2, the first page asserts 2 and 1 through t and at, and the
            // second page 1 and 0 with Charlie.
            foreach (string name in new[] { "Able", "Baker", "Other", "Charlie" }) AddCustomer(file, name);

            var search = new ibq41b5(null, new object());
            search.au(N(file));
            search.h(12);           // QueryType: customers
            search.g(N("a"));       // NameContains
            search.e(2);            // MaxResults
            search.ak(N("5.0"));
            search.b1();
            try {
                search.ak();
                Assert.Equal(2, search.t());
                Assert.Equal(1, search.at());
                Assert.StartsWith("<CustomerRet><ListID>", S(search.d(0)));
                Assert.Contains("<Name>Baker</Name>", S(search.d(1)));
                string firstId = S(search.c(0));
                Assert.Contains("<ListID>" + firstId + "</ListID>", S(search.d(0)));

                search.q();
                Assert.Equal(1, search.t());
                Assert.Equal(0, search.at());
                Assert.Contains("<Name>Charlie</Name>", S(search.d(0)));
                // Asking for another page after the last one is expected to fail with 201.
                Assert.Equal(201, Assert.Throws<ComponentException>(() => search.q()).q());
            } finally {
                search.b4();
            }
        }

        [Fact]
        public void Search_VersionGatesAndRequiredQueryType() {
            var search = new ibq41b5(null, new object());
            // With no query type set, r fails with 201; query type 22 fails with 752 until the
            // version is raised to 4.0.
            Assert.Equal(201, Assert.Throws<ComponentException>(() => search.r()).q());
            search.h(22);           // price levels need QBXML 4.0
            Assert.Equal(752, Assert.Throws<ComponentException>(() => search.r()).q());
            search.ak(N("4.0"));
            Assert.Contains("<PriceLevelQueryRq>", S(search.r()));
        }

        [Fact]
        public void GenericObject_AddsGetsUpdatesAndDeletesAListRecord() {
            string file = NewFile();
            var obj = new ibq41fk(null, new object());
            obj.au(N(file));
            obj.h(N("Vendor"));
            obj.a(N("Name"), N("Parts &amp; Co"));
            obj.a(N("Phone"), N("555-0100"));
            // The &amp; appears in the request exactly as given, not escaped a second time by the
            // engine.
            Assert.Equal("<VendorAddRq><VendorAdd><Name>Parts &amp; Co</Name><Phone>555-0100</Phone></VendorAdd></VendorAddRq>", S(obj.a0()));
            obj.ai();
            string id = S(obj.g(N("ListID")));
            Assert.False(string.IsNullOrEmpty(id));

            var reader = new ibq41fk(null, new object());
            reader.au(N(file));
            reader.h(N("Vendor"));
            reader.b(N(id));
            Assert.Equal("555-0100", S(reader.g(N("Phone"))));
            string sequence = S(reader.g(N("EditSequence")));

            // The writer carries the ListID and EditSequence copied from the reader; after aj, its
            // own Phone reads back as 555-0199.
            var writer = new ibq41fk(null, new object());
            writer.au(N(file));
            writer.h(N("Vendor"));
            writer.a(N("ListID"), N(id));
            writer.a(N("EditSequence"), N(sequence));
            writer.a(N("Phone"), N("555-0199"));
            writer.aj();
            Assert.Equal("555-0199", S(writer.g(N("Phone"))));

            var byName = new ibq41fk(null, new object());
            byName.au(N(file));
            byName.h(N("Vendor"));
            byName.i(N("Parts &amp; Co"));   // values of the generic object are XML as given
            Assert.Equal(id, S(byName.g(N("ListID"))));
            byName.a7();
            // After a7 on byName, loading the same Id again on reader is expected to throw.
            Assert.Throws<ComponentException>(() => reader.b(N(id)));
        }

        [Fact]
        public void GenericObject_SendsRawXmlAndAQueueOfRequests() {
            string file = NewFile();
            AddCustomer(file, "Queued One");
            var obj = new ibq41fk(null, new object());
            obj.au(N(file));
            obj.at(N(""));
            obj.f(N("<CustomerQueryRq><FullName>Queued One</FullName></CustomerQueryRq>"));
            obj.f(N("<VendorAddRq><VendorAdd><Name>Queued Two</Name></VendorAdd></VendorAddRq>"));
            // Each f call queues one aggregate; QueueAggregate returns them joined in order inside
            // one full document.
            Assert.Equal(
                "<?xml version=\"1.0\" ?>\n<?qbxml version=\"3.0\"?>\n<QBXML><QBXMLMsgsRq onError = \"stopOnError\">" +
                "<CustomerQueryRq><FullName>Queued One</FullName></CustomerQueryRq><VendorAddRq><VendorAdd><Name>Queued Two</Name></VendorAdd></VendorAddRq>" +
                "</QBXMLMsgsRq></QBXML>",
                S(obj.bj(N("QueueAggregate"))));
            // The count of results (ResultCount) reads a path the code hides (ibq41fk.c), so the
            // results are read by index only.
            obj.g();
            // After g, index 0 reports Customer and index 1 reports Vendor, matching the order of
            // the queue.
            Assert.Equal("Customer", S(obj.b(0)));
            Assert.Equal("Vendor", S(obj.b(1)));
            Assert.Contains("<Name>Queued One</Name>", S(obj.a(0)));
            Assert.StartsWith("<VendorRet>", S(obj.a(1)));

            string raw = "<?xml version=\"1.0\" ?>\n<?qbxml version=\"3.0\"?>\n<QBXML><QBXMLMsgsRq onError=\"stopOnError\">" +
                "<VendorQueryRq><FullName>Queued Two</FullName></VendorQueryRq></QBXMLMsgsRq></QBXML>";
            string response = S(obj.d(N(raw)));
            Assert.Contains("<VendorQueryRs statusCode=\"0\"", response);
            // Index 0 now reports Vendor, so sending the raw document replaced the earlier queue
            // results.
            Assert.Equal("Vendor", S(obj.b(0)));

            // The same document through Config.
            Assert.Equal(response, S(obj.bj(N("SendRawXML=" + raw))));

            // A result's status reaches the caller mapped when it is read: 500 (not found) is 702.
            obj.f(N("<VendorQueryRq><ListID>no-such-id</ListID></VendorQueryRq>"));
            // g itself does not throw for the not-found query; the 702 appears only when that
            // result is read with a.
            obj.g();
            Assert.Equal(702, Assert.Throws<ComponentException>(() => obj.a(0)).q());
        }
    }
}
