/*
 * Numeric field kept as text in adv, with adw holding the default for comparison. a9 reports a
 * change when adv differs from the default's decimal text. The digit check a(ibq41n) allows an
 * optional leading '-' followed by digits, and MoneyField reuses it. a() converts the text back to
 * an int.
 */
using nsoftware.core.j2cs;
using System;

namespace nsoftware.core
{
	internal class ibq41dl : QBElement
	{
		protected internal ibq41n adv = ibq41n.a("");

		protected internal int adw = 0;

		internal ibq41dl() 
		{
		}

		internal ibq41dl(Object owner, int defaultValue, ibq41n name, ibq41n label, int option1, int option2, int option3) : base(owner, name, label, option1, option2, option3) 
		{
			adv = ibq41n.a("" + defaultValue);
			adw = defaultValue;
		}

		/// <summary>
		/// Every character after an optional leading '-' must be '0' through '9'; the first
		/// non-digit returns false at once.
		/// </summary>
		internal bool a(ibq41n text) 
		{
			int index = 0;
			if (text.b(index) == '-') 
			{
				index++;
			}
			for (; index < text.b(); index++) 
			{
				if ((text.b(index) < '0') || (text.b(index) > '9')) 
				{
					return false;
				}
			}
			return true;
		}

		/// <summary>
		/// Calls d(true) and then stores the decimal text through b(int), which on its own leaves d
		/// untouched.
		/// </summary>
		internal virtual void a(int value) 
		{
			d(true);
			b(value);
		}

		internal override void cb(ibq41n value) 
		{
			if (value.c("")) 
			{
				return;
			}
			value = value.a();
			if (!a(value)) 
			{
				throw new ComponentException(105, ibq41n.a(ibq41n.a("Failure to parse integer "), value));
			}
			adv = value;
		}

		internal void b(int value) 
		{
			adv = ibq41n.a("" + value);
		}

		internal override ibq41n az() 
		{
			ibq41n result = adv;
			return result;
		}

		/// <summary>
		/// Text that does not parse or exceeds int range, such as a long cent string, returns -1.
		/// </summary>
		internal int a() 
		{
			try 
			{
				return int.Parse((ibq41n.a(adv)));
			}
			catch (System.FormatException)
			{
				return -1;
			}
			catch (System.OverflowException)
			{
				return -1;
			}
		}

		internal override bool a9() 
		{
			bool changed = !adv.c("" + adw);
			return changed;
		}

		internal override ibq41n ca() 
		{
			// Emits adv exactly as stored rather than az(); MoneyField overrides ca so its output
			// carries the decimal point.
			ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), ac()), ibq41n.a(">")), adv), ibq41n.a("</")), ac()), ibq41n.a(">"));
			return result;
		}
	}
}
