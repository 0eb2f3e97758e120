/*
 * Describes a Customer record as a table of 44 typed field objects, with getters and setters that
 * read and write those objects. c6 creates each field with a name and a tag, puts it in a fixed
 * slot of the base table k, and stores the slot count in l. The constructor runs c6 after taking
 * kv from the owner, so every accessor relies on that call having happened. Most accessors forward
 * to a single field object. The contact-name pair g and n goes through NameParts, and the credit
 * card accessors reach into members of the CreditCardInfoAggregate.
 */
namespace nsoftware.core {
    using nsoftware.core.j2cs;
    internal class ibq41ca : ibq41aj {
        /// <summary>
        /// Each field below holds an object created in c6. The same reference also sits in its slot
        /// of base.k, so the accessors and the base table work on one instance.
        /// </summary>
        internal TextField pw;
        internal TextField px;
        internal TextField py;
        internal TextField pz;
        internal TextField qa;
        internal TextField qb;
        internal TextField qc;
        internal TextField qd;
        internal TextField qe;
        internal TextField qf;
        internal TextField qg;
        internal TextField qh;
        internal TextField qi;
        internal TextField qj;
        internal TextField qk;
        internal TextField ql;
        internal TextField qm;
        internal TextField qn;
        internal TextField qo;
        internal TextField qp;
        internal TextField qq;
        internal MoneyField qr;
        internal MoneyField qs;
        internal MoneyField qt;
        internal MoneyField qu;
        internal DateField qv;
        internal DateField qw;
        internal DateField qx;
        internal DateField qy;
        internal ibq41ar qz;
        internal ibq41ar ra;
        internal ListReferenceField rb;
        internal ListReferenceField rc;
        internal ListReferenceField ah;
        internal ListReferenceField ai;
        internal ListReferenceField aj;
        internal ListReferenceField rd;
        internal ListReferenceField al;
        internal ListReferenceField re;
        internal ListReferenceField rf;
        internal BoolField rg;
        internal EnumField rh;
        internal CreditCardInfoAggregate aq;
        /// <summary>
        /// ar is built from the qn, qd, qe, qf and qg references and is the only object created in
        /// c6 that is never placed in k.
        /// </summary>
        internal NameParts ar;
        internal IntField @as;
        /// <summary>
        /// Supplies "Customer" as the element name for this record type.
        /// </summary>
        internal override ibq41n c1() {
            ibq41n result = 
            ibq41n.a(
            "Customer");
            return result;
        }
        protected internal override void c6() {
            // Allocates exactly 44 slots and records that count in l. Every index from 0 to 43 is
            // assigned exactly once below, so adding a field means raising both numbers to the
            // same value and using a free slot.
            base.k = new QBElement[
            44];
            base.l = 
            44;
            // The constructor takes this record, a second argument ("" for text fields, true for
            // rg, 0 for the numeric fields), a name, a tag and three integers. Some text fields
            // get an eighth integer. The name and tag differ where needed, as with Id and ListID,
            // or CustomerName and Name.
            pw = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "Id"), ibq41n.a(
            "ListID"), 
            2, 
            0, 
            2);
            base.k[
            0] = pw;
            px = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "TimeCreated"), ibq41n.a(
            "TimeCreated"), 
            2, 
            2, 
            0);
            base.k[
            1] = px;
            py = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "TimeModified"), ibq41n.a(
            "TimeModified"), 
            2, 
            2, 
            0);
            base.k[
            2] = py;
            pz = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "EditSequence"), ibq41n.a(
            "EditSequence"), 
            2, 
            0, 
            2, 
            16);
            base.k[
            3] = pz;
            qa = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "CustomerName"), ibq41n.a(
            "Name"), 
            0, 
            1, 
            2, 
            41);
            base.k[
            4] = qa;
            // aj is created before qb but stored at slot 7, after qb at 5 and rg at 6. The slot
            // index, not the creation order, sets each field's position in k.
            aj = 
            new ListReferenceField(this, ibq41n.a(
            ""), ibq41n.a(
            "Parent"), ibq41n.a(
            "ParentRef"), 
            1, 
            1, 
            2);
            base.k[
            7] = aj;
            // q is called with "3.0" on many fields in this method. qi, rf and aq use p with "3.0"
            // instead, and rc uses p with "4.0".
            aj.q(ibq41n.a(
            "3.0"));
            qb = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "FullName"), ibq41n.a(
            "FullName"), 
            2, 
            2, 
            0, 
            209);
            base.k[
            5] = qb;
            rg = 
            new BoolField(this, 
            true, ibq41n.a(
            "IsActive"), ibq41n.a(
            "IsActive"), 
            1, 
            1, 
            2);
            base.k[
            6] = rg;
            rg.q(ibq41n.a(
            "3.0"));
            @as = 
            new IntField(this, 
            0, ibq41n.a(
            "Sublevel"), ibq41n.a(
            "Sublevel"), 
            2, 
            2, 
            0);
            base.k[
            8] = @as;
            qc = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "CompanyName"), ibq41n.a(
            "CompanyName"), 
            1, 
            1, 
            2, 
            41);
            base.k[
            9] = qc;
            qd = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "Salutation"), ibq41n.a(
            "Salutation"), 
            1, 
            1, 
            2, 
            15);
            base.k[
            10] = qd;
            qe = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "FirstName"), ibq41n.a(
            "FirstName"), 
            1, 
            1, 
            2, 
            25);
            base.k[
            11] = qe;
            qf = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "MiddleInitial"), ibq41n.a(
            "MiddleName"), 
            1, 
            1, 
            2, 
            25);
            base.k[
            12] = qf;
            qg = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "LastName"), ibq41n.a(
            "LastName"), 
            1, 
            1, 
            2, 
            25);
            base.k[
            13] = qg;
            // The two ibq41ar fields are read through c() by n and c, and written through i() by y
            // and x.
            qz = 
            new ibq41ar(this, ibq41n.a(
            ""), ibq41n.a(
            "BillingAddress"), ibq41n.a(
            "BillAddress"), 
            1, 
            1, 
            2);
            base.k[
            14] = qz;
            ra = 
            new ibq41ar(this, ibq41n.a(
            ""), ibq41n.a(
            "ShippingAddress"), ibq41n.a(
            "ShipAddress"), 
            1, 
            1, 
            2);
            base.k[
            15] = ra;
            qj = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "Phone"), ibq41n.a(
            "Phone"), 
            1, 
            1, 
            2, 
            21);
            base.k[
            16] = qj;
            qk = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "AltPhone"), ibq41n.a(
            "AltPhone"), 
            1, 
            1, 
            2, 
            21);
            base.k[
            17] = qk;
            ql = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "Fax"), ibq41n.a(
            "Fax"), 
            1, 
            1, 
            2, 
            21);
            base.k[
            18] = ql;
            qm = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "Email"), ibq41n.a(
            "Email"), 
            1, 
            1, 
            2, 
            99);
            base.k[
            19] = qm;
            qn = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "SeparateContact"), ibq41n.a(
            "Contact"), 
            1, 
            1, 
            2, 
            41);
            base.k[
            20] = qn;
            qo = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "AltContactName"), ibq41n.a(
            "AltContact"), 
            1, 
            1, 
            2, 
            41);
            base.k[
            21] = qo;
            rd = 
            new ListReferenceField(this, ibq41n.a(
            ""), ibq41n.a(
            "CustomerType"), ibq41n.a(
            "CustomerTypeRef"), 
            1, 
            1, 
            2);
            base.k[
            22] = rd;
            rd.q(ibq41n.a(
            "3.0"));
            al = 
            new ListReferenceField(this, ibq41n.a(
            ""), ibq41n.a(
            "Terms"), ibq41n.a(
            "TermsRef"), 
            1, 
            1, 
            2);
            base.k[
            23] = al;
            al.q(ibq41n.a(
            "3.0"));
            re = 
            new ListReferenceField(this, ibq41n.a(
            ""), ibq41n.a(
            "SalesRep"), ibq41n.a(
            "SalesRepRef"), 
            1, 
            1, 
            2);
            base.k[
            24] = re;
            re.q(ibq41n.a(
            "3.0"));
            // The three MoneyField tags are Balance for qr, OpenBalance for qs and TotalBalance
            // for qt. The getter r() reads qt rather than qr, and neither qr nor qs has an
            // accessor in this class.
            qr = 
            new MoneyField(this, 
            0, ibq41n.a(
            "NonInclusiveBalance"), ibq41n.a(
            "Balance"), 
            2, 
            2, 
            2);
            base.k[
            25] = qr;
            qs = 
            new MoneyField(this, 
            0, ibq41n.a(
            "OpeningBalance"), ibq41n.a(
            "OpenBalance"), 
            1, 
            2, 
            2);
            base.k[
            26] = qs;
            qy = 
            new DateField(this, ibq41n.a(
            ""), ibq41n.a(
            "OpeningBalanceDate"), ibq41n.a(
            "OpenBalanceDate"), 
            1, 
            2, 
            2);
            base.k[
            27] = qy;
            qt = 
            new MoneyField(this, 
            0, ibq41n.a(
            "Balance"), ibq41n.a(
            "TotalBalance"), 
            2, 
            2, 
            2);
            base.k[
            28] = qt;
            ah = 
            new ListReferenceField(this, ibq41n.a(
            ""), ibq41n.a(
            "TaxCode"), ibq41n.a(
            "SalesTaxCodeRef"), 
            1, 
            1, 
            2);
            // o gives ah the extra string "TaxCodeRef". ai and rc receive "EXCLUDE" through the
            // same call.
            ah.o(ibq41n.a(
            "TaxCodeRef"));
            base.k[
            29] = ah;
            ah.q(ibq41n.a(
            "3.0"));
            ai = 
            new ListReferenceField(this, ibq41n.a(
            ""), ibq41n.a(
            "TaxItem"), ibq41n.a(
            "ItemSalesTaxRef"), 
            1, 
            1, 
            2);
            ai.o(ibq41n.a(
            "EXCLUDE"));
            base.k[
            30] = ai;
            ai.q(ibq41n.a(
            "3.0"));
            qp = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "ResaleNumber"), ibq41n.a(
            "ResaleNumber"), 
            1, 
            1, 
            2, 
            15);
            base.k[
            31] = qp;
            qp.q(ibq41n.a(
            "3.0"));
            qq = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "AccountNumber"), ibq41n.a(
            "AccountNumber"), 
            1, 
            1, 
            2, 
            99);
            base.k[
            32] = qq;
            qu = 
            new MoneyField(this, 
            0, ibq41n.a(
            "CreditLimit"), ibq41n.a(
            "CreditLimit"), 
            1, 
            2, 
            2);
            base.k[
            33] = qu;
            rc = 
            new ListReferenceField(this, ibq41n.a(
            ""), ibq41n.a(
            "PriceLevel"), ibq41n.a(
            "PriceLevelRef"), 
            1, 
            1, 
            2);
            // Only rc gets p("4.0") and ad(). It goes into the last slot, 43, even though it is
            // created before the fields in slots 34 to 42.
            rc.p(ibq41n.a(
            "4.0"));
            rc.ad();
            rc.o(ibq41n.a(
            "EXCLUDE"));
            base.k[
            43] = rc;
            // The final 6 matches the six names registered next, which map None to 1 up through
            // NotAwarded to 6. The 0 passed before the name is not among the registered values.
            rh = 
            new EnumField(this, 
            0, ibq41n.a(
            "JobStatus"), ibq41n.a(
            "JobStatus"), 
            1, 
            1, 
            2, 
            6);
            rh.a(ibq41n.a(
            "None"), 
            1);
            rh.a(ibq41n.a(
            "Pending"), 
            2);
            rh.a(ibq41n.a(
            "Awarded"), 
            3);
            rh.a(ibq41n.a(
            "InProgress"), 
            4);
            rh.a(ibq41n.a(
            "Closed"), 
            5);
            rh.a(ibq41n.a(
            "NotAwarded"), 
            6);
            base.k[
            36] = rh;
            rh.q(ibq41n.a(
            "3.0"));
            qv = 
            new DateField(this, ibq41n.a(
            ""), ibq41n.a(
            "JobStartDate"), ibq41n.a(
            "JobStartDate"), 
            1, 
            1, 
            2);
            base.k[
            37] = qv;
            qv.q(ibq41n.a(
            "3.0"));
            qw = 
            new DateField(this, ibq41n.a(
            ""), ibq41n.a(
            "JobProjectedEndDate"), ibq41n.a(
            "JobProjectedEndDate"), 
            1, 
            1, 
            2);
            base.k[
            38] = qw;
            qw.q(ibq41n.a(
            "3.0"));
            qx = 
            new DateField(this, ibq41n.a(
            ""), ibq41n.a(
            "JobEndDate"), ibq41n.a(
            "JobEndDate"), 
            1, 
            1, 
            2);
            base.k[
            39] = qx;
            qx.q(ibq41n.a(
            "3.0"));
            qh = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "JobDescription"), ibq41n.a(
            "JobDesc"), 
            1, 
            1, 
            2, 
            99);
            base.k[
            40] = qh;
            qh.q(ibq41n.a(
            "3.0"));
            rb = 
            new ListReferenceField(this, ibq41n.a(
            ""), ibq41n.a(
            "JobType"), ibq41n.a(
            "JobTypeRef"), 
            1, 
            1, 
            2);
            base.k[
            41] = rb;
            rb.q(ibq41n.a(
            "3.0"));
            // Must come after all five text fields are built, because it takes their references.
            // Placed earlier in c6, it would receive null fields.
            ar = 
            new NameParts(qn, qd, qe, qf, qg);
            qi = 
            new TextField(this, ibq41n.a(
            ""), ibq41n.a(
            "Notes"), ibq41n.a(
            "Notes"), 
            1, 
            1, 
            2);
            // Unlike the other fields, aq is built without the "" second argument and passes
            // "CreditCardInfo" as both its name and its tag.
            aq = 
            new CreditCardInfoAggregate(this, ibq41n.a(
            "CreditCardInfo"), ibq41n.a(
            "CreditCardInfo"), 
            1, 
            1, 
            2);
            rf = 
            new ListReferenceField(this, ibq41n.a(
            ""), ibq41n.a(
            "PreferredPaymentMethodRef"), ibq41n.a(
            "PreferredPaymentMethodRef"), 
            1, 
            1, 
            2);
            // qi, rf and aq are stored only after all three are built, in slots 42, 34 and 35,
            // which fills the last gaps in k.
            base.k[
            42] = qi;
            base.k[
            34] = rf;
            base.k[
            35] = aq;
            qi.p(ibq41n.a(
            "3.0"));
            rf.p(ibq41n.a(
            "3.0"));
            aq.p(ibq41n.a(
            "3.0"));
        }
        /// <summary>
        /// base receives parent, while owner is kept in kv only when it is an ibq41ez; otherwise kv
        /// is left as it was. c6 runs last so the field table exists before any accessor can be
        /// reached.
        /// </summary>
        public ibq41ca(
        object owner, 
        object parent)
         : 
        base(parent) {
            if (owner is ibq41ez) {
                kv = (
                ibq41ez)owner;
            }
            c6();
        }
        /// <summary>
        /// Each getter and setter below forwards straight to one field object and keeps no state of
        /// its own. Plain fields are mostly read through a() and written through b().
        /// </summary>
        public ibq41n e() {
            ibq41n result = pw.a();
            return result;
        }
        public ibq41n an() {
            ibq41n result = qa.a();
            return result;
        }
        public bool ad() {
            bool result = rg.a();
            return result;
        }
        /// <summary>
        /// A ListReferenceField exposes two parts, a() and b(), each with its own setter. For aj,
        /// am reads a() and r writes it, while ap reads b() and u writes it.
        /// </summary>
        public ibq41n am() {
            ibq41n result = aj.a();
            return result;
        }
        public ibq41n ap() {
            ibq41n result = aj.b();
            return result;
        }
        public ibq41n v() {
            ibq41n result = qc.a();
            return result;
        }
        public void ae(
        ibq41n value) {
            qa.b(value);
        }
        /// <summary>
        /// The overloads of a go to different fields depending on the argument type: bool sets rg,
        /// int sets the credit card member aq.c, and ibq41n sets re through re.a.
        /// </summary>
        public void a(
        bool value) {
            rg.a(value);
        }
        public void u(
        ibq41n value) {
            aj.b(value);
        }
        public void r(
        ibq41n value) {
            aj.a(value);
        }
        public void m(
        ibq41n value) {
            qc.b(value);
        }
        /// <summary>
        /// The contact name is read and written as a whole through NameParts, which spans the
        /// Contact, Salutation, FirstName, MiddleName and LastName fields.
        /// </summary>
        public ibq41n g() {
            ibq41n result = ar.a();
            return result;
        }
        public ibq41n a() {
            ibq41n result = qo.a();
            return result;
        }
        public void n(
        ibq41n value) {
            ar.a(value);
        }
        public void i(
        ibq41n value) {
            qo.b(value);
        }
        public ibq41n n() {
            ibq41n result = qz.c();
            return result;
        }
        public ibq41n c() {
            ibq41n result = ra.c();
            return result;
        }
        public ibq41n z() {
            ibq41n result = qj.a();
            return result;
        }
        public ibq41n h() {
            ibq41n result = qk.a();
            return result;
        }
        public ibq41n aa() {
            ibq41n result = ql.a();
            return result;
        }
        public ibq41n q() {
            ibq41n result = qm.a();
            return result;
        }
        /// <summary>
        /// For ah, ab reads a() and af writes it, while y reads b() and j writes it. The same
        /// pattern holds for ai, with m and ac on a(), and b and w on b().
        /// </summary>
        public ibq41n ab() {
            ibq41n result = ah.a();
            return result;
        }
        public ibq41n y() {
            ibq41n result = ah.b();
            return result;
        }
        public ibq41n m() {
            ibq41n result = ai.a();
            return result;
        }
        public ibq41n b() {
            ibq41n result = ai.b();
            return result;
        }
        public ibq41n ak() {
            ibq41n result = qp.a();
            return result;
        }
        /// <summary>
        /// Money values are passed as int here. p reads qu, the CreditLimit field, which c(int)
        /// sets.
        /// </summary>
        public int r() {
            int result = qt.a();
            return result;
        }
        public int p() {
            int result = qu.a();
            return result;
        }
        public ibq41n w() {
            ibq41n result = qq.a();
            return result;
        }
        /// <summary>
        /// Getter and setter names often refer to different fields. For example, k() returns
        /// al.b(), which aa sets, while k(value) sets al.a, which t reads. Likewise s and q(value)
        /// share rd.a, and u() and d(value) share rd.b.
        /// </summary>
        public ibq41n s() {
            ibq41n result = rd.a();
            return result;
        }
        public ibq41n u() {
            ibq41n result = rd.b();
            return result;
        }
        public ibq41n t() {
            ibq41n result = al.a();
            return result;
        }
        public ibq41n k() {
            ibq41n result = al.b();
            return result;
        }
        public ibq41n i() {
            ibq41n result = re.a();
            return result;
        }
        public ibq41n o() {
            ibq41n result = re.b();
            return result;
        }
        /// <summary>
        /// The address setters write through i rather than b.
        /// </summary>
        public void y(
        ibq41n value) {
            qz.i(value);
        }
        public void x(
        ibq41n value) {
            ra.i(value);
        }
        public void h(
        ibq41n value) {
            qj.b(value);
        }
        public void ag(
        ibq41n value) {
            qk.b(value);
        }
        public void ab(
        ibq41n value) {
            ql.b(value);
        }
        public void z(
        ibq41n value) {
            qm.b(value);
        }
        public void j(
        ibq41n value) {
            ah.b(value);
        }
        public void af(
        ibq41n value) {
            ah.a(value);
        }
        public void w(
        ibq41n value) {
            ai.b(value);
        }
        public void ac(
        ibq41n value) {
            ai.a(value);
        }
        public void l(
        ibq41n value) {
            qp.b(value);
        }
        public void c(
        int value) {
            qu.a(value);
        }
        public void f(
        ibq41n value) {
            qq.b(value);
        }
        public void d(
        ibq41n value) {
            rd.b(value);
        }
        public void q(
        ibq41n value) {
            rd.a(value);
        }
        public void aa(
        ibq41n value) {
            al.b(value);
        }
        public void k(
        ibq41n value) {
            al.a(value);
        }
        public void g(
        ibq41n value) {
            re.b(value);
        }
        public void a(
        ibq41n value) {
            re.a(value);
        }
        public ibq41n f() {
            ibq41n result = qi.a();
            return result;
        }
        /// <summary>
        /// The credit card getters read members of aq. j reads a, x and l read the int members c
        /// and b, and ag, ao and d read e, f and d.
        /// </summary>
        public ibq41n j() {
            ibq41n result = aq.a.a();
            return result;
        }
        public int x() {
            int result = aq.c.b();
            return result;
        }
        public int l() {
            int result = aq.b.b();
            return result;
        }
        public ibq41n ag() {
            ibq41n result = aq.e.a();
            return result;
        }
        public ibq41n ao() {
            ibq41n result = aq.f.a();
            return result;
        }
        public ibq41n d() {
            ibq41n result = aq.d.a();
            return result;
        }
        /// <summary>
        /// Notes and the credit card text members are written through ab rather than b. The two int
        /// credit card members are written with a and read with b.
        /// </summary>
        public void e(
        ibq41n value) {
            qi.ab(value);
        }
        public void v(
        ibq41n value) {
            aq.a.ab(value);
        }
        /// <summary>
        /// a(int) sets aq.c, which x() reads, and b(int) sets aq.b, which l() reads.
        /// </summary>
        public void a(
        int value) {
            aq.c.a(value);
        }
        public void b(
        int value) {
            aq.b.a(value);
        }
        public void t(
        ibq41n value) {
            aq.e.ab(value);
        }
        public void s(
        ibq41n value) {
            aq.f.ab(value);
        }
        /// <summary>
        /// o writes aq.d, the member that d() reads.
        /// </summary>
        public void o(
        ibq41n value) {
            aq.d.ab(value);
        }
    }
}
