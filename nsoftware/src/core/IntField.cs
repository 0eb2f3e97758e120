/*
 * Integer field whose current value adx starts equal to the default ady. a9 reports a change
 * whenever the two differ, so setting a value back to the default counts as unchanged. cb parses
 * text input, az writes adx as decimal text, and ca places the number between tags from ac().
 */
using nsoftware.core.j2cs;
using System;

namespace nsoftware.core
{
	internal class IntField : QBElement
	{
		protected internal int adx;

		protected internal int ady;

		internal IntField(Object owner, int defaultValue, ibq41n name, ibq41n label, int option1, int option2, int option3) : base(owner, name, label, option1, option2, option3) 
		{
			adx = defaultValue;
			ady = defaultValue;
		}

		/// <summary>
		/// Stores without calling d(true); r(int) does both, and EnumField overrides r to add a
		/// range check.
		/// </summary>
		internal void a(int value) 
		{
			adx = value;
		}

		internal virtual void r(int value) 
		{
			d(true);
			a(value);
		}

		/// <summary>
		/// Empty input leaves the value as it was. Text that is not an int, too long ones included,
		/// fails with code 105.
		/// </summary>
		internal override void cb(ibq41n value) 
		{
			if (value.c("")) 
			{
				return;
			}
			int parsed;
			try 
			{
				parsed = int.Parse((ibq41n.a(value.a())));
			}
			catch (System.Exception)
			{
				throw new ComponentException(105, ibq41n.a(ibq41n.a("Failure to parse integer "), value));
			}
			// adx changes only after a successful parse, so a failure keeps the old value.
			adx = parsed;
		}

		internal override ibq41n az() 
		{
			ibq41n result = ibq41n.a("" + adx);
			return result;
		}

		internal int b() 
		{
			int result = adx;
			return result;
		}

		internal override bool a9() 
		{
			bool changed = !(adx == ady);
			return changed;
		}

		internal override ibq41n ca() 
		{
			// Uses adx directly rather than az(); EnumField and DurationField override ca to emit
			// their own az form instead.
			ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a("" + ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), ac()), ibq41n.a(">"))) + adx + "</"), ac()), ibq41n.a(">"));
			return result;
		}
	}
}
