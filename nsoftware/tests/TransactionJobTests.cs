using System;
using System.Collections.Generic;
using nsoftware.core;
using nsoftware.core.j2cs;
using Xunit;

namespace nsoftware.Tests {
    /// <summary>
    /// Transactions with line items: each component's engine, constructed directly (behind the
    /// licence check), adds a transaction with one line to the desktop program's request processor and
    /// reads the returned transaction, its line included, back into its fields. Get, Update, Delete and
    /// Cancel of a transaction rest on the transaction Id tag and the closing tags the code hides, so
    /// they are not tried here.
    /// </summary>
    public class TransactionJobTests {
        const string Connection = "CompanyFile=\"C:\\Jobs\\Transactions.QBW\" ApplicationName=\"Transaction jobs\"";

        static string S(ibq41n value) { return ibq41n.a(value); }
        static ibq41n N(string value) { return ibq41n.a(value); }

        /// <summary>A transaction job: the engine its component creates, its lines set as the component's
        /// line properties set them, and the lines read back: their count, and the first line's item or
        /// account name and its amount or quantity.</summary>
        class Job {
            public Func<QBProtocol> Create;
            public Action<QBProtocol> AddLines;
            public Func<QBProtocol, string> Lines;
            public string Expected;
        }

        static Job Of<T>(Func<T> create, Action<T> addLines, Func<T, int> count, Func<T, ibq41n> name, Func<T, int> value, string expected) where T : QBProtocol {
            return new Job { Create = () => create(), AddLines = e => addLines((T)e), Lines = e => count((T)e) + " " + S(name((T)e)) + " " + value((T)e), Expected = expected };
        }

        // The item lines every purchase and sales transaction shares (ibq41e5): ItemCount, ItemName, ItemAmount.
        static Job ItemLines<T>(Func<T> create) where T : ibq41e5 {
            return Of(create, e => { e.m(1); e.t(0, N("Widget")); e.e(0, 2500); }, e => e.am(), e => e.u(0), e => e.ak(0), "1 Widget 2500");
        }

        static readonly Dictionary<string, Job> jobs = new Dictionary<string, Job> {
            { "Bill", ItemLines(() => new BillCore(null, new object())) },
            { "Cccharge", ItemLines(() => new Rcccharge(null, new object())) },
            { "CCCredit", ItemLines(() => new CreditCardCredit(null, new object())) },
            { "Vendorcredit", ItemLines(() => new VendorcreditCore(null, new object())) },
            { "Purchaseorder", ItemLines(() => new PurchaseorderCore(null, new object())) },
            { "Invoice", ItemLines(() => new ibq41b2(null, new object())) },
            { "Creditmemo", ItemLines(() => new CreditmemoImpl(null, new object())) },
            { "Estimate", ItemLines(() => new ibq41cn(null, new object())) },
            { "Salesorder", ItemLines(() => new ibq41bg(null, new object())) },
            { "Salesreceipt", ItemLines(() => new ibq41c3(null, new object())) },
            // Journal entries balance a debit line against a credit line.
            { "Journalentry", Of(() => new ibq41ef(null, new object()),
                e => { e.c(1); e.j(0, N("Checking")); e.a(0, 2500); e.f(1); e.c(0, N("Sales")); e.b(0, 2500); },
                e => e.b() + e.e(), e => e.t(0), e => e.i(0), "2 Checking 2500") },
            { "Deposit", Of(() => new DepositCore(null, new object()),
                e => { e.SetDepositLineCount(1); e.SetDepositLineAccountName(0, N("Sales")); e.SetDepositLineAmount(0, 2500); },
                e => e.GetDepositLineCount(), e => e.GetDepositLineAccountName(0), e => e.GetDepositLineAmount(0), "1 Sales 2500") },
            // A quantity adjustment is read back as the difference it made to the quantity on hand.
            { "Adjustinventory", Of(() => new ibq41ak(null, new object()),
                e => { e.f(1); e.a(0, N("Widget")); e.a(0, 25); }, e => e.c(), e => e.b(0), e => e.g(0), "1 Widget 25") },
        };

        [Theory]
        [InlineData("Bill", "VendorName=Acme|TransactionDate=2024-01-02")]
        [InlineData("Cccharge", "AccountName=Card|PayeeName=Acme|TransactionDate=2024-01-02")]
        [InlineData("CCCredit", "AccountName=Card|PayeeName=Acme|TransactionDate=2024-01-02")]
        [InlineData("Vendorcredit", "VendorName=Acme|TransactionDate=2024-01-02")]
        [InlineData("Purchaseorder", "VendorName=Acme")]
        [InlineData("Invoice", "CustomerName=Acme")]
        [InlineData("Creditmemo", "CustomerName=Acme")]
        [InlineData("Estimate", "CustomerName=Acme")]
        [InlineData("Salesorder", "CustomerName=Acme")]
        [InlineData("Salesreceipt", "CustomerName=Acme")]
        [InlineData("Journalentry", "TransactionDate=2024-01-02")]
        [InlineData("Deposit", "DepositToAccountName=Checking|TransactionDate=2024-01-02")]
        [InlineData("Adjustinventory", "AccountName=Adjustments")]
        public void Transaction_AddsWithItsLineAndReadsItBack(string component, string header) {
            Job job = jobs[component];
            QBProtocol engine = job.Create();
            ((ibq41ep)engine).au(N(Connection));
            string[] settings = header.Split('|');
            foreach (string setting in settings) engine.bj(N(setting));
            job.AddLines(engine);
            engine.ai();

            // The engine is reset and refilled from the host's answer.
            Assert.StartsWith("<" + S(((ibq41ex)engine).c1()) + "Ret>", S(engine.a6()));
            foreach (string setting in settings)
                Assert.Equal(setting.Substring(setting.IndexOf('=') + 1), S(engine.bj(N(setting.Substring(0, setting.IndexOf('='))))));
            Assert.Equal(job.Expected, job.Lines(engine));
        }

        [Fact]
        public void Timetracking_AddsBillableTimeAndReadsItBack() {
            var engine = new TimetrackingCore(null, new object());
            engine.au(N(Connection));
            foreach (string setting in new[] { "TransactionDate=2024-01-02", "EmployeeName=Pat", "CustomerName=Acme", "ServiceItemName=Labour", "Duration=PT1H30M" })
                engine.bj(N(setting));
            engine.ai();
            Assert.StartsWith("<TimeTrackingRet>", S(engine.a6()));
            Assert.Equal("Pat", S(engine.bj(N("EmployeeName"))));
            Assert.Equal("Acme", S(engine.bj(N("CustomerName"))));

            // A plain number is taken as minutes.
            var minutes = new TimetrackingCore(null, new object());
            minutes.au(N(Connection));
            foreach (string setting in new[] { "TransactionDate=2024-01-02", "EmployeeName=Pat", "IsBillable=false", "Duration=90" })
                minutes.bj(N(setting));
            minutes.ai();
            Assert.Equal("PT1H30M", S(minutes.bj(N("Duration"))));
        }

        [Fact]
        public void Transaction_RequiredFieldsAndVersionGate() {
            // Billable time needs its customer and service item; time that is not billable does not.
            var time = new TimetrackingCore(null, new object());
            foreach (string setting in new[] { "TransactionDate=2024-01-02", "EmployeeName=Pat", "Duration=PT1H" })
                time.bj(N(setting));
            ComponentException billable = Assert.Throws<ComponentException>(() => time.ai());
            Assert.Equal(201, billable.q());
            Assert.Contains("required in this context", billable.Message);
            time.bj(N("IsBillable=false"));
            time.au(N(Connection));
            time.ai();
            Assert.StartsWith("<TimeTrackingRet>", S(time.a6()));

            var bill = new BillCore(null, new object());
            bill.bj(N("VendorName=Acme"));
            ComponentException noDate = Assert.Throws<ComponentException>(() => bill.ai());
            Assert.Equal(201, noDate.q());
            Assert.Contains("TransactionDate", noDate.Message);

            Assert.Equal(999, Assert.Throws<ComponentException>(() => new DepositCore(null, new object()).ak(N("1.1"))).q());
            Assert.Equal(999, Assert.Throws<ComponentException>(() => new ibq41bg(null, new object()).ak(N("2.0"))).q());
            // A version is read by its leading number: 11.0 is above 2.0 and 3.0.
            var adjust = new ibq41ak(null, new object());
            adjust.ak(N("11.0"));
            Assert.True(adjust.ap(N("3.0")));
        }

        [Fact]
        public void ItemLine_CostKeepsItsCentsAboveSevenDigits() {
            var bill = new BillCore(null, new object());
            bill.m(1);
            bill.g(0, 50000001);
            Assert.Equal(50000001, bill.ac(0));
        }
    }
}
