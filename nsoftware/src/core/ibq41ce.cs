/*
 * Represents one list item whose kind, held in `itemType`, picks both the request element name and
 * the layout of its fields. The field objects are shared across kinds, and `arrange` rebuilds the
 * field table (`base.k`, `base.l`) and renames the shared fields for the current kind. It runs at
 * construction, whenever the kind changes, before each request body is written and before a
 * response is read. Writing (`c9`) adds the base body, then wraps any sales/purchase block fields
 * in their own element. Reading (`c7` and then `ci`) takes the kind from the response's root
 * element, parses the block separately, and reads only the line list that kind uses. Lookups by Id
 * or name go through `ItemQueryRq`, whatever the kind.
 */
using System;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// Item engine: one item of any of the eleven item types. The type (e()) names the request
	/// (ItemServiceAdd, ItemInventoryMod, ...); a query by Id or name asks for any type
	/// (ItemQueryRq) and the type is read back from the returned element (ItemServiceRet, ...).
	/// Each type writes its own fields in its own order; Service, NonInventory and OtherCharge
	/// put their sales and purchase fields in a SalesOrPurchase block, or in a SalesAndPurchase
	/// block once a purchase field is set.
	/// </summary>
	internal class ibq41ce : ibq41aj
	{
		/// <summary>
		/// The index is the item type, and `c1` returns the entry as the element name, so 8 gives
		/// "ItemOtherCharge"; entry 0 is used while no type is known.
		/// </summary>
		private static readonly string[] typeNames = {
			"Item", "ItemService", "ItemInventory", "ItemNonInventory", "ItemPayment", "ItemDiscount",
			"ItemSalesTax", "ItemSubtotal", "ItemOtherCharge", "ItemInventoryAssembly", "ItemGroup",
			"ItemSalesTaxGroup" };

		/// <summary>
		/// Starts at 0, which makes `arrange` take its default layout until `e(int)` or a response
		/// sets a type.
		/// </summary>
		private int itemType = 0;

		internal TextField idField;
		internal TextField timeCreatedField;
		internal TextField timeModifiedField;
		internal TextField editSequenceField;
		internal TextField nameField;
		internal ListReferenceField parentField;
		internal ListReferenceField salesTaxCodeField;
		internal TextField descriptionField;
		internal MoneyField priceField;
		internal FloatField pricePercentField;
		internal ListReferenceField accountField;
		internal TextField purchaseDescriptionField;
		internal MoneyField purchaseCostField;
		internal ListReferenceField cogsAccountField;
		internal ListReferenceField expenseAccountField;
		internal ListReferenceField preferredVendorField;
		internal ListReferenceField assetAccountField;
		internal FloatField reorderPointField;
		internal FloatField quantityOnHandField;
		internal MoneyField totalValueField;
		internal ibq41dr groupLines;
		/// <summary>
		/// Both line lists use the same "LineItems" name but differ in line element and item
		/// reference tag; `lines()` and `lineItemTag()` pick between them by type.
		/// </summary>
		internal ibq41dr assemblyLines;
		internal ibq41dv salesTaxItems;

		// Fields written inside the SalesOrPurchase / SalesAndPurchase block, and its tag ("" when
		// the type has none).
		private QBElement[] blockFields = new QBElement[0];
		/// <summary>
		/// Pairs with `blockFields`; an empty tag makes `c9` and `ci` skip block handling entirely.
		/// </summary>
		private string blockTag = "";

		/// <summary>
		/// The parent is kept only when it is an `ibq41cv`; `c6` must run here so the fields exist
		/// before any accessor is called.
		/// </summary>
		public ibq41ce(object parent, object component) : base(component)
		{
			if (parent is ibq41cv)
				kv = (ibq41cv)parent;
			c6();
		}

		internal override ibq41n c1()
		{
			return ibq41n.a(typeNames[itemType]);
		}

		protected internal override void c6()
		{
			idField = new TextField(this, ibq41n.a(""), ibq41n.a("Id"), ibq41n.a("ListID"), 2, 0, 2);
			timeCreatedField = new TextField(this, ibq41n.a(""), ibq41n.a("TimeCreated"), ibq41n.a("TimeCreated"), 2, 2, 0);
			timeModifiedField = new TextField(this, ibq41n.a(""), ibq41n.a("TimeModified"), ibq41n.a("TimeModified"), 2, 2, 0);
			editSequenceField = new TextField(this, ibq41n.a(""), ibq41n.a("EditSequence"), ibq41n.a("EditSequence"), 2, 0, 2, 16);
			nameField = new TextField(this, ibq41n.a(""), ibq41n.a("ItemName"), ibq41n.a("Name"), 0, 1, 2, 31);
			parentField = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Parent"), ibq41n.a("ParentRef"), 1, 1, 2);
			salesTaxCodeField = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("SalesTaxCode"), ibq41n.a("SalesTaxCodeRef"), 1, 1, 2);
			descriptionField = new TextField(this, ibq41n.a(""), ibq41n.a("Description"), ibq41n.a("Desc"), 1, 1, 2, 4095);
			priceField = new MoneyField(this, 0, ibq41n.a("Price"), ibq41n.a("Price"), 1, 1, 2);
			pricePercentField = new FloatField(this, 0, ibq41n.a("PricePercent"), ibq41n.a("PricePercent"), 1, 1, 2);
			accountField = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Account"), ibq41n.a("AccountRef"), 1, 1, 2);
			purchaseDescriptionField = new TextField(this, ibq41n.a(""), ibq41n.a("PurchaseDescription"), ibq41n.a("PurchaseDesc"), 1, 1, 2, 4095);
			purchaseCostField = new MoneyField(this, 0, ibq41n.a("PurchaseCost"), ibq41n.a("PurchaseCost"), 1, 1, 2);
			cogsAccountField = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("PurchaseCOGSAccount"), ibq41n.a("COGSAccountRef"), 1, 1, 2);
			expenseAccountField = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("PurchaseExpenseAccount"), ibq41n.a("ExpenseAccountRef"), 1, 1, 2);
			preferredVendorField = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("PurchasePreferredVendor"), ibq41n.a("PrefVendorRef"), 1, 1, 2);
			assetAccountField = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("PurchaseAssetAccount"), ibq41n.a("AssetAccountRef"), 1, 1, 2);
			reorderPointField = new FloatField(this, 0, ibq41n.a("InventoryReorderPoint"), ibq41n.a("ReorderPoint"), 1, 1, 2);
			// The quantity and value on hand are given when the item is created only.
			quantityOnHandField = new FloatField(this, 0, ibq41n.a("InventoryQuantityOnHand"), ibq41n.a("QuantityOnHand"), 1, 2, 2);
			totalValueField = new MoneyField(this, 0, ibq41n.a("InventoryTotalValue"), ibq41n.a("TotalValue"), 1, 2, 2);

			// The columns declared here are what `lineItemTag()` and "Quantity" later address by
			// name.
			groupLines = new ibq41dr(this, ibq41n.a("LineItems"), ibq41n.a("ItemGroupLine"), 1, 1, 2);
			groupLines.a(ibq41d2.a, ibq41n.a("Item"), ibq41n.a("ItemRef"), 0, 0, 2, 0);
			groupLines.a(ibq41d2.d, ibq41n.a("Quantity"), ibq41n.a("Quantity"), 1, 1, 2, 1);
			assemblyLines = new ibq41dr(this, ibq41n.a("LineItems"), ibq41n.a("ItemInventoryAssemblyLine"), 1, 1, 2);
			assemblyLines.a(ibq41d2.a, ibq41n.a("Item"), ibq41n.a("ItemInventoryRef"), 0, 0, 2, 0);
			assemblyLines.a(ibq41d2.d, ibq41n.a("Quantity"), ibq41n.a("Quantity"), 1, 1, 2, 1);
			salesTaxItems = new ibq41dv(this, ibq41n.a("SalesTaxItems"), ibq41n.a("ItemSalesTaxRef"), 1, 1, 2);

			// With `itemType` still 0, this gives the default layout listing every top-level
			// field.
			arrange(false);
		}

		/// <summary>
		/// Puts the fields of the current type in the field table, in the order the type's request
		/// takes them, and gives each its tag for that type. withPurchase chooses the
		/// SalesAndPurchase block over SalesOrPurchase.
		/// </summary>
		private void arrange(bool withPurchase)
		{
			// Every type starts its table with these five fields, in this order.
			QBElement[] head = { idField, timeCreatedField, timeModifiedField, editSequenceField, nameField };
			QBElement[] body;
			// Cleared first so that types without a block leave `blockTag` empty.
			blockFields = new QBElement[0];
			blockTag = "";
			switch (itemType)
			{
				// Service (1), NonInventory (3) and OtherCharge (8) keep only parent and tax code
				// at the top level; everything else goes into the block. In the SalesAndPurchase
				// form, `pricePercentField` is absent and the sales fields take "Sales…"/"Income…"
				// names.
				case 1:
				case 3:
				case 8:
					body = new QBElement[] { parentField, salesTaxCodeField };
					if (withPurchase)
					{
						blockTag = "SalesAndPurchase";
						tag(descriptionField, "SalesDesc");
						tag(priceField, "SalesPrice");
						tag(accountField, "IncomeAccountRef");
						blockFields = new QBElement[] { descriptionField, priceField, accountField, purchaseDescriptionField, purchaseCostField, expenseAccountField, preferredVendorField };
					}
					else
					{
						blockTag = "SalesOrPurchase";
						tag(descriptionField, "Desc");
						tag(priceField, "Price");
						tag(pricePercentField, "PricePercent");
						tag(accountField, "AccountRef");
						blockFields = new QBElement[] { descriptionField, priceField, pricePercentField, accountField };
					}
					break;
				// Inventory (2) and assembly (9) have no block; the sales, purchase and stock
				// fields sit at the top level. An assembly adds its lines after the reorder point,
				// which it names "BuildPoint".
				case 2:
				case 9:
					tag(descriptionField, "SalesDesc");
					tag(priceField, "SalesPrice");
					tag(accountField, "IncomeAccountRef");
					tag(reorderPointField, itemType == 9 ? "BuildPoint" : "ReorderPoint");
					if (itemType == 9)
						body = new QBElement[] { parentField, salesTaxCodeField, descriptionField, priceField, accountField, purchaseDescriptionField, purchaseCostField, cogsAccountField, preferredVendorField, assetAccountField, reorderPointField, assemblyLines, quantityOnHandField, totalValueField };
					else
						body = new QBElement[] { parentField, salesTaxCodeField, descriptionField, priceField, accountField, purchaseDescriptionField, purchaseCostField, cogsAccountField, preferredVendorField, assetAccountField, reorderPointField, quantityOnHandField, totalValueField };
					break;
				// Payment: only a description and the deposit account.
				case 4:
					tag(descriptionField, "ItemDesc");
					tag(accountField, "DepositToAccountRef");
					body = new QBElement[] { descriptionField, accountField };
					break;
				// Discount writes parent before description and the tax code after it, a different
				// order from the other types; `priceField` carries the rate.
				case 5:
					tag(descriptionField, "ItemDesc");
					tag(priceField, "DiscountRate");
					tag(pricePercentField, "DiscountRatePercent");
					tag(accountField, "AccountRef");
					body = new QBElement[] { parentField, descriptionField, salesTaxCodeField, priceField, pricePercentField, accountField };
					break;
				// Sales tax: `priceField` is written as the tax rate.
				case 6:
					tag(descriptionField, "ItemDesc");
					tag(priceField, "TaxRate");
					body = new QBElement[] { descriptionField, priceField };
					break;
				case 7:
					tag(descriptionField, "ItemDesc");
					body = new QBElement[] { descriptionField };
					break;
				case 10:
					tag(descriptionField, "ItemDesc");
					body = new QBElement[] { descriptionField, groupLines };
					break;
				// Sales tax group: description, then the list of sales tax item references.
				case 11:
					tag(descriptionField, "ItemDesc");
					body = new QBElement[] { descriptionField, salesTaxItems };
					break;
				// Reached for type 0 and any value outside 1–11, since `e(int)` accepts 0.
				default:
					// Type not known yet: every field, under the names a response of any type uses
					// at the top level.
					tag(descriptionField, "SalesDesc");
					tag(priceField, "SalesPrice");
					tag(accountField, "IncomeAccountRef");
					tag(reorderPointField, "ReorderPoint");
					body = new QBElement[] { parentField, salesTaxCodeField, descriptionField, priceField, pricePercentField, accountField, purchaseDescriptionField, purchaseCostField, cogsAccountField, expenseAccountField, preferredVendorField, assetAccountField, reorderPointField, quantityOnHandField, totalValueField };
					break;
			}
			// The head comes first, then the body; for example, subtotal (7) gives 5 + 1 = 6
			// entries, and `l` becomes 6.
			base.k = new QBElement[head.Length + body.Length];
			Array.Copy(head, base.k, head.Length);
			Array.Copy(body, 0, base.k, head.Length, body.Length);
			base.l = base.k.Length;
		}

		/// <summary>
		/// Because field objects are shared across types, each branch must rename any field whose
		/// tag differs from the last layout, or it would be written under the old name.
		/// </summary>
		private static void tag(QBElement field, string name)
		{
			field.r(ibq41n.a(name));
		}

		/// <summary>
		/// Only these four fields switch a block to SalesAndPurchase; the COGS and asset account
		/// fields do not count.
		/// </summary>
		private bool purchaseSet()
		{
			return purchaseDescriptionField.a9() || purchaseCostField.a9() || expenseAccountField.a9() || preferredVendorField.a9();
		}

		/// <summary>
		/// The request body: the type's fields, then its sales/purchase block (SalesOrPurchaseMod
		/// and SalesAndPurchaseMod in an update).
		/// </summary>
		protected internal override ibq41n c9(int operation)
		{
			// Rearranging first makes the block choice reflect purchase fields set since the last
			// call.
			arrange(purchaseSet());
			ibq41n body = base.c9(operation);
			if (blockTag.Length == 0)
				return body;
			ibq41n block = ibq41n.a("");
			for (int i = 0; i < blockFields.Length; i++)
				block = ibq41n.a(block, blockFields[i].l(operation));
			// If no block field writes anything, no empty block element is emitted.
			if (block.b() == 0)
				return body;
			// An update (operation 1) adds "Mod", so the tags become
			// `<SalesOrPurchaseMod>…</SalesOrPurchaseMod>`.
			string name = operation == 1 ? blockTag + "Mod" : blockTag;
			return ibq41n.a(ibq41n.a(body, ibq41n.a("<" + name + ">")), ibq41n.a(block, ibq41n.a("</" + name + ">")));
		}

		// Queries ask for an item of any type.
		internal override ibq41n c2()
		{
			// `c3` closes this opening after the Id; it queries all item types, not just the
			// current one.
			return ibq41n.a("<ItemQueryRq><ListID>");
		}

		internal override ibq41n c3()
		{
			ibq41n request = ibq41n.a("</ListID>");
			// `<OwnerID>0</OwnerID>` is added only when `ap("2.0")` is true and `bt()` is false.
			if (ap(ibq41n.a("2.0")) && !bt())
				request = ibq41n.a(request, ibq41n.a("<OwnerID>0</OwnerID>"));
			return ibq41n.a(request, ibq41n.a("</ItemQueryRq>"));
		}

		internal override ibq41n ac()
		{
			return ibq41n.a("<ItemQueryRq><FullName>");
		}

		internal override ibq41n al()
		{
			ibq41n request = ibq41n.a("</FullName>");
			if (ap(ibq41n.a("2.0")) && !bt())
				request = ibq41n.a(request, ibq41n.a("<OwnerID>0</OwnerID>"));
			return ibq41n.a(request, ibq41n.a("</ItemQueryRq>"));
		}

		/// <summary>
		/// Reads an item: its type from the returned element (ItemServiceRet gives Service), then
		/// the fields of that type.
		/// </summary>
		protected internal override void c7(ibq41n response, bool markChanged)
		{
			// A null response is read as empty text, which leaves the type unchanged.
			string text = ibq41n.a(response) ?? "";
			int start = text.IndexOf('<');
			// Skips tags that begin with "<?" or "<!" to reach the first element.
			while (start != -1 && start + 1 < text.Length && (text[start + 1] == '?' || text[start + 1] == '!'))
				start = text.IndexOf('<', start + 1);
			if (start != -1)
			{
				int end = start + 1;
				// The root name runs over letters, digits and underscores.
				while (end < text.Length && (char.IsLetterOrDigit(text[end]) || text[end] == '_'))
					end++;
				string root = text.Substring(start + 1, end - start - 1);
				// A trailing "Ret" is dropped, so "<ItemServiceRet>" becomes "ItemService", which
				// is index 1.
				if (root.EndsWith("Ret"))
					root = root.Substring(0, root.Length - 3);
				int type = Array.IndexOf(typeNames, root);
				// "Item" (0) and unknown names keep the previous type.
				if (type > 0)
					itemType = type;
			}
			// The block form follows the response text; `arrange` must run before `base.c7` so the
			// fields match this type's tags.
			arrange(text.IndexOf("<SalesAndPurchase>") != -1);
			base.c7(response, markChanged);
		}

		/// <summary>
		/// After the top-level fields: the fields inside the sales/purchase block, and the line and
		/// sales tax item lists.
		/// </summary>
		protected internal override void ci(ibq41n response)
		{
			if (blockTag.Length > 0)
			{
				// Only the first opening tag and the first closing tag are used, and the closing
				// tag must come after the opening one.
				int open = response.f("<" + blockTag + ">");
				int close = response.f("</" + blockTag + ">");
				if (open != -1 && close > open)
				{
					XmlUtil doc = new XmlUtil();
					try
					{
						doc.p();
						((XmlParser)doc).d(true);
						// The `+ 3` covers the "</" and ">" of the closing tag: for
						// "SalesOrPurchase" (15 characters), the slice ends 18 past `close`.
						doc.k(ibq41n.a(response.a(open, close + blockTag.Length + 3)));
						doc.m(ibq41n.a("/" + blockTag));
						// Children are addressed by 1-based position; a child with no children
						// gives its text, otherwise `f(path)` is used.
						int count = doc.n();
						ibq41n[] names = new ibq41n[count];
						ibq41n[] values = new ibq41n[count];
						for (int i = 0; i < count; i++)
						{
							ibq41n path = ibq41n.a("/" + blockTag + "/[" + (i + 1) + "]");
							doc.m(path);
							names[i] = doc.o();
							values[i] = doc.n() == 0 ? doc.m() : doc.f(path);
						}
						// Each block field picks its own value from the collected names and
						// values.
						for (int i = 0; i < blockFields.Length; i++)
							a(blockFields[i], names, values, count, false);
					}
					catch (ibq41ea ex)
					{
						// Parser errors become error 901, carrying the parser message and the
						// response.
						throw new ComponentException(901, ibq41n.a(ibq41n.a("Error in XML Parser:"), ex.c0()), response);
					}
				}
			}
			// Only the list for the current type is read.
			if (itemType == 9)
				assemblyLines.cb(response);
			else if (itemType == 10)
				groupLines.cb(response);
			else if (itemType == 11)
				salesTaxItems.cb(response);
			base.ci(response);
		}

		/// <summary>
		/// Every type except assembly (9) uses the group lines, including types that have no lines
		/// at all.
		/// </summary>
		private ibq41dr lines()
		{
			return itemType == 9 ? assemblyLines : groupLines;
		}

		/// <summary>
		/// Must match the item column tags declared for each list in `c6`.
		/// </summary>
		private ibq41n lineItemTag()
		{
			return ibq41n.a(itemType == 9 ? "ItemInventoryRef" : "ItemRef");
		}

		// Item type.
		public int e() { return itemType; }
		/// <summary>
		/// Accepts 0 to 11, then rearranges while keeping the current block choice.
		/// </summary>
		public void e(int value)
		{
			if (value < 0 || value >= typeNames.Length)
				throw new ComponentException(104, ibq41n.a("Invalid value for ItemType: " + value + "."));
			itemType = value;
			arrange(purchaseSet());
		}

		// Id, name and parent.
		public ibq41n aa() { return idField.a(); }
		public ibq41n h() { return nameField.a(); }
		public void k(ibq41n value) { nameField.b(value); }
		public ibq41n z() { return parentField.a(); }
		public void m(ibq41n value) { parentField.b(value); }
		public ibq41n ad() { return parentField.b(); }
		public void h(ibq41n value) { parentField.a(value); }

		// Sales side.
		public ibq41n v() { return descriptionField.a(); }
		public void j(ibq41n value) { descriptionField.b(value); }
		public int w() { return priceField.a(); }
		public void i(int value) { priceField.a(value); }
		public int q() { return pricePercentField.ax(); }
		public void k(int value) { pricePercentField.a(value); }
		public ibq41n ab() { return accountField.a(); }
		public void f(ibq41n value) { accountField.b(value); }
		public ibq41n m() { return accountField.b(); }
		public void t(ibq41n value) { accountField.a(value); }
		public ibq41n f() { return salesTaxCodeField.a(); }
		public void e(ibq41n value) { salesTaxCodeField.b(value); }
		public ibq41n s() { return salesTaxCodeField.b(); }
		public void q(ibq41n value) { salesTaxCodeField.a(value); }

		// Purchase side.
		public ibq41n j() { return purchaseDescriptionField.a(); }
		public void i(ibq41n value) { purchaseDescriptionField.b(value); }
		public int l() { return purchaseCostField.a(); }
		public void c(int value) { purchaseCostField.a(value); }
		public ibq41n n() { return expenseAccountField.a(); }
		public void o(ibq41n value) { expenseAccountField.b(value); }
		public ibq41n p() { return expenseAccountField.b(); }
		public void r(ibq41n value) { expenseAccountField.a(value); }
		public ibq41n d() { return cogsAccountField.a(); }
		public void d(ibq41n value) { cogsAccountField.b(value); }
		public ibq41n k() { return cogsAccountField.b(); }
		public void l(ibq41n value) { cogsAccountField.a(value); }
		public ibq41n y() { return assetAccountField.a(); }
		public void u(ibq41n value) { assetAccountField.b(value); }
		public ibq41n x() { return assetAccountField.b(); }
		public void s(ibq41n value) { assetAccountField.a(value); }
		public ibq41n r() { return preferredVendorField.a(); }
		public void g(ibq41n value) { preferredVendorField.b(value); }
		public ibq41n u() { return preferredVendorField.b(); }
		public void n(ibq41n value) { preferredVendorField.a(value); }

		// Inventory.
		public int o() { return quantityOnHandField.ax(); }
		public void g(int value) { quantityOnHandField.a(value); }
		public int c() { return reorderPointField.ax(); }
		public void l(int value) { reorderPointField.a(value); }
		public int g() { return totalValueField.a(); }
		public void a(int value) { totalValueField.a(value); }

		// Line items of a group or an assembly: item Id, item name, quantity.
		public int t() { return lines().m(); }
		/// <summary>
		/// Acts on the list of the current type, so set the type before the line count.
		/// </summary>
		public void b(int count) { lines().a(count); }
		public ibq41n d(int index) { return lines().b(index, lineItemTag()); }
		public void b(int index, ibq41n value) { lines().e(index, lineItemTag(), value); }
		public ibq41n h(int index) { return lines().f(index, lineItemTag()); }
		public void a(int index, ibq41n value) { lines().c(index, lineItemTag(), value); }
		/// <summary>
		/// Line quantity, read through the "Quantity" column.
		/// </summary>
		public int j(int index) { return lines().g(index, ibq41n.a("Quantity")); }
		public void a(int index, int value) { lines().a(index, ibq41n.a("Quantity"), value); }

		// Sales tax items of a sales tax group.
		public int i() { return salesTaxItems.m(); }
		public void m(int count) { salesTaxItems.a(count); }
		/// <summary>
		/// Sales tax items are addressed by their "ListID" and "FullName" columns.
		/// </summary>
		public ibq41n n(int index) { return salesTaxItems.c(index, ibq41n.a("ListID")); }
		public void c(int index, ibq41n value) { salesTaxItems.b(index, ibq41n.a("ListID"), value); }
		public ibq41n f(int index) { return salesTaxItems.c(index, ibq41n.a("FullName")); }
		public void d(int index, ibq41n value) { salesTaxItems.b(index, ibq41n.a("FullName"), value); }
	}
}
