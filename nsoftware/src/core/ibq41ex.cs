namespace nsoftware.core
{
using nsoftware.core.j2cs;

/// <summary>Children of TxnVoid and TxnDeleted, such as TxnVoid_PurchaseOrder</summary>
internal abstract class ibq41ex : QBProtocol
{
     public MoneyField b;
     public MoneyField nb;
     public TextField d;
     public bool na = false;  // include linked transactions in queries

	public ibq41ex(object owner) : base(owner)
	{
	}

	/// <summary>index of the child object that parses the query response, or -1</summary>
	internal abstract  int b6();
	/// <summary>index of the child line item object that parses the response, or -1</summary>
	internal abstract  int b7();

	/// <summary>Sets whether linked transactions are included in queries</summary>
	public void c(bool include)  { na = include; }
	public bool ar() { bool include; include = na; return include; }

	internal ibq41n @as() { ibq41n request; request = ibq41n.a(ibq41n.a(ibq41n.a("<TxnVoidRq><TxnVoidType>"), c1()), ibq41n.a("</TxnVoidType>")); return request; }
     internal ibq41n ap() { ibq41n request; request = ibq41n.a(""); return request; }  // TxnVoid has no details, just id
     internal override  ibq41n c4()
     {
     	ibq41n request;
		request = ibq41n.a(ibq41n.a(ibq41n.a("<TxnDelRq><TxnDelType>"), c1()), ibq41n.a("</TxnDelType>"));
		return request;
     }
     internal override  ibq41n c5() { ibq41n request; request = ibq41n.a(""); return request; }  // Txndel has no details, just id - just add with new elementname/etc.

	/// <summary>Start of the query request for a single transaction id</summary>
	internal override ibq41n c2()
	{
		ibq41n request;
		request = ibq41n.a(ibq41n.a(ibq41n.a("&lt;"[0] == '&' ? "<" : "<"), c1()), ibq41n.a("QueryRq><TxnID>"));
		return request;
	}

	/// <summary>End of the query request; includes OwnerID 0 if the version is 2.0 or later</summary>
	internal override  ibq41n c3() 
     { 
    	ibq41n request;
		request = ibq41n.a("");
		if (!bt())
			request = ibq41n.a(request, ibq41n.a("<IncludeLineItems>true</IncludeLineItems>"));
		if (ar()) 
			request = ibq41n.a(request, ibq41n.a("<IncludeLinkedTxns>true</IncludeLinkedTxns>"));
		if (ap(ibq41n.a("2.0")) && !bt())
			request = ibq41n.a(request, ibq41n.a("<OwnerID>0</OwnerID>"));
		request = ibq41n.a(request, ibq41n.a(ibq41n.a(ibq41n.a("</"), c1()), ibq41n.a("QueryRq>")));
		ibq41n result;
		result = request;
		return result; 
     }

	/// <summary>Voids the transaction; only supported for some transaction types</summary>
     public void ao()
     {
    	if (!c1().c("Invoice") && !c1().c("SalesReceipt") && !c1().c("CreditMemo") && !c1().c("Bill") &&
    		!c1().c("VendorCredit") && !c1().c("Check") && !c1().c("CreditCardCharge") && !c1().c("CreditCardCredit") &&
    		!c1().c("JournalEntry") && !c1().c("Deposit") && !c1().c("InventoryAdjustment"))
    		 throw new ComponentException(999, ibq41n.a(ibq41n.a("Internal error: Cancel not supported for "), c1()));
		ibq41n request = c8(6, @as(), ap());
		base.a(request, 6);
     }

    /// <summary>return the sublist of xml that lies between the open and close tags named tag</summary>
	protected internal ibq41n a(ibq41n xml, ibq41n tag)
	{
		int start = xml.f(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), tag), ibq41n.a(">"))));
		ibq41n result;
		if (start == -1) result = ibq41n.a("");
		else {
			ibq41n closeTag = ibq41n.a(ibq41n.a(ibq41n.a("</"), tag), ibq41n.a(">"));
			int end = xml.d(ibq41n.a(closeTag)) + closeTag.b();
			if (end == closeTag.b() - 1) throw new ComponentException(901, ibq41n.a(ibq41n.a("Malformed XML : "), tag), xml);
			result = ibq41n.a(xml.a(start, end));
		}
		return result;
	}

    /// <summary>return subsection of xml that begins with c_qbobject (QueryRs)</summary>
	protected internal ibq41n aa(ibq41n xml)
	{
		ibq41n result;
		result = a(xml, ExpenseLineList.a(aw()));
		return result;
	}

	/// <summary>Passes the response to the child objects that parse it</summary>
	protected internal override void ci(ibq41n xml)
	{
		if (b6() != -1) {
			ibq41n section;
			section = aa(xml);
			k[b6()].cb(section);
		}
		if (b7() != -1) ((ibq41ee)k[b7()]).a(xml);
	}

	/// <summary>the set method used to input attribute values - for indiviudal fields of query objects -- NOTE:  assumption, the only member that needs
	/// to be passed down thru an ARGin object is TransactionID (for query AND modify ops)</summary>
	/// <param name="arg">value to set</param>
	protected internal override ibq41n dc(ConfigSetting arg)
	{
		ibq41n result;
		if (arg.a(ibq41n.a("TransactionId"))) {  // special case
			if (arg.a()) {
				arg = new ConfigSetting(ibq41n.a("Id"));
				result = base.dc(arg);
			}
			else {
				arg = new ConfigSetting(ibq41n.a(ibq41n.a("Id="), arg.b()));
				result = base.dc(arg);
			}
			return result;
		}
		else if (arg.a(ibq41n.a("ro-TransactionId"))) { // relative owner special case for PaymentToDeposit
			if (arg.a()) {
				arg = new ConfigSetting(ibq41n.a("ro-Id"));
				result = base.dc(arg);
			}
			else {
				arg = new ConfigSetting(ibq41n.a(ibq41n.a("ro-Id="), arg.b()));
				result = base.dc(arg);
			}
			return result;
		}
		else if (arg.a(ibq41n.a("IncludeLinkedTxns"))) {
			if (!arg.a())
				na = arg.g();
			else {
				result = ibq41n.a(na ? "True" : "False");
				return result;
			}
		}
		else if (arg.a(ibq41n.a("Tax1Total"))) {
			if (!arg.a()) 
				b.cb(arg.b());
			else {
				result = b.az();
				return result;
			}
		}
		else if (arg.a(ibq41n.a("Tax2Total"))) {
			if (!arg.a())
				nb.cb(arg.b());
			else {
				result = nb.az();
				return result;
			}
		}
		else if (arg.a(ibq41n.a("ExchangeRate"))) {
			if (!arg.a())
				d.cb(arg.b());
			else {
				result = d.az();
				return result;
			}
		}
		else {
			result = base.dc(arg);
			return result;
		}
		result = ibq41n.a(""); // dummy for invoke of Item.Set with ARGIn negative value
		return result;
	}
}
}
