/*
 * Describes the sales receipt record. c6 builds its receipt fields, the receipt line items and the
 * credit-card block alongside the inherited fields, then files each into one of 35 fixed slots of
 * k. The constructor binds the owner only when it is an ibq41ad and then calls c6; unlike the
 * sales order class, it makes no version call. Getters and setters forward to the fields. dc
 * routes configuration requests for the credit-card block and for Update before handing everything
 * else to the base class, and dd guards modification with a "5.0" version check.
 */
using System.Windows.Forms;
using nsoftware.core.j2cs;

namespace nsoftware.core  {
internal class ibq41c3 : ibq41cb
{
	internal MoneyField totalAmount;
	internal ListReferenceField depositToAccount;
	internal TextField checkNumber;
	internal ListReferenceField paymentMethod;
	internal BoolField isPending;
	internal CreditCardTxnInfo creditCardTxnInfo;

	internal override ibq41n c1()
	{
		ibq41n result = ibq41n.a("SalesReceipt");
		return result;
	}

	internal override int b7()
	{
		int result = 31;
		return result;
	}

	internal override int b6()
	{
		int result = -1;
		return result;
	}

	protected internal override void c6()
	{
		base.c6();
		((QBProtocol)this).k = new QBElement[35];
		((QBProtocol)this).l = 35;
		// The customer reference here uses 1, 1, 2, the same pattern as the other settable fields,
		// whereas the sales order builds it with 0, 1, 2.
		base.f = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Customer"), ibq41n.a("CustomerRef"), 1, 1, 2);
		this.totalAmount = new MoneyField(this, 0, ibq41n.a("TotalAmount"), ibq41n.a("TotalAmount"), 2, 2, 0);
		this.depositToAccount = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("DepositToAccount"), ibq41n.a("DepositToAccountRef"), 1, 1, 2);
		this.checkNumber = new TextField(this, ibq41n.a(""), ibq41n.a("CheckNumber"), ibq41n.a("CheckNumber"), 1, 1, 2, 25);
		this.paymentMethod = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("PaymentMethod"), ibq41n.a("PaymentMethodRef"), 1, 1, 2);
		this.isPending = new BoolField(this, false, ibq41n.a("IsPending"), ibq41n.a("IsPending"), 1, 1, 2);
		((ibq41e5)this).a = new SalesLineItems(this, ibq41n.a("Items"), ibq41n.a("Items Tag Undefined"), 0, 0, 2);
		this.creditCardTxnInfo = new CreditCardTxnInfo(this, ibq41n.a("CreditCardTxnInfo"), ibq41n.a("CreditCardTxnInfo"), 1, 2, 2);
		this.no = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Template"), ibq41n.a("TemplateRef"), 1, 1, 2);
		// The credit-card block is set up through p, ad and o before the table is filled. The
		// template reference gets the same "3.0" call as in the sales order.
		this.creditCardTxnInfo.p(ibq41n.a("4.1"));
		this.creditCardTxnInfo.ad();
		this.creditCardTxnInfo.o(ibq41n.a("EXCLUDE"));
		// Unlike the sales order line items, these line items also switch on useLineCount.
		this.no.p(ibq41n.a("3.0"));
		((SalesLineItems)((ibq41e5)this).a).c(ibq41n.a("SalesReceiptLine"));
		((SalesLineItems)((ibq41e5)this).a).d(ibq41n.a("SalesReceiptLineGroup"));
		((SalesLineItems)((ibq41e5)this).a).useLineCount = true;
		((QBProtocol)this).k[0] = base.a;
		((QBProtocol)this).k[1] = base.c;
		((QBProtocol)this).k[2] = base.d;
		((QBProtocol)this).k[3] = base.e;
		((QBProtocol)this).k[4] = this.pb;
		((QBProtocol)this).k[5] = base.f;
		((QBProtocol)this).k[29] = this.depositToAccount;
		((QBProtocol)this).k[9] = base.g;
		((QBProtocol)this).k[8] = base.h;
		((QBProtocol)this).k[17] = this.pc;
		((QBProtocol)this).k[15] = this.pd;
		((QBProtocol)this).k[31] = ((ibq41e5)this).a;
		((QBProtocol)this).k[11] = this.pe;
		((QBProtocol)this).k[10] = this.pf;
		((QBProtocol)this).k[18] = this.pg;
		((QBProtocol)this).k[20] = this.ph;
		((QBProtocol)this).k[21] = this.pi;
		((QBProtocol)this).k[23] = this.pj;
		((QBProtocol)this).k[24] = this.totalAmount;
		((QBProtocol)this).k[25] = this.pk;
		((QBProtocol)this).k[26] = this.pl;
		((QBProtocol)this).k[27] = this.pm;
		((QBProtocol)this).k[16] = this.pn;
		((QBProtocol)this).k[12] = this.isPending;
		((QBProtocol)this).k[13] = this.checkNumber;
		((QBProtocol)this).k[14] = this.paymentMethod;
		((QBProtocol)this).k[28] = this.po;
		((QBProtocol)this).k[22] = this.pp;
		((QBProtocol)this).k[19] = this.pq;
		((QBProtocol)this).k[6] = this.pr;
		((QBProtocol)this).k[30] = this.creditCardTxnInfo;
		((QBProtocol)this).k[32] = ((ibq41ex)this).b;
		((QBProtocol)this).k[33] = this.nb;
		((QBProtocol)this).k[34] = ((ibq41ex)this).d;
		((QBProtocol)this).k[7] = this.no;
	}

	public ibq41c3(object owner, object context) : base(context)
	{
		if (owner is ibq41ad)
		{
			this.kv = (ibq41ad)owner;
		}
		// No ak call follows c6, so this class has no counterpart to the sales order's version
		// attempt during construction.
		this.c6();
	}

	public int c()
	{
		int result = this.totalAmount.a();
		return result;
	}

	public ibq41n a()
	{
		ibq41n result = this.depositToAccount.a();
		return result;
	}

	public ibq41n b()
	{
		ibq41n result = this.depositToAccount.b();
		return result;
	}

	public ibq41n g()
	{
		ibq41n result = this.checkNumber.a();
		return result;
	}

	public ibq41n f()
	{
		ibq41n result = this.paymentMethod.a();
		return result;
	}

	public ibq41n d()
	{
		ibq41n result = this.paymentMethod.b();
		return result;
	}

	public bool h()
	{
		bool result = this.isPending.a();
		return result;
	}

	public ibq41n e()
	{
		ibq41n result = this.creditCardTxnInfo.az();
		return result;
	}

	/// <summary>
	/// a(value) writes the part of depositToAccount that b() reads, and f(value) the part that a()
	/// reads. paymentMethod pairs the same way: h(value) with d(), and g(value) with f().
	/// </summary>
	public void a(ibq41n value)
	{
		this.depositToAccount.b(value);
	}

	public void f(ibq41n value)
	{
		this.depositToAccount.a(value);
	}

	public void d(ibq41n value)
	{
		this.checkNumber.b(value);
	}

	public void h(ibq41n value)
	{
		this.paymentMethod.b(value);
	}

	public void g(ibq41n value)
	{
		this.paymentMethod.a(value);
	}

	/// <summary>
	/// isPending is written through its a(value) and read through a().
	/// </summary>
	public void a(bool value)
	{
		this.isPending.a(value);
	}

	public void e(ibq41n value)
	{
		this.creditCardTxnInfo.a(value);
	}

	protected internal override ibq41n dc(ConfigSetting request)
	{
		// Each handled branch follows one pattern. When request.a() is true, the current value is
		// returned; otherwise request.b() is written and control falls through to the empty result
		// at the end. A bare CreditCardTxnInfo name maps to e() and e(value).
		if (request.a(ibq41n.a("CreditCardTxnInfo")))
		{
			if (request.a())
			{
				return this.e();
			}
			this.e(request.b());
		}
		else if (request.a(ibq41n.a("Update")))
		{
			// Update calls aj and returns ibq41d8.d without consulting request.a().
			this.aj();
			return ibq41d8.d;
		}
		else if (request.f().g("CreditCardTxnInfo/CreditCardTxnInputInfo/"))
		{
			// 41 and 42 equal the lengths of "CreditCardTxnInfo/CreditCardTxnInputInfo/" and
			// "CreditCardTxnInfo/CreditCardTxnResultInfo/". The position passed is therefore the
			// first character past the matched prefix, and the text from there names the entry
			// handed to m or b.
			if (request.a())
			{
				return this.creditCardTxnInfo.m(ibq41n.a(request.f().a(41)));
			}
			this.creditCardTxnInfo.b(ibq41n.a(request.f().a(41)), request.b());
		}
		else if (request.f().g("CreditCardTxnInfo/CreditCardTxnResultInfo/"))
		{
			if (request.a())
			{
				return this.creditCardTxnInfo.m(ibq41n.a(request.f().a(42)));
			}
			this.creditCardTxnInfo.b(ibq41n.a(request.f().a(42)), request.b());
		}
		else
		{
			// Names that no branch matches, including any other path under CreditCardTxnInfo/, go
			// to the base class.
			return base.dc(request);
		}
		// Reached only by the setting branches, which return a value built from an empty string
		// instead of data.
		return ibq41n.a("");
	}

	protected internal override void dd()
	{
		// Receipts need "5.0" for modification, a higher bar than the sales order's "3.0"; failing
		// the check raises the same error 752.
		if (!this.ap(ibq41n.a("5.0")))
		{
			throw new ComponentException(752, ibq41n.a("QBXMLVersion must be 5.0 or higher to modify Sales Receipts."));
		}
	}
}

}
