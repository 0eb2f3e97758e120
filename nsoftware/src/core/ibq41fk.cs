using System;

using nsoftware.core.j2cs;

namespace  nsoftware.core {

// This class represents any QBXML object which has a QueryRq command.
internal class ibq41fk :QBProtocol 
{
	// Private fields of the QueryRq

	// The private fields which are the (key,value) pairs specified by the caller
	//  where (keys are strings containing the name of the parameter and
	//  values are strings containing the value of the parameter.


	private nsoftware.core.j2cs.ibq41a paramNames = null;
	private nsoftware.core.j2cs.ibq41a paramValues = null;
	
	 // The queried object type, used as the prefix of the QueryRq tag
	private nsoftware.core.j2cs.ibq41n queryType = nsoftware.core.j2cs.ibq41n.a("");
	internal override ibq41n c1() {
		ibq41n result = queryType;
		return result;
	}
	internal override ibq41n c2() {
		ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("<"), queryType), nsoftware.core.j2cs.ibq41n.a("QueryRq><")), objectType), nsoftware.core.j2cs.ibq41n.a("ID>"));
		return result;
	}
	internal override ibq41n c3() {
		ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</"), objectType), nsoftware.core.j2cs.ibq41n.a("ID></")), queryType), nsoftware.core.j2cs.ibq41n.a("QueryRq>"));
		return result;
	}
	internal ibq41n f() {
		ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("<"), queryType), nsoftware.core.j2cs.ibq41n.a("QueryRq><FullName>"));
		return result;
	}
	internal ibq41n e() {
		ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</FullName></"), queryType), nsoftware.core.j2cs.ibq41n.a("QueryRq>"));
		return result;
	}
	internal override ibq41n c4() {
		ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("<"), objectType), nsoftware.core.j2cs.ibq41n.a("DelRq><")), objectType), nsoftware.core.j2cs.ibq41n.a("DelType>")), queryType), nsoftware.core.j2cs.ibq41n.a("</")), objectType), nsoftware.core.j2cs.ibq41n.a("DelType>"));
		return result;
	}
	internal override ibq41n c5() {
		ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</"), objectType), nsoftware.core.j2cs.ibq41n.a("DelRq>"));
		return result;
	}


	// The object type, "List" by default.
	private nsoftware.core.j2cs.ibq41n objectType = nsoftware.core.j2cs.ibq41n.a("List");

	// Used in AddToQueue, this list stores all aggregates added.
	internal nsoftware.core.j2cs.JStringBuilder queuedAggregates = new nsoftware.core.j2cs.JStringBuilder();


	public ibq41fk(Object owner,Object parent) :base(parent) {
		if (owner is ibq41v) {
			this.kv= (ibq41v) (owner);
		}
		this.c6();
	}
	public nsoftware.core.j2cs.ibq41n d() {
		nsoftware.core.j2cs.ibq41n result = queryType;
		return result;
	}
	public void h(nsoftware.core.j2cs.ibq41n value) {
		this.queryType = value;
	}
	public nsoftware.core.j2cs.ibq41n a() {
		nsoftware.core.j2cs.ibq41n result = objectType;
		return result;
	}
	public void e(nsoftware.core.j2cs.ibq41n value) {
		this.objectType = value;
	}
	protected internal override void c6() {
		paramNames = new nsoftware.core.j2cs.ibq41a();
		paramValues = new nsoftware.core.j2cs.ibq41a();
	}

    ////////// PUBLIC PROPRTIES //////////

    /// <summary>
    /// Adds a parameter to the QueryRq tag.
    /// </summary>
    /// <param name="name"></param>
    /// <param name="value"></param>
    public void a(nsoftware.core.j2cs.ibq41n name,nsoftware.core.j2cs.ibq41n value) {
		paramNames.d(name);
		paramValues.d(value);
		return ;
	}
	/// <returns> The current value of the parameter, or an empty string.  </returns>
	/// <summary>
    /// Gets the value of a parameter which has been added to the QueryRq tag.
    /// </summary>
    public nsoftware.core.j2cs.ibq41n g(nsoftware.core.j2cs.ibq41n name) {
		int index = paramNames.b(name);
		nsoftware.core.j2cs.ibq41n value;
		if (index == -1) {
			value= nsoftware.core.j2cs.ibq41n.a("");
		}
		else {
			value= (nsoftware.core.j2cs.ibq41n) (paramValues.b(index));
		}
		return value;
	}
	//---------------------- Private Utility Methods, internal functions --------------------------//


	/// <summary>
    /// Parses the given XML and adds each child element of its root as a parameter,
    /// using the element name as key and its content as value.
    /// </summary>
    protected internal override void c7(nsoftware.core.j2cs.ibq41n xml,bool oneLevel) {
		try {
			ln.p();
			((XmlParser) ln).d(true);
			ln.k(xml);
			ln.m(nsoftware.core.j2cs.ibq41n.a("/"));
			ibq41n rootPath;
			rootPath= nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("/"), ln.o());
			ln.m(rootPath);
			int childCount;
			childCount= ln.n();
			ibq41n[] names;
			names= new ibq41n[(int) (childCount)];
			ibq41n[] values;
			values= new ibq41n[(int) (childCount)];
			for (int index=0; index < childCount; index++) {
				ln.m(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(rootPath, nsoftware.core.j2cs.ibq41n.a("/["))) + (index + 1) + "]"));
				names[index]= ln.o();
				if (ln.n() == 0) {
					values[index]= ln.m();
				}
				else {
					values[index]= ln.a();
				}
				paramNames.d(new ibq41n(nsoftware.core.j2cs.ibq41n.a(names[index])));
				paramValues.d(new ibq41n(nsoftware.core.j2cs.ibq41n.a(values[index])));
			}
		}
		catch (ibq41ea parserError) {
			throw new ComponentException(901, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("Error in XML Parser:"), parserError.c0()), xml);
		}
	}
	protected internal override ibq41n c8(int mode,nsoftware.core.j2cs.ibq41n prefix,nsoftware.core.j2cs.ibq41n suffix) {
		ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(bg(), prefix), c9(mode)), suffix), bw());
		return result;
	}
	protected internal override ibq41n c9(int mode) {
		ibq41n result = nsoftware.core.j2cs.ibq41n.a("");
		for (int index = 0; index < paramNames.c(); index++) {
			result= nsoftware.core.j2cs.ibq41n.a(result, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("<"), (ibq41n) (paramNames.b(index))), nsoftware.core.j2cs.ibq41n.a(">")));
			result= nsoftware.core.j2cs.ibq41n.a(result, (ibq41n) (paramValues.b(index)));
			result= nsoftware.core.j2cs.ibq41n.a(result, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</"), (ibq41n) (paramNames.b(index))), nsoftware.core.j2cs.ibq41n.a(">")));
			if (mode == 5) {
				index= paramNames.c();
			}
		}
		ibq41n parameters = result;
		return parameters;
	}




	/// <summary>
    /// Sets up the QueryRq tag for a "GetByName" request. The FullName of the object
    /// must be supplied.
    /// </summary>

    public void i(nsoftware.core.j2cs.ibq41n fullName) {
		if (!objectType.c("List")) {
			throw new ComponentException(451, nsoftware.core.j2cs.ibq41n.a("This method is only supported if objectType = List."));
		}
		fullName= fullName.a();
		if (fullName.c("")) {
			throw new ComponentException(110, nsoftware.core.j2cs.ibq41n.a("A full name must be specified to GetByName."));
		}
		nsoftware.core.j2cs.ibq41n request = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(bg(), f()), fullName), e()), bw());
		base.a(request, 3);
	}
	
	/// <summary>
    /// Builds the request for the given value, parses the resulting XML and returns it.
    /// </summary>
    /// <returns> The resulting QBXML string </returns>
    public nsoftware.core.j2cs.ibq41n d(nsoftware.core.j2cs.ibq41n queryValue) {
		ln.p();
		((XmlParser) ln).d(true);
        lo = nsoftware.core.j2cs.ibq41n.a("");
		lo = c(queryValue, 0);
		ln.k(lo);
		ibq41n result = lo;
		return result;
	}

	/// <summary>
    /// Initialzes the QueryRq tag for a new set of requests. Must be called
    /// before another QueryRq may be constructed.
    /// </summary>
    public override void da() {
		queuedAggregates = new nsoftware.core.j2cs.JStringBuilder();
		ln.p();
		base.da();
	}
	/// <summary>
    /// Initializes the QueueAggregate so a new set of requests can be added.
    /// </summary>
    public void b() {
		queuedAggregates = new nsoftware.core.j2cs.JStringBuilder();
	}
	/// <summary>
    /// Adds a QueryRq to the string that will be transmitted by Send. This is
    /// used for multiple QueryRq's to be sent at a given time.
    /// </summary>
    public void f(nsoftware.core.j2cs.ibq41n aggregate) {
		queuedAggregates.a(nsoftware.core.j2cs.ibq41n.a(aggregate));
	}
	/// <summary>
    /// Generates a QBXMLMessage and sends it.
    /// </summary>
    public void g() {
		lo = nsoftware.core.j2cs.ibq41n.a("");
		ibq41n request = h();
		ibq41n response = av(request);
		a(response);
		b();
	}
	/// <summary>
    /// This generates a QBXMLMsgsRq XML document from the queued QueryRq aggregates.
    /// </summary>
    internal ibq41n h() {
		ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(bg(), queuedAggregates.b()), bw());
		return result;
	}
	
	/// <summary>
    /// This parses a QBXML document and handles any error status codes in the message.
    /// </summary>
    /// <param name="response"></param>
    private void a(nsoftware.core.j2cs.ibq41n response) {
		// Step #1 setup the xmltree
		try {
			ln.p();
			((XmlParser) ln).d(true);
			ln.k(response);
		}
		catch (ibq41ea ac) {
			throw new ComponentException(901, nsoftware.core.j2cs.ibq41n.a("Internal error in XML Parser (ParseForReturnedObject)"));
		}
		
		
		if (!((ibq41ep)(this)).ad.c("")) {
			ibq41ea signonError = a(ln, -1,nsoftware.core.j2cs.ibq41n.a("/QBXML/SignonMsgsRs/SignonTicketRs"));
			if (signonError != null) {
				throw signonError;
			}
		}
		
		//Step #2, check for a messageSetStatusCode attribute and throw error if they find it
		try {
			ln.m(nsoftware.core.j2cs.ibq41n.a(""));
		}
		catch (ibq41ea ac) {
			throw new ComponentException(901, nsoftware.core.j2cs.ibq41n.a("Internal error in XML Parser (ParseForReturnedObject)"));
		}
		int attributeCount = ln.j();
		for (int index = 1; index <= attributeCount; index++) {
			if (ln.c(index).c("messageSetStatusCode")) {
				throw new ComponentException(511, nsoftware.core.j2cs.ibq41n.a("The QBRequestId has been used previously for another request. Please use a different Id."));
			}
		}
	}
	
	/// <summary>
    /// This method returns the XML submessage at the given index from the result message
    /// (which was most recently parsed). This should be called to extract responses to
    /// QueryRq messages. </summary>
    public nsoftware.core.j2cs.ibq41n a(int index) {
		ibq41ea error = null;
		
		// a.  Build up an XPath to the node the user requested
		ibq41n path = nsoftware.core.j2cs.ibq41n.a("/QBXML/QBXMLMsgsRs/[" + (index + 1) + "]");
		
		try {
			ln.m(path); //throw error if they can't located the message they want
		}
		catch (ibq41ea ac) {
			throw new ComponentException(902, nsoftware.core.j2cs.ibq41n.a("No aggregate exists at that index."));
		}
		
		//c. throw an error if no status code defined in message
		if ( ln.b(1).c("")) {
			throw new ComponentException (901, nsoftware.core.j2cs.ibq41n.a("Failure to parse error code"));
		}
		
		//b. Make sure all the characters are numbers and parse the statusCode into a number
		for (int position = 0; position < ln.b(1).b(); position++) {
			if ((ln.b(1).b(position) < 48) || (ln.b(1).b(position) > 57)) { //48 is the ascii number for 0 and 57 is then umber for 9
				throw new ComponentException(901, nsoftware.core.j2cs.ibq41n.a("Failure to parse error code"));
			}
		}
		
		int statusCode = int.Parse(nsoftware.core.j2cs.ibq41n.a(ln.b(1)));
		ibq41n statusMessage = ln.b(3);
		error = ((ibq41ep)this).a(statusCode, statusMessage, -1);
		if ((error != null) && (error.dy != 0)) {
			throw error;
		}
		
		try {
			ibq41n aggregate = ln.f(path);
			return aggregate;
		}
		catch (ibq41ea ac) {
			throw new ComponentException(901, nsoftware.core.j2cs.ibq41n.a("Internal error in XML Parser (GetResultAggregate)."));
		}
	}
	
	/// <summary>
    /// This method returns the name of the responce type located at the given index in the
    /// result message (which was most recently parsed). This method should be called in
    /// conjuction with GetResultAggregate to extract the responce type and responce
    /// from a QueryRq.
    /// </summary>
    public nsoftware.core.j2cs.ibq41n b(int index) {
		ibq41n path = nsoftware.core.j2cs.ibq41n.a("/QBXML/QBXMLMsgsRs/[" + (index + 1) + "]");
		try {
			ln.m(path); //throw error if they can't located the message they want
		}
		catch (ibq41ea ac) {
			return nsoftware.core.j2cs.ibq41n.a("");
		}
		ibq41n responseType = ba();
		if ( responseType.g("Item")) {
			return nsoftware.core.j2cs.ibq41n.a("Item");
		}
		if( responseType.g("CreditCardCharge")) {
			return nsoftware.core.j2cs.ibq41n.a("CCCharge");
		}
		if( responseType.g("CreditCardCredit")) {
			return nsoftware.core.j2cs.ibq41n.a("CCCredit");
		}
		if (responseType.g("Class") || responseType.g("CustomerType") || responseType.g("JobType") || responseType.g("PaymentMethod") || responseType.g("PayrollItemWage") || responseType.g("SalesTaxCode") || responseType.g("ShipMethod") || responseType.g("SalesRep") || responseType.g("VendorType") ) {
			return nsoftware.core.j2cs.ibq41n.a("QBLists");
		}
		if( responseType.b("QueryRs")) {
			responseType= nsoftware.core.j2cs.ibq41n.a(responseType.a(0, responseType.b() - 7));
		}
		else if( responseType.b("AddRs") || responseType.b("ModRs") ) {
			responseType= nsoftware.core.j2cs.ibq41n.a(responseType.a(0, responseType.b() - 5));
		}
		return responseType;
	}
	/// <summary>
    /// This method returns the number of QueryRq objects in the result message
    /// (which was most recently parsed).
    /// </summary>
    public int c() {
		try {
			ln.m(nsoftware.core.j2cs.ibq41n.a("")); //throw error if they can't located the message they want
		}
		catch (ibq41ea ac) {
			return 0;
		}
		int count= ln.n();
		return count;
	}
	
	/// <summary>
    /// Resets the object and loads the given XML: a full QBXML response is parsed
    /// for status codes, any other non-empty XML is read as a set of parameters.
    /// </summary>
    /// <param name="xml"></param>
	public override void db(nsoftware.core.j2cs.ibq41n xml) {
		this.da();
		lo = xml;
		if (xml.f("<QBXML>") >= 0) {
			a(xml);
		}
		else if (!xml.c("")) {
			c7(xml, false);
		}
	}
	protected internal override ibq41n dc(ConfigSetting property) {
		ibq41n result;
		if (property.a(nsoftware.core.j2cs.ibq41n.a("QueueAggregate")) && property.a()) {
			result= h();
		}
		else {
			result= base.dc(property);
		}
		return result;
	}
	protected internal override void dd() {
		return ;
	}
}
}
