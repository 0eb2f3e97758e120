/*
 * Describes a time-tracking record as a table of 14 fields. c6 creates each field and puts it in
 * base.k in a fixed slot order, and the constructor runs c6 before anything else touches the
 * fields. The public one-letter methods read or write single fields. c1 gives the record name
 * "TimeTracking", which c3 joins with the suffix "QueryRq>". cf picks a per-field value for the
 * customer and service-item slots from the current isBillable flag.
 */
using System.Windows.Forms;
using nsoftware.core.j2cs;

namespace nsoftware.core  {
internal partial class TimetrackingCore : ibq41ex
{
	internal TextField id;
	internal TextField timeCreated;
	internal TextField timeModified;
	internal TextField editSequence;
	internal DateField transactionDate;
	internal ListReferenceField employee;
	internal ListReferenceField customer;
	internal ListReferenceField serviceItem;
	internal DurationField duration;
	internal ListReferenceField classRef;
	internal ListReferenceField payrollWageItem;
	internal TextField notes;
	internal BoolField isBillable;
	internal BoolField isBilled;

	internal override ibq41n c3()
	{
		// c3 is the empty string, then c1(), then "QueryRq>". This gives "TimeTrackingQueryRq>",
		// so changing c1 also changes this text.
		ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a(""), this.c1()), ibq41n.a("QueryRq>"));
		return result;
	}

	internal override ibq41n c1()
	{
		ibq41n result = ibq41n.a("TimeTracking");
		return result;
	}

	internal override int b6()
	{
		// This returns -1 here, while VendorcreditCore returns 11 for b6.
		int result = -1;
		return result;
	}

	internal override int b7()
	{
		int result = -1;
		return result;
	}

	protected internal override void c6()
	{
		// The array size, the count in l and the 14 slot assignments below must stay equal. cf
		// also depends on customer being at slot 6 and serviceItem at slot 7.
		base.k = new QBElement[14];
		base.l = 14;
		this.id = new TextField(this, ibq41n.a(""), ibq41n.a("Id"), ibq41n.a(""), 2, 2, 0);
		this.timeCreated = new TextField(this, ibq41n.a(""), ibq41n.a("TimeCreated"), ibq41n.a("TimeCreated"), 2, 2, 0);
		this.timeModified = new TextField(this, ibq41n.a(""), ibq41n.a("TimeModified"), ibq41n.a("TimeModified"), 2, 2, 0);
		this.editSequence = new TextField(this, ibq41n.a(""), ibq41n.a("EditSequence"), ibq41n.a("EditSequence"), 2, 2, 0, 16);
		this.transactionDate = new DateField(this, ibq41n.a(""), ibq41n.a("TransactionDate"), ibq41n.a("TxnDate"), 0, 2, 2);
		this.employee = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Employee"), ibq41n.a("EntityRef"), 0, 2, 2);
		this.customer = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Customer"), ibq41n.a("CustomerRef"), 3, 2, 2);
		this.serviceItem = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("ServiceItem"), ibq41n.a("ItemServiceRef"), 3, 2, 2);
		this.duration = new DurationField(this, 0, ibq41n.a("Duration"), ibq41n.a("Duration"), 0, 2, 2);
		this.classRef = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Class"), ibq41n.a("ClassRef"), 1, 2, 2);
		this.payrollWageItem = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("PayrollWageItem"), ibq41n.a("PayrollItemWageRef"), 1, 2, 2);
		this.notes = new TextField(this, ibq41n.a(""), ibq41n.a("Notes"), ibq41n.a("Notes"), 1, 2, 2, 4095);
		this.isBillable = new BoolField(this, true, ibq41n.a("IsBillable"), ibq41n.a("IsBillable"), 1, 2, 2);
		this.isBilled = new BoolField(this, false, ibq41n.a("IsBilled"), ibq41n.a("IsBilled"), 2, 2, 0);
		base.k[0] = this.id;
		base.k[1] = this.timeCreated;
		base.k[2] = this.timeModified;
		base.k[3] = this.editSequence;
		base.k[4] = this.transactionDate;
		base.k[5] = this.employee;
		base.k[6] = this.customer;
		base.k[7] = this.serviceItem;
		base.k[8] = this.duration;
		base.k[9] = this.classRef;
		base.k[10] = this.payrollWageItem;
		base.k[11] = this.notes;
		base.k[12] = this.isBillable;
		base.k[13] = this.isBilled;
	}

	/// <summary>
	/// c6 runs before the owner check, so every field exists even when owner is not an
	/// IComponentHost and kv is left unset.
	/// </summary>
	public TimetrackingCore(object owner, object context) : base(context)
	{
		this.c6();
		if (owner is IComponentHost)
		{
			this.kv = (IComponentHost)owner;
		}
	}

	public void j(ibq41n value)
	{
		this.transactionDate.ab(value);
	}

	/// <summary>
	/// Each list-reference field has two setters, b and a. For example, a sets employee through b,
	/// and k sets it through a.
	/// </summary>
	public void a(ibq41n value)
	{
		this.employee.b(value);
	}

	public void k(ibq41n value)
	{
		this.employee.a(value);
	}

	public void m(ibq41n value)
	{
		this.customer.b(value);
	}

	public void g(ibq41n value)
	{
		this.customer.a(value);
	}

	public void l(ibq41n value)
	{
		this.serviceItem.b(value);
	}

	public void d(ibq41n value)
	{
		this.serviceItem.a(value);
	}

	public void e(ibq41n value)
	{
		this.payrollWageItem.b(value);
	}

	public void f(ibq41n value)
	{
		this.payrollWageItem.a(value);
	}

	public void h(ibq41n value)
	{
		this.duration.a(value);
	}

	public void i(ibq41n value)
	{
		this.notes.ab(value);
	}

	public void a(bool value)
	{
		this.isBillable.b(value);
	}

	/// <summary>
	/// Only id and isBilled can be read but not written here. This class has no setter for id,
	/// timeCreated, timeModified, editSequence, classRef or isBilled.
	/// </summary>
	public ibq41n c()
	{
		ibq41n result = this.id.a();
		return result;
	}

	public ibq41n d()
	{
		ibq41n result = this.transactionDate.a();
		return result;
	}

	public ibq41n a()
	{
		ibq41n result = this.employee.a();
		return result;
	}

	public ibq41n n()
	{
		ibq41n result = this.employee.b();
		return result;
	}

	public ibq41n m()
	{
		ibq41n result = this.customer.a();
		return result;
	}

	public ibq41n b()
	{
		ibq41n result = this.serviceItem.a();
		return result;
	}

	public ibq41n f()
	{
		ibq41n result = this.serviceItem.b();
		return result;
	}

	public ibq41n i()
	{
		ibq41n result = this.payrollWageItem.a();
		return result;
	}

	public ibq41n g()
	{
		ibq41n result = this.payrollWageItem.b();
		return result;
	}

	/// <summary>
	/// The customer getters are split: j returns customer.b(), and m returns customer.a().
	/// </summary>
	public ibq41n j()
	{
		ibq41n result = this.customer.b();
		return result;
	}

	public ibq41n l()
	{
		ibq41n result = this.duration.a();
		return result;
	}

	public ibq41n e()
	{
		ibq41n result = this.notes.a();
		return result;
	}

	public bool h()
	{
		bool result = this.isBillable.a();
		return result;
	}

	public bool k()
	{
		bool result = this.isBilled.a();
		return result;
	}

	/// <summary>
	/// Only slots 6 (customer) and 7 (serviceItem) are handled. Both return 0 when isBillable is
	/// true and 1 when it is false, whatever usage is. For example, customer with isBillable false
	/// gives 1. Any other index throws error 904.
	/// </summary>
	protected internal override int cf(int fieldIndex, int usage)
	{
		int result;
		switch (fieldIndex)
		{
			case 6:
				result = this.isBillable.a() ? 0 : 1;
				break;
			case 7:
				result = this.isBillable.a() ? 0 : 1;
				break;
			default:
				throw new ComponentException(904, ibq41n.a("Internal error: Unknown usage for field " + fieldIndex));
		}
		return result;
	}
}

}
