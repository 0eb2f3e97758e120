/*
 * Describes the sales order record for the surrounding protocol layer. c6 builds the
 * order-specific fields together with the inherited ones, then files each of them into a fixed
 * slot of the 35-slot element table k. The constructor binds the owner only when it is an ibq41b8,
 * builds the fields through c6 and then tries to select version "3.0" through ak, whose override
 * rejects versions that fail the "2.1" check. The public getters and setters only forward to the
 * field objects, and dd guards modification with a "3.0" version check.
 */
using System.Windows.Forms;
using nsoftware.core.j2cs;

namespace nsoftware.core  {
internal class ibq41bg : ibq41cb
{
	internal BoolField isManuallyClosed;
	internal BoolField isFullyInvoiced;
	internal TextField poNumber;
	internal ListReferenceField terms;
	internal MoneyField totalAmount;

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
		((QBProtocol)this).k = new QBElement[35];
		((QBProtocol)this).l = 35;
		// l is kept equal to the array length. Each index from 0 to 34 receives exactly one
		// element below, so the table's contents depend only on the indices chosen. Moving a field
		// means also freeing or reusing its old slot.
		base.f = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Customer"), ibq41n.a("CustomerRef"), 0, 1, 2);
		this.isManuallyClosed = new BoolField(this, false, ibq41n.a("IsManuallyClosed"), ibq41n.a("IsManuallyClosed"), 1, 1, 2);
		// isFullyInvoiced and totalAmount end in 2, 2, 0 rather than 1, 1, 2, and this class gives
		// them getters but no setters.
		this.isFullyInvoiced = new BoolField(this, false, ibq41n.a("IsFullyInvoiced"), ibq41n.a("IsFullyInvoiced"), 2, 2, 0);
		this.poNumber = new TextField(this, ibq41n.a(""), ibq41n.a("PONumber"), ibq41n.a("PONumber"), 1, 1, 2);
		this.terms = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Terms"), ibq41n.a("TermsRef"), 1, 1, 2);
		this.totalAmount = new MoneyField(this, 0, ibq41n.a("Amount"), ibq41n.a("TotalAmount"), 2, 2, 0);
		this.nn = new LinkedTransactionList(this, ibq41n.a("LinkedTxnList"), ibq41n.a("LinkedTxn"), 2, 2, 0);
		((ibq41e5)this).a = new SalesOrderLineItems(this, ibq41n.a("Items"), ibq41n.a("Items Tag Undefined"), 0, 0, 2);
		this.no = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Template"), ibq41n.a("TemplateRef"), 1, 1, 2);
		((ibq41e5)this).a.c(ibq41n.a("SalesOrderLine"));
		((ibq41e5)this).a.d(ibq41n.a("SalesOrderLineGroup"));
		// The table stores references, so every field, including no and the line items, must exist
		// before its slot is assigned below.
		this.no.p(ibq41n.a("3.0"));
		((QBProtocol)this).k[24] = this.isManuallyClosed;
		((QBProtocol)this).k[25] = this.isFullyInvoiced;
		((QBProtocol)this).k[23] = this.totalAmount;
		((QBProtocol)this).k[0] = base.a;
		((QBProtocol)this).k[1] = base.c;
		((QBProtocol)this).k[2] = base.d;
		((QBProtocol)this).k[3] = base.e;
		((QBProtocol)this).k[4] = this.pb;
		((QBProtocol)this).k[5] = base.f;
		((QBProtocol)this).k[9] = this.g;
		((QBProtocol)this).k[8] = this.h;
		((QBProtocol)this).k[17] = this.pc;
		((QBProtocol)this).k[14] = this.pd;
		((QBProtocol)this).k[30] = ((ibq41e5)this).a;
		((QBProtocol)this).k[11] = this.pe;
		((QBProtocol)this).k[10] = this.pf;
		((QBProtocol)this).k[18] = this.pg;
		((QBProtocol)this).k[19] = this.ph;
		((QBProtocol)this).k[20] = this.pi;
		((QBProtocol)this).k[22] = this.pj;
		((QBProtocol)this).k[26] = this.pk;
		((QBProtocol)this).k[27] = this.pl;
		((QBProtocol)this).k[28] = this.pm;
		((QBProtocol)this).k[15] = this.pn;
		((QBProtocol)this).k[12] = this.poNumber;
		((QBProtocol)this).k[13] = this.terms;
		((QBProtocol)this).k[29] = this.po;
		((QBProtocol)this).k[21] = this.pp;
		((QBProtocol)this).k[16] = this.pq;
		((QBProtocol)this).k[6] = this.pr;
		((QBProtocol)this).k[31] = this.nn;
		((QBProtocol)this).k[32] = ((ibq41ex)this).b;
		((QBProtocol)this).k[33] = this.nb;
		((QBProtocol)this).k[34] = ((ibq41ex)this).d;
		((QBProtocol)this).k[7] = this.no;
	}

	public ibq41bg(object owner, object context) : base(context)
	{
		if (owner is ibq41b8)
		{
			this.kv = (ibq41b8)owner;
		}
		// c6 runs before the "3.0" attempt. An ibq41ea thrown by ak is swallowed, so construction
		// still completes.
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
		// A version that fails the "2.1" comparison raises error 999, and base.ak is then never
		// reached.
		if (!ibq41ep.b(version, ibq41n.a("2.1")))
		{
			throw new ComponentException(999, ibq41n.a("The SalesOrder component requires that QBXMLVersion be 2.1 or higher."));
		}
		base.ak(version);
	}

	public void d(ibq41n value)
	{
		this.poNumber.b(value);
	}

	/// <summary>
	/// Both a(value) and e(value) write the terms reference, through its a and b setters. d() reads
	/// back the part that a(value) sets, and c() the part that e(value) sets.
	/// </summary>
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
