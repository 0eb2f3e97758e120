/*
 * Abstract base for records that carry a line-item aggregate a and an optional linked-transaction
 * list nn, exposing each line's values through index-based getters and setters keyed by sub-field
 * names such as "ItemRef", "Quantity" and "Rate". a is not assigned here, so it must be set before
 * any accessor is used; nn defaults to null and must be set before its readers are called. Generic
 * access by name follows the same route: cg, ch and dc handle "Items" or "ItemsAggregate" against
 * a and pass everything else to the base, while ci also hands its value to nn when nn is present.
 * The price setters keep Rate, RatePercent and PriceLevelRef mutually exclusive, and the markup
 * setters do the same for MarkupRate and MarkupRatePercent.
 */
namespace nsoftware.core
{
	using nsoftware.core.j2cs;
	
	internal abstract class ibq41e5 : ibq41ex
	{
		public ibq41e5(object parent) : base(parent)
		{
		}
		
		/// <summary>
		/// Line-item aggregate shared by every per-line accessor and by cg, ch and dc. Nothing in
		/// this class assigns it, so a call made before it is set throws NullReferenceException.
		/// </summary>
		internal ibq41ee a;
		public int am()
		{
			int result = this.a.m();
			return result;
		}
		/// <summary>
		/// Each reference key (ItemRef, ItemGroupRef, CustomerRef, ClassRef, SalesTaxCodeRef,
		/// PriceLevelRef) has one route through the aggregate's f and c calls and a second route
		/// through its b and e calls. Keep any new reference accessor on the same pair as its
		/// counterpart.
		/// </summary>
		public nsoftware.core.j2cs.ibq41n u(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.f(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n k(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.f(index, nsoftware.core.j2cs.ibq41n.a("ItemGroupRef"));
			return result;
		}
		/// <summary>
		/// The text keys Desc, BillableStatus and ServiceDate are read through e and written
		/// through a.
		/// </summary>
		public nsoftware.core.j2cs.ibq41n am(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.e(index, nsoftware.core.j2cs.ibq41n.a("Desc"));
			return result;
		}
		/// <summary>
		/// Numeric keys follow fixed call pairs. Quantity and the percent keys read with g and
		/// write with a, Cost and the rate keys read with h and write with c, and Amount reads with
		/// d and writes with b.
		/// </summary>
		public int al(int index)
		{
			int result = this.a.g(index, nsoftware.core.j2cs.ibq41n.a("Quantity"));
			return result;
		}
		public int ac(int index)
		{
			int result = this.a.h(index, nsoftware.core.j2cs.ibq41n.a("Cost"));
			return result;
		}
		public int ak(int index)
		{
			int result = this.a.d(index, nsoftware.core.j2cs.ibq41n.a("Amount"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n ah(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.f(index, nsoftware.core.j2cs.ibq41n.a("CustomerRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n w(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.f(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n ab(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.e(index, nsoftware.core.j2cs.ibq41n.a("BillableStatus"));
			return result;
		}
		/// <summary>
		/// The cast requires a to be an ibq41du at run time; otherwise InvalidCastException is
		/// thrown.
		/// </summary>
		public void m(int count)
		{
			((ibq41du) this.a).a(count);
		}
		public void t(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"), value);
		}
		public void w(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("ItemGroupRef"), value);
		}
		public void j(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.a(index, nsoftware.core.j2cs.ibq41n.a("Desc"), value);
		}
		public void b(int index, int value)
		{
			this.a.a(index, nsoftware.core.j2cs.ibq41n.a("Quantity"), value);
		}
		public void g(int index, int value)
		{
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("Cost"), value);
		}
		public void e(int index, int value)
		{
			this.a.b(index, nsoftware.core.j2cs.ibq41n.a("Amount"), value);
		}
		public void m(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("CustomerRef"), value);
		}
		public void k(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"), value);
		}
		public void q(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("SalesTaxCodeRef"), value);
		}
		public void r(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.a(index, nsoftware.core.j2cs.ibq41n.a("BillableStatus"), value);
		}
		public nsoftware.core.j2cs.ibq41n v(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.f(index, nsoftware.core.j2cs.ibq41n.a("SalesTaxCodeRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n p(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.b(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n r(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.b(index, nsoftware.core.j2cs.ibq41n.a("ItemGroupRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n y(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.b(index, nsoftware.core.j2cs.ibq41n.a("CustomerRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n ag(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.b(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n ai(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.b(index, nsoftware.core.j2cs.ibq41n.a("SalesTaxCodeRef"));
			return result;
		}
		public void l(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.e(index, nsoftware.core.j2cs.ibq41n.a("ItemRef"), value);
		}
		public void o(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.e(index, nsoftware.core.j2cs.ibq41n.a("ItemGroupRef"), value);
		}
		public void u(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.e(index, nsoftware.core.j2cs.ibq41n.a("CustomerRef"), value);
		}
		public void n(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.e(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"), value);
		}
		public void v(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.e(index, nsoftware.core.j2cs.ibq41n.a("SalesTaxCodeRef"), value);
		}
		/// <summary>
		/// Setting a flat Rate clears the other pricing choices: RatePercent gets an empty string,
		/// and PriceLevelRef is blanked through both its e and c routes. For example, after f(2,
		/// 10) and then c(2, 500), item 2 holds Rate 500 with RatePercent empty. Neither this
		/// method nor f performs a version check.
		/// </summary>
		public void c(int index, int value)
		{
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("Rate"), value);
			this.a.b(index, nsoftware.core.j2cs.ibq41n.a("RatePercent"), nsoftware.core.j2cs.ibq41n.a(""));
			this.a.e(index, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef"), nsoftware.core.j2cs.ibq41n.a(""));
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef"), nsoftware.core.j2cs.ibq41n.a(""));
		}
		/// <summary>
		/// Inverse of c(index, value): RatePercent is set, and Rate plus both PriceLevelRef routes
		/// are blanked.
		/// </summary>
		public void f(int index, int value)
		{
			this.a.b(index, nsoftware.core.j2cs.ibq41n.a("Rate"), nsoftware.core.j2cs.ibq41n.a(""));
			this.a.a(index, nsoftware.core.j2cs.ibq41n.a("RatePercent"), value);
			this.a.e(index, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef"), nsoftware.core.j2cs.ibq41n.a(""));
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef"), nsoftware.core.j2cs.ibq41n.a(""));
		}
		/// <summary>
		/// Price levels require version 4.0: when ap("4.0") is false, ComponentException 752 is
		/// thrown before any field changes. Otherwise Rate and RatePercent are blanked and the
		/// reference is written through e; p below does the same through c.
		/// </summary>
		public void i(int index, nsoftware.core.j2cs.ibq41n value)
		{
			if (!ap(nsoftware.core.j2cs.ibq41n.a("4.0")))
			{
				throw new ComponentException(752, nsoftware.core.j2cs.ibq41n.a("QBXMLVersion must be 4.0 or higher to use Price Levels."));
			}
			this.a.b(index, nsoftware.core.j2cs.ibq41n.a("Rate"), nsoftware.core.j2cs.ibq41n.a(""));
			this.a.b(index, nsoftware.core.j2cs.ibq41n.a("RatePercent"), nsoftware.core.j2cs.ibq41n.a(""));
			this.a.e(index, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef"), value);
		}
		public void p(int index, nsoftware.core.j2cs.ibq41n value)
		{
			if (!ap(nsoftware.core.j2cs.ibq41n.a("4.0")))
			{
				throw new ComponentException(752, nsoftware.core.j2cs.ibq41n.a("QBXMLVersion must be 4.0 or higher to use Price Levels."));
			}
			this.a.b(index, nsoftware.core.j2cs.ibq41n.a("Rate"), nsoftware.core.j2cs.ibq41n.a(""));
			this.a.b(index, nsoftware.core.j2cs.ibq41n.a("RatePercent"), nsoftware.core.j2cs.ibq41n.a(""));
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef"), value);
		}
		public int aj(int index)
		{
			int result = this.a.h(index, nsoftware.core.j2cs.ibq41n.a("Rate"));
			return result;
		}
		public int l(int index)
		{
			int result = this.a.g(index, nsoftware.core.j2cs.ibq41n.a("RatePercent"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n z(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.b(index, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n ad(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.f(index, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef"));
			return result;
		}
		public void s(int index, nsoftware.core.j2cs.ibq41n value)
		{
			this.a.a(index, nsoftware.core.j2cs.ibq41n.a("ServiceDate"), value);
		}
		public nsoftware.core.j2cs.ibq41n x(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.a.e(index, nsoftware.core.j2cs.ibq41n.a("ServiceDate"));
			return result;
		}
		
		/// <summary>
		/// MarkupRate and MarkupRatePercent exclude each other the same way: setting one writes an
		/// empty string to the other.
		/// </summary>
		public void d(int index, int value)
		{
			this.a.c(index, nsoftware.core.j2cs.ibq41n.a("MarkupRate"), value);
			this.a.b(index, nsoftware.core.j2cs.ibq41n.a("MarkupRatePercent"), nsoftware.core.j2cs.ibq41n.a(""));
		}
		public int q(int index)
		{
			int result = this.a.h(index, nsoftware.core.j2cs.ibq41n.a("MarkupRate"));
			return result;
		}
		public void h(int index, int value)
		{
			this.a.b(index, nsoftware.core.j2cs.ibq41n.a("MarkupRate"), nsoftware.core.j2cs.ibq41n.a(""));
			this.a.a(index, nsoftware.core.j2cs.ibq41n.a("MarkupRatePercent"), value);
		}
		public int t(int index)
		{
			int result = this.a.g(index, nsoftware.core.j2cs.ibq41n.a("MarkupRatePercent"));
			return result;
		}
		
		/// <summary>
		/// Only fieldName "Items" is handled here, passing subFieldName, value and index straight
		/// to a.d; any other name goes to base.cg.
		/// </summary>
		internal override void cg(nsoftware.core.j2cs.ibq41n fieldName, nsoftware.core.j2cs.ibq41n subFieldName, nsoftware.core.j2cs.ibq41n value, int index)
		{
			if (fieldName.c("Items"))
			{
				this.a.d(index, subFieldName, value);
			}
			else
			{
				base.cg(fieldName, subFieldName, value, index);
			}
		}
		
		
		/// <summary>
		/// For "Items", a.a is tried first, and if it throws ComponentException, a.c is used for
		/// the same index and sub-field. An exception from a.c, or an exception of any other type
		/// from a.a, propagates to the caller.
		/// </summary>
		internal override nsoftware.core.j2cs.ibq41n ch(nsoftware.core.j2cs.ibq41n fieldName, nsoftware.core.j2cs.ibq41n subFieldName, int index)
		{
			nsoftware.core.j2cs.ibq41n result;
			if (fieldName.c("Items"))
			{
				try
				{
					result = this.a.a(index, subFieldName);
				}
				catch (ComponentException)
				{
					result = this.a.c(index, subFieldName);
				}
			}
			else
			{
				result = base.ch(fieldName, subFieldName, index);
			}
			return result;
		}
		
		/// <summary>
		/// The list, when present, receives the value before base.ci does; when nn is null, only
		/// the base handles it.
		/// </summary>
		protected internal override void ci(nsoftware.core.j2cs.ibq41n value)
		{
			if (this.nn != null)
			{
				this.nn.cb(value);
			}
			base.ci(value);
		}
		
		/// <summary>
		/// Stays null unless assigned. an and the readers after it call nn without a null check, so
		/// they need it set, whereas ci tolerates null.
		/// </summary>
		public LinkedTransactionList nn = null;
		public ListReferenceField no;
		public int an()
		{
			int result = this.nn.m();
			return result;
		}
		/// <summary>
		/// Reads with an empty sub-field key, unlike the readers below, which use the named keys
		/// TxnType, TxnDate, RefNumber, LinkType and Amount.
		/// </summary>
		public nsoftware.core.j2cs.ibq41n ae(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.nn.e(index, nsoftware.core.j2cs.ibq41n.a(""));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n af(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.nn.e(index, nsoftware.core.j2cs.ibq41n.a("TxnType"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n aa(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.nn.e(index, nsoftware.core.j2cs.ibq41n.a("TxnDate"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n o(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.nn.e(index, nsoftware.core.j2cs.ibq41n.a("RefNumber"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n n(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.nn.e(index, nsoftware.core.j2cs.ibq41n.a("LinkType"));
			return result;
		}
		public nsoftware.core.j2cs.ibq41n s(int index)
		{
			nsoftware.core.j2cs.ibq41n result = this.nn.e(index, nsoftware.core.j2cs.ibq41n.a("Amount"));
			return result;
		}
		
		/// <summary>
		/// Only "ItemsAggregate" is handled here: when element.a() is true, a.e() is returned; when
		/// it is false, element.b() is passed to a.b and an empty string is returned. All other
		/// settings go to base.dc.
		/// </summary>
		protected internal override nsoftware.core.j2cs.ibq41n dc(ConfigSetting element)
		{
			nsoftware.core.j2cs.ibq41n result;
			if (element.a(nsoftware.core.j2cs.ibq41n.a("ItemsAggregate")))
			{
				if (element.a())
				{
					result = this.a.e();
				}
				else
				{
					this.a.b(element.b());
					result = nsoftware.core.j2cs.ibq41n.a("");
				}
			}
			else
			{
				result = base.dc(element);
			}
			return result;
		}
	}
}
