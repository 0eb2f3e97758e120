/*
 * Describes an Account record as twenty typed fields that c6 creates, with names and codes, and
 * lists in order in base.k. The constructor keeps the connection only if it is an IAccountHost,
 * then runs c6. The public getters and setters pass straight through to those fields. c1 supplies
 * the name Account, which the ibq41aj request builders put into their query and delete text.
 * Update through dd always throws. After a response, ci replaces the unmapped account-type code 17
 * with 0 and reports it through y.
 */
using System;
using nsoftware.core.j2cs;
namespace nsoftware.core {
    partial class AccountEngine : ibq41aj {
        /// <summary>
        /// Every field below stays null until c6 runs, and c6 gives each one a pair of names; lq,
        /// for example, gets Id and ListID.
        /// </summary>
        internal TextField lq;

        internal TextField lr;

        internal TextField ls;

        internal TextField lt;

        internal TextField lu;
        internal TextField lv;

        /// <summary>
        /// lw is created with true as its first argument, while the other fields are created with
        /// an empty text or 0.
        /// </summary>
        internal BoolField lw;
        internal ListReferenceField lx;
        internal IntField ly;
        internal EnumField lz;
        internal TextField ma;
        internal TextField mb;
        internal TextField m;
        internal TextField n;
        /// <summary>
        /// o is labeled NonInclusiveBalance and Balance, while p is labeled Balance and
        /// TotalBalance, so the name Balance appears on both fields in different positions.
        /// </summary>
        internal MoneyField o;
        internal MoneyField p;

        internal TextField q;
        internal TextField r;

        internal MoneyField s;
        internal DateField t;
        /// <summary>
        /// Creates every field anew on each call, so a second call would replace all field objects
        /// and every base.k entry; the constructor calls it once.
        /// </summary>
        protected internal override void c6() {
            base.k = new QBElement[20];
            base.l = 20;
            lq = new TextField((object)this, ibq41n.a(""), ibq41n.a("Id"), ibq41n.a("ListID"), 2, 2, 0);
            lr = new TextField((object)this, ibq41n.a(""), ibq41n.a("TimeCreated"), ibq41n.a("TimeCreated"), 2, 2, 0);
            ls = new TextField((object)this, ibq41n.a(""), ibq41n.a("TimeModified"), ibq41n.a("TimeModified"), 2, 2, 0);
            lt = new TextField((object)this, ibq41n.a(""), ibq41n.a("EditSequence"), ibq41n.a("EditSequence"), 2, 2, 0, 16);
            lu = new TextField((object)this, ibq41n.a(""), ibq41n.a("AccountName"), ibq41n.a("Name"), 0, 2, 2, 31);
            lv = new TextField((object)this, ibq41n.a(""), ibq41n.a("FullName"), ibq41n.a("FullName"), 2, 2, 0, 159);
            lw = new BoolField(this, true, ibq41n.a("IsActive"), ibq41n.a("IsActive"), 1, 2, 2);
            lx = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Parent"), ibq41n.a("ParentRef"), 1, 2, 2);
            ly = new IntField(this, 0, ibq41n.a("Sublevel"), ibq41n.a("Sublevel"), 2, 2, 0);
            lz = new EnumField(this, 0, ibq41n.a("AccountType"), ibq41n.a("AccountType"), 0, 2, 2, 17);
            ma = new TextField((object)this, ibq41n.a(""), ibq41n.a("SpecialAccountType"), ibq41n.a("SpecialAccountType"), 2, 2, 2);
            mb = new TextField((object)this, ibq41n.a(""), ibq41n.a("AccountNumber"), ibq41n.a("AccountNumber"), 1, 2, 2, 7);
            m = new TextField((object)this, ibq41n.a(""), ibq41n.a("BankNumber"), ibq41n.a("BankNumber"), 1, 2, 2, 25);
            n = new TextField((object)this, ibq41n.a(""), ibq41n.a("Description"), ibq41n.a("Desc"), 1, 2, 2, 29);
            o = new MoneyField((object)this, 0, ibq41n.a("NonInclusiveBalance"), ibq41n.a("Balance"), 2, 2, 0);
            p = new MoneyField((object)this, 0, ibq41n.a("Balance"), ibq41n.a("TotalBalance"), 2, 2, 0);
            q = new TextField((object)this, ibq41n.a(""), ibq41n.a("TaxLineInfo"), ibq41n.a("TaxLineInfoRet"), 2, 2, 0);
            r = new TextField((object)this, ibq41n.a(""), ibq41n.a("CashFlowClassification"), ibq41n.a("CashFlowClassification"), 2, 2, 0);
            s = new MoneyField((object)this, 0, ibq41n.a("OpeningBalance"), ibq41n.a("OpenBalance"), 1, 2, 2);
            t = new DateField((object)this, ibq41n.a(""), ibq41n.a("OpeningBalanceDate"), ibq41n.a("OpenBalanceDate"), 1, 2, 2);
            // Registers the AccountType names with codes 1 to 16 in the order listed; f and a(int)
            // below read and write these codes on lz.
            lz.a(ibq41n.a("AccountsPayable"), 1);
            lz.a(ibq41n.a("AccountsReceivable"), 2);
            lz.a(ibq41n.a("Bank"), 3);
            lz.a(ibq41n.a("CostOfGoodsSold"), 4);
            lz.a(ibq41n.a("CreditCard"), 5);
            lz.a(ibq41n.a("Equity"), 6);
            lz.a(ibq41n.a("Expense"), 7);
            lz.a(ibq41n.a("FixedAsset"), 8);
            lz.a(ibq41n.a("Income"), 9);
            lz.a(ibq41n.a("LongTermLiability"), 10);
            lz.a(ibq41n.a("OtherAsset"), 11);
            lz.a(ibq41n.a("OtherCurrentAsset"), 12);
            lz.a(ibq41n.a("OtherCurrentLiability"), 13);
            lz.a(ibq41n.a("OtherExpense"), 14);
            lz.a(ibq41n.a("OtherIncome"), 15);
            lz.a(ibq41n.a("NonPosting"), 16);
            // Code 17 goes under the placeholder ???, and ci looks for exactly this code after a
            // response.
            lz.a(ibq41n.a("???"), 17);
            // The slots follow the order of creation above, so slot 9 is lz and slot 19 is t; all
            // 20 slots are filled, matching the array size and the 20 given to base.l.
            base.k[0] = lq;
            base.k[1] = lr;
            base.k[2] = ls;
            base.k[3] = lt;
            base.k[4] = lu;
            base.k[5] = lv;
            base.k[6] = lw;
            base.k[7] = lx;
            base.k[8] = ly;
            base.k[9] = lz;
            base.k[10] = ma;
            base.k[11] = mb;
            base.k[12] = m;
            base.k[13] = n;
            base.k[14] = o;
            base.k[15] = p;
            base.k[16] = q;
            base.k[17] = r;
            base.k[18] = s;
            base.k[19] = t;
        }

        /// <summary>
        /// Returns the element name Account, which ibq41aj places in front of QueryRq and inside
        /// ListDelType.
        /// </summary>
        internal override ibq41n c1() {
            ibq41n result = ibq41n.a("Account");
            return result;
        }

        /// <summary>
        /// The base constructor gets owner first, and c6 runs last, after the connection check.
        /// </summary>
        public AccountEngine(object connection, object owner) : base(owner) {
            // The connection is kept only when it is an IAccountHost; any other object leaves kv as it
            // was.
            if (connection is IAccountHost) {
                kv = (IAccountHost)connection;
            }
            c6();
        }

        /// <summary>
        /// j reads lq, the field labeled Id and ListID.
        /// </summary>
        public ibq41n j() {
            ibq41n result = lq.a();
            return result;
        }
        public bool g() {
            bool result = lw.a();
            return result;
        }
        public void a(bool value) {
            lw.a(value);
        }
        /// <summary>
        /// i and l read lx through its a and b methods, but the setters cross over: e calls lx.b
        /// and h calls lx.a.
        /// </summary>
        public ibq41n i() {
            ibq41n result = lx.a();
            return result;
        }
        public void e(ibq41n value) {
            lx.b(value);
        }
        public ibq41n l() {
            ibq41n result = lx.b();
            return result;
        }
        public void h(ibq41n value) {
            lx.a(value);
        }
        public ibq41n k() {
            ibq41n result = lu.a();
            return result;
        }
        public void d(ibq41n value) {
            lu.b(value);
        }
        public ibq41n e() {
            ibq41n result = mb.a();
            return result;
        }
        public void a(ibq41n value) {
            mb.b(value);
        }
        public ibq41n a() {
            ibq41n result = m.a();
            return result;
        }
        public void i(ibq41n value) {
            m.b(value);
        }
        /// <summary>
        /// d reads p, the field labeled Balance and TotalBalance, not o.
        /// </summary>
        public int d() {
            int result = p.a();
            return result;
        }
        /// <summary>
        /// b and b(int) go with s, labeled OpeningBalance and OpenBalance; c and g go with t, the
        /// matching date field.
        /// </summary>
        public int b() {
            int result = s.a();
            return result;
        }
        public void b(int value) {
            s.a(value);
        }
        public ibq41n c() {
            ibq41n result = t.a();
            return result;
        }
        public void g(ibq41n value) {
            t.b(value);
        }
        public ibq41n h() {
            ibq41n result = n.a();
            return result;
        }
        public void f(ibq41n value) {
            n.b(value);
        }
        /// <summary>
        /// f returns lz.b(), and a(int) sets the code through lz.r; ci uses a(0) to clear code 17.
        /// </summary>
        public int f() {
            int result = lz.b();
            return result;
        }
        public void a(int value) {
            lz.r(value);
        }
        /// <summary>
        /// Replaces the empty dd of ibq41aj, so this record throws ComponentException 421 instead
        /// of doing nothing.
        /// </summary>
        protected internal override void dd() {
            throw new ComponentException(421, ibq41n.a("Update is not supported for this component."));
        }

        /// <summary>
        /// Does not read response itself. When the type code is 17, it calls y with 104 and a
        /// message, then sets the code to 0, the value lz was created with and not one of the
        /// registered codes.
        /// </summary>
        protected internal override void ci(ibq41n response) {
            if (f() == 17) {
                y(104, ibq41n.a("QuickBooks has returned an undocumented Account Type."));
                a(0);
            }
        }
    }

}
