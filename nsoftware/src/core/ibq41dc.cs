/*
 * Describes a CashBackInfo record with four name pairs passed to a, and overrides a9 with a
 * stricter test than a plain count.
 */
namespace nsoftware.core
{
	internal class ibq41dc : ibq41ee
	{
		internal ibq41dc(object owner, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n xmlName, int option1, int option2, int option3) : base(owner,name,xmlName,option1,option2,option3)
		{
			mw = nsoftware.core.j2cs.ibq41n.a("CashBackInfo");
			mx = nsoftware.core.j2cs.ibq41n.a("Error: not initialized");
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("LineId"),nsoftware.core.j2cs.ibq41n.a("TxnLineID"),2,2,0,0);
			a(ibq41d2.a,nsoftware.core.j2cs.ibq41n.a("Account"),nsoftware.core.j2cs.ibq41n.a("AccountRef"),1,2,2,0);
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("Memo"),nsoftware.core.j2cs.ibq41n.a("Memo"),1,2,2,0);
			a(ibq41d2.b,nsoftware.core.j2cs.ibq41n.a("Amount"),nsoftware.core.j2cs.ibq41n.a("Amount"),1,2,2,0);
		}

	internal override bool a9()
	{
		bool result;

		// True at once when my.b() is positive; otherwise true only if m() is positive and i(0,
		// "AccountRef") also holds, so a positive m() alone gives false.
		if (my.b() > 0)
		{
			result = true;
		}
		else if (m() > 0 && i(0, nsoftware.core.j2cs.ibq41n.a("AccountRef")))
		{
			result = true;
		}
		else
		{
			result = false;
		}

		return result;
	}

	}
}
