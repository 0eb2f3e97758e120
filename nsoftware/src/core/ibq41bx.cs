/*
 * Describes a DepositLine record by setting mw and mx and then passing eleven name pairs to a,
 * each a property name with its element name, plus a kind from ibq41d2 and four integers. The a9
 * override answers true when my.b() is positive and otherwise falls back to whether m() is
 * positive.
 */
namespace nsoftware.core
{
	internal class ibq41bx : ibq41ee
	{
		internal ibq41bx(object owner, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n xmlName, int option1, int option2, int option3) : base(owner,name,xmlName,option1,option2,option3)
		{
			mw = nsoftware.core.j2cs.ibq41n.a("DepositLine");
			mx = nsoftware.core.j2cs.ibq41n.a("Error: not initialized");
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("TransactionType"),nsoftware.core.j2cs.ibq41n.a("TxnType"),2,2,0,0);
			// The element name for TransactionId comes from entry 80 of ibitzouta.ibq41b instead
			// of a literal.
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("TransactionId"),nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[80]),2,2,0,0);
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("LineId"),nsoftware.core.j2cs.ibq41n.a("TxnLineID"),2,2,0,0);
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("PaymentTxnId"),nsoftware.core.j2cs.ibq41n.a("PaymentTxnID"),2,2,2,0);
			a(ibq41d2.a,nsoftware.core.j2cs.ibq41n.a("Entity"),nsoftware.core.j2cs.ibq41n.a("EntityRef"),1,2,2,0);
			a(ibq41d2.a,nsoftware.core.j2cs.ibq41n.a("Account"),nsoftware.core.j2cs.ibq41n.a("AccountRef"),1,2,2,0);
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("Memo"),nsoftware.core.j2cs.ibq41n.a("Memo"),1,2,2,0);
			a(ibq41d2.c,nsoftware.core.j2cs.ibq41n.a("CheckNumber"),nsoftware.core.j2cs.ibq41n.a("CheckNumber"),1,2,2,0);
			a(ibq41d2.a,nsoftware.core.j2cs.ibq41n.a("PaymentMethod"),nsoftware.core.j2cs.ibq41n.a("PaymentMethodRef"),1,2,2,0);
			a(ibq41d2.a,nsoftware.core.j2cs.ibq41n.a("Class"),nsoftware.core.j2cs.ibq41n.a("ClassRef"),1,2,2,0);
			a(ibq41d2.b,nsoftware.core.j2cs.ibq41n.a("Amount"),nsoftware.core.j2cs.ibq41n.a("Amount"),1,2,2,0);
		}

	internal override bool a9()
	{
		bool result;

		// A positive my.b() settles the result first, so m() is never called in that case.
		if (my.b() > 0)
		{
			result = true;
		}
		else
		{
			result = m() > 0;
		}

		return result;
	}

	}
}
