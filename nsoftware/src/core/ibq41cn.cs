/*
 * Defines the estimate record the same way as the invoice: c6 creates every element itself,
 * inherited ones included, and stores each in a 30-slot table. Public methods read and write those
 * elements. dd refuses modification unless ap accepts version 3.0, and dc rewrites TransactionId
 * settings into Id settings before the base handles them. The constructor records an ibq41cl owner
 * when one is given and then runs c6.
 */
namespace nsoftware.core {
    using nsoftware.core.j2cs;

//!descr:Represents an estimate.

    internal class ibq41cn
        : ibq41e5
    {
        //!descr:[Read-only] Unique identifier.
        //!descr:The assigned unique identifier.
        internal TextField tk;
        public j2cs.ibq41n c()
        {
            return tk.a();
        }

        //!descr:[Read-only] Transaction number.
        internal IntField tl;

        //!descr:[Read-only] Time created.
        internal TextField tm;

        //!descr:[Read-only] Time modified.
        internal TextField tn;

        //!descr:Edit sequence.
        //!descr:Max Length: 16
        internal TextField to;

        /// <summary>
        /// Throws ComponentException 752 when ap rejects 3.0, a higher floor than the 2.1 the
        /// invoice requires.
        /// </summary>
        protected internal override void dd()
        {
            if (!ap(j2cs.ibq41n.a("3.0"))) {
                throw new ComponentException(752, j2cs.ibq41n.a("QBXMLVersion must be 3.0 or higher to modify Estimates."));
            }
        }

        //!descr:Reference to the customer.
        //!descr:Reference to the customer record that will receive this transaction. This can also be a job reference.
        internal ListReferenceField tp;
        /// <summary>
        /// Each reference field is read through both a() and b() and written through both a(value)
        /// and b(value); for tp, t reads a() and r writes b(value), while q reads b() and g writes
        /// a(value), and the other reference fields use the same split.
        /// </summary>
        public j2cs.ibq41n q()
        {
            return tp.b();
        }
        public j2cs.ibq41n t()
        {
            return tp.a();
        }
        /// <summary>
        /// g(value) writes the customer reference while g() reads the terms; in this class a getter
        /// and a setter that share a name often touch different fields, for example d() reads the
        /// transaction date and d(value) sets the reference number, so match them by the field they
        /// use.
        /// </summary>
        public void g(j2cs.ibq41n value)
        {
            tp.a(value);
        }
        public void r(j2cs.ibq41n value)
        {
            tp.b(value);
        }

        //!descr:Reference number.
        //!descr:Max Length: 20
        internal TextField tq;
        public j2cs.ibq41n l()
        {
            return tq.a();
        }
        public void d(j2cs.ibq41n value)
        {
            tq.b(value);
        }

        //!descr:Transaction date.
        //!descr:The date the estimate was created.
        internal DateField tr;
        public j2cs.ibq41n d()
        {
            return tr.a();
        }
        public void s(j2cs.ibq41n value)
        {
            tr.b(value);
        }

        //!descr:The date the estimate expires.
        internal DateField ts;
        public j2cs.ibq41n a()
        {
            return ts.a();
        }
        /// <summary>
        /// i(value) sets the due date ts, whereas i() below reads the billing address tt.
        /// </summary>
        public void i(j2cs.ibq41n value)
        {
            ts.b(value);
        }

        //!descr:Billing address.
        //!descr:The billing address for the estimate.
        internal ibq41ar tt;
        /// <summary>
        /// The billing address goes through ibq41ar, read with c() and written with i(value), not
        /// through the a and b pair the other fields use.
        /// </summary>
        public j2cs.ibq41n i()
        {
            return tt.c();
        }
        public void l(j2cs.ibq41n value)
        {
            tt.i(value);
        }

        //!descr:[Read-only] Subtotal.
        internal MoneyField tu;
        public int k()
        {
            return tu.a();
        }

        //!descr:Sales tax.
        //!descr:Reference to the sales tax item that is charged to the customer.
        internal ListReferenceField tv;
        public j2cs.ibq41n s()
        {
            return tv.a();
        }
        public void k(j2cs.ibq41n value)
        {
            tv.b(value);
        }
        public j2cs.ibq41n b()
        {
            return tv.b();
        }
        public void n(j2cs.ibq41n value)
        {
            tv.a(value);
        }

        //!descr:[Read-only] Sales Tax total.
        internal MoneyField tw;
        public int e()
        {
            return tw.a();
        }

        //!descr:Memo.
        //!descr:Free text up to 4095 characters.
        //!descr:Max Length: 4095
        internal TextField tx;
        public j2cs.ibq41n p()
        {
            return tx.a();
        }
        public void o(j2cs.ibq41n value)
        {
            tx.b(value);
        }

        //!descr:Sales message.
        //!descr:Corresponds to the sales message to be printed in the Estimate.
        internal ListReferenceField ty;
        public j2cs.ibq41n r()
        {
            return ty.a();
        }
        public j2cs.ibq41n o()
        {
            return ty.b();
        }
        public void j(j2cs.ibq41n value)
        {
            ty.b(value);
        }
        public void q(j2cs.ibq41n value)
        {
            ty.a(value);
        }

        //!descr:Sales rep.
        //!descr:Reference to assigned sales rep.
        internal ListReferenceField tz;
        public j2cs.ibq41n f()
        {
            return tz.a();
        }
        public j2cs.ibq41n j()
        {
            return tz.b();
        }
        public void e(j2cs.ibq41n value)
        {
            tz.b(value);
        }
        public void a(j2cs.ibq41n value)
        {
            tz.a(value);
        }

        //!descr:Customer sales tax code.
        internal ListReferenceField ua;

        //!descr:Sales tax percentage.
        internal FloatField ub;

        //!descr:FOB.
        //!descr:Max Length: 13
        internal TextField uc;

        //!descr:Class.
        internal ListReferenceField ud;

        //!descr:Purchase order number.
        //!descr:Max Length: 25
        internal TextField u;
        /// <summary>
        /// h() and h(value) both use the purchase order element u, as m() and m(value) both use the
        /// terms element v.
        /// </summary>
        public j2cs.ibq41n h()
        {
            return u.a();
        }
        public void h(j2cs.ibq41n value)
        {
            u.b(value);
        }

        //!descr:Reference to terms.
        internal ListReferenceField v;
        public j2cs.ibq41n g()
        {
            return v.b();
        }
        public j2cs.ibq41n m()
        {
            return v.a();
        }
        public void f(j2cs.ibq41n value)
        {
            v.a(value);
        }
        public void m(j2cs.ibq41n value)
        {
            v.b(value);
        }

        //!descr:[Read-only] Total amount.
        internal MoneyField w;
        public int n()
        {
            return w.a();
        }

        //!descr:Is estimate active?.
        internal BoolField x;

        /// <summary>
        /// c1, b7 and b6 give this record's fixed type name and numbers: Estimate, 25 and -1.
        /// </summary>
        internal override j2cs.ibq41n c1()
        {
            return j2cs.ibq41n.a("Estimate");
        }
        internal override int b7()
        {
            return 25;
        }
        internal override int b6()
        {
            return -1;
        }
        protected internal override void c6()
        {
            // Unlike the invoice, this c6 does not call base.c6; it builds every element it
            // stores, including inherited ones such as nn, nb, no and the totals members, so
            // nothing placed in the table is left to the base.
            QBProtocol table = this;
            ibq41ex totals = this;
            // The 30 slots, 0 to 29, are each filled exactly once at the end; growing the table
            // means changing both the array size and l.
            table.k = new QBElement[30]; table.l = 30;
            // The id element tk gets no tag string, and its name Id is what dc maps TransactionId
            // onto; on some text fields the trailing number equals the Max Length in their
            // description, as with 16, 20, 4095, 13 and 25.
            tk = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Id"), j2cs.ibq41n.a(""), 2, 0, 2);
            tm = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TimeCreated"), j2cs.ibq41n.a("TimeCreated"), 2, 2, 0);
            tn = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TimeModified"), j2cs.ibq41n.a("TimeModified"), 2, 2, 0);
            to = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("EditSequence"), j2cs.ibq41n.a("EditSequence"), 2, 0, 2, 16);
            tl = new IntField(this, 0, j2cs.ibq41n.a("TransactionNumber"), j2cs.ibq41n.a("TxnNumber"), 2, 2, 0);
            tp = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Customer"), j2cs.ibq41n.a("CustomerRef"), 0, 1, 2);
            tq = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("RefNumber"), j2cs.ibq41n.a("RefNumber"), 1, 1, 2, 20);
            tr = new DateField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TransactionDate"), j2cs.ibq41n.a("TxnDate"), 1, 1, 2);
            ts = new DateField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("DueDate"), j2cs.ibq41n.a("DueDate"), 1, 1, 2);
            tt = new ibq41ar(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("BillingAddress"), j2cs.ibq41n.a("BillAddress"), 1, 1, 2);
            w = new MoneyField(this, 0, j2cs.ibq41n.a("Amount"), j2cs.ibq41n.a("TotalAmount"), 2, 2, 0);
            tu = new MoneyField(this, 0, j2cs.ibq41n.a("Subtotal"), j2cs.ibq41n.a("Subtotal"), 2, 2, 0);
            tv = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TaxItem"), j2cs.ibq41n.a("ItemSalesTaxRef"), 1, 1, 2);
            tw = new MoneyField(this, 0, j2cs.ibq41n.a("SalesTaxTotal"), j2cs.ibq41n.a("SalesTaxTotal"), 2, 2, 0);
            // The line items are created here and stored in base.a, the same base member the
            // invoice reads back through its ibq41e5 cast; their line and group names are set
            // further down.
            EstimateLineItems items = new EstimateLineItems(this, j2cs.ibq41n.a("Items"), j2cs.ibq41n.a("Items Tag Undefined"), 0, 1, 2);
            base.a = items;
            tx = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Memo"), j2cs.ibq41n.a("Memo"), 1, 1, 2, 4095);
            ty = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("CustomerMessage"), j2cs.ibq41n.a("CustomerMsgRef"), 1, 1, 2);
            tz = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("SalesRep"), j2cs.ibq41n.a("SalesRepRef"), 1, 1, 2);
            ua = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("CustomerSalesTax"), j2cs.ibq41n.a("CustomerSalesTaxCodeRef"), 1, 1, 2);
            uc = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("FOB"), j2cs.ibq41n.a("FOB"), 1, 1, 2, 13);
            ud = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Class"), j2cs.ibq41n.a("ClassRef"), 1, 1, 2);
            u = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("PONumber"), j2cs.ibq41n.a("PONumber"), 1, 1, 2, 25);
            v = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Terms"), j2cs.ibq41n.a("TermsRef"), 1, 1, 2);
            nn = new LinkedTransactionList(this, j2cs.ibq41n.a("LinkedTxnList"), j2cs.ibq41n.a("LinkedTxn"), 2, 2, 0);
            x = new BoolField(this, true, j2cs.ibq41n.a("IsActive"), j2cs.ibq41n.a("IsActive"), 1, 1, 2);

            // Versioned elements
            totals.b = new MoneyField(this, 0, j2cs.ibq41n.a("Tax1Total"), j2cs.ibq41n.a("Tax1Total"), 1, 1, 2);
            nb = new MoneyField(this, 0, j2cs.ibq41n.a("Tax2Total"), j2cs.ibq41n.a("Tax2Total"), 1, 1, 2);
            totals.d = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("ExchangeRate"), j2cs.ibq41n.a("ExchangeRate"), 1, 1, 2);
            no = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Template"), j2cs.ibq41n.a("TemplateRef"), 1, 1, 2);

            totals.b.p(j2cs.ibq41n.a("CA2.0"));
            nb.p(j2cs.ibq41n.a("CA2.0"));
            totals.d.p(j2cs.ibq41n.a("CA2.0"));
            no.p(j2cs.ibq41n.a("3.0"));
            x.p(j2cs.ibq41n.a("3.0"));

            // tv, tw and ub are given EXCLUDE through o, while the customer tax code reference ua
            // is given CustomerTaxCodeRef through the same method.
            tv.o(j2cs.ibq41n.a("EXCLUDE"));
            tw.o(j2cs.ibq41n.a("EXCLUDE"));
            ua.o(j2cs.ibq41n.a("CustomerTaxCodeRef"));

            // Unversioned OUT elements
            ub = new FloatField(this, 0, j2cs.ibq41n.a("SalesTaxPercentage"), j2cs.ibq41n.a("SalesTaxPercentage"), 2, 2, 2);

            ub.o(j2cs.ibq41n.a("EXCLUDE"));

            items.c(j2cs.ibq41n.a("EstimateLine"));
            items.d(j2cs.ibq41n.a("EstimateLineGroup"));

            // Slot order differs from creation order: RefNumber tq is created before the date tr,
            // yet tq takes slot 9 and tr slot 8, and ub, created late, lands in slot 19.
            table.k[0] = tk;
            table.k[1] = tm;
            table.k[2] = tn;
            table.k[3] = to;
            table.k[4] = tl;
            table.k[5] = tp;
            table.k[9] = tq;
            table.k[8] = tr;
            table.k[14] = ts;
            table.k[25] = items;
            table.k[10] = tt;
            table.k[17] = tu;
            table.k[18] = tv;
            table.k[20] = tw;
            table.k[22] = tx;
            table.k[23] = ty;
            table.k[15] = tz;
            table.k[12] = u;
            table.k[13] = v;
            table.k[24] = ua;
            table.k[19] = ub;
            table.k[16] = uc;
            table.k[6] = ud;
            table.k[21] = w;
            table.k[26] = nn;
            table.k[27] = totals.b;
            table.k[28] = nb;
            table.k[29] = totals.d;
            table.k[7] = no;
            table.k[11] = x;
        }

        /// <summary>
        /// Only an ibq41cl owner is kept in kv; any other owner is ignored, and c6 then builds the
        /// elements.
        /// </summary>
        public ibq41cn(object owner, object context) : base(context)
        {
            if (owner is ibq41cl)
                kv = (ibq41cl)owner;
            // Initialize elements
            c6();
        }

        // Maps transaction id settings onto the id element.
        protected internal override j2cs.ibq41n dc(ConfigSetting setting)
        {
            // A TransactionId setting is renamed to Id, the name of the id element tk: when
            // setting.a() is true only the name Id is forwarded, otherwise Id= is joined to
            // setting.b(), so a value ABC becomes Id=ABC.
            if (setting.a(j2cs.ibq41n.a("TransactionId"))) {
                if (setting.a())
                    return base.dc(new ConfigSetting(j2cs.ibq41n.a("Id")));
                return base.dc(new ConfigSetting(j2cs.ibq41n.a(j2cs.ibq41n.a("Id="), setting.b())));
            }
            // The read-only form is handled the same way with the ro- prefix kept, turning
            // ro-TransactionId with value ABC into ro-Id=ABC; any other setting passes to the base
            // unchanged.
            if (setting.a(j2cs.ibq41n.a("ro-TransactionId"))) {
                if (setting.a())
                    return base.dc(new ConfigSetting(j2cs.ibq41n.a("ro-Id")));
                return base.dc(new ConfigSetting(j2cs.ibq41n.a(j2cs.ibq41n.a("ro-Id="), setting.b())));
            }
            return base.dc(setting);
        }
    }
}
