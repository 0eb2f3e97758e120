/*
 * Each test builds its own parser or engine, feeds it literal text or field values, and checks
 * what it reads back, so no test depends on another's state. The helpers S and N convert between
 * plain strings and wrappers so that assertions compare plain text.
 */
using System;
using System.ComponentModel;
using nsoftware.core;
using nsoftware.core.j2cs;
using Xunit;

namespace nsoftware.Tests {
    /// <summary>
    /// The engine pieces every job rests on, on engines constructed directly (behind the licence
    /// check): the XML parser, Config, the Item engine; and the licence check itself.
    /// </summary>
    public class EngineTests {
        /// <summary>
        /// A single service item response. Its escaped ampersand in Name and its price 15.00 are
        /// what the read tests expect as Widget &amp; Co and 1500.
        /// </summary>
        const string ItemResponse =
            "<?xml version=\"1.0\" ?>\n<QBXML><QBXMLMsgsRs>" +
            "<ItemQueryRs statusCode=\"0\" statusSeverity=\"Info\" statusMessage=\"Status OK\">" +
            "<ItemServiceRet><ListID>80000001-1</ListID><EditSequence>101</EditSequence><Name>Widget &amp; Co</Name>" +
            "<SalesOrPurchase><Desc>Install</Desc><Price>15.00</Price>" +
            "<AccountRef><ListID>A1</ListID><FullName>Sales</FullName></AccountRef></SalesOrPurchase>" +
            "</ItemServiceRet></ItemQueryRs></QBXMLMsgsRs></QBXML>";

        /// <summary>
        /// S and N go through the wrapper's static a overloads, one unwrapping and one wrapping,
        /// and a null passes through both as null.
        /// </summary>
        static string S(ibq41n value) { return ibq41n.a(value); }
        static ibq41n N(string value) { return ibq41n.a(value); }

        [Fact]
        public void Parser_ReadsPathsAttributesTextAndInnerXml() {
            XmlUtil doc = new XmlUtil();
            doc.p();
            ((XmlParser)doc).d(true);
            doc.k(N(ItemResponse));

            doc.m(N(""));
            // An empty path is expected to select the root element, QBXML.
            Assert.Equal("QBXML", S(doc.o()));
            doc.m(N("/QBXML/QBXMLMsgsRs/[1]"));
            Assert.Equal("ItemQueryRs", S(doc.o()));
            // The expected attribute positions count from 1. Of statusCode, statusSeverity and
            // statusMessage, position 2 must give statusSeverity with value Info.
            Assert.Equal(3, doc.j());
            Assert.Equal("statusSeverity", S(doc.c(2)));
            Assert.Equal("Info", S(doc.b(2)));
            Assert.Equal("Status OK", S(doc.j(N("statusMessage"))));
            Assert.Equal(1, doc.n());

            doc.m(N("/QBXML/QBXMLMsgsRs/[1]/ItemServiceRet/Name"));
            // The text comes back with the entity decoded, so Widget &amp; Co reads as Widget &
            // Co.
            Assert.Equal("Widget & Co", S(doc.m()));
            // The expected inner XML is the content of SalesOrPurchase without its own start and
            // end tags.
            Assert.Equal(
                "<Desc>Install</Desc><Price>15.00</Price><AccountRef><ListID>A1</ListID><FullName>Sales</FullName></AccountRef>",
                S(doc.f(N("/QBXML/QBXMLMsgsRs/[1]/ItemServiceRet/SalesOrPurchase"))));

            // A missing second child under QBXMLMsgsRs and a wrong root name must fail with
            // different codes, 208 and 209.
            ComponentException missing = Assert.Throws<ComponentException>(() => doc.m(N("/QBXML/QBXMLMsgsRs/[2]")));
            Assert.Equal(208, missing.q());
            ComponentException top = Assert.Throws<ComponentException>(() => doc.m(N("/Other/QBXMLMsgsRs")));
            Assert.Equal(209, top.q());
        }

        [Fact]
        public void Parser_HandsEachSearchResultToTheSearchHandler() {
            // Without the document kept, the search engine's handler rebuilds each *Ret element
            // from the start, text and end events, and reads the iterator from the third element.
            string response = ItemResponse
                .Replace("statusMessage=\"Status OK\">", "statusMessage=\"Status OK\" iteratorRemainingCount=\"3\" iteratorID=\"{it-1}\">")
                .Replace("</ItemServiceRet>", "</ItemServiceRet><ItemInventoryRet><ListID>2-B</ListID><Name>Bolt</Name></ItemInventoryRet>");
            ibq41b5.df handler = new ibq41b5.df();
            // The pattern Item*Ret covers both ItemServiceRet and ItemInventoryRet, so two results
            // are expected along with a return of 0.
            Assert.Equal(0, handler.b(N(response), N("Item*Ret")));
            Assert.Equal(2, handler.c.c());
            Assert.Equal("<ItemInventoryRet><ListID>2-B</ListID><Name>Bolt</Name></ItemInventoryRet>", handler.c.b(1).ToString());
            // Only the start is compared. The rebuilt text keeps the entity escaped as &amp;,
            // unlike the parser's text read above.
            Assert.StartsWith("<ItemServiceRet><ListID>80000001-1</ListID><EditSequence>101</EditSequence><Name>Widget &amp; Co</Name>", handler.c.b(0).ToString());
            Assert.Equal("80000001-1", handler.xg.b(0).ToString());
            // The ID and the count 3 come from the iteratorID and iteratorRemainingCount
            // attributes that the Replace adds to ItemQueryRs.
            Assert.Equal("{it-1}", S(handler.xp));
            Assert.Equal(3, handler.xq);
        }

        [Fact]
        public void Config_NameValueReachesTheFieldAndUnknownNamesAreRefused() {
            ibq41ce item = new ibq41ce(null, new object());
            // A Name=value pair sets the field, and the name alone reads the current value back.
            item.bj(N("ItemName=Widget"));
            Assert.Equal("Widget", S(item.h()));
            Assert.Equal("Widget", S(item.bj(N("ItemName"))));

            ComponentException unknown = Assert.Throws<ComponentException>(() => item.bj(N("NoSuchSetting=1")));
            Assert.Equal(401, unknown.q());
        }

        [Fact]
        public void Item_BuildsItsAddRequestForItsType() {
            ibq41ce item = new ibq41ce(null, new object());
            // Type 1 matches the service form in both directions: it produces ItemServiceAddRq
            // here, and an ItemServiceRet response reads back as 1 below.
            item.e(1);
            item.k(N("Widget"));
            item.j(N("Install"));
            // Prices are given in hundredths: 1500 is written as 15.00, and 15.00 reads back as
            // 1500.
            item.i(1500);
            item.f(N("Sales"));
            Assert.Equal(
                "<ItemServiceAddRq><ItemServiceAdd><Name>Widget</Name><SalesOrPurchase><Desc>Install</Desc>" +
                "<Price>15.00</Price><AccountRef><FullName>Sales</FullName></AccountRef></SalesOrPurchase>" +
                "</ItemServiceAdd></ItemServiceAddRq>",
                S(item.a0()));

            // A purchase field moves the sales side into a SalesAndPurchase block under its own names.
            item.i(N("Parts"));
            Assert.Equal(
                "<ItemServiceAddRq><ItemServiceAdd><Name>Widget</Name><SalesAndPurchase><SalesDesc>Install</SalesDesc>" +
                "<SalesPrice>15.00</SalesPrice><IncomeAccountRef><FullName>Sales</FullName></IncomeAccountRef>" +
                "<PurchaseDesc>Parts</PurchaseDesc></SalesAndPurchase></ItemServiceAdd></ItemServiceAddRq>",
                S(item.a0()));
        }

        [Fact]
        public void Item_ReadsTypeAndFieldsBackFromAResponse() {
            ibq41ce item = new ibq41ce(null, new object());
            item.db(N(ItemResponse));
            Assert.Equal(1, item.e());
            Assert.Equal("80000001-1", S(item.aa()));
            Assert.Equal("Widget & Co", S(item.h()));
            Assert.Equal("Install", S(item.v()));
            Assert.Equal(1500, item.w());
            Assert.Equal("Sales", S(item.ab()));
            Assert.Equal("A1", S(item.m()));
        }

        [Fact]
        public void Employee_SendsAnAccrualStartDateSetAlone() {
            ibq41an employee = new ibq41an(null, new object());
            employee.ak(N("5.0"));
            employee.payrollInfo.l(N("2024-01-02"));
            employee.bj(N("FirstName=Pat"));
            Assert.Contains("<SickHours><AccrualStartDate>2024-01-02</AccrualStartDate>", S(employee.a0()));
        }

        [Fact]
        public void Licence_ComponentWithoutAValidKeyIsRefused() {
            // Both a missing key and a made-up 128-character key must be refused, and the second
            // must give a message containing not valid.
            Assert.Throws<LicenseException>(() => new nsoftware.IBizQB.Item());
            Assert.Contains("not valid", Assert.Throws<LicenseException>(() => new nsoftware.IBizQB.Item(new string('A', 128))).Message);
            // The providers of the generic object, the lists and the card payments check at run time too.
            Assert.Throws<LicenseException>(() => new nsoftware.IBizQB.Qbobject());
            Assert.Throws<LicenseException>(() => new nsoftware.IBizQB.Qblists());
            Assert.Throws<LicenseException>(() => new nsoftware.IBizQB.Qbmsauthorize());
        }
    }
}
