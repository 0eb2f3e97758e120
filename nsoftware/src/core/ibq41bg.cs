using System.Windows.Forms;
using nsoftware.core.j2cs;

namespace nsoftware.core  {
internal class ibq41bg : ibq41cb
{
	internal ibq41dx isManuallyClosed;
	internal ibq41dx isFullyInvoiced;
	internal ibq41a8 poNumber;
	internal ListReferenceField terms;
	internal ibq41cr totalAmount;

	internal override ibq41n c1()
	{
		ibq41n result = ibq41n.a("SalesOrder");
		return result;
	}

	internal override int b6()
	{
		int result = -1;
		return result;
	}

	internal override int b7()
	{
		int result = 30;
		return result;
	}

	protected internal override void c6()
	{
		base.c6();
		((ibq41a2)this).k = new QBElement[35];
		((ibq41a2)this).l = 35;
		base.f = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Customer"), ibq41n.a("CustomerRef"), 0, 1, 2);
		this.isManuallyClosed = new ibq41dx(this, false, ibq41n.a("IsManuallyClosed"), ibq41n.a("IsManuallyClosed"), 1, 1, 2);
		this.isFullyInvoiced = new ibq41dx(this, false, ibq41n.a("IsFullyInvoiced"), ibq41n.a("IsFullyInvoiced"), 2, 2, 0);
		this.poNumber = new ibq41a8(this, ibq41n.a(""), ibq41n.a("PONumber"), ibq41n.a("PONumber"), 1, 1, 2);
		this.terms = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Terms"), ibq41n.a("TermsRef"), 1, 1, 2);
		this.totalAmount = new ibq41cr(this, 0, ibq41n.a("Amount"), ibq41n.a("TotalAmount"), 2, 2, 0);
		this.nn = new LinkedTransactionList(this, ibq41n.a("LinkedTxnList"), ibq41n.a("LinkedTxn"), 2, 2, 0);
		((ibq41e5)this).a = new SalesOrderLineItems(this, ibq41n.a("Items"), ibq41n.a("Items Tag Undefined"), 0, 0, 2);
		this.no = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Template"), ibq41n.a("TemplateRef"), 1, 1, 2);
		((ibq41e5)this).a.c(ibq41n.a("SalesOrderLine"));
		((ibq41e5)this).a.d(ibq41n.a("SalesOrderLineGroup"));
		this.no.p(ibq41n.a("3.0"));
		((ibq41a2)this).k[24] = this.isManuallyClosed;
		((ibq41a2)this).k[25] = this.isFullyInvoiced;
		((ibq41a2)this).k[23] = this.totalAmount;
		((ibq41a2)this).k[0] = base.a;
		((ibq41a2)this).k[1] = base.c;
		((ibq41a2)this).k[2] = base.d;
		((ibq41a2)this).k[3] = base.e;
		((ibq41a2)this).k[4] = this.pb;
		((ibq41a2)this).k[5] = base.f;
		((ibq41a2)this).k[9] = this.g;
		((ibq41a2)this).k[8] = this.h;
		((ibq41a2)this).k[17] = this.pc;
		((ibq41a2)this).k[14] = this.pd;
		((ibq41a2)this).k[30] = ((ibq41e5)this).a;
		((ibq41a2)this).k[11] = this.pe;
		((ibq41a2)this).k[10] = this.pf;
		((ibq41a2)this).k[18] = this.pg;
		((ibq41a2)this).k[19] = this.ph;
		((ibq41a2)this).k[20] = this.pi;
		((ibq41a2)this).k[22] = this.pj;
		((ibq41a2)this).k[26] = this.pk;
		((ibq41a2)this).k[27] = this.pl;
		((ibq41a2)this).k[28] = this.pm;
		((ibq41a2)this).k[15] = this.pn;
		((ibq41a2)this).k[12] = this.poNumber;
		((ibq41a2)this).k[13] = this.terms;
		((ibq41a2)this).k[29] = this.po;
		((ibq41a2)this).k[21] = this.pp;
		((ibq41a2)this).k[16] = this.pq;
		((ibq41a2)this).k[6] = this.pr;
		((ibq41a2)this).k[31] = this.nn;
		((ibq41a2)this).k[32] = ((ibq41ex)this).b;
		((ibq41a2)this).k[33] = this.nb;
		((ibq41a2)this).k[34] = ((ibq41ex)this).d;
		((ibq41a2)this).k[7] = this.no;
	}

	public ibq41bg(object owner, object context) : base(context)
	{
		if (owner is ibq41b8)
		{
			this.kv = (ibq41b8)owner;
		}
		this.c6();
		try
		{
			this.ak(ibq41n.a("3.0"));
		}
		catch (ibq41ea)
		{
		}
	}

	protected internal override void dd()
	{
		if (!this.ap(ibq41n.a("3.0")))
		{
			throw new ComponentException(752, ibq41n.a("QBXMLVersion must be 3.0 or higher to modify Sales Orders."));
		}
	}

	public override void ak(ibq41n version)
	{
		long oneIndex = version.f("1.");
		long twoZeroIndex = version.f("2.0");
		if (oneIndex != -1 && twoZeroIndex != -1)
		{
			throw new ComponentException(999, ibq41n.a("The SalesOrder component requires that QBXMLVersion be 2.1 or higher."));
		}
		base.ak(version);
	}

	public void d(ibq41n value)
	{
		this.poNumber.b(value);
	}

	public void a(ibq41n value)
	{
		this.terms.a(value);
	}

	public void e(ibq41n value)
	{
		this.terms.b(value);
	}

	public void a(bool value)
	{
		this.isManuallyClosed.b(value);
	}

	public ibq41n b()
	{
		ibq41n result = this.poNumber.a();
		return result;
	}

	public ibq41n c()
	{
		ibq41n result = this.terms.b();
		return result;
	}

	public ibq41n d()
	{
		ibq41n result = this.terms.a();
		return result;
	}

	public int e()
	{
		int result = this.totalAmount.a();
		return result;
	}

	public bool a()
	{
		bool result = this.isFullyInvoiced.a();
		return result;
	}

	public bool f()
	{
		bool result = this.isManuallyClosed.a();
		return result;
	}
}

}
