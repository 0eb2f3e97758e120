/*
 * Supplies the shared field set for a transaction-style record. c6 creates typed fields for the
 * reference number, dates, addresses, totals and list references and keeps each in a named member;
 * the getters and setters forward to those fields' accessors. Unlike ibq41b6, this c6 stores
 * nothing in k and does not call base.c6. It reaches the b and d of ibq41ex through casts, then
 * makes follow-up o and p calls that need those fields to exist. f is not created here, so ab, n
 * and the f setters depend on ibq41da.c6 assigning it.
 */
using nsoftware.core.j2cs;
namespace nsoftware.core
{
using System.Runtime.CompilerServices;

	internal abstract class ibq41cb : ibq41e5
	{
		protected internal override void c6()
		{
			checked
			{
				// Id is the only field with an empty third string, and its trailing numbers 2, 0,
				// 2 match EditSequence rather than the 2, 2, 0 that TimeCreated and TimeModified
				// use.
				a = new TextField(this, ibq41n.a(""), ibq41n.a("Id"), ibq41n.a(""), 2, 0, 2);
				c = new TextField(this, ibq41n.a(""), ibq41n.a("TimeCreated"), ibq41n.a("TimeCreated"), 2, 2, 0);
				// This assigns the d declared in ibq41cb (TimeModified). ExchangeRate further down
				// goes to the d of ibq41ex through a cast, because the unqualified name resolves
				// to this class's field.
				d = new TextField(this, ibq41n.a(""), ibq41n.a("TimeModified"), ibq41n.a("TimeModified"), 2, 2, 0);
				// EditSequence, RefNumber, Memo and FOB pass an extra trailing integer (16, 20,
				// 4095 and 13) that the other fields leave out.
				e = new TextField(this, ibq41n.a(""), ibq41n.a("EditSequence"), ibq41n.a("EditSequence"), 2, 0, 2, 16);
				pb = new IntField(this, (short) 0, ibq41n.a("TransactionNumber"), ibq41n.a("TxnNumber"), 2, 2, 0);
				g = new TextField(this, ibq41n.a(""), ibq41n.a("RefNumber"), ibq41n.a("RefNumber"), 1, 1, 2, 20);
				h = new DateField(this, ibq41n.a(""), ibq41n.a("TransactionDate"), ibq41n.a("TxnDate"), 1, 1, 2);
				pc = new DateField(this, ibq41n.a(""), ibq41n.a("ShipDate"), ibq41n.a("ShipDate"), 1, 1, 2);
				pd = new DateField(this, ibq41n.a(""), ibq41n.a("DueDate"), ibq41n.a("DueDate"), 1, 1, 2);
				pe = new ibq41ar(this, ibq41n.a(""), ibq41n.a("ShippingAddress"), ibq41n.a("ShipAddress"), 1, 1, 2);
				pf = new ibq41ar(this, ibq41n.a(""), ibq41n.a("BillingAddress"), ibq41n.a("BillAddress"), 1, 1, 2);
				pg = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("ShipMethod"), ibq41n.a("ShipMethodRef"), 1, 1, 2);
				ph = new MoneyField(this, (short) 0, ibq41n.a("Subtotal"), ibq41n.a("Subtotal"), 2, 2, 0);
				pj = new MoneyField(this, (short) 0, ibq41n.a("SalesTaxTotal"), ibq41n.a("SalesTaxTotal"), 2, 2, 0);
				pi = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("TaxItem"), ibq41n.a("ItemSalesTaxRef"), 1, 1, 2);
				pk = new TextField(this, ibq41n.a(""), ibq41n.a("Memo"), ibq41n.a("Memo"), 1, 1, 2, 4095);
				pl = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("CustomerMessage"), ibq41n.a("CustomerMsgRef"), 1, 1, 2);
				pm = new BoolField(this, false, ibq41n.a("IsToBePrinted"), ibq41n.a("IsToBePrinted"), 1, 1, 2);
				pn = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("SalesRep"), ibq41n.a("SalesRepRef"), 1, 1, 2);
				po = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("CustomerSalesTax"), ibq41n.a("CustomerSalesTaxCodeRef"), 1, 1, 2);
				pp = new FloatField(this, (short) 0, ibq41n.a("SalesTaxPercentage"), ibq41n.a("SalesTaxPercentage"), 2, 2, 2);
				pq = new TextField(this, ibq41n.a(""), ibq41n.a("FOB"), ibq41n.a("FOB"), 1, 1, 2, 13);
				pr = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Class"), ibq41n.a("ClassRef"), 1, 1, 2);
				((ibq41ex) this).b = new MoneyField(this, (short) 0, ibq41n.a("Tax1Total"), ibq41n.a("Tax1Total"), 1, 1, 2);
				nb = new MoneyField(this, (short) 0, ibq41n.a("Tax2Total"), ibq41n.a("Tax2Total"), 1, 1, 2);
				((ibq41ex) this).d = new TextField(this, ibq41n.a(""), ibq41n.a("ExchangeRate"), ibq41n.a("ExchangeRate"), 1, 1, 2);
				((ibq41ex) this).b.p(ibq41n.a("CA2.0"));
				nb.p(ibq41n.a("CA2.0"));
				((ibq41ex) this).d.p(ibq41n.a("CA2.0"));
				// po alone gets a different string through o, while pi, pj and pp all get the same
				// EXCLUDE string.
				po.o(ibq41n.a("CustomerTaxCodeRef"));
				pi.o(ibq41n.a("EXCLUDE"));
				pj.o(ibq41n.a("EXCLUDE"));
				pp.o(ibq41n.a("EXCLUDE"));
			}
		}

		public ibq41n y()
		{
			// y reads the Id field. Here a is ibq41cb's own member, not the a that ibq41da sets
			// through an ibq41e5 cast.
			ibq41n result = this.a.a();
			return result;
		}

		public ibq41n ab()
		{
			// ab and n read f, which this class's c6 does not create; in ibq41da it is the
			// Customer reference.
			ibq41n result = this.f.a();
			return result;
		}

		/// <summary>
		/// n() reads through f.b(), but n(value) writes through f.a(value); j(value) is the setter
		/// that writes through f.b.
		/// </summary>
		public ibq41n n()
		{
			ibq41n result = this.f.b();
			return result;
		}

		public ibq41n u()
		{
			ibq41n result = this.g.a();
			return result;
		}

		public ibq41n s()
		{
			ibq41n result = this.h.a();
			return result;
		}

		public ibq41n k()
		{
			ibq41n result = this.pc.a();
			return result;
		}

		public ibq41n o()
		{
			ibq41n result = this.pg.a();
			return result;
		}

		public ibq41n ad()
		{
			ibq41n result = this.pg.b();
			return result;
		}

		public ibq41n p()
		{
			ibq41n result = this.pd.a();
			return result;
		}

		public ibq41n ak()
		{
			ibq41n result = this.pe.c();
			return result;
		}

		public ibq41n q()
		{
			ibq41n result = this.pf.c();
			return result;
		}

		/// <summary>
		/// Returns int because MoneyField.a() is assigned to an int here. r does the same for
		/// SalesTaxTotal.
		/// </summary>
		public int l()
		{
			int result = this.ph.a();
			return result;
		}

		public ibq41n aa()
		{
			ibq41n result = this.pi.a();
			return result;
		}

		public ibq41n ag()
		{
			ibq41n result = this.pi.b();
			return result;
		}

		public int r()
		{
			int result = this.pj.a();
			return result;
		}

		public ibq41n t()
		{
			ibq41n result = this.pk.a();
			return result;
		}

		public ibq41n z()
		{
			ibq41n result = this.pl.a();
			return result;
		}

		public ibq41n v()
		{
			ibq41n result = this.pl.b();
			return result;
		}

		public bool m()
		{
			bool result = this.pm.a();
			return result;
		}

		public ibq41n w()
		{
			ibq41n result = this.pn.a();
			return result;
		}

		public ibq41n x()
		{
			ibq41n result = this.pn.b();
			return result;
		}

		public void j(ibq41n value)
		{
			this.f.b(value);
		}

		public void n(ibq41n value)
		{
			this.f.a(value);
		}

		/// <summary>
		/// Setter names do not match the getter names: q(value) writes g, which u() reads, and
		/// u(value) writes h, which s() reads. Pair them by field, not by name.
		/// </summary>
		public void q(ibq41n value)
		{
			this.g.b(value);
		}

		public void u(ibq41n value)
		{
			this.h.b(value);
		}

		public void w(ibq41n value)
		{
			this.pc.b(value);
		}

		public void k(ibq41n value)
		{
			this.pg.b(value);
		}

		public void x(ibq41n value)
		{
			this.pg.a(value);
		}

		public void y(ibq41n value)
		{
			this.pd.b(value);
		}

		/// <summary>
		/// The address setters write through i(value) on ibq41ar, while the getters ak and q read
		/// through c().
		/// </summary>
		public void m(ibq41n value)
		{
			this.pe.i(value);
		}

		public void r(ibq41n value)
		{
			this.pf.i(value);
		}

		public void o(ibq41n value)
		{
			this.pi.b(value);
		}

		public void i(ibq41n value)
		{
			this.pi.a(value);
		}

		public void s(ibq41n value)
		{
			this.pk.b(value);
		}

		public void l(ibq41n value)
		{
			this.pl.b(value);
		}

		/// <summary>
		/// b(bool) is the only bool setter here and writes IsToBePrinted, which m() reads.
		/// </summary>
		public void b(bool value)
		{
			this.pm.a(value);
		}

		public void v(ibq41n value)
		{
			this.pl.a(value);
		}

		public void z(ibq41n value)
		{
			this.pn.b(value);
		}

		public void t(ibq41n value)
		{
			this.pn.a(value);
		}

		/// <summary>
		/// The constructor only forwards parent. Unlike ibq41b6, it does not call c6 itself, so
		/// every field declared here stays unset until c6 runs.
		/// </summary>
		public ibq41cb(object parent) : base(parent)
		{
		}

		internal TextField a;

		internal IntField pb;

		internal TextField c;

		internal TextField d;

		internal TextField e;

		/// <summary>
		/// f is declared here but is assigned by ibq41da.c6, not by ibq41cb.c6.
		/// </summary>
		internal ListReferenceField f;

		internal TextField g;

		internal DateField h;

		internal DateField pc;

		internal DateField pd;

		internal ibq41ar pe;

		internal ibq41ar pf;

		internal ListReferenceField pg;

		internal MoneyField ph;

		internal ListReferenceField pi;

		internal MoneyField pj;

		internal TextField pk;

		internal ListReferenceField pl;

		internal BoolField pm;

		internal ListReferenceField pn;

		internal ListReferenceField po;

		internal FloatField pp;

		internal TextField pq;

		internal ListReferenceField pr;
	}
}
