namespace nsoftware.core
{
using System;

using nsoftware.core.j2cs;

/// <summary>Item contains the fields returned in ItemRet and Item txn add requests for inventory transactions and is a child object for all others.</summary>
internal abstract class ibq41ee : ibq41du
{
     protected internal ibq41n mw;
     protected internal ibq41n mx;
	protected internal ibq41n my = ibq41n.a("");
	protected internal ibq41n mz = ibq41n.a("");

	internal void b(ibq41n value)
	{
		mz = ibq41n.a("");
		my = value.a();
	}
    
	internal ibq41n e()
	{
		ibq41n result;
		result = (mz.b() > 0) ? mz : my;
		return result;
	}

	internal void c(ibq41n name)
	{
		mw = name;
	}
	internal void d(ibq41n name)
	{
		mx = name;
	}

	internal override ibq41n a3()
	{
		ibq41n result;
		result = ibq41n.a(mw, TagSuffix());
		return result;
	}
	private ibq41n TagSuffix()
	{
		ibq41n result;
		result = ibq41n.a((y()) ? ibq41n.a("Add") : ibq41n.a("Ret"));
		return result;
	}

	protected internal override ibq41n a4()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("<"), mw), ibq41n.a("Add>"));
		return result;
	}

	protected internal override ibq41n a5()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("</"), mw), ibq41n.a("Add>"));
		return result;
	}

	protected internal override ibq41n a6()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("<"), mw), ibq41n.a("Mod>"));
		return result;
	}

	protected internal override ibq41n a7()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("</"), mw), ibq41n.a("Mod>"));
		return result;
	}

	protected internal ibq41n j()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("<"), mx), ibq41n.a("Add>"));
		return result;
	}

	protected internal ibq41n k()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("</"), mx), ibq41n.a("Add>"));
		return result;
	}

	protected internal ibq41n g()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("<"), mx), ibq41n.a("Mod>"));
		return result;
	}

	protected internal ibq41n h()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("</"), mx), ibq41n.a("Mod>"));
		return result;
	}

	protected internal ibq41n f()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("<"), a3()), ibq41n.a(">"));
		return result;
	}

	protected internal ibq41n i()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a("</"), a3()), ibq41n.a(">"));
		return result;
	}
     
     protected internal ibq41n l()
     {
    	 ibq41n result;
		 result = a3();
		 return result;
    }

	protected internal ibq41n d()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), mx), TagSuffix()), ibq41n.a(">"));
		return result;
	}
    
	protected internal ibq41n c()
	{
		ibq41n result;
		result = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("</"), mx), TagSuffix()), ibq41n.a(">"));
		return result;
	}
    
     protected internal ibq41n b()
     {
    	ibq41n result;
		result = ibq41n.a(mx, TagSuffix());
		return result;
    }

	internal ibq41ee(object owner, ibq41n name, ibq41n elementName, int arg3, int arg4, int arg5)
		: base(owner, name, elementName, arg3, arg4, arg5)
    	{ 
    		my = ibq41n.a("");
    		mz = ibq41n.a("");
    	}
	
	/// <summary>Returns the line item sublist for an item group line of a complex txn</summary>
	/// <returns>sublist</returns>
	internal ibq41n a(int index, int mode)
	{
		ibq41n sublist;
		sublist = (mode == 1) ? g() : j();	// open tag
		if (i(index, ibq41n.a("TxnLineID")) && mode == 1) 
			sublist = ibq41n.a(sublist, e(ibq41n.a("TxnLineID")).a(c(index, ibq41n.a("TxnLineID")), ae()));
		if (i(index, ibq41n.a("ItemGroupRef")))  
			sublist = ibq41n.a(sublist , e(ibq41n.a("ItemGroupRef")).a(c(index, ibq41n.a("ItemGroupRef")), ae()));
		if (i(index, ibq41n.a("Quantity")))  
			sublist = ibq41n.a(sublist , e(ibq41n.a("Quantity")).a(c(index, ibq41n.a("Quantity")), ae()));
		ibq41n result;
		result = ibq41n.a(sublist, (mode == 1) ? h() : k());	//close tag
		return result;
	}

	/// <summary>Outputs requests for this object, recursively calls children Output's</summary>
	/// <param name="index">index of this object into array of all Item WrapSets</param>
	/// <param name="mode">1 for a modify request, otherwise an add request</param>
	/// <returns>string output</returns>
	internal override ibq41n b5(int index, int mode)
	{
		if (i(index, ibq41n.a("ItemRef")) && i(index, ibq41n.a("ItemGroupRef")) && mode == 1) 
			throw new ComponentException(421, ibq41n.a("Update is not supported for transactions with line item groups."));
		ibq41n result;
		if (i(index, ibq41n.a("ItemGroupRef"))) {
			result = a(index, mode);
		}
		else {
			result = base.b5(index, mode);
		}
		return result;
	}

	/// <summary>true if the field name is ItemGroupRef</summary>
	internal override bool a8(ibq41n fieldName)
	{
		bool result;
		result = fieldName.c("ItemGroupRef");
		return result;
	}

	/// <summary>true if at least one item added or modified</summary>
	internal override bool a9()
	{
		bool result;
		if (my.b() > 0) result = true;
		else {
			for (int line = 0; line < m(); line++) {
				if (i(line, ibq41n.a("ItemRef"))) {
					result = true;
					return result;
				}
				if (i(line, ibq41n.a("ItemGroupRef"))) {
					result = true;
					return result;
				}
			}
			result = false;
		}
		return result;
	}

	/// <summary>parses a vector of ItemRet WrapSets into an array of internal ibq41n</summary>
	/// <param name="xml">ItemRet object from the server</param>
	internal override void cb(ibq41n xml)
	{
		XmlUtil parser = new XmlUtil(); // parser for syntax checking
		int count = 0;
		ibq41n[] lines = new ibq41n[1000];
		ibq41n[] groupRefs = new ibq41n[1000];
		try 
		{
			parser.p();
			((XmlParser)parser).d(true);
			parser.k(ibq41n.a(ibq41n.a(ibq41n.a("<DummyTag>"), xml), ibq41n.a("</DummyTag>")));
			parser.m(ibq41n.a("/DummyTag"));
			int childCount = parser.n();
			for (int child = 0; child < childCount; child++) {
				parser.m(ibq41n.a("/DummyTag/[" + (child + 1) + "]"));
				if (parser.o().c(ibq41n.a(l()))) {
					lines[count] = ibq41n.a(ibq41n.a(f(), parser.f(ibq41n.a("/DummyTag/[" + (child + 1) + "]"))), i());
					groupRefs[count] = ibq41n.a("");
					count++;
				}
				else if (parser.o().c(ibq41n.a(b())) && !y()) // This Item is really an ItemGroup with ItemLines
				{
					int groupChildCount = parser.n();
					parser.m(ibq41n.a("/DummyTag/[" + (child + 1) + "]/ItemGroupRef"));
					ibq41n groupRef = parser.a();
					for (int groupChild = 0; groupChild < groupChildCount; groupChild++) {
						parser.m(ibq41n.a("/DummyTag/[" + (child + 1) + "]/[" + (groupChild + 1) + "]"));
						if (parser.o().c(ibq41n.a(l()))) {
							lines[count] = ibq41n.a(ibq41n.a(f(), parser.f(ibq41n.a("/DummyTag/[" + (child + 1) + "]/[" + (groupChild + 1) + "]"))), i());
							groupRefs[count] = groupRef;
							count++;
						}
					}
				}
				else if (parser.o().c(ibq41n.a(b())) && y())
				{
					lines[count] = ibq41n.a(ibq41n.a(d(), parser.f(ibq41n.a("/DummyTag/[" + (child + 1) + "]"))), c());
					groupRefs[count] = ibq41n.a("");
					count++;
				}
			}
		} 
		catch (ibq41ea ex) 
		{
			throw new ComponentException(901, ibq41n.a(ibq41n.a("Error: Malformed XML in Item.setValueFromString: "), ex.c0()), xml);
		}
		base.a(count);
		for (int line = 0; line < count; line++) // after base.a everything is initialized
		{ 
			a(lines[line], line);
			if (i(line, ibq41n.a("ItemRef")) && !groupRefs[line].c("")) 
				b(line, ibq41n.a("ItemGroupRef"), groupRefs[line]);
		} // store the group ref with lines that belong to an item group
	}

	/// <summary>This method is used to parse a single *ret which is inside a *mod element and could be any object type - used by qs, sr, cm, inventoryadjustment</summary>
	/// <param name="xml"></param>
	internal void a(ibq41n xml)
	{
		int itemPos = xml.f(ibq41n.a(f()));
		int groupPos = xml.f(ibq41n.a(d()));
		if (itemPos == -1 && groupPos == -1) base.a(0); 
		else {
			int start;
			if (itemPos == -1) start = groupPos; // first open tag
			else if (groupPos == -1) start = itemPos; // first open tag
			else if (itemPos < groupPos) start = itemPos;
			else start = groupPos;

			itemPos = xml.d(ibq41n.a(i())) + i().b();
			groupPos = xml.d(ibq41n.a(c())) + c().b();

			if (itemPos == (i().b() - 1) && groupPos == (c().b() - 1)) 
				throw new ComponentException(901, ibq41n.a("Malformed XML in GetAllItemRets!"), xml);

			// end of the last closing tag
			int end;
			if (itemPos < groupPos) end = groupPos;
			else end = itemPos;
			cb(ibq41n.a(xml.a(start, end)));
			mz = ibq41n.a(xml.a(start, end).Trim());
			my = ibq41n.a("");
		}
	}

	/// <summary>Returns the stored line text if set, otherwise the value of the base class.</summary>
	internal override ibq41n ca()
	{
		try
		{
			if (my.b() > 0) return my;
			else return base.ca();
		}
		catch (ComponentException ex)
		{
			if (ae().a1()) throw ex;
			else return ibq41n.a("");
		}
	}
}

}
