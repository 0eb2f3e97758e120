/*
 * A FloatField that exchanges its double aeb with whole-hundredths integers. ay divides by 100, ax
 * multiplies back by rewriting the digit string, and az prints at least two decimals. The
 * invariant culture keeps the separator a '.' in every locale.
 */
using nsoftware.core.j2cs;
using System;

namespace nsoftware.core
{
	internal class ibq41ec : FloatField
	{
		internal ibq41ec(Object owner, int defaultValue, ibq41n name, ibq41n label, int option1, int option2, int option3) : base(owner, defaultValue, name, label, option1, option2, option3) 
		{
		}

		internal override int ax() 
		{
			try 
			{
				string text = aeb.ToString(System.Globalization.CultureInfo.InvariantCulture);
				if (text.IndexOf(".") == -1) 
				{
					text += ".";
				}
				// Examples: 12.5 becomes "12.500", giving "12" + "50" = 1250; 3 becomes "3.00",
				// giving 300; 1.239 gives 123, since later digits are dropped. Exponent-form text
				// or a result beyond int range falls into the catch and returns 0.
				text += "00";
				int dot = text.IndexOf(".");
				string digits = text.Substring(0, dot);
				digits += text.Substring(dot + 1, 2);
				return int.Parse(digits);
			}
			catch (System.Exception)
			{
				return 0;
			}
		}

		internal override void ay(int value) 
		{
			aeb = value / 100.0;
		}

		internal override ibq41n az() 
		{
			ibq41n text = ibq41n.a(aeb.ToString(System.Globalization.CultureInfo.InvariantCulture));
			// Pads to two decimals: "5" becomes "5.00" and "2.5" becomes "2.50"; three or more
			// decimals are left as printed.
			if (text.f(".") == -1) 
			{
				text = ibq41n.a(text, ibq41n.a(".00"));
			}
			else if (text.f(".") == (text.b() - 2)) 
			{
				text = ibq41n.a(text, ibq41n.a("0"));
			}
			ibq41n result = text;
			return result;
		}
	}
}
