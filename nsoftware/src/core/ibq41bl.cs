/*
 * Holds the hour-accrual settings as seven fields: hours available, accrued, maximum and used, the
 * accrual period, a reset-each-year flag and an accrual start date. The constructor builds the
 * fields, gives the period enum its four values, and stores all seven in the base table `base.a`
 * with the count `pv`. The name-based getter and setter search that table in order and act only on
 * duration fields. `a9` reports whether any field in the table does.
 */
namespace nsoftware.core
{
	internal class ibq41bl : Aggregate
	{
		internal DurationField ry;
		internal EnumField b;
		internal DurationField c;
		internal DurationField d;
		internal BoolField e;
		internal DurationField f;
		internal DateField g;

		internal ibq41bl(object owner, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n xmlName, int option1, int option2, int option3) : base(owner,name,xmlName,option1,option2,option3)
		{
			ry = new DurationField(owner,0,nsoftware.core.j2cs.ibq41n.a("HoursAvailable"),nsoftware.core.j2cs.ibq41n.a("HoursAvailable"),1,1,2);
			b = new EnumField(owner,0,nsoftware.core.j2cs.ibq41n.a("AccrualPeriod"),nsoftware.core.j2cs.ibq41n.a("AccrualPeriod"),1,0,2,3);
			c = new DurationField(owner,0,nsoftware.core.j2cs.ibq41n.a("HoursAccrued"),nsoftware.core.j2cs.ibq41n.a("HoursAccrued"),1,1,2);
			d = new DurationField(owner,0,nsoftware.core.j2cs.ibq41n.a("MaximumHours"),nsoftware.core.j2cs.ibq41n.a("MaximumHours"),1,1,2);
			e = new BoolField(owner,false,nsoftware.core.j2cs.ibq41n.a("HoursResetEachYear"),nsoftware.core.j2cs.ibq41n.a("IsResettingHoursEachNewYear"),1,0,2);
			f = new DurationField(owner,0,nsoftware.core.j2cs.ibq41n.a("HoursUsed"),nsoftware.core.j2cs.ibq41n.a("HoursUsed"),1,1,2);
			g = new DateField(owner,nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]),nsoftware.core.j2cs.ibq41n.a("AccrualStartDate"),nsoftware.core.j2cs.ibq41n.a("AccrualStartDate"),1,1,2);

			// The period enum maps four names to 0–3; the name for 0 comes from the same table
			// entry that `g` receives as its first text argument.
			b.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]), 0);
			b.a(nsoftware.core.j2cs.ibq41n.a("BeginningOfYear"), 1);
			b.a(nsoftware.core.j2cs.ibq41n.a("EveryHourOnPaycheck"), 2);
			b.a(nsoftware.core.j2cs.ibq41n.a("EveryPaycheck"), 3);

			f.p(nsoftware.core.j2cs.ibq41n.a("5.0"));
			g.p(nsoftware.core.j2cs.ibq41n.a("5.0"));

			// `pv` must equal the number of filled slots, because every loop below runs from 0 to
			// `pv`.
			base.a = new QBElement[7];
			pv = 7;

			base.a[0] = ry;
			base.a[1] = b;
			base.a[2] = c;
			base.a[3] = d;
			base.a[4] = e;
			base.a[5] = f;
			base.a[6] = g;
		}

		/// <summary>
		/// Returns the text of the first field whose `ah()` name matches, for example "HoursUsed"
		/// reaches slot 5 and returns `f.a()`; a non-duration match or an unknown name gives the
		/// table entry text instead.
		/// </summary>
		internal nsoftware.core.j2cs.ibq41n a(nsoftware.core.j2cs.ibq41n fieldName)
		{
			for (int i = 0; i < pv; i++)
			{
				if (fieldName.c(nsoftware.core.j2cs.ibq41n.a(base.a[i].ah())))
				{
					if (base.a[i] is DurationField)
					{
						return ((DurationField) base.a[i]).a();
					}
					else
					{
						return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
					}
				}
			}

			return nsoftware.core.j2cs.ibq41n.a(nsoftware.core.ibitzouta.ibq41b[100]);
		}

		/// <summary>
		/// Unlike the getter, this fails loudly: an unknown name raises error 211 with the name,
		/// and a name matching a non-duration field raises 999.
		/// </summary>
		internal void a(nsoftware.core.j2cs.ibq41n fieldName, nsoftware.core.j2cs.ibq41n value)
		{
			for (int i = 0; i < pv; i++)
			{
				if (fieldName.c(nsoftware.core.j2cs.ibq41n.a(base.a[i].ah())))
				{
					if (base.a[i] is DurationField)
					{
						((DurationField) base.a[i]).a(value);
					}
					else
					{
						throw new ComponentException(999, nsoftware.core.j2cs.ibq41n.a("Internal error: IntField not where it was expected."));
					}
					return;
				}
			}

			throw new ComponentException(211, nsoftware.core.j2cs.ibq41n.a("Unsupported field: "), fieldName);
		}
		/// <summary>
		/// The accrual period as its enum number, 0 to 3 as registered above.
		/// </summary>
		internal int a()
		{
			return b.b();
		}

		internal void a(int period)
		{
			b.a(period);
		}

		/// <summary>
		/// Stops at the first field reporting true; false only when none of the `pv` fields does.
		/// </summary>
		internal override bool a9()
		{
			for (int i = 0; i < pv; i++)
			{
				if (base.a[i].a9())
				{
					return true;
				}
			}

			return false;
		}
	}
}
