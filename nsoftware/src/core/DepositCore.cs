/*
 * Models the Deposit element as a table of eleven elements: header fields, the deposit-to account
 * reference, a cash-back list read and written only at row 0, and a list of deposit lines
 * addressed by index. The constructor calls c6, which builds the table and then asks for version
 * 3.0 through ak, which refuses any version that ibq41ep.b does not accept against 2.0. Getters on
 * the two lists turn an ibq41ea into the ibq41b[100] text or 0, while the cash-back setters first
 * make sure row 0 exists. dc routes the ItemsAggregate and CashBackItemsAggregate settings to the
 * two lists.
 */
namespace nsoftware.core
{
	internal partial class DepositCore : ibq41ex
	{
		private TextField idField;
		private TextField timeCreatedField;
		private TextField timeModifiedField;
		private TextField editSequenceField;
		private IntField transactionNumberField;
		private DateField transactionDateField;
		private TextField memoField;
		private ibq41bx depositLines;
		private ListReferenceField depositToAccountField;
		private ibq41dc cashBack;
		private MoneyField depositTotalField;
		/// <summary>
		/// Slot of the last element placed by c6, which is 10, the deposit lines. b7 reports it.
		/// </summary>
		private int lastFieldIndex;

		internal override nsoftware.core.j2cs.ibq41n c1()
		{
			return nsoftware.core.j2cs.ibq41n.a("Deposit");
		}

		public DepositCore(object events, object owner) : base(owner)
		{
			// kv is assigned only when the events object has the IDepositEvents type.
			if (events is IDepositEvents)
			{
				kv = (IDepositEvents)events;
			}
			c6();
		}

		protected internal override void c6()
		{
			// Eleven slots, one for each element placed below. A new element needs this size
			// raised, or the k[l++] stores run past the end of the array.
			base.k = new QBElement[11];

			idField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]), nsoftware.core.j2cs.ibq41n.a("Id"), nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[102]), 2, 2, 0);
			timeCreatedField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), 2, 2, 0);
			timeModifiedField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]), nsoftware.core.j2cs.ibq41n.a("TimeModified"), nsoftware.core.j2cs.ibq41n.a("TimeModified"), 2, 2, 0);
			editSequenceField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]), nsoftware.core.j2cs.ibq41n.a("EditSequence"), nsoftware.core.j2cs.ibq41n.a("EditSequence"), 2, 2, 2, 16);
			transactionNumberField = new IntField(this, 0, nsoftware.core.j2cs.ibq41n.a("TransactionNumber"), nsoftware.core.j2cs.ibq41n.a("TxnNumber"), 2, 2, 0);
			transactionDateField = new DateField(this, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]), nsoftware.core.j2cs.ibq41n.a("TransactionDate"), nsoftware.core.j2cs.ibq41n.a("TxnDate"), 1, 2, 2);
			memoField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]), nsoftware.core.j2cs.ibq41n.a("Memo"), nsoftware.core.j2cs.ibq41n.a("Memo"), 1, 2, 2, 4095);
			// Creation order does not matter. The stores below set the slot order, and there the
			// account reference comes before the memo and the total.
			depositTotalField = new MoneyField(this, 0, nsoftware.core.j2cs.ibq41n.a("DepositTotal"), nsoftware.core.j2cs.ibq41n.a("DepositTotal"), 2, 2, 0);
			depositToAccountField = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]), nsoftware.core.j2cs.ibq41n.a("DepositToAccount"), nsoftware.core.j2cs.ibq41n.a("DepositToAccountRef"), 0, 2, 2);
			cashBack = new ibq41dc(this, nsoftware.core.j2cs.ibq41n.a("CashBackInfo"), nsoftware.core.j2cs.ibq41n.a("CashBackInfo"), 1, 2, 2);
			depositLines = new ibq41bx(this, nsoftware.core.j2cs.ibq41n.a("DepositLine"), nsoftware.core.j2cs.ibq41n.a("DepositLine"), 1, 2, 2);

			// l counts the stores. Each k[l++] uses the current count as the slot and then raises
			// it, so the statement order below is the slot order (id at 0, deposit lines at 10)
			// and l ends at 11.
			base.l = 0;
			
			base.k[base.l++] = idField;
			base.k[base.l++] = timeCreatedField;
			base.k[base.l++] = timeModifiedField;
			base.k[base.l++] = editSequenceField;
			base.k[base.l++] = transactionNumberField;
			base.k[base.l++] = transactionDateField;
			base.k[base.l++] = depositToAccountField;
			base.k[base.l++] = memoField;
			base.k[base.l++] = depositTotalField;
			base.k[base.l++] = cashBack;
			base.k[base.l++] = depositLines;

			// Taken after the last store, so it stays 10 only while the deposit lines are stored
			// last.
			lastFieldIndex = base.l - 1;
			// An ibq41ea from setting the default version 3.0 does not stop construction.
			try
			{
				ak(nsoftware.core.j2cs.ibq41n.a("3.0"));
			}
			catch(ibq41ea)
			{
			}
		}

		public override void ak(nsoftware.core.j2cs.ibq41n version)
		{
			// ibq41ep.b compares the requested version with 2.0. When it returns false, error 999
			// is thrown before base.ak runs, so the base never receives the rejected version.
			if (!ibq41ep.b(version, nsoftware.core.j2cs.ibq41n.a("2.0")))
			{
				throw new ComponentException(999, nsoftware.core.j2cs.ibq41n.a("The Deposit component requires that QBXMLVersion be 2.0 or higher."));
			}
			base.ak(version);
		}

		public nsoftware.core.j2cs.ibq41n m()
		{
			return idField.a();
		}

		public nsoftware.core.j2cs.ibq41n e()
		{
			return memoField.a();
		}

		public nsoftware.core.j2cs.ibq41n d()
		{
			return transactionDateField.a();
		}

		public int b()
		{
			return depositTotalField.a();
		}

		public nsoftware.core.j2cs.ibq41n g()
		{
			return depositToAccountField.a();
		}

		public nsoftware.core.j2cs.ibq41n c()
		{
			return depositToAccountField.b();
		}

		/// <summary>
		/// Cash-back getters read row 0 only. When the read throws ibq41ea they return the
		/// ibq41b[100] text, and the amount getter h returns 0.
		/// </summary>
		public nsoftware.core.j2cs.ibq41n j()
		{
			try
			{
				return cashBack.e(0, nsoftware.core.j2cs.ibq41n.a("TxnLineID"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		/// <summary>
		/// k and f read the same AccountRef column through f and b of the list, the same pairing
		/// that g and c use on the deposit-to account field.
		/// </summary>
		public nsoftware.core.j2cs.ibq41n k()
		{
			try
			{
				return cashBack.f(0, nsoftware.core.j2cs.ibq41n.a("AccountRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n f()
		{
			try
			{
				return cashBack.b(0, nsoftware.core.j2cs.ibq41n.a("AccountRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n l()
		{
			try
			{
				return cashBack.e(0, nsoftware.core.j2cs.ibq41n.a("Memo"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public int h()
		{
			try
			{
				return cashBack.d(0, nsoftware.core.j2cs.ibq41n.a("Amount"));
			}
			catch(ibq41ea)
			{
				return 0;
			}
		}

		/// <summary>
		/// Line count as reported by depositLines.m(). The per-line getters below take an index
		/// into the same list and fall back to the ibq41b[100] text, or 0 for Amount, when the read
		/// throws ibq41ea.
		/// </summary>
		public int i()
		{
			return depositLines.m();
		}

		public nsoftware.core.j2cs.ibq41n e(int index)
		{
			try
			{
				return depositLines.e(index, nsoftware.core.j2cs.ibq41n.a("PaymentTxnId"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		/// <summary>
		/// Uses the ibq41b[100] text as the column name, where the other getters pass a literal
		/// name.
		/// </summary>
		public nsoftware.core.j2cs.ibq41n g(int index)
		{
			try
			{
				return depositLines.e(index, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		/// <summary>
		/// h and f read the EntityRef column through f and b. The AccountRef, PaymentMethodRef and
		/// ClassRef columns follow the same pairing.
		/// </summary>
		public nsoftware.core.j2cs.ibq41n h(int index)
		{
			try
			{
				return depositLines.f(index, nsoftware.core.j2cs.ibq41n.a("EntityRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n f(int index)
		{
			try
			{
				return depositLines.b(index, nsoftware.core.j2cs.ibq41n.a("EntityRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n m(int index)
		{
			try
			{
				return depositLines.f(index, nsoftware.core.j2cs.ibq41n.a("AccountRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n k(int index)
		{
			try
			{
				return depositLines.b(index, nsoftware.core.j2cs.ibq41n.a("AccountRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n l(int index)
		{
			try
			{
				return depositLines.e(index, nsoftware.core.j2cs.ibq41n.a("Memo"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n c(int index)
		{
			try
			{
				return depositLines.e(index, nsoftware.core.j2cs.ibq41n.a("CheckNumber"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n b(int index)
		{
			try
			{
				return depositLines.f(index, nsoftware.core.j2cs.ibq41n.a("PaymentMethodRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n d(int index)
		{
			try
			{
				return depositLines.b(index, nsoftware.core.j2cs.ibq41n.a("PaymentMethodRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n n(int index)
		{
			try
			{
				return depositLines.f(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public nsoftware.core.j2cs.ibq41n a(int index)
		{
			try
			{
				return depositLines.b(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"));
			}
			catch(ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
			}
		}

		public int o(int index)
		{
			try
			{
				return depositLines.d(index, nsoftware.core.j2cs.ibq41n.a("Amount"));
			}
			catch(ibq41ea)
			{
				return 0;
			}
		}

	/// <summary>
	/// Gives the cash-back list one row when it has none, so the setters below can write row 0. The
	/// getters do not call it.
	/// </summary>
	private void ensureCashBackLine()
	{
		if (cashBack.m() == 0)
		{
			((ibq41du) cashBack).a(1);
		}
	}

		public void h(nsoftware.core.j2cs.ibq41n value)
		{
			transactionDateField.b(value);
		}

		public void e(nsoftware.core.j2cs.ibq41n value)
		{
			memoField.b(value);
		}

		public void i(nsoftware.core.j2cs.ibq41n value)
		{
			depositToAccountField.b(value);
		}

		public void a(nsoftware.core.j2cs.ibq41n value)
		{
			depositToAccountField.a(value);
		}

	/// <summary>
	/// d and g write the AccountRef column of row 0 through the list's c and e. Each cash-back
	/// setter first ensures that row 0 exists.
	/// </summary>
	public void d(nsoftware.core.j2cs.ibq41n value)
	{
		ensureCashBackLine();
		cashBack.c(0, nsoftware.core.j2cs.ibq41n.a("AccountRef"), value);
	}

	public void g(nsoftware.core.j2cs.ibq41n value)
	{
		ensureCashBackLine();
		cashBack.e(0, nsoftware.core.j2cs.ibq41n.a("AccountRef"), value);
	}

	public void f(nsoftware.core.j2cs.ibq41n value)
	{
		ensureCashBackLine();
		cashBack.a(0, nsoftware.core.j2cs.ibq41n.a("Memo"), value);
	}

	public void i(int value)
	{
		ensureCashBackLine();
		cashBack.b(0, nsoftware.core.j2cs.ibq41n.a("Amount"), value);
	}

		/// <summary>
		/// Sets the deposit-line count. The per-line setters below, unlike the cash-back ones, add
		/// no row before writing at the given index.
		/// </summary>
		public void j(int count)
		{
			((ibq41du) depositLines).a(count);
		}

		public void e(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.a(index, nsoftware.core.j2cs.ibq41n.a("PaymentTxnId"), value);
		}

		/// <summary>
		/// EntityRef, AccountRef, PaymentMethodRef and ClassRef are each written through c and e of
		/// the list, while the plain columns use a and Amount uses b.
		/// </summary>
		public void h(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.c(index, nsoftware.core.j2cs.ibq41n.a("EntityRef"), value);
		}

		public void c(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.e(index, nsoftware.core.j2cs.ibq41n.a("EntityRef"), value);
		}

		public void b(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.c(index, nsoftware.core.j2cs.ibq41n.a("AccountRef"), value);
		}

		public void i(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.e(index, nsoftware.core.j2cs.ibq41n.a("AccountRef"), value);
		}

		public void j(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.a(index, nsoftware.core.j2cs.ibq41n.a("Memo"), value);
		}

		public void g(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.a(index, nsoftware.core.j2cs.ibq41n.a("CheckNumber"), value);
		}

		public void a(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.c(index, nsoftware.core.j2cs.ibq41n.a("PaymentMethodRef"), value);
		}

		public void f(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.e(index, nsoftware.core.j2cs.ibq41n.a("PaymentMethodRef"), value);
		}

		public void d(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.c(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"), value);
		}

		public void k(int index, nsoftware.core.j2cs.ibq41n value)
		{
			depositLines.e(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"), value);
		}

		public void a(int index, int value)
		{
			depositLines.b(index, nsoftware.core.j2cs.ibq41n.a("Amount"), value);
		}

		internal override int b6()
		{
			int result = -1;
			return result;
		}

		/// <summary>
		/// Returns 10, the slot of the deposit lines, as set in c6.
		/// </summary>
		internal override int b7()
		{
			return lastFieldIndex;
		}

		/// <summary>
		/// The value goes to cashBack first and only then to the base handling.
		/// </summary>
		protected internal override void ci(nsoftware.core.j2cs.ibq41n value)
		{
			cashBack.a(value);

			base.ci(value);
		}

		/// <summary>
		/// Config names match in any case and lose any [n] index, so "itemsaggregate[3]=text" also
		/// replaces the deposit lines, and the index is ignored here.
		/// </summary>
		protected internal override nsoftware.core.j2cs.ibq41n dc(ConfigSetting request)
		{
			nsoftware.core.j2cs.ibq41n result;

			if (request.a(nsoftware.core.j2cs.ibq41n.a("ItemsAggregate")))
			{
				if (request.a())
				{
					// A query returns the whole deposit-line list from depositLines.e().
					result = depositLines.e();
				}
				else
				{
					// A write passes the value with surrounding spaces removed and answers with
					// the ibq41b[100] text.
					depositLines.b(request.b());
					result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
				}
			}
			else if (request.a(nsoftware.core.j2cs.ibq41n.a("CashBackItemsAggregate")))
			{
				if (request.a())
				{
					result = cashBack.e();
				}
				else
				{
					cashBack.b(request.b());
					result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
				}
			}
			else
			{
				// Any other setting name falls through to the base handler.
				result = base.dc(request);
			}

			return result;
		}

	}
}
