/*
 * Describes the per-item pricing lines of a price level. The constructor registers the five
 * sub-fields each line carries, and the tag methods wrap the element name from ac() in angle
 * brackets. b5 refuses to build a line that has no price set before handing it to the base
 * builder.
 */
namespace nsoftware.core
{
	using System;
	internal class ibq41c9 : ibq41du
	{
		/// <summary>
		/// Registers, in order, the item reference, custom price, custom price percent, adjust
		/// percentage and adjust relative-to sub-fields, each with a display name, an XML name and
		/// option values.
		/// </summary>
		internal ibq41c9(System.Object parent, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n xmlName, int option1, int option2, int option3) : base(parent, name, xmlName, option1, option2, option3)
		{
			a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Item"), nsoftware.core.j2cs.ibq41n.a("ItemRef"), 0, 0, 2, 0);
			a(ibq41d2.b, nsoftware.core.j2cs.ibq41n.a("CustomPrice"), nsoftware.core.j2cs.ibq41n.a("CustomPrice"), 1, 1, 2, 0);
			a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("CustomPricePercent"), nsoftware.core.j2cs.ibq41n.a("CustomPricePercent"), 1, 1, 2, 0);
			a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("AdjustPercentage"), nsoftware.core.j2cs.ibq41n.a("AdjustPercentage"), 2, 1, 1, 0);
			a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("AdjustRelativeTo"), nsoftware.core.j2cs.ibq41n.a("AdjustRelativeTo"), 2, 1, 1, 0);
		}
		/// <summary>
		/// Appends "Ret" to the element name, so an element name X gives "XRet".
		/// </summary>
		internal override nsoftware.core.j2cs.ibq41n a3()
		{
			nsoftware.core.j2cs.ibq41n includes = nsoftware.core.j2cs.ibq41n.a(ac(), nsoftware.core.j2cs.ibq41n.a("Ret"));
			return includes;
		}
		
		protected internal override nsoftware.core.j2cs.ibq41n a4()
		{
			nsoftware.core.j2cs.ibq41n includes = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("<"), ac()), nsoftware.core.j2cs.ibq41n.a(">"));
			return includes;
		}
		
		protected internal override nsoftware.core.j2cs.ibq41n a5()
		{
			nsoftware.core.j2cs.ibq41n includes = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</"), ac()), nsoftware.core.j2cs.ibq41n.a(">"));
			return includes;
		}
		
		/// <summary>
		/// The second tag pair reuses the first, so both forms produce identical open and close
		/// tags.
		/// </summary>
		protected internal override nsoftware.core.j2cs.ibq41n a6()
		{
			nsoftware.core.j2cs.ibq41n includes = a4();
			return includes;
		}
		
		protected internal override nsoftware.core.j2cs.ibq41n a7()
		{
			nsoftware.core.j2cs.ibq41n includes = a5();
			return includes;
		}
		
		/// <summary>
		/// Checks a line before building it: a line with neither a custom price nor a custom price
		/// percent nor an adjustment percentage fails with code 201 naming the index, and nothing is built for it.
		/// </summary>
		internal override nsoftware.core.j2cs.ibq41n b5(int index, int format)
		{
			// A line passes as soon as any one of the three values is non-empty; an
			// AdjustRelativeTo value alone does not count.
			if (e(index, nsoftware.core.j2cs.ibq41n.a("CustomPrice")).c("") && e(index, nsoftware.core.j2cs.ibq41n.a("CustomPricePercent")).c("") && e(index, nsoftware.core.j2cs.ibq41n.a("AdjustPercentage")).c(""))
			{
				throw new ComponentException(201, nsoftware.core.j2cs.ibq41n.a("You must set either ItemCustomPrice or ItemCustomPricePercent for the item at index " + index + "."));
			}
			// Reached only when the check passes, so the base builder never sees a line lacking
			// all three values.
			nsoftware.core.j2cs.ibq41n includes = base.b5(index, format);
			return includes;
		}
	}
}
