using System;
using nsoftware.core;
using nsoftware.core.j2cs;
using Xunit;

namespace nsoftware.Tests {
    /// <summary>
    /// Card payments, on engines constructed directly (behind the licence check). The card requests
    /// themselves (Authorize, Charge, Capture, Void, Refund, VoiceAuthorization) leave without their
    /// root element, whose strings are hidden (QBMerchantSvcsEngine.cs GetXmlHeader/GetXmlFooter), so
    /// only the aggregate a sales receipt takes from the card engine is run here.
    /// </summary>
    public class PaymentJobTests {
        static string S(ibq41n value) { return ibq41n.a(value); }
        static ibq41n N(string value) { return ibq41n.a(value); }

        [Fact]
        public void CardAggregate_FeedsTheSalesReceipt() {
            var card = new QBMerchantSvcsEngine(null, new object());
            card.s(N("4111111111111111"));          // CardNumber
            card.ao(N("12"));                        // CardExpMonth
            card.ac(N("2030"));                      // CardExpYear
            card.r(N("J. Smith & Son"));             // NameOnCard
            card.j(N("62701"));                      // PostalCode
            card.v(N("0"));                          // ResultCode
            card.z(N("STATUS OK"));                  // ResultMessage
            card.an(N("TX-9"));                      // TransactionId
            card.ah(N("4269281420247209"));          // MerchantAccountNumber
            card.y(N("AUTH1"));                      // AuthorizationCode
            card.ap(N("Pass"));                      // AvsStreet
            card.m(N("Pass"));                       // AvsZip
            card.f(N("420081212 1Q06431"));          // ReconBatchId
            card.u(N("2"));                          // PaymentGroupingCode
            card.ae(N("Completed"));                 // PaymentStatus
            card.aa(N("2008-12-12T12:00:00"));       // TxnAuthorizationTime
            card.am(N("1897213215"));                // TxnAuthorizationStamp
            string aggregate = S(card.ag());
            Assert.Contains("<NameOnCard>J. Smith &amp; Son</NameOnCard>", aggregate);

            var receipt = new ibq41c3(null, new object());
            receipt.ak(N("5.0"));
            ((ibq41e5)receipt).m(1);                // ItemCount
            receipt.t(0, N("Widget"));              // ItemName
            receipt.e(N(aggregate));
            string kept = S(receipt.e());
            Assert.StartsWith("<CreditCardTxnInfo><CreditCardTxnInputInfo><CreditCardNumber>4111111111111111</CreditCardNumber>", kept);
            Assert.Contains("<NameOnCard>J. Smith &amp; Son</NameOnCard>", kept);
            Assert.Contains("<CreditCardTransID>TX-9</CreditCardTransID>", kept);
            Assert.Contains(kept, S(receipt.a0()));

            // Before QBXML 4.1 the sales receipt leaves the card aggregate out.
            receipt.ak(N("4.0"));
            Assert.DoesNotContain("CreditCardTxnInfo", S(receipt.a0()));
        }
    }
}
