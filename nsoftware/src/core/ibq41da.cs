/*
 * Extends the transaction field set with customer-side fields. Its c6 first runs ibq41cb.c6, then
 * assigns the Customer reference to f and adds the AR account, PO number, terms, a pending flag
 * and a SalesLineItems collection. Several names hide inherited ones, so b, c and the a reached
 * through ibq41e5 are different members from the ones ibq41cb uses.
 */
using nsoftware.core.j2cs;
namespace nsoftware.core
{
using System.Runtime.CompilerServices;

	internal abstract class ibq41da : ibq41cb
	{
		internal ListReferenceField ps;

		internal TextField b;

		/// <summary>
		/// This c is the Terms reference and hides ibq41cb's TimeCreated text field of the same
		/// name; b likewise is the PO number here.
		/// </summary>
		internal ListReferenceField c;

		internal BoolField pt;

		public ibq41da(object parent) : base(parent)
		{
		}

		protected internal override void c6()
		{
			// base.c6 must run first because it creates the shared fields; f is assigned after it
			// so that ab and n in ibq41cb have a field to read.
			base.c6();
			checked
			{
				base.f = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Customer"), ibq41n.a("CustomerRef"), 0, 1, 2);
				ps = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("ARAccount"), ibq41n.a("ARAccountRef"), 1, 1, 2);
				b = new TextField(this, ibq41n.a(""), ibq41n.a("PONumber"), ibq41n.a("PONumber"), 1, 1, 2, 25);
				c = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Terms"), ibq41n.a("TermsRef"), 1, 1, 2);
				((ibq41e5) this).a = new SalesLineItems(this, ibq41n.a("Items"), ibq41n.a("Items Tag Undefined"), (short) 0, 0, 2);
				pt = new BoolField(this, false, ibq41n.a("IsPending"), ibq41n.a("IsPending"), 1, 1, 2);
			}
		}

		public ibq41n h()
		{
			ibq41n result = this.ps.a();
			return result;
		}

		public ibq41n j()
		{
			ibq41n result = this.ps.b();
			return result;
		}

		public ibq41n e()
		{
			ibq41n result = this.b.a();
			return result;
		}

		public ibq41n g()
		{
			// g() reads c.b(), but g(value) writes c.a(value); e(value) is the setter that writes
			// through c.b.
			ibq41n result = this.c.b();
			return result;
		}

		public ibq41n f()
		{
			ibq41n result = this.c.a();
			return result;
		}

		public bool i()
		{
			bool result = this.pt.a();
			return result;
		}

		public void a(ibq41n value)
		{
			this.ps.b(value);
		}

		public void f(ibq41n value)
		{
			this.ps.a(value);
		}

		public void d(ibq41n value)
		{
			this.b.b(value);
		}

		public void g(ibq41n value)
		{
			this.c.a(value);
		}

		public void e(ibq41n value)
		{
			this.c.b(value);
		}

		public void a(bool value)
		{
			this.pt.a(value);
		}
	}
}
