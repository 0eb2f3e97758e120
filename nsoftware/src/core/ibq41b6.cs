/*
 * Builds and reads one company-information record. The constructor keeps the component only when
 * it is an ibq41dp and then runs c6, so all sixteen typed fields exist before any getter is
 * called. c6 stores each field both in its own member and in the inherited array k. The
 * parameterless getters forward to those fields. n sends a fixed CompanyQueryRq element, placed
 * between the results of bg and bw, through a with the value 3. Only c1 passes a non-empty string;
 * c2 to c5 pass empty ones.
 */
using nsoftware.core.j2cs;
namespace nsoftware.core
{
using System.Runtime.CompilerServices;

	internal class ibq41b6 : QBProtocol
	{
		internal override ibq41n c1()
		{
			ibq41n result = ibq41n.a("Company");
			return result;
		}

		internal override ibq41n c2()
		{
			return ibq41n.a("");
		}

		internal override ibq41n c3()
		{
			return ibq41n.a("");
		}

		internal override ibq41n c4()
		{
			return ibq41n.a("");
		}

		internal override ibq41n c5()
		{
			return ibq41n.a("");
		}

		/// <summary>
		/// l is set to 16 and k is sized from it before any field is made, so k has exactly one
		/// slot for each of the sixteen fields built below. Adding a seventeenth field without
		/// raising l makes k[index++] throw IndexOutOfRangeException. The short goes through uint
		/// to int, which for 16 gives 16.
		/// </summary>
		protected internal override void c6()
		{
			((QBProtocol) this).l = (checked((short) 16));
			((QBProtocol) this).k = new QBElement[(checked((int) (unchecked((uint) ((QBProtocol) this).l))))];
			checked
			{
				// index starts at 0, and each statement stores a field and then advances, so k
				// follows construction order: pa at 0, oj at 1, and so on up to oz at 15.
				int index = default(int);
				// pa is the only BoolField and takes false as its default where the text fields
				// take a string. It is declared last but sits first in k.
				pa = new BoolField(this, false, ibq41n.a("IsSampleCompany"), ibq41n.a("IsSampleCompany"), 2, 2, 0);
				((QBProtocol) this).k[index++] = pa;
				oj = new TextField(this, ibq41n.a(""), ibq41n.a("CompanyName"), ibq41n.a("CompanyName"), 2, 2, 0);
				((QBProtocol) this).k[index++] = oj;
				// Here the second and third strings differ (LegalName and LegalCompanyName), as
				// they also do for ShipToAddress and Website, so the two cannot be assumed equal
				// when renaming.
				ok = new TextField(this, ibq41n.a(""), ibq41n.a("LegalName"), ibq41n.a("LegalCompanyName"), 2, 2, 0);
				((QBProtocol) this).k[index++] = ok;
				// The three address fields are ibq41ar rather than TextField, which is why their
				// getters h, b and d read through c() instead of a().
				ol = new ibq41ar(this, ibq41n.a(""), ibq41n.a("Address"), ibq41n.a("Address"), 2, 2, 0);
				((QBProtocol) this).k[index++] = ol;
				om = new ibq41ar(this, ibq41n.a(""), ibq41n.a("LegalAddress"), ibq41n.a("LegalAddress"), 2, 2, 0);
				((QBProtocol) this).k[index++] = om;
				oo = new ibq41ar(this, ibq41n.a(""), ibq41n.a("ShipToAddress"), ibq41n.a("CompanyAddressForCustomer"), 2, 2, 0);
				((QBProtocol) this).k[index++] = oo;
				op = new TextField(this, ibq41n.a(""), ibq41n.a("Phone"), ibq41n.a("Phone"), 2, 2, 0);
				((QBProtocol) this).k[index++] = op;
				oq = new TextField(this, ibq41n.a(""), ibq41n.a("Fax"), ibq41n.a("Fax"), 2, 2, 0);
				((QBProtocol) this).k[index++] = oq;
				os = new TextField(this, ibq41n.a(""), ibq41n.a("Email"), ibq41n.a("Email"), 2, 2, 0);
				((QBProtocol) this).k[index++] = os;
				ot = new TextField(this, ibq41n.a(""), ibq41n.a("Website"), ibq41n.a("CompanyWebSite"), 2, 2, 0);
				((QBProtocol) this).k[index++] = ot;
				ou = new TextField(this, ibq41n.a(""), ibq41n.a("FirstMonthFiscal"), ibq41n.a("FirstMonthFiscalYear"), 2, 2, 0);
				((QBProtocol) this).k[index++] = ou;
				ov = new TextField(this, ibq41n.a(""), ibq41n.a("FirstMonthTax"), ibq41n.a("FirstMonthIncomeTaxYear"), 2, 2, 0);
				((QBProtocol) this).k[index++] = ov;
				ow = new TextField(this, ibq41n.a(""), ibq41n.a("CompanyType"), ibq41n.a("CompanyType"), 2, 2, 0);
				((QBProtocol) this).k[index++] = ow;
				ox = new TextField(this, ibq41n.a(""), ibq41n.a("EIN"), ibq41n.a("EIN"), 2, 2, 0);
				((QBProtocol) this).k[index++] = ox;
				oy = new TextField(this, ibq41n.a(""), ibq41n.a("SSN"), ibq41n.a("SSN"), 2, 2, 0);
				((QBProtocol) this).k[index++] = oy;
				oz = new TextField(this, ibq41n.a(""), ibq41n.a("TaxForm"), ibq41n.a("TaxForm"), 2, 2, 0);
				((QBProtocol) this).k[index++] = oz;
			}
		}

		public ibq41b6(object component, object parent) : base(parent)
		{
			// Any other component type leaves kv as base(parent) left it.
			if (component is ibq41dp)
			{
				kv = (ibq41dp) component;
			}
			// c6 runs after base(parent) and after kv is assigned, so field construction happens
			// with kv already set.
			c6();
		}

		public void n()
		{
			// The nesting fixes the order: the result of bg() is combined with the query element
			// first, and that result is then combined with the result of bw().
			ibq41n request = ibq41n.a(ibq41n.a(this.bg(), ibq41n.a("<CompanyQueryRq />")), this.bw());
			this.a(request, 3);
		}

		public ibq41n j()
		{
			ibq41n result = oj.a();
			return result;
		}

		public ibq41n o()
		{
			ibq41n result = ok.a();
			return result;
		}

		public ibq41n h()
		{
			ibq41n result = ol.c();
			return result;
		}

		public ibq41n b()
		{
			ibq41n result = om.c();
			return result;
		}

		public ibq41n d()
		{
			ibq41n result = oo.c();
			return result;
		}

		public ibq41n f()
		{
			ibq41n result = op.a();
			return result;
		}

		public ibq41n e()
		{
			ibq41n result = oq.a();
			return result;
		}

		public ibq41n g()
		{
			ibq41n result = os.a();
			return result;
		}

		public ibq41n l()
		{
			ibq41n result = ot.a();
			return result;
		}

		public ibq41n m()
		{
			ibq41n result = ou.a();
			return result;
		}

		public ibq41n a()
		{
			ibq41n result = ov.a();
			return result;
		}

		public ibq41n k()
		{
			ibq41n result = ow.a();
			return result;
		}

		public ibq41n c()
		{
			ibq41n result = ox.a();
			return result;
		}

		public ibq41n p()
		{
			ibq41n result = oy.a();
			return result;
		}

		/// <summary>
		/// i reads oz, the TaxForm field stored at k[15], the last slot c6 fills.
		/// </summary>
		public ibq41n i()
		{
			ibq41n result = oz.a();
			return result;
		}

		/// <summary>
		/// Each member below is assigned once in c6 and is the same object held in k, so changes
		/// made through either one are visible through the other.
		/// </summary>
		internal TextField oj;

		internal TextField ok;

		internal ibq41ar ol;

		internal ibq41ar om;

		internal ibq41ar oo;

		internal TextField op;

		internal TextField oq;

		internal TextField os;

		internal TextField ot;

		internal TextField ou;

		internal TextField ov;

		internal TextField ow;

		internal TextField ox;

		internal TextField oy;

		internal TextField oz;

		internal BoolField pa;
	}
}
