/*
 * Checks that date text has the YYYY-MM-DD shape before storing it in adt. ab first hands slash-
 * or dash-separated dates to NormalizeDate, which may reorder them through ReorderDate. It then
 * checks length and character positions and throws code 103 on failure. Input matching adu skips
 * all of this.
 */
using nsoftware.core.j2cs;
using System;

namespace nsoftware.core
{
	internal class DateField : TextField
	{
		internal DateField() 
		{
			adu = ibq41n.a("");
		}

		internal DateField(Object owner, ibq41n value, ibq41n name, ibq41n label, int option1, int option2, int option3) : base(owner, value, name, label, option1, option2, option3) 
		{
			c = 0;
		}

		/// <summary>
		/// Reads the parts as month, day, then year and rebuilds them year-first joined by "-". A
		/// one-character month or day gets a leading "0", and a two-character year gets "20", so
		/// "3/7/24" becomes "2024-03-07". With no second separator the date comes back unchanged.
		/// </summary>
		private ibq41n ReorderDate(ibq41n date, char separator) 
		{
			ibq41n result;
			ibq41n year = ibq41n.a("");
			ibq41n month = ibq41n.a("");
			ibq41n day = ibq41n.a("");
			int first = date.a(separator);
			int second = date.a(separator, first + 1);
			if (second == -1) 
			{
				return date;
			}
			if (first == 1) 
			{
				month = ibq41n.a("0");
			}
			month = ibq41n.a(month, ibq41n.a(date.a(0, first)));
			if (second - first == 2) 
			{
				day = ibq41n.a("0");
			}
			day = ibq41n.a(day, ibq41n.a(date.a(first + 1, second)));
			if (date.b() - second == 3) 
			{
				year = ibq41n.a("20");
			}
			year = ibq41n.a(year, ibq41n.a(date.a(second + 1)));
			result = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(year, ibq41n.a("-")), month), ibq41n.a("-")), day);
			return result;
		}

		private ibq41n NormalizeDate(ibq41n date) 
		{
			ibq41n result;
			// Any '/' form is reordered. A '-' form is reordered only when date.a('-') falls in 0
			// to 2; other results pass the date through unchanged to the shape check in ab.
			if (date.a('/') != -1) 
			{
				result = ReorderDate(date, '/');
			}
			else if ((date.a('-') < 3) && (date.a('-') > -1)) 
			{
				result = ReorderDate(date, '-');
			}
			else 
			{
				result = date;
			}
			return result;
		}

		internal override void ab(ibq41n value) 
		{
			// Null throws code 103 instead of being stored.
			if (value == null) 
			{
				throw new ComponentException(103, ibq41n.a("Bad date format. Dates may be YYYY-MM-DD."));
			}
			// Text matching adu bypasses normalization and the shape check and is stored as is.
			if (!value.c(ibq41n.a(adu))) 
			{
				value = value.a();
				value = NormalizeDate(value);
				bool valid = true;
				// The normalized text must be exactly 10 characters, with digits at positions 0-3,
				// 5-6 and 8-9 and '-' at 4 and 7.
				if (value.b() != 10) 
				{
					valid = false;
				}
				else 
				{
					for (int i = 0; i < 4; i++) 
					{
						if ((value.b(i) < '0') || (value.b(i) > '9')) 
						{
							valid = false;
						}
					}
					for (int i = 5; i < 7; i++) 
					{
						if ((value.b(i) < '0') || (value.b(i) > '9')) 
						{
							valid = false;
						}
					}
					for (int i = 8; i < 10; i++) 
					{
						if ((value.b(i) < '0') || (value.b(i) > '9')) 
						{
							valid = false;
						}
					}
					if (value.b(4) != '-') 
					{
						valid = false;
					}
					if (value.b(7) != '-') 
					{
						valid = false;
					}
				}
				if (!valid) 
				{
					throw new ComponentException(103, ibq41n.a(ibq41n.a(ibq41n.a("Bad date format "), value), ibq41n.a(". Dates may be YYYY-MM-DD.")));
				}
			}
			// Receives the normalized text, or the raw input when it matched adu.
			adt = value;
		}
	}
}
