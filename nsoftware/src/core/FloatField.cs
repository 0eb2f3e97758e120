/*
 * Holds a decimal field's value as a double next to the default it was built with. Text input is
 * parsed with the invariant culture and output is written the same way, so the decimal point is
 * always a dot. a9 reports a change whenever the current value differs from that default, however
 * it was set.
 */
using nsoftware.core.j2cs;
using System;

namespace nsoftware.core
{
	/// <summary>
	/// Decimal field held as a double; changed means it differs from the construction default.
	/// </summary>
	internal class FloatField : QBElement
	{
		/// <summary>
		/// The current value; cb, ay and a write it.
		/// </summary>
		protected internal double aeb;

		/// <summary>
		/// The construction default, which a9 compares against and which nothing here changes.
		/// </summary>
		protected internal double b;

		internal FloatField(Object owner, int defaultValue, ibq41n name, ibq41n label, int option1, int option2, int option3) : base(owner, name, label, option1, option2, option3) 
		{
			aeb = defaultValue;
			b = defaultValue;
		}

		internal virtual void ay(int value) 
		{
			aeb = value;
		}

		/// <summary>
		/// Marks the field through d(true) before storing, whereas ay stores without marking.
		/// </summary>
		internal void a(int value) 
		{
			d(true);
			ay(value);
		}

		internal override void cb(ibq41n value) 
		{
			// Empty input leaves the current value as it is.
			if (value.c("")) 
			{
				return;
			}
			double parsed;
			try 
			{
				parsed = Double.Parse((ibq41n.a(value)), System.Globalization.CultureInfo.InvariantCulture);
			}
			catch (System.FormatException)
			{
				throw new ComponentException(108, ibq41n.a(ibq41n.a("Internal Error: Failure to parse float "), value));
			}
			aeb = parsed;
		}

		internal override ibq41n az() 
		{
			ibq41n result = ibq41n.a(aeb.ToString(System.Globalization.CultureInfo.InvariantCulture));
			return result;
		}

		/// <summary>
		/// Text from a double that has a fractional part fails int parsing and gives 0.
		/// </summary>
		internal virtual int ax() 
		{
			try 
			{
				// The text comes from the current culture's ToString, so 3.0 gives "3" and parses
				// to 3, while 2.5 gives "2.5" and returns 0.
				return int.Parse("" + aeb);
			}
			catch (System.FormatException)
			{
				return 0;
			}
		}

		internal override bool a9() 
		{
			bool changed = !(aeb == b);
			return changed;
		}

		internal override ibq41n ca() 
		{
			// Wraps the invariant-culture value in opening and closing tags built from ac().
			ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a("" + ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), ac()), ibq41n.a(">"))) + aeb.ToString(System.Globalization.CultureInfo.InvariantCulture) + "</"), ac()), ibq41n.a(">"));
			return result;
		}
	}
}
