/*
 * Extends ibq41du with three wage entries and an rx flag that is read through a() and written
 * through a(bool). While rx is set, ca yields a fixed ClearEarnings element instead of the base
 * result; otherwise the base result passes through. a3 supplies the name Earnings, and a9 depends
 * only on m(). a4 through a7 build opening and closing tags from ac(), with a6 and a7 reusing a4
 * and a5.
 */
namespace nsoftware.core
{
	internal class ibq41dw : ibq41du
	{
		internal bool rx = false; // clear the earnings

		internal ibq41dw(object owner, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n xmlName, int option1, int option2, int option3) : base(owner,name,xmlName,option1,option2,option3)
		{
			a(ibq41d2.a,nsoftware.core.j2cs.ibq41n.a("PayrollItemWage"),nsoftware.core.j2cs.ibq41n.a("PayrollItemWageRef"),1,1,2,0);
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("Rate"),nsoftware.core.j2cs.ibq41n.a("Rate"),1,1,2,0);
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("RatePercent"),nsoftware.core.j2cs.ibq41n.a("RatePercent"),1,1,2,0);
			rx = false;
		}

		internal override nsoftware.core.j2cs.ibq41n a3()
		{
			return nsoftware.core.j2cs.ibq41n.a("Earnings");
		}

		internal override nsoftware.core.j2cs.ibq41n ca()
		{
			nsoftware.core.j2cs.ibq41n result;

			// When rx is set, base.ca() is not called, so nothing from the base class appears in
			// the result.
			if (rx)
			{
				result = nsoftware.core.j2cs.ibq41n.a("<ClearEarnings>1</ClearEarnings>");
			}
			else
			{
				result = base.ca();
			}

			return result;
		}
		internal bool a()
		{
			return rx;
		}

		internal void a(bool clear)
		{
			rx = clear;
		}

		internal override bool a9()
		{
			return m() > 0; // don't need a XXXXRef
		}

		protected internal override nsoftware.core.j2cs.ibq41n a4()
		{
			// Combines "<", ac() and ">" in that order.
			return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("<"), ac()), nsoftware.core.j2cs.ibq41n.a(">"));
		}

		protected internal override nsoftware.core.j2cs.ibq41n a5()
		{
			return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</"), ac()), nsoftware.core.j2cs.ibq41n.a(">"));
		}

		protected internal override nsoftware.core.j2cs.ibq41n a6()
		{
			return a4();
		}

		protected internal override nsoftware.core.j2cs.ibq41n a7()
		{
			return a5();
		}
	}
}
