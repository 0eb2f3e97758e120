/*
 * Holds a boolean setting with a separate set flag. Text input is parsed from a fixed list of
 * spellings, and the value is written back as "1" or "0". ca wraps that text between an opening
 * and closing tag built from ac(). a9 reports the set flag, not a comparison with the initial
 * value, and b() clears the flag without touching the value.
 */
using nsoftware.core.j2cs;
using System;

namespace nsoftware.core
{
	internal class BoolField : QBElement
	{
		private bool currentValue;

		private bool defaultValue;

		/// <summary>
		/// Stays false after construction even though currentValue already holds initialValue; only
		/// b(bool) and a successful cb set it.
		/// </summary>
		private bool isSet;

		internal BoolField(Object owner, bool initialValue, ibq41n name, ibq41n label, int option1, int option2, int option3) : base(owner, name, label, option1, option2, option3) 
		{
			currentValue = initialValue;
			defaultValue = initialValue;
		}

		internal void b(bool value) 
		{
			currentValue = value;
			isSet = true;
		}

		internal void a(bool value) 
		{
			// Calls d(true) before storing through b(bool), so this path also marks the field
			// through d, while b(bool) alone only raises isSet.
			d(true);
			b(value);
		}

		internal override void cb(ibq41n value) 
		{
			// When value.c("") holds, this returns before anything changes, so both the value and
			// isSet keep their state.
			if (value.c("")) 
			{
				return;
			}
			if (value.c("true")) 
			{
				currentValue = true;
			}
			else if (value.c("True")) 
			{
				currentValue = true;
			}
			else if (value.c("false")) 
			{
				currentValue = false;
			}
			else if (value.c("False")) 
			{
				currentValue = false;
			}
			else if (value.c("1")) 
			{
				currentValue = true;
			}
			else if (value.c("0")) 
			{
				currentValue = false;
			}
			else 
			{
				// Any spelling outside the six listed, such as "TRUE" or "yes", throws code 107
				// and leaves both the value and isSet as they were.
				throw new ComponentException(107, ibq41n.a(ibq41n.a(ibq41n.a("Failure to parse "), value), ibq41n.a(" as boolean (must be 'true' or 'false')")));
			}
			isSet = true;
		}

		internal override ibq41n az() 
		{
			ibq41n result;
			if (currentValue) 
			{
				result = ibq41n.a("1");
			}
			else 
			{
				result = ibq41n.a("0");
			}
			return result;
		}

		internal bool a() 
		{
			bool result = currentValue;
			return result;
		}

		internal override bool a9() 
		{
			bool result = isSet;
			return result;
		}

		internal override ibq41n ca() 
		{
			ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), ac()), ibq41n.a(">")), az()), ibq41n.a("</")), ac()), ibq41n.a(">"));
			return result;
		}

		internal void b() 
		{
			isSet = false;
		}
	}
}
