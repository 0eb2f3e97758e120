/*
 * Models a price level record whose nine fields are held in the inherited k array, with accessors
 * to read and edit them. The constructor keeps the parent in kv when it is an ibq41bq, then calls
 * c6 to build the fields, register the price level type values and set the version to 4.0. A
 * record holds either a fixed percentage or a list of per-item lines, and setting one clears the
 * other. On a line, the price, percent and adjustment setters clear competing values, except that
 * a price of -1 clears only the price. The per-item getters catch ibq41ea and return empty text,
 * -1 or 0 instead.
 */
namespace nsoftware.core
{
	using System;
	internal class ibq41dd : ibq41aj
	{
		private TextField idField;
		private TextField timeCreatedField;
		private TextField timeModifiedField;
		private TextField editSequenceField;
		private TextField nameField;
		private BoolField isActiveField;
		private EnumField priceLevelTypeField;
		private TextField fixedPercentageField;
		private ibq41c9 perItemField;
		/// <summary>
		/// Index of the last entry placed in k; after c6 it is 8.
		/// </summary>
		private int lastFieldIndex;
		internal override nsoftware.core.j2cs.ibq41n c1()
		{
			nsoftware.core.j2cs.ibq41n includes = nsoftware.core.j2cs.ibq41n.a("PriceLevel");
			return includes;
		}
		
		public ibq41dd(System.Object parent, System.Object context) : base(context)
		{
			// A parent of any other type is not stored, and kv is left as it was.
			if (parent is ibq41bq)
			{
				kv = (ibq41bq) parent;
			}
			c6();
		}
		
		protected internal override void c6()
		{
			// Sized for exactly the nine fields added below, so adding a field means growing this
			// array as well.
			k = new QBElement[9];
			idField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Id"), nsoftware.core.j2cs.ibq41n.a("ListID"), 2, 0, 2);
			timeCreatedField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), 2, 2, 0);
			timeModifiedField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeModified"), nsoftware.core.j2cs.ibq41n.a("TimeModified"), 2, 2, 0);
			editSequenceField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("EditSequence"), nsoftware.core.j2cs.ibq41n.a("EditSequence"), 2, 0, 2);
			nameField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Name"), nsoftware.core.j2cs.ibq41n.a("Name"), 0, 1, 2);
			isActiveField = new BoolField(this, true, nsoftware.core.j2cs.ibq41n.a("IsActive"), nsoftware.core.j2cs.ibq41n.a("IsActive"), 1, 1, 2);
			// Starts at value 0, which the registration below ties to an empty name.
			priceLevelTypeField = new EnumField(this, 0, nsoftware.core.j2cs.ibq41n.a("PriceLevelType"), nsoftware.core.j2cs.ibq41n.a("PriceLevelType"), 2, 2, 0, 2);
			fixedPercentageField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("FixedPercentage"), nsoftware.core.j2cs.ibq41n.a("PriceLevelFixedPercentage"), 1, 1, 2);
			perItemField = new ibq41c9(this, nsoftware.core.j2cs.ibq41n.a("PriceLevelPerItem"), nsoftware.core.j2cs.ibq41n.a("PriceLevelPerItem"), 1, 1, 2);
			// Enum values: empty is 0, FixedPercentage is 1 and PerItem is 2. e() returns these
			// numbers.
			priceLevelTypeField.a(nsoftware.core.j2cs.ibq41n.a(""), 0);
			priceLevelTypeField.a(nsoftware.core.j2cs.ibq41n.a("FixedPercentage"), 1);
			priceLevelTypeField.a(nsoftware.core.j2cs.ibq41n.a("PerItem"), 2);
			// l counts entries as they are added, so it ends at 9 and lastFieldIndex at 8.
			l = 0;
			k[l++] = idField;
			k[l++] = timeCreatedField;
			k[l++] = timeModifiedField;
			k[l++] = editSequenceField;
			k[l++] = nameField;
			k[l++] = isActiveField;
			k[l++] = priceLevelTypeField;
			k[l++] = fixedPercentageField;
			k[l++] = perItemField;
			lastFieldIndex = l - 1;
			try
			{
				// 4.0 passes this class's own check in ak, so the empty catch only absorbs an
				// ibq41ea raised by the base ak.
				ak(nsoftware.core.j2cs.ibq41n.a("4.0"));
			}
			catch (ibq41ea)
			{
			}
		}
		
		public override void ak(nsoftware.core.j2cs.ibq41n version)
		{
			// Accepts QBXMLVersion 4.0 and higher (after any country prefix), compared as a number;
			// a lower one fails with 752.
			double number;
			// Leading characters from the listed set are stripped before parsing. For example,
			// "CA4.0" becomes 4.0 and passes, "3.0" fails, and "4.0a" fails because it is still
			// not a number after stripping.
			if (!double.TryParse(nsoftware.core.j2cs.ibq41n.a(version).TrimStart("CAOZUK".ToCharArray()), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, out number) || number < 4.0)
			{
				throw new ComponentException(752, nsoftware.core.j2cs.ibq41n.a("The PriceLevel component requires that QBXMLVersion be 4.0 or higher."));
			}
			// The base receives only versions that passed, and it gets the original text with any
			// prefix kept.
			base.ak(version);
		}
		
		public nsoftware.core.j2cs.ibq41n f()
		{
			nsoftware.core.j2cs.ibq41n includes = idField.a();
			return includes;
		}
		
		public bool d()
		{
			bool includes = isActiveField.a();
			return includes;
		}
		
		public int e()
		{
			int includes = priceLevelTypeField.b();
			return includes;
		}
		
		public nsoftware.core.j2cs.ibq41n a()
		{
			nsoftware.core.j2cs.ibq41n includes = fixedPercentageField.a();
			return includes;
		}
		
		public nsoftware.core.j2cs.ibq41n b()
		{
			nsoftware.core.j2cs.ibq41n includes = nameField.a();
			return includes;
		}
		
		public void a(bool active)
		{
			isActiveField.b(active);
		}
		
		/// <summary>
		/// Clearing the per-item lines first leaves the record in fixed-percentage mode.
		/// </summary>
		public void a(nsoftware.core.j2cs.ibq41n fixedPercentage)
		{
			perItemField.a(0);
			fixedPercentageField.ab(fixedPercentage);
		}
		
		public void d(nsoftware.core.j2cs.ibq41n name)
		{
			nameField.ab(name);
		}
		
		/// <summary>
		/// Number of per-item lines currently held.
		/// </summary>
		public int c()
		{
			int includes = perItemField.m();
			return includes;
		}
		
		/// <summary>
		/// Both item reference getters return empty text for an index the list rejects.
		/// </summary>
		public nsoftware.core.j2cs.ibq41n g(int index)
		{
			try
			{
				return perItemField.f(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"));
			}
			catch (ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a("");
			}
		}
		
		public nsoftware.core.j2cs.ibq41n d(int index)
		{
			try
			{
				return perItemField.b(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"));
			}
			catch (ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a("");
			}
		}
		
		/// <summary>
		/// -1 stands for no custom price. It is returned when the value is empty or the index is
		/// rejected, matching the -1 that a(int, int) treats as clearing.
		/// </summary>
		public int c(int index)
		{
			try
			{
				if (perItemField.e(index, nsoftware.core.j2cs.ibq41n.a("CustomPrice")).c(""))
				{
					return -1;
				}
				return perItemField.d(index, nsoftware.core.j2cs.ibq41n.a("CustomPrice"));
			}
			catch (ibq41ea)
			{
				return -1;
			}
		}
		
		public nsoftware.core.j2cs.ibq41n f(int index)
		{
			try
			{
				return perItemField.e(index, nsoftware.core.j2cs.ibq41n.a("CustomPricePercent"));
			}
			catch (ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a("");
			}
		}
		
		public nsoftware.core.j2cs.ibq41n h(int index)
		{
			try
			{
				return perItemField.e(index, nsoftware.core.j2cs.ibq41n.a("AdjustPercentage"));
			}
			catch (ibq41ea)
			{
				return nsoftware.core.j2cs.ibq41n.a("");
			}
		}
		
		/// <summary>
		/// Reverse of b(int): scans codes 0 to 3 for the one whose text matches, so "Cost" gives 2.
		/// An empty value matches code 0, and unmatched text or a rejected index also gives 0.
		/// </summary>
		public int e(int index)
		{
			try
			{
				nsoftware.core.j2cs.ibq41n relativeTo = perItemField.e(index, nsoftware.core.j2cs.ibq41n.a("AdjustRelativeTo"));
				for (int candidate = 0; candidate < 4; candidate++)
				{
					if (relativeTo.c(nsoftware.core.j2cs.ibq41n.a(b(candidate))))
					{
						return candidate;
					}
				}
			}
			catch (ibq41ea)
			{
			}
			return 0;
		}
		
		/// <summary>
		/// Setting a line count clears the fixed percentage, the counterpart of a(ibq41n), which
		/// clears the lines.
		/// </summary>
		public void a(int count)
		{
			fixedPercentageField.ab(nsoftware.core.j2cs.ibq41n.a(""));
			perItemField.a(count);
		}
		
		public void c(int index, nsoftware.core.j2cs.ibq41n value)
		{
			perItemField.c(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"), value);
		}
		
		public void a(int index, nsoftware.core.j2cs.ibq41n value)
		{
			perItemField.e(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"), value);
		}
		
		/// <summary>
		/// -1 clears only the custom price and leaves any percent or adjustment on the line. Any
		/// other value first clears those three and then stores the price.
		/// </summary>
		public void a(int index, int customPrice)
		{
			if (customPrice == -1)
			{
				perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("CustomPrice"), nsoftware.core.j2cs.ibq41n.a(""));
			}
			else
			{
				perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("AdjustPercentage"), nsoftware.core.j2cs.ibq41n.a(""));
				perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("AdjustRelativeTo"), nsoftware.core.j2cs.ibq41n.a(""));
				perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("CustomPricePercent"), nsoftware.core.j2cs.ibq41n.a(""));
				if (customPrice == 0)
				{
					perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("CustomPrice"), nsoftware.core.j2cs.ibq41n.a("0.00"));
				}
				else
				{
					perItemField.b(index, nsoftware.core.j2cs.ibq41n.a("CustomPrice"), customPrice);
				}
			}
		}
		
		/// <summary>
		/// Sets the percent and clears the adjustment pair and the custom price, so the line keeps
		/// only its percent.
		/// </summary>
		public void d(int index, nsoftware.core.j2cs.ibq41n percent)
		{
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("AdjustPercentage"), nsoftware.core.j2cs.ibq41n.a(""));
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("AdjustRelativeTo"), nsoftware.core.j2cs.ibq41n.a(""));
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("CustomPricePercent"), percent);
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("CustomPrice"), nsoftware.core.j2cs.ibq41n.a(""));
		}
		
		/// <summary>
		/// Sets the adjustment percentage and clears percent and price. AdjustRelativeTo is left as
		/// it was, so it can be set before or after this call.
		/// </summary>
		public void b(int index, nsoftware.core.j2cs.ibq41n percentage)
		{
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("AdjustPercentage"), percentage);
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("CustomPricePercent"), nsoftware.core.j2cs.ibq41n.a(""));
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("CustomPrice"), nsoftware.core.j2cs.ibq41n.a(""));
		}
		
		/// <summary>
		/// Codes outside 0 to 3 fail with 104 before anything is written, and code 0 writes the
		/// empty text from b(int). Like the percentage setter, this clears percent and price but
		/// not AdjustPercentage.
		/// </summary>
		public void b(int index, int relativeTo)
		{
			if (relativeTo < 0 || relativeTo >= 4)
			{
				throw new ComponentException(104, nsoftware.core.j2cs.ibq41n.a("Illegal value for ItemAdjustrelativeTo"));
			}
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("AdjustRelativeTo"), b(relativeTo));
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("CustomPricePercent"), nsoftware.core.j2cs.ibq41n.a(""));
			perItemField.a(index, nsoftware.core.j2cs.ibq41n.a("CustomPrice"), nsoftware.core.j2cs.ibq41n.a(""));
		}
		
		/// <summary>
		/// Maps a relative-to code to its XML text: 1 gives StandardPrice, 2 gives Cost, 3 gives
		/// CurrentCustomPrice, and 0 or any other number gives empty text.
		/// </summary>
		internal nsoftware.core.j2cs.ibq41n b(int relativeTo)
		{
			nsoftware.core.j2cs.ibq41n includes;
			switch (relativeTo)
			{
				
				case 1:  
					includes = nsoftware.core.j2cs.ibq41n.a("StandardPrice");
					break;
				
				case 2:  
					includes = nsoftware.core.j2cs.ibq41n.a("Cost");
					break;
				
				case 3:  
					includes = nsoftware.core.j2cs.ibq41n.a("CurrentCustomPrice");
					break;
				
				default: 
					includes = nsoftware.core.j2cs.ibq41n.a("");
					break;
				
			}
			return includes;
		}
		
		/// <summary>
		/// Closes a query by id; with c1() returning PriceLevel this gives
		/// "&lt;/ListID&gt;&lt;/PriceLevelQueryRq&gt;".
		/// </summary>
		internal override nsoftware.core.j2cs.ibq41n c3()
		{
			nsoftware.core.j2cs.ibq41n includes = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</ListID></"), c1()), nsoftware.core.j2cs.ibq41n.a("QueryRq>"));
			return includes;
		}
		
		/// <summary>
		/// Same as c3 but for a query by name, giving
		/// "&lt;/FullName&gt;&lt;/PriceLevelQueryRq&gt;".
		/// </summary>
		internal override nsoftware.core.j2cs.ibq41n al()
		{
			nsoftware.core.j2cs.ibq41n includes = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</FullName></"), c1()), nsoftware.core.j2cs.ibq41n.a("QueryRq>"));
			return includes;
		}
		
		/// <summary>
		/// Incoming data is passed to the per-item list's cb; no other field is handed this data
		/// here.
		/// </summary>
		protected internal override void ci(nsoftware.core.j2cs.ibq41n data)
		{
			perItemField.cb(data);
		}
	}
}
