/*
 * Models one inventory-adjustment record as a fixed set of twelve field objects. The constructor
 * stores an optional owner, then c6 builds every field, registers them in order in the base
 * class's k array and records where the items aggregate sits. Header values are read and written
 * through one-line wrappers around the account, class, customer, memo, reference-number and date
 * fields. Per-line values go through the items aggregate, keyed by sub-field names such as
 * "ItemRef" and "NewQuantity". Settings named "ItemsAggregate" are served by the aggregate, while
 * all other settings, and any version that passes the 2.0 gate, fall through to the base class.
 */
namespace nsoftware.core
{
	using nsoftware.core.j2cs;
	
	internal class ibq41ak : ibq41ex
	{
		/// <summary>
		/// The owner is stored in kv only when it is an ibq41e6; any other object, including null,
		/// leaves kv as the base left it. kv is assigned before c6 runs, so anything reached from
		/// c6 or ak that reads kv already sees the owner.
		/// </summary>
		public ibq41ak(object owner, object parent) : base(parent)
		{
			if (owner is ibq41e6)
			{
				this.kv = (ibq41e6) owner;
			}
			c6();
		}
		/// <summary>
		/// Returns the record name "InventoryAdjustment", the same name c6 gives the items
		/// aggregate.
		/// </summary>
		internal override nsoftware.core.j2cs.ibq41n c1()
		{
			nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("InventoryAdjustment");
			return result;
		}
		
		
		protected internal override void c6()
		{
			// The size 12 matches exactly the twelve fields registered below. Adding a field means
			// growing this array too, or the extra store throws IndexOutOfRangeException.
			base.k = new QBElement[12];
			this.transactionId = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Id"), nsoftware.core.j2cs.ibq41n.a(""), 2, 2, 0);
			this.timeCreated = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), 2, 2, 0);
			this.timeModified = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeModified"), nsoftware.core.j2cs.ibq41n.a("TimeModified"), 2, 2, 0);
			this.editSequence = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("EditSequence"), nsoftware.core.j2cs.ibq41n.a("EditSequence"), 2, 2, 2, 16);
			this.transactionNumber = new IntField(this, 0, nsoftware.core.j2cs.ibq41n.a("TransactionNumber"), nsoftware.core.j2cs.ibq41n.a("TxnNumber"), 2, 2, 0);
			this.account = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Account"), nsoftware.core.j2cs.ibq41n.a("AccountRef"), 0, 2, 2);
			this.transactionDate = new DateField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TransactionDate"), nsoftware.core.j2cs.ibq41n.a("TxnDate"), 1, 2, 2);
			this.refNumber = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("RefNumber"), nsoftware.core.j2cs.ibq41n.a("RefNumber"), 1, 2, 2, 20);
			this.customer = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Customer"), nsoftware.core.j2cs.ibq41n.a("CustomerRef"), 1, 2, 2);
			this.itemClass = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Class"), nsoftware.core.j2cs.ibq41n.a("ClassRef"), 1, 2, 2);
			this.memo = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Memo"), nsoftware.core.j2cs.ibq41n.a("Memo"), 1, 2, 2, 4095);
			this.items = new ibq41eo(this, nsoftware.core.j2cs.ibq41n.a("InventoryAdjustment"), nsoftware.core.j2cs.ibq41n.a("InventoryAdjustment"), 0, 2, 2);
			// l is reset to 0 and each registration post-increments it, so the fields land in k at
			// slots 0 through 11 in this order and l ends at 12.
			base.l = 0;
			int index;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.transactionId;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.timeCreated;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.timeModified;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.editSequence;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.transactionNumber;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.account;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.transactionDate;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.refNumber;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.customer;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.itemClass;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.memo;
			index = base.l;
			base.l = index + 1;
			base.k[index] = this.items;
			// items is registered last, so this is 12 - 1 = 11. b7 returns it, and it follows
			// automatically if items moves in the order above.
			this.itemsFieldIndex = base.l - 1;

			// Applies version "3.0" through the override below. An ibq41ea raised by that call is
			// discarded, so construction still completes.
			try
			{
				ak(nsoftware.core.j2cs.ibq41n.a("3.0"));
			}
			catch (ibq41ea)
			{
			}
		}	
		/// <summary>
		/// Gate in front of the base class: when ibq41ep.b rejects the version against "2.0",
		/// ComponentException 999 is thrown and base.ak never sees the value; otherwise the version
		/// passes on unchanged.
		/// </summary>
		public override void ak(nsoftware.core.j2cs.ibq41n version)
		{
		    if (!ibq41ep.b(version, nsoftware.core.j2cs.ibq41n.a("2.0")))
			{
				throw new ComponentException(999, nsoftware.core.j2cs.ibq41n.a("The AdjustInventory component requires that QBXMLVersion be 2.0 or higher."));
			}
			base.ak(version);
		}
		
		
		/// <summary>
		/// The header getters and setters below each forward to one field, and the method letters
		/// do not line up across pairs. For account, k reads through a() and f through b(), while
		/// setter j writes through a(value) and setter a through b(value). itemClass and customer
		/// follow the same scheme with other letters, so match them by the field member they call,
		/// not by their names.
		/// </summary>
		public nsoftware.core.j2cs.ibq41n b()
		{
			nsoftware.core.j2cs.ibq41n result = this.transactionId.a();
			return result;
		}
		public nsoftware.core.j2cs.ibq41n k()
		{
			nsoftware.core.j2cs.ibq41n result = this.account.a();
			return result;
		}
		public nsoftware.core.j2cs.ibq41n f()
		{
			nsoftware.core.j2cs.ibq41n result = this.account.b();
			return result;
		}
		public nsoftware.core.j2cs.ibq41n a()
		{
			nsoftware.core.j2cs.ibq41n result = this.itemClass.b();
			return result;
		}
		public nsoftware.core.j2cs.ibq41n h()
		{
			nsoftware.core.j2cs.ibq41n result = this.itemClass.a();
			return result;
		}
		public nsoftware.core.j2cs.ibq41n j()
		{
			nsoftware.core.j2cs.ibq41n result = this.customer.a();
			return result;
		}
		public nsoftware.core.j2cs.ibq41n g()
		{
			nsoftware.core.j2cs.ibq41n result = this.customer.b();
			return result;
		}
		public nsoftware.core.j2cs.ibq41n i()
		{
			nsoftware.core.j2cs.ibq41n result = this.memo.a();
			return result;
		}
		public nsoftware.core.j2cs.ibq41n e()
		{
			nsoftware.core.j2cs.ibq41n result = this.refNumber.a();
			return result;
		}
		
		public nsoftware.core.j2cs.ibq41n d()
		{
			nsoftware.core.j2cs.ibq41n result = this.transactionDate.a();
			return result;
		}
		
		
		public void a(nsoftware.core.j2cs.ibq41n value)
		{
			this.account.b(value);
		}
		public void j(nsoftware.core.j2cs.ibq41n value)
		{
			this.account.a(value);
		}
		public void g(nsoftware.core.j2cs.ibq41n value)
		{
			this.itemClass.a(value);
		}
		public void h(nsoftware.core.j2cs.ibq41n value)
		{
			this.itemClass.b(value);
		}
		public void k(nsoftware.core.j2cs.ibq41n value)
		{
			this.customer.b(value);
		}
		public void e(nsoftware.core.j2cs.ibq41n value)
		{
			this.customer.a(value);
		}
		/// <summary>
		/// refNumber, transactionDate and memo each have a single setter, all through b(value), and
		/// their getters all read through a().
		/// </summary>
		public void f(nsoftware.core.j2cs.ibq41n value)
		{
			this.refNumber.b(value);
		}
		public void i(nsoftware.core.j2cs.ibq41n value)
		{
			this.transactionDate.b(value);
		}
		public void d(nsoftware.core.j2cs.ibq41n value)
		{
			this.memo.b(value);
		}
		
		
		/// <summary>
		/// The cast requires items to be an ibq41du at run time; otherwise InvalidCastException is
		/// thrown before a(count) runs.
		/// </summary>
		public void f(int count)
		{
			((ibq41du) this.items).a(count);
		}
		
		/// <summary>
		/// Line-level ItemRef is written through items.e here and through items.c in the next
		/// setter. It is read back through items.b by a(index) and through items.f by b(index).
		/// </summary>
		public void b(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.items.e(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"), value);
		}
		public void a(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.items.c(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"), value);
		}
		public int c()
		{
			int result = this.items.m();
			return result;
		}
		public nsoftware.core.j2cs.ibq41n a(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.items.b(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n b(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.items.f(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"));
			return result;
		}
		/// <summary>
		/// Quantities go through the aggregate's g call and values through its d call, both here
		/// and for NewQuantity and NewValue below.
		/// </summary>
		public int g(int index)
		{
			int result = this.items.g(index, nsoftware.core.j2cs.ibq41n.a("QuantityDifference"));
			return result;
		}
		public int d(int index)
		{
			int result = this.items.d(index, nsoftware.core.j2cs.ibq41n.a("ValueDifference"));
			return result;
		}
		/// <summary>
		/// Returns -1 when the stored NewQuantity text has b() equal to 0, and the int from items.g
		/// otherwise, so callers must treat -1 as "not set" rather than as a quantity.
		/// </summary>
		public int e(int index)
		{
			int result;
			if (this.items.e(index, nsoftware.core.j2cs.ibq41n.a("NewQuantity")).b() == 0)
			{
				result = -1;
			}
			else
			{
				result = this.items.g(index, nsoftware.core.j2cs.ibq41n.a("NewQuantity"));
			}
			return result;
		}
		public int c(int index)
		{
			int result;
			if (this.items.e(index, nsoftware.core.j2cs.ibq41n.a("NewValue")).b() == 0)
			{
				result = -1;
			}
			else
			{
				result = this.items.d(index, nsoftware.core.j2cs.ibq41n.a("NewValue"));
			}
			return result;
		}
		/// <summary>
		/// Mirror of e(index): -1 is written as an empty string instead of a number, so a quantity
		/// of -1 cannot be stored through this method. Any other value, such as 5, goes through
		/// items.a as an int.
		/// </summary>
		public void a(int index, int value)
		{
			if (value == -1)
			{
				this.items.a(index, nsoftware.core.j2cs.ibq41n.a("NewQuantity"), nsoftware.core.j2cs.ibq41n.a(""));
			}
			else
			{
				this.items.a(index, nsoftware.core.j2cs.ibq41n.a("NewQuantity"), value);
			}
		}
		/// <summary>
		/// Same -1 rule as the NewQuantity setter, but numeric values go through items.b, which
		/// pairs with the d call that c(index) uses to read NewValue.
		/// </summary>
		public void b(int index, int value)
		{
			if (value == -1)
			{
				this.items.a(index, nsoftware.core.j2cs.ibq41n.a("NewValue"), nsoftware.core.j2cs.ibq41n.a(""));
			}
			else
			{
				this.items.b(index, nsoftware.core.j2cs.ibq41n.a("NewValue"), value);
			}
		}
		
		
		/// <summary>
		/// Fixed at -1 for this record, unlike b7, which reports a real slot in k.
		/// </summary>
		internal override int b6()
		{
			int result = -1;
			return result;
		}
		/// <summary>
		/// Returns 11, the slot of items in k computed by c6, which the constructor runs before
		/// returning.
		/// </summary>
		internal override int b7()
		{
			int result = this.itemsFieldIndex;
			return result;
		}
		
		
		/// <summary>
		/// Only the "ItemsAggregate" setting is handled here. When element.a() is true, the
		/// aggregate's e() result is returned; otherwise element.b() is handed to items.b and an
		/// empty string is returned. Every other setting goes to base.dc unchanged.
		/// </summary>
		protected internal override nsoftware.core.j2cs.ibq41n dc(ConfigSetting element)
		{
			nsoftware.core.j2cs.ibq41n result;
			if (element.a(nsoftware.core.j2cs.ibq41n.a("ItemsAggregate")))
			{
				if (element.a())
				{
					result = this.items.e();
				}
				else
				{
					this.items.b(element.b());
					result = nsoftware.core.j2cs.ibq41n.a("");
				}
			}
			else
			{
				result = base.dc(element);
			}
			return result;
		}
		
		
		
		/// <summary>
		/// These fields are declared in the same order they are registered in k, from transactionId
		/// at slot 0 to items at slot 11.
		/// </summary>
		private TextField transactionId;
		private TextField timeCreated;
		private TextField timeModified;
		private TextField editSequence;
		private IntField transactionNumber;
		private ListReferenceField account;
		private DateField transactionDate;
		private TextField refNumber;
		private ListReferenceField customer;
		private ListReferenceField itemClass;
		private TextField memo;
		private ibq41eo items;
		private int itemsFieldIndex;
	}
}
