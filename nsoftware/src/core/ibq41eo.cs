/*
 * Builds the add request for one inventory adjustment line. The constructor registers the line's
 * fields and sets the tag prefix. b5 finds the ItemRef, NewQuantity and NewValue definitions,
 * reads their values for the given line, and writes them between the prefix's Add open and close
 * tags. If a value is present it writes a ValueAdjustment block, which may also carry the
 * quantity; otherwise it writes only a QuantityAdjustment block.
 */
namespace nsoftware.core
{
using nsoftware.core.j2cs;

/// <summary>Inventory adjustment Line Item</summary>
internal class ibq41eo : ibq41ee
{
     internal ibq41eo(object owner, ibq41n name, ibq41n elementName, int arg3, int arg4, int arg5)
		: base(owner, name, elementName, arg3, arg4, arg5)
      	{ 
				mw = ibq41n.a("InventoryAdjustment");
				mx = ibq41n.a("Error: not initialized"); 
				a(ibq41d2.c,ibq41n.a("LineId"),ibq41n.a("TxnLineID"),2,2,0,0);
				a(ibq41d2.a,ibq41n.a("Item"),ibq41n.a("ItemRef"),0,2,2,0);
				a(ibq41d2.d,ibq41n.a("NewQuantity"),ibq41n.a("NewQuantity"),1,2,1,0);
				a(ibq41d2.b,ibq41n.a("NewValue"),ibq41n.a("NewValue"),1,2,1,0);
				a(ibq41d2.d,ibq41n.a("QuantityDifference"),ibq41n.a("QuantityDifference"),2,2,0,0);
				a(ibq41d2.b,ibq41n.a("ValueDifference"),ibq41n.a("ValueDifference"),2,2,0,0);
				// This replaces the mw set above, so a4 and a5 emit tags named elementName
				// followed by "LineAdd".
				c(ibq41n.a(elementName, ibq41n.a("Line")));
      	}
	

	internal override ibq41n b5(int index, int mode)
	{
		JStringBuilder builder = new JStringBuilder(); // Outputs will be appended to this buffer
		int itemField = -1, quantityField = -1, valueField = -1;
		// Field positions are looked up by tag name on each call, so the order of registration in
		// the constructor does not matter here.
		for (int field = 0; field < mv.c(); field++) 
		{
			if (((FieldDefinition)mv.b(field)).aei.c("ItemRef")) 
				itemField = field;
			
			else if (((FieldDefinition)mv.b(field)).aei.c("NewQuantity")) 
				quantityField = field;
			
			else if (((FieldDefinition)mv.b(field)).aei.c("NewValue")) 
				valueField = field;
		}
		ibq41n item = c(index, ibq41n.a("ItemRef"));
		ibq41n value;
		ibq41n quantity = c(index, ibq41n.a("NewQuantity"));
		value = c(index, ibq41n.a("NewValue"));
		ibq41n result;
		// The mode argument is not consulted. A line gives empty output unless the ItemRef check d
		// passes and at least one of NewQuantity or NewValue passes it too.
		if (!((FieldDefinition)mv.b(itemField)).d(item)) result = ibq41n.a("");
		else if(!((FieldDefinition)mv.b(quantityField)).d(quantity) && !((FieldDefinition)mv.b(valueField)).d(value)) result = ibq41n.a("");
		else {
			builder.a(ibq41n.a(a4()));
			builder.a(ibq41n.a(((FieldDefinition)mv.b(itemField)).a(item)));
			// When both are set, the quantity is written inside ValueAdjustment ahead of the
			// value.
			if (((FieldDefinition)mv.b(valueField)).d(value)) {
				builder.a("<ValueAdjustment>");
				if (((FieldDefinition)mv.b(quantityField)).d(quantity)) 
					builder.a(ibq41n.a(((FieldDefinition)mv.b(quantityField)).a(quantity)));
				builder.a(ibq41n.a(((FieldDefinition)mv.b(valueField)).a(value)));
				builder.a("</ValueAdjustment>");
			}
			else {
				builder.a("<QuantityAdjustment>");
				builder.a(ibq41n.a(((FieldDefinition)mv.b(quantityField)).a(quantity)));
				builder.a("</QuantityAdjustment>");
			}
			builder.a(ibq41n.a(a5()));
			result = builder.b();
		}
		return result;
	}
	
}
}
