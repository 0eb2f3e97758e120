/*
 * Builds a search request for one configured query type, sends it, and collects the matching
 * records from the XML response. Callers set filter fields through the setters, choose a type with
 * h(int), then call ak. ak has r validate the type and assemble the request between the bg and bw
 * output, sends it through av, and passes the response to parseResponse. The nested df handler
 * reads the response status, then streams the XML, copying each matching Ret element into one list
 * and each captured ID text into another. parseResponse exposes these lists as xa and wz and
 * stores the iterator values, which q uses to fetch the next page.
 */
namespace nsoftware.core {
//-----------------------------------------------------------------------------
// ibq41b5.cs
//-----------------------------------------------------------------------------
// Class used for Searching QuickBooks
//-----------------------------------------------------------------------------
 

using System;
using nsoftware.core.j2cs;

	internal class ibq41b5 : ibq41ep{

		/// <summary>
		/// wa holds the query type code. It selects the request element name, which filter builder
		/// runs, the version checks and whether iterators are allowed. A value of 0 makes
		/// validateQueryType and q throw 201.
		/// </summary>
		internal int wa;
		public void h(int queryType)
		{
		this.wa = queryType;
		}

		/// <summary>
		/// A maxResults of 0 writes no MaxReturned element. A positive value also adds
		/// iterator="Start" in r when ap("5.0") and iterateResults both hold.
		/// </summary>
		int maxResults;
		public int ab()
		{
			int result = this.maxResults;
			return result;
		}

		public void e(int value)
		{
		this.maxResults = value;
		}

		ibq41n customTypeName;
		ibq41n fromModifiedDate;
		ibq41n toModifiedDate;
		/// <summary>
		/// g(int) keeps activeStatus in 0..3. A value of 0 writes nothing, and 1, 2 and 3 become
		/// ActiveOnly, InactiveOnly and All in buildListFilters.
		/// </summary>
		int activeStatus;
		ibq41n fromName;
		ibq41n toName;
		ibq41n nameContains;
		ibq41n nameStartsWith;
		ibq41n nameEndsWith;
		/// <summary>
		/// Both balance bounds go through formatAmount and apply only to query types 12 and 1. A
		/// value of 0 means unset, and both being nonzero throws 501.
		/// </summary>
		int totalBalanceMinimum;
		int totalBalanceMaximum;
		ibq41n fromTxnDate;
		ibq41n toTxnDate;
		ibq41n fromRefNumber;
		ibq41n toRefNumber;
		ibq41n refNumberContains;
		ibq41n refNumberStartsWith;
		ibq41n refNumberEndsWith;
		ibq41n entityName;
		ibq41n entityId;
		ibq41n accountName;
		/// <summary>
		/// k(int) keeps paidStatus in 0..3, but only 2 and 3 produce a PaidStatus element, and only
		/// for types 4 and 3.
		/// </summary>
		int paidStatus;
		/// <summary>
		/// wz receives the handler's xg list (ID texts) and xa its c list (captured element bytes)
		/// on each parse. Both stay null until the first parse, and an() does not clear them.
		/// </summary>
		protected internal ibq41a wz,xa;
		public void n(ibq41n value)
		{
		this.refNumber = value;
		}

		public void a(bool value)
		{
		this.includeLinkedTxns = value;
		}

		public void b(bool value)
		{
		this.includeLineItems = value;
		}

		ibq41n refNumber = new ibq41n("");
		bool includeLinkedTxns = false;
		bool includeLineItems = true;
		/// <summary>
		/// These three fields drive paging through q. They are set through dc and replaced from
		/// each response by parseResponse.
		/// </summary>
		bool iterateResults = true;
		int iteratorRemainingCount = 0;
		ibq41n iteratorId = new ibq41n("");
		/// <summary>
		/// context is kept in kv only when it is an ibq41x. an() then puts every search setting at
		/// its default.
		/// </summary>
		public ibq41b5(Object context,Object owner) : base(owner)
		{
			if (context is ibq41x) {
				this.kv=(ibq41x)context;
			}
			this.an();
		}

		/// <summary>
		/// Resets all search settings, including itemType and the iterator state, to their
		/// defaults. a1 calls it for a full reset.
		/// </summary>
		internal void an()
		{
			iterateResults = true;
			iteratorId = "";
			iteratorRemainingCount = 0;
			itemType = 0;
			refNumberCaseSensitive = false;
			refNumber = "";
			includeLinkedTxns = false;
			includeLineItems = true;
			wa = 0;
			maxResults = 0;
			fromModifiedDate = "";
			toModifiedDate = "";
			activeStatus = 0;
			fromName = "";
			toName = "";
			nameContains = "";
			nameStartsWith = "";
			nameEndsWith = "";
			totalBalanceMinimum = 0;
			totalBalanceMaximum = 0;
			fromTxnDate = "";
			toTxnDate = "";
			fromRefNumber = "";
			toRefNumber = "";
			refNumberContains = "";
			refNumberStartsWith = "";
			refNumberEndsWith = "";
			entityName = "";
			entityId = "";
			accountName = "";
			paidStatus = 0;
			customTypeName = "";
		}

		public ibq41n aa()
		{
			ibq41n result;
			result = this.refNumber;
			return result;
		}

		public bool z()
		{
			bool result;
			result = this.includeLinkedTxns;
			return result;
		}

		public bool m()
		{
			bool result;
			result = this.includeLineItems;
			return result;
		}

		public int u()
		{
			int result = this.wa;
			return result;
		}

		/// <summary>
		/// A value for which date.b() returns 19 and date.b(10) is 'T' is stored as given. Any
		/// other value is rewritten by formatDate. q(ibq41n) below applies the same rule to the
		/// upper bound.
		/// </summary>
		public void v(ibq41n date)
		{
			if (date.b() == 19 && date.b(10) == 'T') {
				this.fromModifiedDate=date;
			} else {
				this.fromModifiedDate=formatDate(date);
			}
		}

		public void q(ibq41n date)
		{
			if (date.b() == 19 && date.b(10) == 'T') {
				this.toModifiedDate=date;
			} else {
				this.toModifiedDate=formatDate(date);
			}
		}

		/// <summary>
		/// Unlike the modified-date setters, the transaction-date setters always run the value
		/// through formatDate.
		/// </summary>
		public void e(ibq41n date)
		{
		this.toTxnDate = formatDate(date);
		}

		public void k(ibq41n date)
		{
		this.fromTxnDate = formatDate(date);
		}

		public ibq41n az()
		{
			ibq41n result;
			result = this.fromModifiedDate;
			return result;
		}

		public ibq41n ar()
		{
			ibq41n result;
			result = this.toModifiedDate;
			return result;
		}

		public int au()
		{
			int result = this.activeStatus;
			return result;
		}

		/// <summary>
		/// Values outside 0..3 throw 104 before anything is stored, so the old value survives a
		/// failed call.
		/// </summary>
		public void g(int value)
		{
			if (value < 0 || value > 3) {
				throw new ComponentException(104, "Illegal value for ActiveStatus");
			}
			this.activeStatus=value;
		}

		public ibq41n a2()
		{
			ibq41n result;
			result = this.fromName;
			return result;
		}

		public void m(ibq41n value)
		{
		this.fromName=value;
		}

		public ibq41n ay()
		{
			ibq41n result;
			result = this.toName;
			return result;
		}

		public void j(ibq41n value)
		{
		this.toName=value;
		}

		public ibq41n a0()
		{
			ibq41n result;
			result = this.nameContains;
			return result;
		}

		public void g(ibq41n value)
		{
		this.nameContains=value;
		}

		public ibq41n av()
		{
			ibq41n result;
			result = this.nameStartsWith;
			return result;
		}

		public void f(ibq41n value)
		{
		this.nameStartsWith=value;
		}

		public ibq41n j()
		{
			ibq41n result;
			result = this.nameEndsWith;
			return result;
		}

		public void o(ibq41n value)
		{
		this.nameEndsWith=value;
		}

		public int ad()
		{
			int result = this.totalBalanceMinimum;
			return result;
		}

		public void b(int value)
		{
		this.totalBalanceMinimum=value;
		}

		public int l()
		{
			int result = this.totalBalanceMaximum;
			return result;
		}

		public void i(int value)
		{
		this.totalBalanceMaximum=value;
		}

		public ibq41n p()
		{
			ibq41n result;
			result = this.fromTxnDate;
			return result;
		}

		public ibq41n k()
		{
			ibq41n result;
			result = this.toTxnDate;
			return result;
		}

		public ibq41n ap()
		{
			ibq41n result;
			result = this.fromRefNumber;
			return result;
		}

		public void y(ibq41n value)
		{
		this.fromRefNumber=value;
		}

		public ibq41n s()
		{
			ibq41n result;
			result = this.toRefNumber;
			return result;
		}

		public void x(ibq41n value)
		{
		this.toRefNumber=value;
		}

		public ibq41n o()
		{
			ibq41n result;
			result = this.refNumberContains;
			return result;
		}

		public void r(ibq41n value)
		{
		this.refNumberContains=value;
		}

		public ibq41n w()
		{
			ibq41n result;
			result = this.refNumberStartsWith;
			return result;
		}

		public void t(ibq41n value)
		{
		this.refNumberStartsWith=value;
		}

		public ibq41n ag()
		{
			ibq41n result;
			result = this.refNumberEndsWith;
			return result;
		}

		public void w(ibq41n value)
		{
		this.refNumberEndsWith=value;
		}

		public ibq41n @as()
		{
			ibq41n result;
			result = this.entityName;
			return result;
		}

		/// <summary>
		/// i and u are paired: setting entityName blanks entityId to "", and setting entityId
		/// blanks entityName, so the last setter called wins.
		/// </summary>
		public void i(ibq41n value)
		{
		this.entityId="";
			this.entityName=value;
		}

		public ibq41n v()
		{
			ibq41n result;
			result = this.entityId;
			return result;
		}

		public void u(ibq41n value)
		{
		this.entityName="";
			this.entityId=value;
		}

		public ibq41n x()
		{
			ibq41n result;
			result = this.accountName;
			return result;
		}

		public void h(ibq41n value)
		{
		this.accountName=value;
		}

		public int n()
		{
			int result = this.paidStatus;
			return result;
		}

		public void k(int value)
		{
			if (value < 0 || value > 3) {
				throw new ComponentException(104, "Illegal value for PaidStatus");
			}
			this.paidStatus=value;
		}

		public ibq41n y()
		{
			ibq41n result;
			result = this.customTypeName;
			return result;
		}

		public void l(ibq41n value)
		{
		this.customTypeName=value;
		}

		int itemType = 0;
		bool refNumberCaseSensitive = false;
		public int aw()
		{
			int result = this.itemType;
			return result;
		}

		/// <summary>
		/// The accepted range 0..11 matches the inner switch in getTypeName, so an itemType set
		/// here never reaches that switch's default branch.
		/// </summary>
		public void f(int value)
		{
			if (value < 0 || value >= 12) {
				throw new ComponentException(104, "Illegal value for ItemType.");
			}
			this.itemType=value;
		}

		/// <summary>
		/// Returns the wz (ID text) entry at index. An index below 0, or at or beyond wz.c(),
		/// throws 302.
		/// </summary>
		public ibq41n c(int index)
		{
			if (this.xa==null) {
				throw new ComponentException(302, "Array index out of bounds.");
			}
			if (index < 0 || index >= this.wz.c()) {
				throw new ComponentException(302, "Array index out of bounds.");
			}
			ibq41n result;
			result = (ibq41n)this.wz.b(index);
			return result;
		}

		/// <summary>
		/// Returns the captured element at index from xa. A null xa or an index outside 0 up to
		/// xa.c() throws 302.
		/// </summary>
		public ibq41n d(int index)
		{
			if (this.xa==null) {
				throw new ComponentException(302, "Array index out of bounds.");
			}
			if (index < 0 || index >= this.xa.c()) {
				throw new ComponentException(302, "Array index out of bounds.");
			}
			ibq41n result;
			result = (ibq41n)this.xa.b(index);
			return result;
		}

		/// <summary>
		/// Count of captured records, or 0 before any parse has set xa.
		/// </summary>
		public int t()
		{
			int result;
			if (this.xa==null) {
				result = 0;
			}
			else {
				result = this.xa.c();
			}
			return result;
		}

		/// <summary>
		/// Delegates the date rewrite to DateField, loading it with cb and reading it back with a.
		/// </summary>
		ibq41n formatDate(ibq41n date)
		{
			DateField formatter = new DateField();
			formatter.cb(date);
			ibq41n result = formatter.a();
			return result;
		}

		/// <summary>
		/// A type of 0 throws 201. Types 22, 14, 20, 21 and 16 throw 752 when ap returns false for
		/// the version named in their case. Every other type passes. For example, wa 22 with
		/// ap("4.0") false throws before any request text is built.
		/// </summary>
		void validateQueryType()
		{
			switch (this.wa) {
				case 0:
					throw new ComponentException(201, "QueryType must be specified prior to search.");
				case 22:
					if (!ap("4.0"))
						throw new ComponentException(752, "QBXMLVersion must be 4.0 or greater for a Price Level search.");
					break;
				case 14:
					if (!ap("2.1"))
						throw new ComponentException(752, "QBXMLVersion must be 2.1 or greater for a Sales Order search.");
					break;
				case 20:
				case 21:
					if (!ap("2.0"))
						throw new ComponentException(752,"QBXMLVersion must be 2.0 or greater for this QueryType.");
					break;
				case 16:
					if (!ap("1.1"))
						throw new ComponentException(752, "QBXMLVersion must be 1.1 or greater for this QueryType.");
					break;
				case 15:
				case 17:
				case 18:
				case 19:
					break;
			}
		}

		public ibq41n r()
		{
			// Do validations
			validateQueryType();
			// Iterator state is cleared before building, so a fresh search drops any pending
			// continuation until parseResponse stores the new response's values.
			iteratorId = "";
			iteratorRemainingCount = 0;
			ibq41n request = bg();
			request = request + "<" + getRequestName();
			// For example, wa 12 with maxResults 50 and ap("5.0") true opens with a
			// CustomerQueryRq tag carrying iterator="Start". It then gets MaxReturned 50 from
			// buildListFilters.
			if (ap("5.0") && iterateResults && ab() > 0)
				request = request + " iterator=\"Start\"";
			// The filter block comes from buildTimeTrackingFilters for type 15, else
			// buildListFilters when am() holds, else buildTxnFilters when ax() holds. A type
			// matching none gets no filters. An OwnerID of 0 is then added only when ap("2.0")
			// holds, bt() is false, and the type is not 15, 100, 101 or 22..31.
			request = request + ">";
			// Add restrictions
			if (wa == 15)
				request = request + buildTimeTrackingFilters();
			else if (am())
				request = request + buildListFilters();
			else if (ax())
				request = request + buildTxnFilters();
			// request owner info if not a pref list
			if (ap("2.0") && !bt() && wa != 15 && 
				wa != 100 && wa != 101 && wa != 22 && wa != 23 && wa != 24 && 
				wa != 25 && wa != 26 && wa != 27 && wa != 28 && wa != 29 && 
				wa != 30 && wa != 31)
				request = request + "<OwnerID>0</OwnerID>";
			request = request + "</" + getRequestName() + ">";
			request = request + bw();
			return request;
		}

		/// <summary>
		/// Full search: r validates and builds the request, so a bad type throws before av sends
		/// anything. The response then replaces the previous results.
		/// </summary>
		public void ak()
		{
			ibq41n request = r();
			ibq41n response = av(request);

		aq("Parsing XML Response.");
			parseResponse(response);
		}

		public void a1()
		{
			an();
		}

		/// <summary>
		/// Maps the query type to the element stem used for request and Ret names. Type 18 branches
		/// on itemType. Any unlisted type, including 100 and 101, falls back to customTypeName.
		/// </summary>
		ibq41n getTypeName()
		{
			ibq41n result;
			switch (this.wa) {
			case 12:
				result = "Customer";
				break;
			case 1:
				result = "Vendor";
				break;
			case 2:
				result = "Employee";
				break;
			case 3:
				result = "Bill";
				break;
			case 4:
				result = "Invoice";
				break;
			case 7:
				result = "SalesReceipt";
				break;
			case 8:
				result = "PurchaseOrder";
				break;
			case 5:
				result = "CreditMemo";
				break;
			case 6:
				result = "VendorCredit";
				break;
			case 9:
				result = "Check";
				break;
			case 10:
				result = "CreditCardCredit";
				break;
			case 11:
				result = "CreditCardCharge";
				break;
			case 13:
				result = "Estimate";
				break;
			case 14:
				result = "SalesOrder";
				break;
			case 15:
				result = "TimeTracking";
				break;
			case 16:
				result = "ReceivePayment";
				break;
			case 17:
				result = "JournalEntry";
				break;
			case 19:
				result = "Account";
				break;
			case 20:
				result = "Deposit";
				break;
			case 21:
				result = "InventoryAdjustment";
				break;
			case 22:
				result = "PriceLevel";
				break;
			case 18:
				switch (this.itemType) {
				case 0:
					result = "Item";
					break;
				case 1:
					result = "ItemService";
					break;
				case 2:
					result = "ItemInventory";
					break;
				case 3:
					result = "ItemNonInventory";
					break;
				case 4:
					result = "ItemPayment";
					break;
				case 5:
					result = "ItemDiscount";
					break;
				case 6:
					result = "ItemSalesTax";
					break;
				case 7:
					result = "ItemSubtotal";
					break;
				case 8:
					result = "ItemOtherCharge";
					break;
				case 9:
					result = "ItemInventoryAssembly";
					break;
				case 10:
					result = "ItemGroup";
					break;
				case 11:
					result = "ItemSalesTaxGroup";
					break;
				default:
					result = customTypeName;
					break;
				}
				break;
			case 23:
				result = "Class";
				break;
			case 24:
				result = "CustomerType";
				break;
			case 25:
				result = "JobType";
				break;
			case 26:
				result = "PaymentMethod";
				break;
			case 27:
				result = "PayrollItemWage";
				break;
			case 28:
				result = "SalesTaxCode";
				break;
			case 29:
				result = "ShipMethod";
				break;
			case 30:
				result = "SalesRep";
				break;
			case 31:
				result = "VendorType";
				break;
			default:
				result = customTypeName;
				break;
			}
			return result;
		}

		/// <summary>
		/// For type 18 the name is the marker "Item*Ret". df.a treats this marker specially,
		/// testing each element name with g("Item") and b("Ret") instead of an exact c match.
		/// </summary>
		ibq41n getRetElementName()
		{
			ibq41n result;
			if (this.wa == 18)
				result = "Item*Ret";
			else
				result = "" + getTypeName() + "Ret";
			return result;
		}

		ibq41n getRequestName()
		{
			ibq41n result = "" + getTypeName() + "QueryRq";
			return result;
		}

		/// <summary>
		/// List-style types: 1, 2, 12, 18, 19, 22..31 and 101. The check takes precedence in r over
		/// ax, though the two sets do not overlap.
		/// </summary>
		internal bool am()
		{
			bool result = (wa == 12 || wa == 1 || wa == 2 || wa == 101 || 
				wa == 18 || wa == 22 || wa == 22 ||
				wa == 23 || wa == 24 || wa == 25 || 
				wa == 26 || wa == 27 || wa == 28 || wa == 29 || 
				wa == 30 || wa == 31 || wa == 19);
			return result;
		}

		/// <summary>
		/// Transaction-style types: 3..11, 13, 14, 16, 17, 20, 21 and 100, with 15 excluded because
		/// r gives it its own builder. For example, wa 5 yields true here and false in am.
		/// </summary>
		internal bool ax()
		{
			bool result = (wa > 2 && wa < 12 || wa == 100 || wa == 20 || 
				wa == 21 || (wa >= 13 && wa <= 17)) && (wa != 15);
			return result;
		}

		/// <summary>
		/// Delegates money formatting to MoneyField, loading it with b and reading it with az.
		/// </summary>
		ibq41n formatAmount(int amount)
		{
			MoneyField formatter = new MoneyField();
			formatter.b(amount);
			ibq41n result = formatter.az();
			return result;
		}

		/// <summary>
		/// Emits the range wrapper only when at least one bound fails the c("") test, and includes
		/// only those bounds. buildListFilters writes the two bounds directly, without this
		/// wrapper.
		/// </summary>
		ibq41n buildModifiedDateFilter()
		{
			ibq41n filter = "";
			if (!fromModifiedDate.c("") || !toModifiedDate.c("")) {
				filter = filter + "<ModifiedDateRangeFilter>";
				if (!fromModifiedDate.c(""))
					filter = filter + "<FromModifiedDate>" + fromModifiedDate + "</FromModifiedDate>";
				if (!toModifiedDate.c(""))
					filter = filter + "<ToModifiedDate>" + toModifiedDate + "</ToModifiedDate>";
				filter = filter + "</ModifiedDateRangeFilter>";
			}
			return filter;
		}

		ibq41n buildTxnDateFilter()
		{
			ibq41n filter = "";
			if (!fromTxnDate.c("") || !toTxnDate.c("")) {
				filter = filter + "<TxnDateRangeFilter>";
				if (!fromTxnDate.c(""))
					filter = filter + "<FromTxnDate>" + fromTxnDate + "</FromTxnDate>";
				if (!toTxnDate.c(""))
					filter = filter + "<ToTxnDate>" + toTxnDate + "</ToTxnDate>";
				filter = filter + "</TxnDateRangeFilter>";
			}
			return filter;
		}

		/// <summary>
		/// Time-tracking requests take MaxReturned, both date ranges and an entity filter. Entity
		/// values are escaped with XmlUtil.d, while the dates are inserted as stored.
		/// </summary>
		ibq41n buildTimeTrackingFilters()
		{
			ibq41n filter = "";
			if (this.maxResults != 0)
				filter = filter + ("<MaxReturned>" + maxResults + "</MaxReturned>");
			filter = filter + buildModifiedDateFilter();
			filter = filter + buildTxnDateFilter();
			if (!entityName.c("")) {
				filter = filter + "<TimeTrackingEntityFilter><FullName>" + XmlUtil.d(entityName) + "</FullName></TimeTrackingEntityFilter>";
			}
			if (!entityId.c("")) {
				filter = filter + "<TimeTrackingEntityFilter><ListID>" + XmlUtil.d(entityId) + "</ListID></TimeTrackingEntityFilter>";
			}
			return filter;
		}

		/// <summary>
		/// Name filters are exclusive, chosen in the order Contains, StartsWith, EndsWith, then
		/// range. For example, with both nameContains and fromName set, only the Contains filter is
		/// written.
		/// </summary>
		ibq41n buildListFilters()
		{
			ibq41n filter = "";
			if (this.maxResults != 0)
				filter = filter + ("<MaxReturned>" + maxResults + "</MaxReturned>");
			if (activeStatus == 1)
				filter = filter + "<ActiveStatus>ActiveOnly</ActiveStatus>";
			if (activeStatus == 2)
				filter = filter + "<ActiveStatus>InactiveOnly</ActiveStatus>";
			if (activeStatus == 3)
				filter = filter + "<ActiveStatus>All</ActiveStatus>";
			if (!fromModifiedDate.c(""))
				filter = filter + "<FromModifiedDate>" + fromModifiedDate + "</FromModifiedDate>";
			if (!toModifiedDate.c(""))
				filter = filter + "<ToModifiedDate>" + toModifiedDate + "</ToModifiedDate>";
			if (!nameContains.c(""))
				filter = filter + "<NameFilter><MatchCriterion>Contains</MatchCriterion><Name>" + XmlUtil.d(nameContains) + "</Name></NameFilter>";
			else if (!nameStartsWith.c(""))
				filter = filter + "<NameFilter><MatchCriterion>StartsWith</MatchCriterion><Name>" + XmlUtil.d(nameStartsWith) + "</Name></NameFilter>";
			else if (!nameEndsWith.c(""))
				filter = filter + "<NameFilter><MatchCriterion>EndsWith</MatchCriterion><Name>" + XmlUtil.d(nameEndsWith) + "</Name></NameFilter>";
			else if (!fromName.c("") || !toName.c("")) {
				filter = filter + "<NameRangeFilter>";
				if (!fromName.c(""))
					filter = filter + "<FromName>" + XmlUtil.d(fromName) + "</FromName>";
				if (!toName.c(""))
					filter = filter + "<ToName>" + XmlUtil.d(toName) + "</ToName>";
				filter = filter + "</NameRangeFilter>";
			}
			// Balance filters apply only to types 12 and 1. The 501 check fires before either
			// filter is appended.
			if (wa == 12 || wa == 1) {
				if (totalBalanceMinimum != 0 && totalBalanceMaximum != 0)
					throw new ComponentException(501, "Only one of TotalBalanceMinimum and TotalBalanceMaximum may be specified");
				if (totalBalanceMinimum != 0)
					filter = filter + "<TotalBalanceFilter><Operator>GreaterThanEqual</Operator><Amount>" + formatAmount(totalBalanceMinimum) + "</Amount></TotalBalanceFilter>";
				if (totalBalanceMaximum != 0)
					filter = filter + "<TotalBalanceFilter><Operator>LessThanEqual</Operator><Amount>" + formatAmount(totalBalanceMaximum) + "</Amount></TotalBalanceFilter>";
			}
			return filter;
		}

		ibq41n buildTxnFilters()
		{
			ibq41n filter = "";
			// A refNumber that fails the c("") test produces a short filter of exact match,
			// IncludeLineItems and IncludeLinkedTxns only. MaxReturned, dates, entity, account,
			// ref-number filters and PaidStatus are all ignored on this path.
			if (!refNumber.c("")) {
				// The case-sensitive element requires ap("4.0") and is chosen through the
				// RefNumberCaseSensitive setting in dc.
				if (refNumberCaseSensitive && !ap("4.0"))
					throw new ComponentException(752, "QBXMLVersion must be 4.0 or greater to use case-sensitive reference numbers.");
				filter = filter + (refNumberCaseSensitive ? "<RefNumberCaseSensitive>" : "<RefNumber>");
				filter = filter + XmlUtil.d(refNumber);
				filter = filter + (refNumberCaseSensitive ? "</RefNumberCaseSensitive>" : "</RefNumber>");
				// IncludeLineItems is written only when bt() is false, and carries true or false
				// from m().
				if (!bt())
					filter = filter + ("<IncludeLineItems>" + ((m() == true) ? "true" : "false") + "</IncludeLineItems>");
				if (includeLinkedTxns)
					filter = filter + "<IncludeLinkedTxns>true</IncludeLinkedTxns>";
				return filter;
			}
			else {
				if (this.maxResults != 0)
					filter = filter + ("<MaxReturned>" + maxResults + "</MaxReturned>");
				filter = filter + buildModifiedDateFilter();
				filter = filter + buildTxnDateFilter();
				if (!entityName.c(""))
					filter = filter + "<EntityFilter><FullName>" + XmlUtil.d(entityName) + "</FullName></EntityFilter>";
				// A search by entity ID needs ap("2.0"), while a search by entity full name has no
				// such check.
				if (!entityId.c("")) {
					if (!ap("2.0"))
						throw new ComponentException(752, "QBXMLVersion must be 2.0 or greater to search by EntityId.");
					filter = filter + "<EntityFilter><ListID>" + XmlUtil.d(entityId) + "</ListID></EntityFilter>";
				}
				if (!accountName.c(""))
					filter = filter + "<AccountFilter><FullName>" + XmlUtil.d(accountName) + "</FullName></AccountFilter>";
				// Ref-number filters follow the same exclusive priority as the name filters:
				// Contains, StartsWith, EndsWith, then range.
				if (!refNumberContains.c(""))
					filter = filter + "<RefNumberFilter><MatchCriterion>Contains</MatchCriterion><RefNumber>" + XmlUtil.d(refNumberContains) + "</RefNumber></RefNumberFilter>";
				else if (!refNumberStartsWith.c(""))
					filter = filter + "<RefNumberFilter><MatchCriterion>StartsWith</MatchCriterion><RefNumber>" + XmlUtil.d(refNumberStartsWith) + "</RefNumber></RefNumberFilter>";
				else if (!refNumberEndsWith.c(""))
					filter = filter + "<RefNumberFilter><MatchCriterion>EndsWith</MatchCriterion><RefNumber>" + XmlUtil.d(refNumberEndsWith) + "</RefNumber></RefNumberFilter>";
				else if (!fromRefNumber.c("") || !toRefNumber.c("")) {
					filter = filter + "<RefNumberRangeFilter>";
					if (!fromRefNumber.c(""))
						filter = filter + "<FromRefNumber>" + XmlUtil.d(fromRefNumber) + "</FromRefNumber>";
					if (!toRefNumber.c(""))
						filter = filter + "<ToRefNumber>" + XmlUtil.d(toRefNumber) + "</ToRefNumber>";
					filter = filter + "</RefNumberRangeFilter>";
				}
				// PaidStatus applies only to types 4 and 3. Values 0 and 1 add nothing.
				if (wa == 4 || wa == 3) {
					if (paidStatus == 2)
						filter = filter + "<PaidStatus>PaidOnly</PaidStatus>";
					if (paidStatus == 3)
						filter = filter + "<PaidStatus>NotPaidOnly</PaidStatus>";
				}
				if (!bt())
					filter = filter + ("<IncludeLineItems>" + ((m() == true) ? "true" : "false") + "</IncludeLineItems>");
				if (includeLinkedTxns)
					filter = filter + "<IncludeLinkedTxns>true</IncludeLinkedTxns>";
				return filter;
			}
		}

		/// <summary>
		/// A handler status above 1 throws a(status, handler.xe, 4). Status 1 passes, but df.b
		/// parses only on status 0, so wz and xa become the handler's empty lists and the iterator
		/// values are set to "" and 0.
		/// </summary>
		void parseResponse(ibq41n response)
		{
			df handler = new df();
			handler.a(bt());
			int status = handler.b(response, getRetElementName());
			if (status > 1)
				throw a(status, handler.xe, 4);
			wz = handler.xg;
			xa = handler.c;
			s(handler.xp);
			j(handler.xq);
		}

		/// <summary>
		/// For each named setting, the current value is returned as text when setting.a() is true,
		/// and otherwise replaced from setting.g() or setting.b(). SearchAggregate returns the
		/// request built by r without sending it, which also resets the iterator state. EntityID
		/// goes through u, so setting it blanks entityName. Other names go to the base class.
		/// </summary>
		protected internal override ibq41n dc(ConfigSetting setting)
		{
			if (setting.a("SearchAggregate")) {
				if (setting.a())
					return r();
			}
			else if (setting.a("RefNumberCaseSensitive")) {
				if (!setting.a()) 
					refNumberCaseSensitive = setting.g();
				else 
					return (refNumberCaseSensitive == true ? "True" : "False");
			}
			else if (setting.a("EntityID")) {
				if (!setting.a())
					u(setting.b());
				else
					return v();
			}
			else if (setting.a("IterateResults")) {
				if (!setting.a()) 
					iterateResults = setting.g();
				else 
					return (iterateResults == true ? "True" : "False");
			}
			else if (setting.a("IteratorId")) {
				if (!setting.a())
					s(setting.b());
				else
					return ao();
			}
			else
				return base.dc(setting);
			return "";
		}

		/// <summary>
		/// parseResponse and dc set the iterator ID and remaining count through s and j.
		/// </summary>
		public void s(ibq41n value)
		{
		this.iteratorId = value;
		}

		public void j(int value)
		{
		this.iteratorRemainingCount = value;
		}

		public ibq41n ao()
		{
			ibq41n result;
			result = this.iteratorId;
			return result;
		}

		public int at()
		{
			int result = this.iteratorRemainingCount;
			return result;
		}

		/// <summary>
		/// Fetches the next page of an iterator search. It checks, in order, that le.k() and base.m
		/// do not both pass c(""), that results remain, that ap("5.0") holds and iterateResults is
		/// on, that a type is set, and that the type is not 2, 10, 19 or 22..31. The continuation
		/// carries the stored iterator ID, MaxReturned from ab(), and an OwnerID of 0 with no
		/// filters. Its response then replaces the current results and iterator state.
		/// </summary>
		public void q()
		{
			if (le.k().c("") && base.m.c("")) { 
				throw new ComponentException(999, "You must open a persistant connection before calling this method.");
			}

			if (at() <= 0)
				throw new ComponentException(201, "No results left to retrieve.");
			if (!ap("5.0"))
				throw new ComponentException(752, "QBXMLVersion must be at least 5.0 to use this feature.");
			if (!iterateResults)
				throw new ComponentException(201, "You must set the IterateResults configuration setting to True to use this feature.");
			if (this.wa == 0)
				throw new ComponentException(201, "QueryType must be specified prior to search.");
			if (this.wa == 2 || this.wa == 10 || this.wa == 19 || (this.wa >= 22 && this.wa <= 31))
				throw new ComponentException(201, "This QueryType does not support Iterator Queries.");
			ibq41n request = bg();
			request = request + "<" + getRequestName();
			request = request + " iterator=\"Continue\" iteratorID=\"";
			request = request + ao() + "\">";
			request = request + ("<MaxReturned>" + ab() + "</MaxReturned>");
			// request owner info:
            request = request + "<OwnerID>0</OwnerID>";
            request = request + "</" + getRequestName() + ">";
			request = request + bw();
			ibq41n response = av(request);

			aq("Parsing XML Response.");
			parseResponse(response);
		}

		/// <summary>
		/// Streaming handler that copies each matching Ret element, and the text after its ID
		/// element, out of the response. b sets it up and drives the parse.
		/// </summary>
		internal class df : ibq41fd {

			ibq41n responseXml;
			ibq41n elementName;
			/// <summary>
			/// The handler starts in waitingForElement, moves to capturing inside a matched
			/// element, and sets lookingForId until the first child name passing c("") or
			/// c("ListID"). capturingId then marks the next text block as the ID.
			/// </summary>
			bool waitingForElement,capturing,lookingForId,capturingId;
			public ibq41n xe;
			JavaByteArrayOutputStream buffer;
			public void a(bool value)
			{
			this.checkSignon = value;
			}

			/// <summary>
			/// A new handler starts both lists empty, so each parse yields only that response's
			/// records.
			/// </summary>
			public ibq41a c = new ibq41a(), xg = new ibq41a();
			bool checkSignon = false;
			int elementCount = 0;
			public ibq41n xp = "";
			public int xq = 0;
			/// <summary>
			/// These are the ASCII codes for '&lt;', '&gt;' and '/', used to rebuild tags in the
			/// captured output.
			/// </summary>
			byte lessThan = 60;
			byte greaterThan = 62;
			byte slash = 47;
			XmlParser parser;
			/// <summary>
			/// Compares an element name with the target by c, or by the g("Item") and b("Ret")
			/// tests when the target is "Item*Ret".
			/// </summary>
			public bool a(ibq41n name)
			{
				bool result;
				
				if (elementName.c(name))
					result = true;
				else if (elementName.c("Item*Ret"))
					result = (name.g("Item") && name.b("Ret"));
				else
					result = false;

				return result;
			}
			
			ibq41ea error;
			public void d(ibq41n uri,ibq41n name,ibq41n qName,bool empty)
			{
				// On the third start element, the iteratorID and iteratorRemainingCount attributes
				// are read through parser.j. A failed read or parse leaves "" or 0 instead of
				// throwing.
				elementCount++;
				if (elementCount == 3)
				{
					try
					{
						xp = parser.j("iteratorID");
					}
					catch(Exception)
					{
						xp = "";
					}
					
					try
					{
						xq = Int32.Parse(ibq41n.a(parser.j("iteratorRemainingCount")));
					}
					catch(Exception)
					{
						xq = 0;
					}
				}
				
				// A match opens a new buffer holding just the element name in angle brackets, so
				// attributes are not copied into the captured record.
				if (waitingForElement) {
					if (a(name))
					{
						buffer = new JavaByteArrayOutputStream();
						waitingForElement = false;
						capturing = true;
						lookingForId = true;
						capturingId = false;
						buffer.a(new byte[] { lessThan });
						buffer.e(name.d());
						buffer.a(greaterThan);
					}
				}
				else if (capturing) {
					// Only the first qualifying child sets capturingId, because lookingForId is
					// cleared at the same time.
					if (lookingForId && name != null) {
						if ( name.c("") ||name.c("ListID")) {
							lookingForId = false;
							capturingId = true;
						}
					}
					buffer.a(lessThan);
					buffer.e(name.d());
					buffer.a(greaterThan);
				}
			}

			/// <summary>
			/// Text is appended to the buffer while capturing. While capturingId is set, the first
			/// text chunk is also converted by ibq41c8.b and added to xg, and the flag is then
			/// cleared.
			/// </summary>
			public void e(byte[] data)
			{
				if (capturing)
					buffer.e(data);
				if (capturingId) {
					xg.d(ibq41c8.b(data));
					capturingId = false;
				}
			}

			public void f(ibq41n text)
			{
			}

			/// <summary>
			/// Writes the closing tag. When the matched element itself closes, the buffer is stored
			/// in c and the handler returns to waiting. If no ID text was seen after the ID
			/// element, error is set to 901, and b throws it after the parse.
			/// </summary>
			public void g(ibq41n uri, ibq41n name, ibq41n qName, bool empty)
			{
				if (capturing) {
					buffer.a(lessThan);
					buffer.a(slash);
					buffer.e(name.d());
					buffer.a(greaterThan);
					if (a(name))
					{
						if (capturingId)
						{
							error = new ComponentException(901, "Internal Error: Failed to find ID.");
						}
						c.d(buffer.c());
						waitingForElement = true;
						capturing = false;
					}
				}
			}
			
			/// <summary>
			/// The remaining callbacks are required by the handler interface and ignore their
			/// input.
			/// </summary>
			public void h(ibq41n text)
			{
			}

			public void i(int code,ibq41n text)
			{
			}

			public void j(ibq41n name,ibq41n[] values)
			{
			}

			public void k(ibq41n text)
			{
			}

			public void l(ibq41n text)
			{
			}

			public void m(ibq41n text)
			{
			}

			public void n(ibq41n first, ibq41n second)
			{
			}

			public void o(ibq41n first, ibq41n second)
			{
			}

			/// <summary>
			/// Turns a -1 search result into an exception, so any marker missing from readStatus's
			/// input lands in b's catch and becomes error 901.
			/// </summary>
			public int a(int position)
			{
				if (position == -1)
					throw new Exception("Failure to parse string.");
				return position;
			}

			/// <summary>
			/// Finds the section name, then "QueryRs" after it, then the statusCode attribute. 12
			/// and 15 are the lengths of statusCode=" and statusMessage=", so the offsets step past
			/// the opening quote. For example, a code of "1" returns 1 and stores the unescaped
			/// message in xe, while a code of "0" returns 0 and leaves xe alone.
			/// </summary>
			int readStatus(ibq41n response, ibq41n section)
			{
				int status = 0;
				int sectionStart = this.a(response.f(section));
				int responseStart = this.a(response.a("QueryRs", sectionStart));
				int codeStart = this.a(response.a("statusCode=\"", responseStart)) + 12;
				int codeEnd = this.a(response.a("\"", codeStart));
				ibq41n code = response.a(codeStart, codeEnd);

				if (!code.c("0")) {
					status = Int32.Parse(ibq41n.a(code));
					int messageStart = this.a(response.f("statusMessage=\"")) + 15;
					int messageEnd = this.a(response.a("\"", messageStart));
					xe = XmlUtil.e(response.a(messageStart, messageEnd));
				}

				return status;
			}

			/// <summary>
			/// Resets the per-parse state, then reads the status from at most the first 1000
			/// characters. The signon section is checked first when checkSignon is set, and the
			/// query section only if that returns 0. Any failure in this phase becomes 901. The
			/// full streaming parse runs only for status 0, and an error raised inside it by g is
			/// rethrown afterwards.
			/// </summary>
			public int b(ibq41n response ,ibq41n retElementName)
			{
				int status = 0;
				ibq41n header;
				try
				{ 
					responseXml = response;
					elementName = retElementName;
					waitingForElement = true;
					capturing = false;
					elementCount = 0;
					xp = "";
					xq = 0;
					if (response.b() > 1000)
						header = new ibq41n(response.a(0, 1000));
					else
						header = response;
					if (checkSignon)
						status = readStatus(header,"SignonMsgsRs");
					if (status == 0)
						status = readStatus(header,"");
				} 
				catch(Exception)
				{
					throw new ComponentException(901,"XML Parser Error in Search.","");
				}
				
				if (status == 0) {
					error = null;
					parser = new XmlParser(this,this);
					parser.d(false);
					parser.e(true);
					parser.k(response);
					if (error != null)
						throw error;
				}
				return status;
			}
	
		}
	}
}
