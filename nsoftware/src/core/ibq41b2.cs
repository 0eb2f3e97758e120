/*
 * Defines the invoice record as a table of typed elements. c6 first lets the base set up its
 * elements, then creates the invoice's own money, boolean, date, text and reference elements and
 * stores every one, inherited or local, in a fixed 43-slot array. The constructor keeps an ibq41e
 * owner if one is given and then runs c6, so the elements exist as soon as the object does. The
 * getters only read element values, and dd refuses modification when ap rejects version 2.1.
 */
namespace nsoftware.core {
    using nsoftware.core.j2cs;

//!descr:Represents an invoice.

    internal class ibq41b2
        : ibq41da
    {
        //!descr:[Read-only] The total amount applied.
        internal MoneyField ue;
        /// <summary>
        /// d, a, c and b read the values of ue, uf, ug and f; uh, e, g, h and i have no accessor in
        /// this class and are reached only through the element table.
        /// </summary>
        public int d()
        {
            return ue.a();
        }

        //!descr:[Read-only] Balance Remaining.
        internal MoneyField uf;
        public int a()
        {
            return uf.a();
        }

        //!descr:[Read-only] Is finance charge.
        //!descr:This will indicate if this invoice is a finance charge invoice.
        internal BoolField ug;
        public bool c()
        {
            return ug.a();
        }

        //!descr:[Read-only] The suggested payment discount amount. 
        internal MoneyField uh;

        //!descr:[Read-only] The suggested discount date.
        internal DateField e;

        //!descr:[Read-only] Is invoice paid.
        //!descr:True: Invoice is paid,<br> False: Invoice is not paid.
        internal BoolField f;
        public bool b()
        {
            return f.a();
        }

        //!descr:Originating sales order transaction id.
        internal TextField g;

        //!descr:Other.
        internal TextField h;

        //!descr:Is invoice sent by email?.
        //!descr:True: Invoice is sent by e-mail,<br> False: Invoice is not sent.
        internal BoolField i;

        internal override j2cs.ibq41n c1()
        {
            return j2cs.ibq41n.a("Invoice");
        }
        internal override int b7()
        {
            return 37;
        }
        internal override int b6()
        {
            return -1;
        }
        protected internal override void c6()
        {
            // Runs first so any elements the base sets up exist before they are copied into slots
            // below; table.k is assigned only afterwards, so the 43-slot array made here is the
            // one that remains.
            base.c6();

            // table, record and totals are this same object seen as its base types, which reaches
            // base members named a, b, c, d, e, f, g and h that this class's own fields and
            // methods of those names hide.
            QBProtocol table = this;
            ibq41cb record = this;
            ibq41ex totals = this;
            // k and l must agree: each slot from 0 to 42 is filled exactly once below, so adding
            // an element means growing both the array and l and choosing an unused slot.
            table.k = new QBElement[43]; table.l = 43;
            ue = new MoneyField(this, 0, j2cs.ibq41n.a("AppliedAmount"), j2cs.ibq41n.a("AppliedAmount"), 2, 2, 0);
            uf = new MoneyField(this, 0, j2cs.ibq41n.a("BalanceRemaining"), j2cs.ibq41n.a("BalanceRemaining"), 2, 2, 0);
            ug = new BoolField(this, false, j2cs.ibq41n.a("IsFinanceCharge"), j2cs.ibq41n.a("IsFinanceCharge"), 2, 2, 2);
            uh = new MoneyField(this, 0, j2cs.ibq41n.a("SuggestedDiscountAmount"), j2cs.ibq41n.a("SuggestedDiscountAmount"), 2, 2, 0);
            e = new DateField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("SuggestedDiscountDate"), j2cs.ibq41n.a("SuggestedDiscountDate"), 2, 2, 0);
            nn = new LinkedTransactionList(this, j2cs.ibq41n.a("LinkedTxnList"), j2cs.ibq41n.a("LinkedTxn"), 2, 2, 0);
            f = new BoolField(this, false, j2cs.ibq41n.a("IsPaid"), j2cs.ibq41n.a("IsPaid"), 2, 2, 0);
            no = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Template"), j2cs.ibq41n.a("TemplateRef"), 1, 1, 2);
            g = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("LinkToTxnID"), j2cs.ibq41n.a("LinkToTxnID"), 1, 2, 2);
            h = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Other"), j2cs.ibq41n.a("Other"), 1, 1, 2);
            i = new BoolField(this, false, j2cs.ibq41n.a("IsToBeEmailed"), j2cs.ibq41n.a("IsToBeEmailed"), 1, 1, 2);

            // LinkToTxnID, Other and IsToBeEmailed are passed 6.0 through p, and the template
            // reference no below is passed 3.0, the same calls the estimate makes under its
            // versioned-elements heading.
            g.p(j2cs.ibq41n.a("6.0"));
            h.p(j2cs.ibq41n.a("6.0"));
            i.p(j2cs.ibq41n.a("6.0"));
            // The slot index, not the order of these assignments, fixes where each element sits;
            // g, h and i take slots 36, 35 and 31.
            table.k[36] = g;
            table.k[35] = h;
            table.k[31] = i;

            no.p(j2cs.ibq41n.a("3.0"));

            // The cast to ibq41e5 reaches its member a past this class's method a; that element
            // must be a SalesLineItems, or the second cast throws InvalidCastException.
            SalesLineItems items = (SalesLineItems)((ibq41e5)this).a;
            items.c(j2cs.ibq41n.a("InvoiceLine"));
            items.d(j2cs.ibq41n.a("InvoiceLineGroup"));
            items.useLineCount = true;

            table.k[0] = record.a;
            table.k[1] = record.c;
            table.k[2] = record.d;
            table.k[3] = record.e;
            table.k[4] = pb;
            table.k[5] = record.f;
            table.k[7] = ps;
            table.k[10] = record.g;
            table.k[9] = record.h;
            table.k[20] = pc;
            table.k[17] = pd;
            table.k[37] = items;
            table.k[12] = pe;
            table.k[11] = pf;
            table.k[21] = pg;
            table.k[22] = ph;
            table.k[23] = pi;
            table.k[25] = pj;
            table.k[26] = ue;
            table.k[27] = uf;
            table.k[28] = pk;
            table.k[29] = pl;
            table.k[30] = pm;
            table.k[18] = pn;
            table.k[13] = pt;
            table.k[14] = ug;
            table.k[15] = base.b;
            table.k[16] = base.c;
            table.k[33] = uh;
            table.k[34] = e;
            table.k[32] = po;
            table.k[24] = pp;
            table.k[19] = pq;
            table.k[6] = pr;
            table.k[38] = nn;
            table.k[39] = f;
            table.k[40] = totals.b;
            table.k[41] = nb;
            table.k[42] = totals.d;
            table.k[8] = no;
        }

        public ibq41b2(object owner, object context) : base(context)
        {
            if (owner is ibq41e)
                kv = (ibq41e)owner;
            // Initialize elements
            c6();
        }
        protected internal override void dd()
        {
            if (!ap(j2cs.ibq41n.a("2.1"))) {
                throw new ComponentException(752, j2cs.ibq41n.a("QBXMLVersion must be 2.1 or higher to modify invoices."));
            }
        }

    }
}
