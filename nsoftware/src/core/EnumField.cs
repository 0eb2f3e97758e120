/*
 * Integer field limited to 0..b, where each index can carry a text label in adz. Labels are
 * registered with a(text, index). cb accepts either a label or a number, az writes the label for
 * the current index, and ca wraps that label in tags built from ac().
 */
using nsoftware.core.j2cs;
using System;

namespace nsoftware.core
{
	internal class EnumField : IntField
	{
		internal ibq41n[] adz;

		internal int b;

		internal EnumField(Object owner, int defaultValue, ibq41n name, ibq41n label, int option1, int option2, int option3, int maxValue) : base(owner, defaultValue, name, label, option1, option2, option3) 
		{
			// The array has maxValue+1 slots; only slot 0 is filled here, and the others stay null
			// until a(text, index) registers them.
			adz = new ibq41n[maxValue + 1];
			adz[0] = ibq41n.a("");
			b = maxValue;
		}

		internal void a(ibq41n text, int index) 
		{
			adz[index] = text;
		}

		internal override ibq41n az() 
		{
			ibq41n result;
			if ((adx < 0) || (adx > b)) 
			{
				// adx can leave the range through IntField.a(int), which skips the range check; az
				// then returns a fixed error text instead of indexing out of bounds.
				result = ibq41n.a("Internal error! Malformed enumerated field!");
			}
			else 
			{
				result = adz[adx];
			}
			return result;
		}

		internal override void r(int value) 
		{
			if ((value < 0) || (value > b)) 
			{
				throw new ComponentException(104, ibq41n.a(ibq41n.a("Illegal value " + value + " for enumerated field "), ac()));
			}
			d(true);
			a(value);
		}

		internal override void cb(ibq41n value) 
		{
			if (value.c("")) 
			{
				return;
			}
			bool found = false;
			for (int i = 0; i < (b + 1); i++) 
			{
				// The loop keeps going after a match, so when labels are duplicated the highest
				// matching index wins.
				if (adz[i].c(ibq41n.a(value))) 
				{
					found = true;
					adx = i;
				}
			}
			if (!found) 
			{
				try 
				{
					// Text that matches no label is tried as a number, so index 2 can be chosen by
					// its label or by "2".
					adx = int.Parse((ibq41n.a(value.a())));
				}
				catch (System.Exception)
				{
					adx = 0;
					throw new ComponentException(104, ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("Unrecognized value "), value), ibq41n.a(" in enumerated field ")), ac()));
				}
			}
			// Numbers outside 0..b reset adx to 0 before throwing code 104.
			if ((adx < 0) || (adx > b)) 
			{
				adx = 0;
				throw new ComponentException(104, ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("Illegal value "), value), ibq41n.a(" for enumerated field ")), ac()));
			}
		}

		internal override ibq41n ca() 
		{
			ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), ac()), ibq41n.a(">")), az()), ibq41n.a("</")), ac()), ibq41n.a(">"));
			return result;
		}
	}
}
