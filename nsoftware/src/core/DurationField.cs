/*
 * Keeps a time interval as signed whole minutes in the inherited adx, with aea recording whether a
 * value has been given. a9 reports aea instead of the base comparison. cb accepts plain minutes or
 * a "PT..H..M" span, and a(ibq41n) accepts hours:minutes or passes decimal hours to b(ibq41n). az
 * and a() write the minutes back out in span and h:mm forms.
 */
using nsoftware.core.j2cs;
using System;

namespace nsoftware.core
{
	internal class DurationField : IntField
	{
		/// <summary>
		/// Becomes true once any parse stores a value, including an explicit zero; empty input
		/// clears it.
		/// </summary>
		internal bool aea = false;

		internal DurationField(Object owner, int defaultValue, ibq41n name, ibq41n label, int option1, int option2, int option3) : base(owner, defaultValue, name, label, option1, option2, option3) 
		{
		}

		/// <summary>
		/// A plain integer is taken as minutes and sets aea. Otherwise an
		/// ISO-style span like "PT1H30M" gives 90, and "-PT2H" gives -120.
		/// </summary>
		internal override void cb(ibq41n value) 
		{
			if (value.c("")) 
			{
				aea = false;
				adx = 0;
				return;
			}
			bool parsed = true;
			try 
			{
				adx = int.Parse((ibq41n.a(value)));
			}
			catch (System.Exception)
			{
				parsed = false;
			}
			if (parsed) 
			{
				aea = true;
				return;
			}
			try 
			{
				value = value.a();
				int hours = 0;
				int minutes = 0;
				int sign = value.b(0) == '-' ? -1 : 1;
				int hourPos = value.f("H");
				int minutePos = value.f("M");
				int timePos = value.f("T");
				// With no 'T', timePos falls back to 1, so the hour or minute digits are read from
				// index 2 on.
				if (timePos == -1) 
				{
					timePos = 1;
				}
				if (hourPos != -1) 
				{
					hours = int.Parse((value.a(timePos + 1, hourPos)));
					if (minutePos != -1) 
					{
						minutes = int.Parse((value.a(hourPos + 1, minutePos)));
					}
				}
				else 
				{
					// With no hour part, only the minutes between T and M are read.
					minutes = int.Parse((value.a(timePos + 1, minutePos)));
				}
				adx = ((60 * hours) + minutes) * sign;
			}
			catch (System.Exception)
			{
				// A failed span parse zeros adx before throwing code 110, while aea keeps its
				// earlier state.
				adx = 0;
				throw new ComponentException(110, ibq41n.a(ibq41n.a(ibq41n.a("Invalid time interval representation "), value), ibq41n.a(".")));
			}
			aea = true;
		}

		internal override ibq41n az() 
		{
			// Example: adx = -90 gives hours = |-90/60| = 1 and minutes = 90 - 60 = 30, producing
			// "-PT1H30M". No aea check is made here, so an unset zero still prints "PT0H0M".
			int hours = System.Math.Abs(adx / 60);
			int minutes = System.Math.Abs(adx) - (60 * hours);
			ibq41n result;
			result = ibq41n.a((adx < 0 ? "-" : "") + "PT" + hours + "H" + minutes + "M");
			return result;
		}

		internal override ibq41n ca() 
		{
			ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), ac()), ibq41n.a(">")), az()), ibq41n.a("</")), ac()), ibq41n.a(">"));
			return result;
		}

		/// <summary>
		/// Returns empty while aea is false; otherwise h:mm with minutes padded to two digits, e.g.
		/// 125 gives "2:05" and -90 gives "-1:30".
		/// </summary>
		internal ibq41n a() 
		{
			int hours;
			int minutes;
			ibq41n result;
			if (!aea) 
			{
				result = ibq41n.a("");
			}
			else 
			{
				hours = System.Math.Abs(adx / 60);
				minutes = System.Math.Abs(adx) - (60 * hours);
				result = ibq41n.a((adx < 0 ? "-" : "") + hours + ":" + (minutes < 10 ? "0" : "") + minutes);
			}
			return result;
		}

		internal void a(ibq41n value) 
		{
			value = value.a();
			if (value.b() == 0) 
			{
				adx = 0;
				aea = false;
				return;
			}
			// "0" alone counts as an explicit zero and sets aea, unlike empty input.
			if (value.c("0")) 
			{
				adx = 0;
				aea = true;
				return;
			}
			// A '.' sends the text to b(ibq41n) as decimal hours instead of hours:minutes.
			if (value.a('.') != -1) 
			{
				b(value);
				return;
			}
			int hours = 0;
			int minutes = 0;
			int sign = 1;
			if (value.b(0) == '-') 
			{
				sign = -1;
				value = ibq41n.a(value.a(1));
			}
			int colon = value.a(':');
			if (colon == -1) 
			{
				throw new ComponentException(110, ibq41n.a("This property must be in the format hours:minutes. The colon is required."));
			}
			// int.Parse failures here are not caught, so malformed parts surface as
			// FormatException rather than code 110.
			hours = int.Parse((value.a(0, colon)));
			if ((colon + 1) < value.b()) 
			{
				minutes = int.Parse((value.a(colon + 1)));
			}
			else 
			{
				hours = int.Parse((ibq41n.a(value)));
			}
			adx = ((60 * hours) + minutes) * sign;
			aea = true;
		}

		internal void b(ibq41n value) 
		{
			value = value.a();
			int hours = 0;
			double fraction = 0;
			int sign = 1;
			if (value.b(0) == '-') 
			{
				sign = -1;
				value = ibq41n.a(value.a(1));
			}
			int dot = value.a('.');
			if (dot == -1) 
			{
				hours = int.Parse((ibq41n.a(value)));
			}
			else 
			{
				hours = int.Parse((value.a(0, dot)));
				string digits = value.a(dot + 1);
				// Fractional digits become a fraction of an hour, truncated to whole minutes:
				// "1.75" gives 75/100 * 60 = 45 and so 105, and "-0.5" gives -30.
				fraction = int.Parse(digits) / System.Math.Pow(10, digits.Length);
			}
			fraction *= 60;
			adx = ((hours * 60) + ((int)fraction)) * sign;
			aea = true;
		}

		internal override bool a9() 
		{
			bool result = aea;
			return result;
		}
	}
}
