/*
 * Keeps a dollar amount in adv as a string of whole cents, so "12.5" is stored as "1250". cb
 * validates input and converts it to cents, az puts the decimal point back, and ca emits the az
 * form between tags from ac().
 */
using nsoftware.core.j2cs;
using System;

namespace nsoftware.core
{
	internal class MoneyField : ibq41dl
	{
		internal MoneyField() 
		{
		}

		internal MoneyField(Object owner, int defaultValue, ibq41n name, ibq41n label, int option1, int option2, int option3) : base(owner, defaultValue, name, label, option1, option2, option3) 
		{
		}

		internal override void cb(ibq41n value) 
		{
			ibq41n whole = ibq41n.a("");
			ibq41n cents = ibq41n.a("");
			if (value.c("")) 
			{
				return;
			}
			whole = value.a();
			int dot = whole.a('.');
			if (dot != -1) 
			{
				// Appending "00" before cutting guarantees two cent digits: "12.5" yields cents
				// "50". Digits past the second are dropped, so "1.999" stores "199".
				cents = ibq41n.a(whole, ibq41n.a("00"));
				whole = ibq41n.a(whole.a(0, dot));
				cents = ibq41n.a(cents.a(dot + 1));
				cents = ibq41n.a(cents.a(0, 2));
				// Both parts go through the base digit check a(ibq41n), so a leading '-' is
				// allowed on the whole part: "-3.25" stores "-325".
				if (!a(whole) || !a(cents)) 
				{
					throw new ComponentException(106, ibq41n.a(ibq41n.a(ibq41n.a("Failure to parse "), value), ibq41n.a(" as dollar amount.")));
				}
				whole = ibq41n.a(whole, cents);
			}
			else 
			{
				if (!a(whole)) 
				{
					throw new ComponentException(106, ibq41n.a(ibq41n.a(ibq41n.a("Failure to parse "), value), ibq41n.a(" as dollar amount.")));
				}
				whole = ibq41n.a(whole, ibq41n.a("00"));
			}
			// adv changes only after validation passes; failures throw code 106 and keep the old
			// amount.
			adv = whole;
		}

		internal override ibq41n az() 
		{
			int split = 0;
			ibq41n number = ibq41n.a("");
			ibq41n digits = adv;
			ibq41n sign = ibq41n.a("");
			if (digits.g("-")) 
			{
				sign = ibq41n.a("-");
				digits = ibq41n.a(digits.a(1));
			}
			ibq41n result;
			// Examples: "-325" gives sign "-" and split 1, producing "-3.25"; "5" gives "0.05"; an
			// empty string gives "0.00".
			switch (digits.b()) 
			{
				case 0:
					result = ibq41n.a("0.00");
					return result;

				case 1:
					number = ibq41n.a(ibq41n.a("0.0"), digits);
					break;

				case 2:
					number = ibq41n.a(ibq41n.a("0."), digits);
					break;

				default:
					split = digits.b() - 2;
					number = ibq41n.a(digits.a(0, split));
					number = ibq41n.a(number, ibq41n.a("."));
					number = ibq41n.a(number, ibq41n.a(digits.a(split)));
					break;
			}
			result = ibq41n.a(sign, number);
			return result;
		}

		internal override ibq41n ca() 
		{
			ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), ac()), ibq41n.a(">")), az()), ibq41n.a("</")), ac()), ibq41n.a(">"));
			return result;
		}
	}
}
