/*
 * Wraps an nsda.BillCore engine in a designer-friendly component that reads and writes bill
 * fields, expense lines, item lines and linked transactions. The scalar properties and methods
 * convert strings to byte arrays with nscn.toByteArray, call the matching engine member, and turn
 * results back with nscn.toJava. Setters and methods rethrow nsda.CoreException as
 * IBizQBBillException. The constructor builds the engine and one indexer per line-level field, all
 * sharing that single engine reference, then assigns starting values and finally validates the
 * license. Engine callbacks arrive through the explicit EventSink and IEventSink members and are
 * raised as OnError, OnStatus and OnWarning, optionally marshalled onto the InvokeThrough control,
 * and disposal frees the held license and then the engine.
 */
namespace nsoftware.IBizQB {
	using System;
	using System.ComponentModel;
	using System.Runtime.CompilerServices;
	using System.Windows.Forms;
	using System.Drawing.Design;
	using System.Web;
	using System.Net;
	using nsda = nsoftware.core;
	using nscn = nsoftware.core.j2cs.ibq41n;
	/// <summary>
	/// LicenseManager.Validate calls for typeof(Bill) find BillExtraValues as the provider through
	/// this attribute. DefaultEvent makes OnWarning the event a forms designer wires up on a
	/// double-click.
	/// </summary>
	[LicenseProviderAttribute(typeof(BillExtraValues))]
	[DefaultEvent("OnWarning")]
	public class Bill : System.ComponentModel.Component, nsda.IBillEvents {

		// bean object
		internal nsda.BillCore obj;

		// license context
		private System.ComponentModel.License lob = null;

		// construction
		public Bill() : this(null,null) { }
		/// <summary>
		/// Chains with a null init string, so validation takes the LicenseManager or web-context
		/// branch rather than LicenseHelper.validate.
		/// </summary>
		public Bill(System.ComponentModel.IContainer container) : this(container, null) { }
		/// <summary>
		/// A non-null initstr sends validation to LicenseHelper.validate. That bypasses
		/// LicenseManager, the local-host test and the web context swap.
		/// </summary>
		public Bill(String initstr) : this(null, initstr) { }

		/// <summary>
		/// The other constructors all end here. Steps run in a fixed order: container registration,
		/// engine and indexer setup, starting values, then license validation, so the component is
		/// wired before any validation code sees it.
		/// </summary>
		public Bill(System.ComponentModel.IContainer container, String initstr) {
			String licInit = initstr;
			// Registration lets disposal of the container dispose this component too, which
			// reaches MyDispose and releases the engine.
			if(container != null) container.Add(this);
		 
			// Any nsda.CoreException thrown inside this block is swallowed, and construction moves
			// on to license validation. Fields after the throwing step keep their defaults; for
			// example, a throw at setMemo leaves every indexer in place but skips the remaining
			// starting values.
			try {
				// The component is passed for both engine parameters. The explicit EventSink and
				// IEventSink members below are the path by which engine callbacks come back to
				// this instance.
				obj = new nsda.BillCore(this, this);
				// Indexers must be created after obj because each captures the engine reference in
				// its constructor. They store no values of their own, so every indexed read or
				// write goes straight to this engine.
				ExpenseAccountName = new ExpenseAccountNameIndexer(obj);
				ExpenseAccountId = new ExpenseAccountIdIndexer(obj);
				ExpenseAmount = new ExpenseAmountIndexer(obj);
				ExpenseClassName = new ExpenseClassNameIndexer(obj);
				ExpenseClassId = new ExpenseClassIdIndexer(obj);
				ExpenseCustomerName = new ExpenseCustomerNameIndexer(obj);
				ExpenseCustomerId = new ExpenseCustomerIdIndexer(obj);
				ExpenseMemo = new ExpenseMemoIndexer(obj);
				ExpenseBillableStatus = new ExpenseBillableStatusIndexer(obj);
				// The linked-transaction indexers expose getters only, matching LinkedTxnCount,
				// which has no setter either.
				LinkedTxnAmount = new LinkedTxnAmountIndexer(obj);
				LinkedTxnDate = new LinkedTxnDateIndexer(obj);
				LinkedTxnId = new LinkedTxnIdIndexer(obj);
				LinkedTxnLinkType = new LinkedTxnLinkTypeIndexer(obj);
				LinkedTxnRefNumber = new LinkedTxnRefNumberIndexer(obj);
				LinkedTxnType = new LinkedTxnTypeIndexer(obj);
				// The item-line indexers follow the expense pattern. ItemAmount, ItemCost and
				// ItemQuantity carry int values; the others carry strings.
				ItemName = new ItemNameIndexer(obj);
				ItemId = new ItemIdIndexer(obj);
				ItemAmount = new ItemAmountIndexer(obj);
				ItemClassName = new ItemClassNameIndexer(obj);
				ItemClassId = new ItemClassIdIndexer(obj);
				ItemCost = new ItemCostIndexer(obj);
				ItemCustomerName = new ItemCustomerNameIndexer(obj);
				ItemCustomerId = new ItemCustomerIdIndexer(obj);
				ItemDescription = new ItemDescriptionIndexer(obj);
				ItemGroupName = new ItemGroupNameIndexer(obj);
				ItemGroupId = new ItemGroupIdIndexer(obj);
				ItemQuantity = new ItemQuantityIndexer(obj);
				ItemBillableStatus = new ItemBillableStatusIndexer(obj);
				// Starting values go straight to the engine rather than through the public
				// setters. A failure here is therefore not wrapped in IBizQBBillException and
				// lands in the empty catch below.
				obj.setAPAccountId(nscn.toByteArray(""));
				obj.setAPAccountName(nscn.toByteArray(""));
				obj.setDueDate(nscn.toByteArray(""));
				// This false and the 0 passed to setQBConnectionMode match the
				// DefaultValueAttribute values on IncludeLinkedTxns and QBConnectionMode. The
				// empty strings likewise match the "" defaults on the string properties set here,
				// so a fresh component shows as unchanged in the property grid.
				obj.setIncludeLinkedTxns(false);
				obj.setMemo(nscn.toByteArray(""));
				obj.setQBResponseAggregate(nscn.toByteArray(""));
				obj.setQBConnectionString(nscn.toByteArray(""));
				obj.setQBConnectionMode(0);
				obj.setRefNumber(nscn.toByteArray(""));
				obj.setTermsName(nscn.toByteArray(""));
				obj.setTermsId(nscn.toByteArray(""));
				obj.setTransactionDate(nscn.toByteArray(""));
				obj.setVendorName(nscn.toByteArray(""));
				obj.setVendorId(nscn.toByteArray(""));
			}
			catch(nsda.CoreException){
			}
			// At most one validation path runs: with an init string, LicenseHelper.validate;
			// without one, only when FromLocalHost returns false. When it returns true, no branch
			// runs and lob stays null.
			if(licInit != null) {
				// The result is not stored, so on this path lob stays null and MyDispose has no
				// license to release.
				nsda.LicenseHelper.validate(72, typeof(Bill), licInit);
			} else if(!FromLocalHost()) {
				// A live HttpContext together with Runtime usage mode selects the web path. Any
				// other combination, including design time inside a web host, goes to the plain
				// LicenseManager.Validate call.
				object httpContext = GetHttpContext();
				if((httpContext != null) && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)) {
					LicenseContext oldContext;
					// CurrentContext is process-wide, so the lock on typeof(LicenseManager)
					// serializes the save, swap and restore among threads that take the same lock.
					lock(typeof(LicenseManager)) {
						oldContext = LicenseManager.CurrentContext;
						try {
							// The nsda.WebLicenseContext stands in as the current context only
							// until the finally block restores oldContext.
							LicenseManager.CurrentContext = new nsda.WebLicenseContext();
							// LockContext with the static licenseManagerLock stops other code from
							// replacing CurrentContext until the matching UnlockContext call. The
							// same object must be passed to unlock, or LicenseManager throws
							// InvalidOperationException.
							LicenseManager.LockContext(licenseManagerLock);
							// The License returned here is discarded, so on the web path lob stays
							// null.
							LicenseManager.Validate(typeof(Bill), this);
						}
						catch(System.Exception ) {
							// Any failure of LicenseManager.Validate falls back to
							// LicenseHelper.validate with a counter that starts at 0. Its value
							// after the call is not read.
							int i = 0;
							nsda.LicenseHelper.validate(72, typeof(Bill), ref i);
						}
						finally {
							// Unlocking must come first: LicenseManager refuses to change
							// CurrentContext while it is locked, so restoring oldContext before
							// UnlockContext would throw.
							LicenseManager.UnlockContext(licenseManagerLock);
							LicenseManager.CurrentContext = oldContext;
						}
					}
				}
				else {
					// Outside a runtime web request, the returned License is kept in lob so
					// MyDispose can release it. A failed validation throws a LicenseException out
					// of the constructor from this call.
					lob = LicenseManager.Validate(typeof(Bill),this);
				}
			}
		}

		// object lock for mutithreaded license validation
		private static readonly object licenseManagerLock = new Object();

		// dispose
		private void MyDispose() {
			// lob is cleared after disposal, so a repeated call skips it rather than disposing the
			// same License twice.
			if(lob != null) {
				lob.Dispose();
				lob = null;
			}
			// The engine goes last, after the license.
			obj.Dispose();
		}

		/// <summary>
		/// The finally block makes base Component.Dispose run even when MyDispose throws, which
		/// removes the component from its container and raises Disposed. Cleanup runs whether
		/// disposing is true or false.
		/// </summary>
		protected override void Dispose(bool disposing) {
			try {
				MyDispose();
			}
			finally {
				base.Dispose(disposing);
			}
		}

		//This editor will provide an about box at design time
		[EditorAttribute(typeof(AboutBillTypeEditor),typeof(UITypeEditor))]
		[ParenthesizePropertyNameAttribute(true)]
		public string About {
			// The property carries no value: the getter returns an empty string and the setter
			// ignores its input. ParenthesizePropertyName lists it near the top of the property
			// grid.
			get {
				string retval = "";
				return retval;
			}
			set { }
		}

		//Events
		public delegate void OnErrorHandler(object sender, BillErrorEventArgs e);
		/// <summary>
		/// Raised from doError with the engine's error code and description. The
		/// DescriptionAttribute text is what designers display.
		/// </summary>
		[DescriptionAttribute("Information about errors during data delivery.")]
		public event OnErrorHandler OnError;
		/// <summary>
		/// Raised from doStatus with a single message string converted by nscn.toJava.
		/// </summary>
		public delegate void OnStatusHandler(object sender, BillStatusEventArgs e);
		[DescriptionAttribute("Shows the progress of the QuickBooks connection.")]
		public event OnStatusHandler OnStatus;
		/// <summary>
		/// Raised from doWarning. It is the event the class-level DefaultEvent names.
		/// </summary>
		public delegate void OnWarningHandler(object sender, BillWarningEventArgs e);
		[DescriptionAttribute("Fired when a warning occurs.")]
		public event OnWarningHandler OnWarning;

	
		/// <summary>
		/// Backing field for InvokeThrough. When it is null, or when its control reports
		/// InvokeRequired as false, handlers run on the engine's calling thread.
		/// </summary>
		private Control invoker;
		[DescriptionAttribute("If set to a valid Control, all event calls are synchronized through it.")]
		[BrowsableAttribute(true)]
		public Control InvokeThrough{
			get { return invoker; }
			set { invoker = value; }
		}

		/// <summary>
		/// Kept apart from GetHttpContext so that anything thrown while reaching
		/// HttpContext.Current, including a failure to load System.Web, is raised by the call
		/// inside GetHttpContext's try block. Outside a request, HttpContext.Current is null.
		/// </summary>
		private static object GetHttpContextBase() {
			object _HttpContext = HttpContext.Current;
			return _HttpContext;
		}

		/// <summary>
		/// Every exception is swallowed and reported as null, so callers cannot tell "no request"
		/// from "context unavailable"; both lead to the non-web paths.
		/// </summary>
		private static object GetHttpContext() {
			try {
				return GetHttpContextBase();
			}
			catch {
			}
			return null;
		}

		private static bool FromLocalHostBase() {
			object _HttpContext = GetHttpContext();
			if(_HttpContext != null) {
				try {
					HttpContext ctx = (HttpContext)_HttpContext;
					// Only AddressList[0] is compared, so a request from another of this host's
					// addresses does not count as local here. A resolution failure is caught below
					// and yields false.
					if(ctx.Request.UserHostAddress.Equals(Dns.Resolve(Dns.GetHostName()).AddressList[0].ToString())) {
						return true;
					}
					if(ctx.Request.UserHostAddress.StartsWith("127.0.0.")) {
						return true;
					}
				}
				catch (Exception ) {
				}
			}
			return false;
		}
		/// <summary>
		/// A second catch around FromLocalHostBase turns any failure into false. The constructor
		/// then runs license validation rather than skipping it.
		/// </summary>
		private static bool FromLocalHost() {
			try {
				return FromLocalHostBase();
			}
			catch {
			}
			return false;
		}

		// The engine fires its events through EventSink; they reach the handlers below.
		void nsda.EventSink.b(int errorCode, nscn description) { ((nsda.IEventSink)this).doError(errorCode, description); }
		/// <summary>
		/// Both EventSink.a overloads and EventSink.b forward by casting to IEventSink, so the
		/// handler logic lives only in the three do methods below; this overload carries a status
		/// message.
		/// </summary>
		void nsda.EventSink.a(nscn message) { ((nsda.IEventSink)this).doStatus(message); }
		/// <summary>
		/// Told apart from the one-argument overload by the int code, this one routes to doWarning.
		/// </summary>
		void nsda.EventSink.a(int code, nscn description) { ((nsda.IEventSink)this).doWarning(code, description); }

		/// <summary>
		/// Does nothing when no handler is attached, so the description is converted only when
		/// someone listens. With a marshalling control, BeginInvoke posts the handler to that
		/// control's thread and this thread waits until it finishes; otherwise the handler runs
		/// inline. An exception from a handler is wrapped in nsda.CoreException and rethrown to the
		/// engine unless obj.suppressEventExceptions() returns true.
		/// </summary>
		void nsda.IEventSink.doError(int errorCode, nscn description) {
			if(OnError != null) {
				BillErrorEventArgs e = new BillErrorEventArgs();
				e._ErrorCode = errorCode;
				e._Description = nscn.toJava(description);
				try {
					if((invoker != null) && invoker.InvokeRequired) {
						// The WaitOne(10) loop turns the asynchronous post into a blocking call.
						// IsCompleted is rechecked every 10 ms, and the engine resumes only after
						// the control's thread has run the handler and any changes to e are in
						// place.
						IAsyncResult result = invoker.BeginInvoke(OnError,new object[]{this,e});
						while(!result.IsCompleted) {
							result.AsyncWaitHandle.WaitOne(10);
						}
						// EndInvoke rethrows any exception from the handler on this thread, so the
						// catch below sees it just as it would on the inline path.
						invoker.EndInvoke(result);
					}
					else {
						OnError(this,e);
					}
				}
				catch(Exception ex) {
					// Every exception type is wrapped, including an IBizQBBillException thrown by
					// a handler.
					nsda.CoreException ie = new nsda.CoreException(ex);
					if(!obj.suppressEventExceptions()){
						throw ie;
					}
				}
			}
		}

		/// <summary>
		/// Uses the same dispatch as doError: skip when nobody listens, marshal and wait through
		/// InvokeThrough when required, and wrap handler exceptions unless the engine suppresses
		/// them. Only the message is carried.
		/// </summary>
		void nsda.IEventSink.doStatus(nscn message) {
			if(OnStatus != null) {
				BillStatusEventArgs e = new BillStatusEventArgs();
				e._Message = nscn.toJava(message);
				try {
					if((invoker != null) && invoker.InvokeRequired) {
						IAsyncResult result = invoker.BeginInvoke(OnStatus,new object[]{this,e});
						while(!result.IsCompleted) {
							result.AsyncWaitHandle.WaitOne(10);
						}
						invoker.EndInvoke(result);
					}
					else {
						OnStatus(this,e);
					}
				}
				catch(Exception ex) {
					nsda.CoreException ie = new nsda.CoreException(ex);
					if(!obj.suppressEventExceptions()){
						throw ie;
					}
				}
			}
		}

		/// <summary>
		/// Mirrors doError, with a warning code in place of the error code, and follows the same
		/// suppression rule for handler exceptions.
		/// </summary>
		void nsda.IEventSink.doWarning(int code, nscn description) {
			if(OnWarning != null) {
				BillWarningEventArgs e = new BillWarningEventArgs();
				e._Code = code;
				e._Description = nscn.toJava(description);
				try {
					if((invoker != null) && invoker.InvokeRequired) {
						IAsyncResult result = invoker.BeginInvoke(OnWarning,new object[]{this,e});
						while(!result.IsCompleted) {
							result.AsyncWaitHandle.WaitOne(10);
						}
						invoker.EndInvoke(result);
					}
					else {
						OnWarning(this,e);
					}
				}
				catch(Exception ex) {
					nsda.CoreException ie = new nsda.CoreException(ex);
					if(!obj.suppressEventExceptions()){
						throw ie;
					}
				}
			}
		}

		//properties

		///<summary>Amount of transaction.</summary>
		[DescriptionAttribute("Amount of transaction.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute((int) 0)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(true)]
		public int Amount {
			// Read-only. The value comes only from the engine and cannot be set from this class.
			get {
				int retval = (int) obj.getAmount();
				return retval;
			}
		}

		///<summary>Reference to the Accounts Payable account where money goes.</summary>
		[DescriptionAttribute("Reference to the Accounts Payable account where money goes.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string APAccountId {
			// The string getters convert the engine's bytes with nscn.toJava and are not wrapped
			// in try. A CoreException from a getter therefore reaches callers as
			// nsda.CoreException, not IBizQBBillException.
			get {
			string retval = nscn.toJava(obj.getAPAccountId());
				return retval;
			}
			// The setters share one pattern: convert with nscn.toByteArray, hand the bytes to the
			// engine, and turn a CoreException into IBizQBBillException, so callers catch one
			// exception type from property writes.
			set {
				try {
					obj.setAPAccountId(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Reference to the Accounts Payable account.</summary>
		[DescriptionAttribute("Reference to the Accounts Payable account.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string APAccountName {
			get {
			string retval = nscn.toJava(obj.getAPAccountName());
				return retval;
			}
			set {
				try {
					obj.setAPAccountName(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Date when payment is due.</summary>
		[DescriptionAttribute("Date when payment is due.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string DueDate {
			// Stored and returned as plain text; this class does no date parsing or format
			// checking.
			get {
			string retval = nscn.toJava(obj.getDueDate());
				return retval;
			}
			set {
				try {
					obj.setDueDate(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Indexed collection with information about ExpenseAccountName.</summary>
		private ExpenseAccountNameIndexer _ExpenseAccountName;
		/// <summary>
		/// The setter replaces the indexer object itself. The constructor's instances are what tie
		/// indexed access to this component's engine, so assigning a different indexer redirects
		/// reads and writes to whatever engine that one holds.
		/// </summary>
		public ExpenseAccountNameIndexer ExpenseAccountName {
			get { return _ExpenseAccountName; }
			set { _ExpenseAccountName = value; }
		}

		///<summary>Indexed collection with information about ExpenseAccountId.</summary>
		private ExpenseAccountIdIndexer _ExpenseAccountId;
		public ExpenseAccountIdIndexer ExpenseAccountId {
			get { return _ExpenseAccountId; }
			set { _ExpenseAccountId = value; }
		}

		///<summary>Indexed collection with information about ExpenseAmount.</summary>
		private ExpenseAmountIndexer _ExpenseAmount;
		public ExpenseAmountIndexer ExpenseAmount {
			get { return _ExpenseAmount; }
			set { _ExpenseAmount = value; }
		}

		///<summary>Indexed collection with information about ExpenseClassName.</summary>
		private ExpenseClassNameIndexer _ExpenseClassName;
		public ExpenseClassNameIndexer ExpenseClassName {
			get { return _ExpenseClassName; }
			set { _ExpenseClassName = value; }
		}

		///<summary>Indexed collection with information about ExpenseClassId.</summary>
		private ExpenseClassIdIndexer _ExpenseClassId;
		public ExpenseClassIdIndexer ExpenseClassId {
			get { return _ExpenseClassId; }
			set { _ExpenseClassId = value; }
		}

		///<summary>Expense line property: Number of expenses.</summary>
		[DescriptionAttribute("Expense line property: Number of expenses.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute((int) 0)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(false)]
		public int ExpenseCount {
			// Read through the same engine that backs the expense indexers; the count and the
			// indexed values live there, not in this class.
			get {
				int retval = (int) obj.getExpenseCount();
				return retval;
			}
			// Any value, zero or negative included, is passed on unchanged. Rejection is left to
			// the engine and comes back as IBizQBBillException.
			set {
				try {
					obj.setExpenseCount((int) value);
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Indexed collection with information about ExpenseCustomerName.</summary>
		private ExpenseCustomerNameIndexer _ExpenseCustomerName;
		public ExpenseCustomerNameIndexer ExpenseCustomerName {
			get { return _ExpenseCustomerName; }
			set { _ExpenseCustomerName = value; }
		}

		///<summary>Indexed collection with information about ExpenseCustomerId.</summary>
		private ExpenseCustomerIdIndexer _ExpenseCustomerId;
		public ExpenseCustomerIdIndexer ExpenseCustomerId {
			get { return _ExpenseCustomerId; }
			set { _ExpenseCustomerId = value; }
		}

		///<summary>Indexed collection with information about ExpenseMemo.</summary>
		private ExpenseMemoIndexer _ExpenseMemo;
		public ExpenseMemoIndexer ExpenseMemo {
			get { return _ExpenseMemo; }
			set { _ExpenseMemo = value; }
		}

		///<summary>Indexed collection with information about ExpenseBillableStatus.</summary>
		private ExpenseBillableStatusIndexer _ExpenseBillableStatus;
		public ExpenseBillableStatusIndexer ExpenseBillableStatus {
			get { return _ExpenseBillableStatus; }
			set { _ExpenseBillableStatus = value; }
		}

		///<summary>Indicates whether this bill has been paid.</summary>
		[DescriptionAttribute("Indicates whether this bill has been paid.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(true)]
		public bool IsPaid {
			// Read-only flag filled by the engine; this class offers no way to set it.
			get {
				bool retval = obj.getIsPaid();
				return retval;
			}
		}

		///<summary>Linked Transaction property: Number of linked transactions.</summary>
		[DescriptionAttribute("Linked Transaction property: Number of linked transactions.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute((int) 0)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(false)]
		public int LinkedTxnCount {
			// With no setter, the number of linked transactions changes only inside the engine,
			// and the LinkedTxn indexers are read-only to match.
			get {
				int retval = (int) obj.getLinkedTxnCount();
				return retval;
			}
		}

		///<summary>Indexed collection with information about LinkedTxnAmount.</summary>
		private LinkedTxnAmountIndexer _LinkedTxnAmount;
		public LinkedTxnAmountIndexer LinkedTxnAmount {
			get { return _LinkedTxnAmount; }
			set { _LinkedTxnAmount = value; }
		}

		///<summary>Indexed collection with information about LinkedTxnDate.</summary>
		private LinkedTxnDateIndexer _LinkedTxnDate;
		public LinkedTxnDateIndexer LinkedTxnDate {
			get { return _LinkedTxnDate; }
			set { _LinkedTxnDate = value; }
		}

		///<summary>Indexed collection with information about LinkedTxnId.</summary>
		private LinkedTxnIdIndexer _LinkedTxnId;
		public LinkedTxnIdIndexer LinkedTxnId {
			get { return _LinkedTxnId; }
			set { _LinkedTxnId = value; }
		}

		///<summary>Indexed collection with information about LinkedTxnLinkType.</summary>
		private LinkedTxnLinkTypeIndexer _LinkedTxnLinkType;
		public LinkedTxnLinkTypeIndexer LinkedTxnLinkType {
			get { return _LinkedTxnLinkType; }
			set { _LinkedTxnLinkType = value; }
		}

		///<summary>Indexed collection with information about LinkedTxnRefNumber.</summary>
		private LinkedTxnRefNumberIndexer _LinkedTxnRefNumber;
		public LinkedTxnRefNumberIndexer LinkedTxnRefNumber {
			get { return _LinkedTxnRefNumber; }
			set { _LinkedTxnRefNumber = value; }
		}

		///<summary>Indexed collection with information about LinkedTxnType.</summary>
		private LinkedTxnTypeIndexer _LinkedTxnType;
		public LinkedTxnTypeIndexer LinkedTxnType {
			get { return _LinkedTxnType; }
			set { _LinkedTxnType = value; }
		}

		///<summary>Indicates whether to include linked transactions in the response.</summary>
		[DescriptionAttribute("Indicates whether to include linked transactions in the response.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute(false)]
		[BrowsableAttribute(true)]
		public bool IncludeLinkedTxns {
			// The engine exposes this flag as isIncludeLinkedTxns rather than a get-prefixed
			// member. The constructor starts it at false.
			get {
				bool retval = obj.isIncludeLinkedTxns();
				return retval;
			}
			set {
				try {
					obj.setIncludeLinkedTxns((bool ) value);
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Memo to appear on internal reports only.</summary>
		[DescriptionAttribute("Memo to appear on internal reports only.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string Memo {
			get {
			string retval = nscn.toJava(obj.getMemo());
				return retval;
			}
			set {
				try {
					obj.setMemo(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Request aggregate for an Add.</summary>
		[DescriptionAttribute("Request aggregate for an Add.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(true)]
		public string QBAddRequestAggregate {
			// Read-only; the text is produced by the engine and can only be read back.
			get {
			string retval = nscn.toJava(obj.getQBAddRequestAggregate());
				return retval;
			}
		}

		///<summary>The last XML response aggregate received from QuickBooks.</summary>
		[DescriptionAttribute("The last XML response aggregate received from QuickBooks.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string QBResponseAggregate {
			// Unlike the request aggregates, this one also has a setter, so response text can be
			// handed to the engine directly. The constructor starts it as an empty string.
			get {
			string retval = nscn.toJava(obj.getQBResponseAggregate());
				return retval;
			}
			set {
				try {
					obj.setQBResponseAggregate(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>An aggregate consisting of various QuickBooks connection properties.</summary>
		[DescriptionAttribute("An aggregate consisting of various QuickBooks connection properties.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string QBConnectionString {
			// The constructor starts this as an empty string. The value reaches the engine only as
			// bytes and is not parsed here.
			get {
			string retval = nscn.toJava(obj.getQBConnectionString());
				return retval;
			}
			set {
				try {
					obj.setQBConnectionString(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>The file currently open in QuickBooks.</summary>
		[DescriptionAttribute("The file currently open in QuickBooks.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(false)]
		public string QBOpenCompanyFile {
			// Read-only, and hidden from the property grid by BrowsableAttribute(false).
			get {
			string retval = nscn.toJava(obj.getQBOpenCompanyFile());
				return retval;
			}
		}

		///<summary>The mode of connection to QuickBooks.</summary>
		[DescriptionAttribute("The mode of connection to QuickBooks.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute(0)]
		[BrowsableAttribute(true)]
		public BillQBConnectionModes QBConnectionMode {
			// The engine's int is cast to BillQBConnectionModes without a check. A number with no
			// named member still comes back as an enum value rather than an error.
			get {
				BillQBConnectionModes retval = (BillQBConnectionModes) obj.getQBConnectionMode();
				return retval;
			}
			// Casting to int sends the enum's underlying number, so even an int cast to the enum
			// outside its named members reaches the engine unchanged.
			set {
				try {
					obj.setQBConnectionMode((int) value);
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>The Id of the next message to be sent to QuickBooks.</summary>
		[DescriptionAttribute("The Id of the next message to be sent to QuickBooks.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(false)]
		public string QBRequestId {
			// Not assigned in the constructor, so its first value comes from the engine.
			// DefaultValueAttribute only guides the designer.
			get {
			string retval = nscn.toJava(obj.getQBRequestId());
				return retval;
			}
			set {
				try {
					obj.setQBRequestId(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>The version of QBXML used in the outgoing message.</summary>
		[DescriptionAttribute("The version of QBXML used in the outgoing message.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("3.0")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(false)]
		public string QBXMLVersion {
			// As with QBRequestId, the "3.0" in DefaultValueAttribute is designer metadata only.
			// The starting value is whatever the engine holds, since the constructor does not set
			// it.
			get {
			string retval = nscn.toJava(obj.getQBXMLVersion());
				return retval;
			}
			set {
				try {
					obj.setQBXMLVersion(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Request aggregate for an Update.</summary>
		[DescriptionAttribute("Request aggregate for an Update.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(true)]
		public string QBUpdateRequestAggregate {
			// Read-only counterpart of QBAddRequestAggregate, likewise produced by the engine.
			get {
			string retval = nscn.toJava(obj.getQBUpdateRequestAggregate());
				return retval;
			}
		}

		///<summary>An alphanumerical identifier generated by the server.</summary>
		[DescriptionAttribute("An alphanumerical identifier generated by the server.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(false)]
		public string RefId {
			// Read-only; this class cannot supply it, only read what the engine holds.
			get {
			string retval = nscn.toJava(obj.getRefId());
				return retval;
			}
		}

		///<summary>Reference number for the transaction.</summary>
		[DescriptionAttribute("Reference number for the transaction.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string RefNumber {
			// Starts as an empty string from the constructor and follows the common setter
			// pattern.
			get {
			string retval = nscn.toJava(obj.getRefNumber());
				return retval;
			}
			set {
				try {
					obj.setRefNumber(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Indexed collection with information about ItemName.</summary>
		private ItemNameIndexer _ItemName;
		/// <summary>
		/// The item indexer properties behave like the expense ones: the setter swaps the indexer
		/// object, not a value in the engine.
		/// </summary>
		public ItemNameIndexer ItemName {
			get { return _ItemName; }
			set { _ItemName = value; }
		}

		///<summary>Indexed collection with information about ItemId.</summary>
		private ItemIdIndexer _ItemId;
		public ItemIdIndexer ItemId {
			get { return _ItemId; }
			set { _ItemId = value; }
		}

		///<summary>Indexed collection with information about ItemAmount.</summary>
		private ItemAmountIndexer _ItemAmount;
		public ItemAmountIndexer ItemAmount {
			get { return _ItemAmount; }
			set { _ItemAmount = value; }
		}

		///<summary>Indexed collection with information about ItemClassName.</summary>
		private ItemClassNameIndexer _ItemClassName;
		public ItemClassNameIndexer ItemClassName {
			get { return _ItemClassName; }
			set { _ItemClassName = value; }
		}

		///<summary>Indexed collection with information about ItemClassId.</summary>
		private ItemClassIdIndexer _ItemClassId;
		public ItemClassIdIndexer ItemClassId {
			get { return _ItemClassId; }
			set { _ItemClassId = value; }
		}

		///<summary>Indexed collection with information about ItemCost.</summary>
		private ItemCostIndexer _ItemCost;
		public ItemCostIndexer ItemCost {
			get { return _ItemCost; }
			set { _ItemCost = value; }
		}

		///<summary>Number of line items.</summary>
		[DescriptionAttribute("Number of line items.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute((int) 0)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(false)]
		public int ItemCount {
			// Read from the same engine that backs the item indexers.
			get {
				int retval = (int) obj.getItemCount();
				return retval;
			}
			// As with ExpenseCount, the value goes to the engine unchecked, and a rejection
			// returns as IBizQBBillException.
			set {
				try {
					obj.setItemCount((int) value);
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Indexed collection with information about ItemCustomerName.</summary>
		private ItemCustomerNameIndexer _ItemCustomerName;
		public ItemCustomerNameIndexer ItemCustomerName {
			get { return _ItemCustomerName; }
			set { _ItemCustomerName = value; }
		}

		///<summary>Indexed collection with information about ItemCustomerId.</summary>
		private ItemCustomerIdIndexer _ItemCustomerId;
		public ItemCustomerIdIndexer ItemCustomerId {
			get { return _ItemCustomerId; }
			set { _ItemCustomerId = value; }
		}

		///<summary>Indexed collection with information about ItemDescription.</summary>
		private ItemDescriptionIndexer _ItemDescription;
		public ItemDescriptionIndexer ItemDescription {
			get { return _ItemDescription; }
			set { _ItemDescription = value; }
		}

		///<summary>Indexed collection with information about ItemGroupName.</summary>
		private ItemGroupNameIndexer _ItemGroupName;
		public ItemGroupNameIndexer ItemGroupName {
			get { return _ItemGroupName; }
			set { _ItemGroupName = value; }
		}

		///<summary>Indexed collection with information about ItemGroupId.</summary>
		private ItemGroupIdIndexer _ItemGroupId;
		public ItemGroupIdIndexer ItemGroupId {
			get { return _ItemGroupId; }
			set { _ItemGroupId = value; }
		}

		///<summary>Indexed collection with information about ItemQuantity.</summary>
		private ItemQuantityIndexer _ItemQuantity;
		public ItemQuantityIndexer ItemQuantity {
			get { return _ItemQuantity; }
			set { _ItemQuantity = value; }
		}

		///<summary>Indexed collection with information about ItemBillableStatus.</summary>
		private ItemBillableStatusIndexer _ItemBillableStatus;
		public ItemBillableStatusIndexer ItemBillableStatus {
			get { return _ItemBillableStatus; }
			set { _ItemBillableStatus = value; }
		}

		///<summary>Reference to terms of payment.</summary>
		[DescriptionAttribute("Reference to terms of payment.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string TermsName {
			// TermsName and TermsId are separate engine fields, each starting as an empty string.
			// This class does nothing to keep them consistent with each other.
			get {
			string retval = nscn.toJava(obj.getTermsName());
				return retval;
			}
			set {
				try {
					obj.setTermsName(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Reference to terms of payment.</summary>
		[DescriptionAttribute("Reference to terms of payment.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string TermsId {
			get {
			string retval = nscn.toJava(obj.getTermsId());
				return retval;
			}
			set {
				try {
					obj.setTermsId(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Date of transaction.</summary>
		[DescriptionAttribute("Date of transaction.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string TransactionDate {
			get {
			string retval = nscn.toJava(obj.getTransactionDate());
				return retval;
			}
			set {
				try {
					obj.setTransactionDate(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Reference to the vendor for this transaction.</summary>
		[DescriptionAttribute("Reference to the vendor for this transaction.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string VendorName {
			// VendorName and VendorId, like the terms pair, are independent engine fields that the
			// constructor starts empty.
			get {
			string retval = nscn.toJava(obj.getVendorName());
				return retval;
			}
			set {
				try {
					obj.setVendorName(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		///<summary>Reference to the vendor for this transaction.</summary>
		[DescriptionAttribute("Reference to the vendor for this transaction.")]
		[CategoryAttribute("Bill")]
		[DefaultValueAttribute("")]
		[BrowsableAttribute(true)]
		public string VendorId {
			get {
			string retval = nscn.toJava(obj.getVendorId());
				return retval;
			}
			set {
				try {
					obj.setVendorId(nscn.toByteArray(value));
				} catch(nsda.CoreException ibqe){
					throw new IBizQBBillException(ibqe);
				}
			}
		}

		//methods

		public string Config(string configurationString) {
			// The configuration string goes to the engine as bytes, and the engine's reply comes
			// back as a string. Callers receive that reply, not their input.
			try {
				return nscn.toJava(obj.config(nscn.toByteArray(configurationString)));
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// Returns nothing; whatever the engine records is visible only through this component's
		/// properties and events.
		/// </summary>
		public void Add() {
			try {
				obj.add();
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// Takes no identifier, so it acts on whatever state the engine holds at the time of the
		/// call.
		/// </summary>
		public void Delete() {
			try {
				obj.delete();
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// The id is converted with nscn.toByteArray before reaching the engine's get, and nothing
		/// is returned directly.
		/// </summary>
		public void Get(string id) {
			try {
				obj.get(nscn.toByteArray(id));
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// Delegates to the engine alone. The constructor's starting values and the indexer objects
		/// are not reassigned here.
		/// </summary>
		public void Reset() {
			try {
				obj.reset();
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// This class keeps no open or closed flag. Pairing the call with CloseQBConnection is left
		/// to the caller and the engine.
		/// </summary>
		public void OpenQBConnection() {
			try {
				obj.openQBConnection();
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// Wraps a failure in IBizQBBillException like the other methods; no local state changes.
		/// </summary>
		public void CloseQBConnection() {
			try {
				obj.closeQBConnection();
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// The XML text is handed over as bytes. Any CoreException the engine raises while taking
		/// it in returns as IBizQBBillException.
		/// </summary>
		public void AXMImport(string XMLData) {
			try {
				obj.axmImport(nscn.toByteArray(XMLData));
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// Returns the engine's export text after conversion with nscn.toJava.
		/// </summary>
		public string AXMExport() {
			try {
				return nscn.toJava(obj.axmExport());
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// Unlike AXMExport, no text comes back to the caller from this method.
		/// </summary>
		public void WebExport() {
			try {
				obj.webExport();
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// requestId goes out as bytes, and the engine's status reply comes back as a string.
		/// </summary>
		public string CheckRequestStatus(string requestId) {
			try {
				return nscn.toJava(obj.checkRequestStatus(nscn.toByteArray(requestId)));
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// The field name is converted before lookup; the engine's bytes for it return as a string.
		/// </summary>
		public string GetCustomField(string fieldName) {
			try {
				return nscn.toJava(obj.getCustomField(nscn.toByteArray(fieldName)));
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// Both the name and the value are converted separately before the engine stores them.
		/// </summary>
		public void SetCustomField(string fieldName, string fieldValue) {
			try {
				obj.setCustomField(nscn.toByteArray(fieldName), nscn.toByteArray(fieldValue));
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// Delegates with no arguments; nothing in this class records that a cancel happened.
		/// </summary>
		public void Cancel() {
			try {
				obj.cancel();
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		/// <summary>
		/// Takes no arguments, so the engine works from the values already set through the
		/// properties and indexers.
		/// </summary>
		public void Update() {
			try {
				obj.update();
			} catch(nsda.CoreException ibqe){
				throw new IBizQBBillException(ibqe);
			}
		}

		///<summary>Indexed setter for Bill.ExpenseAccountName property.</summary>
		public class ExpenseAccountNameIndexer {
					/// <summary>
					/// Holds the shared engine reference handed over by the Bill constructor.
					/// </summary>
					private nsda.BillCore obj;
			/// <summary>
			/// The internal constructor takes object and casts it to nsda.BillCore, so only code in
			/// this assembly creates these indexers, and a wrong argument type fails with
			/// InvalidCastException here.
			/// </summary>
			internal ExpenseAccountNameIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// The index goes to the engine unchecked. Negative or too-large values are left to the
			/// engine, and its rejection surfaces as IBizQBBillException.
			/// </summary>
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getExpenseAccountName(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				// Unlike the scalar string getters, both indexer accessors wrap CoreException, so
				// reads as well as writes throw IBizQBBillException.
				set {
					try {
						obj.setExpenseAccountName(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ExpenseAccountId property.</summary>
		public class ExpenseAccountIdIndexer {
					private nsda.BillCore obj;
			/// <summary>
			/// Receives the same engine as every other indexer, so a change through one is seen by
			/// any reader of the same engine field.
			/// </summary>
			internal ExpenseAccountIdIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getExpenseAccountId(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setExpenseAccountId(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ExpenseAmount property.</summary>
		public class ExpenseAmountIndexer {
					private nsda.BillCore obj;
			internal ExpenseAmountIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// Amounts pass as int in both directions with no conversion, unlike the string
			/// indexers around it.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.getExpenseAmount(index);
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setExpenseAmount(index, value);
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ExpenseClassName property.</summary>
		public class ExpenseClassNameIndexer {
					private nsda.BillCore obj;
			/// <summary>
			/// Same shape as the other string indexers: the value goes out through nscn.toByteArray
			/// and comes back through nscn.toJava.
			/// </summary>
			internal ExpenseClassNameIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getExpenseClassName(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setExpenseClassName(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ExpenseClassId property.</summary>
		public class ExpenseClassIdIndexer {
					private nsda.BillCore obj;
			internal ExpenseClassIdIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getExpenseClassId(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setExpenseClassId(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ExpenseCustomerName property.</summary>
		public class ExpenseCustomerNameIndexer {
					private nsda.BillCore obj;
			internal ExpenseCustomerNameIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// The index selects an expense line in the engine; this class keeps no per-line
			/// storage.
			/// </summary>
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getExpenseCustomerName(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setExpenseCustomerName(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ExpenseCustomerId property.</summary>
		public class ExpenseCustomerIdIndexer {
					private nsda.BillCore obj;
			internal ExpenseCustomerIdIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getExpenseCustomerId(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setExpenseCustomerId(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ExpenseMemo property.</summary>
		public class ExpenseMemoIndexer {
					private nsda.BillCore obj;
			internal ExpenseMemoIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getExpenseMemo(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setExpenseMemo(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ExpenseBillableStatus property.</summary>
		public class ExpenseBillableStatusIndexer {
					private nsda.BillCore obj;
			internal ExpenseBillableStatusIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// The billable status travels as a string, not an enum, so no value checking happens
			/// here.
			/// </summary>
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getExpenseBillableStatus(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setExpenseBillableStatus(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed getter for Bill.LinkedTxnAmount property.</summary>
		public class LinkedTxnAmountIndexer {
					private nsda.BillCore obj;
			internal LinkedTxnAmountIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// LinkedTxnAmount is a string here, while ExpenseAmount and ItemAmount are int.
			/// </summary>
			public string this[int index] {
				get {
					try {
						// The getter is the only accessor, so assigning LinkedTxnAmount[i] does
						// not compile.
						return nscn.toJava(obj.getLinkedTxnAmount(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed getter for Bill.LinkedTxnDate property.</summary>
		public class LinkedTxnDateIndexer {
					private nsda.BillCore obj;
			internal LinkedTxnDateIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// Dates of linked transactions come back as text, with no parsing in this class.
			/// </summary>
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getLinkedTxnDate(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed getter for Bill.LinkedTxnId property.</summary>
		public class LinkedTxnIdIndexer {
					private nsda.BillCore obj;
			internal LinkedTxnIdIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// Read-only like the other linked-transaction indexers; the index is passed straight
			/// to the engine.
			/// </summary>
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getLinkedTxnId(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed getter for Bill.LinkedTxnLinkType property.</summary>
		public class LinkedTxnLinkTypeIndexer {
					private nsda.BillCore obj;
			internal LinkedTxnLinkTypeIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getLinkedTxnLinkType(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed getter for Bill.LinkedTxnRefNumber property.</summary>
		public class LinkedTxnRefNumberIndexer {
					private nsda.BillCore obj;
			internal LinkedTxnRefNumberIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getLinkedTxnRefNumber(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed getter for Bill.LinkedTxnType property.</summary>
		public class LinkedTxnTypeIndexer {
					private nsda.BillCore obj;
			internal LinkedTxnTypeIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getLinkedTxnType(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemName property.</summary>
		public class ItemNameIndexer {
					private nsda.BillCore obj;
			internal ItemNameIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemName(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemName(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemId property.</summary>
		public class ItemIdIndexer {
					private nsda.BillCore obj;
			internal ItemIdIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemId(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemId(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemAmount property.</summary>
		public class ItemAmountIndexer {
					private nsda.BillCore obj;
			internal ItemAmountIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// Like ExpenseAmount, the item amount is an int passed through without conversion.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.getItemAmount(index);
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemAmount(index, value);
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemClassName property.</summary>
		public class ItemClassNameIndexer {
					private nsda.BillCore obj;
			internal ItemClassNameIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemClassName(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemClassName(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemClassId property.</summary>
		public class ItemClassIdIndexer {
					private nsda.BillCore obj;
			internal ItemClassIdIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemClassId(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemClassId(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemCost property.</summary>
		public class ItemCostIndexer {
					private nsda.BillCore obj;
			internal ItemCostIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// Cost is an int here too, passed through unchanged in both directions.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.getItemCost(index);
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemCost(index, value);
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemCustomerName property.</summary>
		public class ItemCustomerNameIndexer {
					private nsda.BillCore obj;
			internal ItemCustomerNameIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemCustomerName(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemCustomerName(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemCustomerId property.</summary>
		public class ItemCustomerIdIndexer {
					private nsda.BillCore obj;
			internal ItemCustomerIdIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemCustomerId(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemCustomerId(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemDescription property.</summary>
		public class ItemDescriptionIndexer {
					private nsda.BillCore obj;
			internal ItemDescriptionIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemDescription(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemDescription(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemGroupName property.</summary>
		public class ItemGroupNameIndexer {
					private nsda.BillCore obj;
			internal ItemGroupNameIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemGroupName(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemGroupName(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemGroupId property.</summary>
		public class ItemGroupIdIndexer {
					private nsda.BillCore obj;
			internal ItemGroupIdIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemGroupId(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemGroupId(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemQuantity property.</summary>
		public class ItemQuantityIndexer {
					private nsda.BillCore obj;
			internal ItemQuantityIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// Quantity is an int here too, so fractional quantities cannot be expressed through
			/// this indexer.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.getItemQuantity(index);
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemQuantity(index, value);
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}

		///<summary>Indexed setter for Bill.ItemBillableStatus property.</summary>
		public class ItemBillableStatusIndexer {
					private nsda.BillCore obj;
			internal ItemBillableStatusIndexer(object obj) {
				this.obj = (nsda.BillCore) obj;
			}
			/// <summary>
			/// The last of the item indexers follows the same conversion and exception pattern as
			/// the others.
			/// </summary>
			public string this[int index] {
				get {
					try {
						return nscn.toJava(obj.getItemBillableStatus(index));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
				set {
					try {
						obj.setItemBillableStatus(index, nscn.toByteArray(value));
					} catch(nsda.CoreException ibqe){
						throw new IBizQBBillException(ibqe);
					}
				}
			}
		}
	}
}
