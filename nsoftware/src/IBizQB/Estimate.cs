/*
 * Wraps an internal object, obj, in a designer component that holds one estimate's fields, line
 * items and linked transactions. Most properties, all indexers and all methods forward to obj, and
 * strings pass through j2cs.ibq41n.a in both directions. The constructor builds obj and creates
 * every indexer over that same instance. It then sets starting values for the writable properties
 * and runs a license check whose path depends on the init string and on whether an ASP.NET request
 * is active. obj receives this component, so it can call the EventSink members that raise OnError,
 * OnStatus and OnWarning.
 */
using System;
using System.Runtime.CompilerServices;
using System.ComponentModel;
using nsoftware.core;
using nsoftware.core.j2cs;
using nsoftware.IBizQB;



namespace nsoftware.IBizQB
{
	/// <summary>
	/// LicenseManager.Validate reads this attribute to choose EstimateExtraValues as the provider
	/// for the non-init-string paths in the constructor.
	/// </summary>
	[LicenseProvider(typeof(EstimateExtraValues))]
	[DefaultEvent("OnWarning")]
	public class Estimate : System.ComponentModel.Component, ibq41cl
	{
		/// <summary>
		/// This is the single shared instance. Every property, every indexer wrapper and every
		/// method reaches the same state through it.
		/// </summary>
		internal ibq41cn obj;
		
		/// <summary>
		/// The parameterless and container-only constructors pass null as initstr, so they take the
		/// LicenseManager branch of the license check.
		/// </summary>
		public Estimate() : this(null, null) {}
		
		public Estimate(System.ComponentModel.IContainer container) : this(container, null) {}

		
		/// <summary>
		/// A non-null initstr sends the check to ibq41dh.a instead, and LicenseManager is never
		/// consulted.
		/// </summary>
		public Estimate(string initstr) : this(null, initstr) {}
		public Estimate(System.ComponentModel.IContainer container, string initstr)
		{
			String sKey = initstr;
			
			// Adding to a container lets the container dispose this component along with itself,
			// which reaches MyDispose through Dispose(bool).
			if (container != null) 
			{				
				container.Add(this);
			}

			// obj is created before any indexer, and each indexer stores this exact instance. If
			// obj were replaced later, the indexers would keep reading and writing the old object.
			try {
				// The component is passed twice, presumably for two different callback roles. The
				// event dispatch below shows it receives error, status and warning callbacks
				// through EventSink.
				obj = new ibq41cn(this, this);
		this.ItemMarkupRate = new ItemMarkupRateIndexer(obj);
		this.ItemMarkupRatePercent = new ItemMarkupRatePercentIndexer(obj);
		this.ItemName = new ItemNameIndexer(obj);
		this.ItemId = new ItemIdIndexer(obj);
		this.ItemGroupName = new ItemGroupNameIndexer(obj);
		this.ItemGroupId = new ItemGroupIdIndexer(obj);
		this.ItemDescription = new ItemDescriptionIndexer(obj);
		this.ItemQuantity = new ItemQuantityIndexer(obj);
		this.ItemRate = new ItemRateIndexer(obj);
		this.ItemRatePercent = new ItemRatePercentIndexer(obj);
		this.ItemClassName = new ItemClassNameIndexer(obj);
		this.ItemClassId = new ItemClassIdIndexer(obj);
		this.ItemAmount = new ItemAmountIndexer(obj);
		this.ItemTaxCodeId = new ItemTaxCodeIdIndexer(obj);
		this.ItemTaxCodeName = new ItemTaxCodeNameIndexer(obj);
		this.LinkedTxnAmount = new LinkedTxnAmountIndexer(obj);
		this.LinkedTxnDate = new LinkedTxnDateIndexer(obj);
		this.LinkedTxnId = new LinkedTxnIdIndexer(obj);
		this.LinkedTxnLinkType = new LinkedTxnLinkTypeIndexer(obj);
		this.LinkedTxnRefNumber = new LinkedTxnRefNumberIndexer(obj);
		this.LinkedTxnType = new LinkedTxnTypeIndexer(obj);
// These twenty calls hit the same obj members, in the same order, that the setters of
// BillingAddress, CustomerName, CustomerId, CustomerMessageName, CustomerMessageId, DueDate,
// IncludeLinkedTxns, Memo, PONumber, QBResponseAggregate, QBConnectionString, QBConnectionMode,
// RefNumber, SalesRepName, SalesRepId, TaxItemName, TaxItemId, TermsName, TermsId and
// TransactionDate use. The setters of QBRequestId and QBXMLVersion are not called here.
obj.l(j2cs.ibq41n.a(""));
obj.r(j2cs.ibq41n.a(""));
obj.g(j2cs.ibq41n.a(""));
obj.j(j2cs.ibq41n.a(""));
obj.q(j2cs.ibq41n.a(""));
obj.i(j2cs.ibq41n.a(""));
// IncludeLinkedTxns starts as false, the same value its DefaultValue attribute names.
obj.c(false);
obj.o(j2cs.ibq41n.a(""));
obj.h(j2cs.ibq41n.a(""));
obj.db(j2cs.ibq41n.a(""));
// After QBConnectionString, the next call sets QBConnectionMode to 0 through the same ibq41ep cast
// its setter uses.
obj.au(j2cs.ibq41n.a(""));
((ibq41ep) obj).an(0);
obj.d(j2cs.ibq41n.a(""));
obj.e(j2cs.ibq41n.a(""));
obj.a(j2cs.ibq41n.a(""));
obj.k(j2cs.ibq41n.a(""));
obj.n(j2cs.ibq41n.a(""));
obj.m(j2cs.ibq41n.a(""));
obj.f(j2cs.ibq41n.a(""));
// An ibq41ea from any call in this block lands in the empty catch below. The calls after it are
// skipped, and construction still goes on to the license check.
obj.s(j2cs.ibq41n.a(""));
			} catch (ibq41ea e) {
			}




			// With an init string, the string goes to ibq41dh.a together with 62 and this type,
			// the same pair the web-path catch uses. lob stays null on this path.
			if (sKey != null) 
			{
				ibq41dh.a(62, typeof(Estimate), sKey);
			} else {
				// Without an init string, a request whose client address FromLocalHost accepts
				// returns here and skips LicenseManager. Outside a web request, FromLocalHost
				// returns false.
				if (FromLocalHost())
					return;
				// The guarded branch runs only inside an HttpContext at run time. Design-time use,
				// and any use outside a web request, falls to the else branch.
				if ((GetHttpContext() !=  null) && (System.ComponentModel.LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)) {
					// CurrentContext is process-wide, so the lock on typeof(LicenseManager) keeps
					// two constructors from interleaving their swap and restore.
					lock (typeof(System.ComponentModel.LicenseManager)) {
						LicenseContext tempLic = System.ComponentModel.LicenseManager.CurrentContext;
						try {
							// The ibq41cp context is installed only around the Validate call.
							// LockContext stops other code from setting CurrentContext until
							// UnlockContext is called with the same licenseManagerLock object.
							System.ComponentModel.LicenseManager.CurrentContext = new ibq41cp(); 
							System.ComponentModel.LicenseManager.LockContext(licenseManagerLock);
							// The License returned on this path is not stored, so lob stays null
							// and MyDispose skips it.
							System.ComponentModel.LicenseManager.Validate(typeof(Estimate), this);
						} catch (Exception ex) {
							// Any exception from Validate is handed to ibq41dh.a, with a local int
							// passed by ref, instead of escaping the constructor.
							int checksum = 0;
							ibq41dh.a(62, typeof(Estimate), ref checksum);
						} finally {
							// Unlocking must come first, because CurrentContext cannot be assigned
							// while the context is locked. The finally ensures that tempLic is
							// restored even when Validate throws.
							System.ComponentModel.LicenseManager.UnlockContext(licenseManagerLock);
							System.ComponentModel.LicenseManager.CurrentContext = tempLic;
						}
					}
				} else {
					// LicenseManager.Validate throws LicenseException when no valid license is
					// granted, and that exception leaves the constructor. On success, the returned
					// License is kept for MyDispose.
					lob = System.ComponentModel.LicenseManager.Validate(typeof(Estimate), this);
				}
			}

		}
		
		/// <summary>
		/// Disposes the License only when one was stored, then clears the field so a repeated call
		/// skips it. obj is disposed on every call.
		/// </summary>
		private void MyDispose()
		{
			if (lob != null) {
				lob.Dispose();
				lob = null;
			}

			obj.Dispose();
		}

		/// <summary>
		/// MyDispose runs for both values of disposing. The finally runs base.Dispose even if
		/// MyDispose throws, for example when obj.Dispose fails.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			try {
				MyDispose();
			} finally {
				base.Dispose(disposing);
			}
		}
		
		/// <summary>
		/// The field is static, so every Estimate shares the one key that LockContext and
		/// UnlockContext must match.
		/// </summary>
		private static readonly object licenseManagerLock = new object();
		
		/// <summary>
		/// Only the non-web, no-init-string branch of the constructor assigns this field. On every
		/// other path it stays null.
		/// </summary>
		private System.ComponentModel.License lob;


		/// <summary>
		/// This sits in its own method so that a failure to reach System.Web, including one raised
		/// when this method is compiled on first call, is thrown at the call site inside
		/// GetHttpContext's try.
		/// </summary>
		private static Object GetHttpContextBase()
		{
			Object ctx =  System.Web.HttpContext.Current;
			return ctx;
		}

		/// <summary>
		/// Any exception yields null, and callers treat null as "not inside a web request".
		/// </summary>
		private static Object GetHttpContext()
		{
		  try {
			  return GetHttpContextBase();
		  } 
		  catch {
			  return null; 
		  }
		}

		private static bool FromLocalHostBase()
		{
			Object oContext = GetHttpContext();
			if (oContext != null) {
				try {
					System.Web.HttpContext ctx = (System.Web.HttpContext) oContext;

					// Only AddressList[0] is compared, so a request from another of this host's
					// addresses is not counted as local. An empty list throws here, and the catch
					// turns that into false.
					string ourIP = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
					if (ctx.Request.UserHostAddress.Equals(ourIP)) {
						return true;
					}
					if (ctx.Request.UserHostAddress.StartsWith("127.0.0.")) {
						return true;
					}
				} catch (Exception) {
				}
			}
			return false;
		}

		
   		/// <summary>
   		/// Any exception, including one raised while loading FromLocalHostBase, becomes false. The
   		/// constructor then continues to license validation.
   		/// </summary>
   		private static bool FromLocalHost()
	  	{
		  try {
			  return FromLocalHostBase();
		  } catch {
			  return false;
		  }
		  
	  	}



		////////////////////////////////////////////////////////////////////////////////////
		[EditorAttribute(typeof(AboutEstimateTypeEditor), typeof(System.Drawing.Design.UITypeEditor)), ParenthesizePropertyName(true)]
		public String About
		{
			// The getter always returns an empty string and the setter discards its value. The
			// property's visible effect is the EditorAttribute, which attaches
			// AboutEstimateTypeEditor in a property grid, where ParenthesizePropertyName shows the
			// name in parentheses.
			get { 
				String s = "";
				return s;
			}
			set { }
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		[Description("Information about errors during data delivery.")]
		public event OnErrorHandler OnError;
		/// <summary>
		/// Each handler receives this component as sender. The three events are raised only by the
		/// EventSink members further down.
		/// </summary>
		public delegate void OnErrorHandler(object sender, EstimateErrorEventArgs e);
		////////////////////////////////////////////////////////////////////////////////////
		[Description("Shows the progress of the QuickBooks connection.")]
		public event OnStatusHandler OnStatus;
		public delegate void OnStatusHandler(object sender, EstimateStatusEventArgs e);
		////////////////////////////////////////////////////////////////////////////////////
		[Description("Fired when a warning occurs.")]
		public event OnWarningHandler OnWarning;
		public delegate void OnWarningHandler(object sender, EstimateWarningEventArgs e);

		

		////////////////////////////////////////////////////////////////////////////////////
		[Description("If set to a valid Control, all event calls are synchronized through it.")]
		[Browsable(true)]
		public System.Windows.Forms.Control InvokeThrough
		{
			// invoker defaults to null, and then handlers run on whichever thread calls the
			// EventSink members. When a Control is set, handlers are marshaled onto that control's
			// thread.
			get { 
				System.Windows.Forms.Control smarty_variable_retrievar = invoker;
				return smarty_variable_retrievar;
			}
			set { 
				invoker = value;
			}
		}
		System.Windows.Forms.Control invoker = null;
		
		//////// Category: "Estimate"

		////////////////////////////////////////////////////////////////////////////////////
		void EventSink.b(int errorCode, ibq41n description) {
			// This explicit EventSink member raises OnError, and does nothing when no handler is
			// attached. The ibq41n description passes through ibq41n.a before it is stored in the
			// event args.
			if (OnError != null)
			{
				
				EstimateErrorEventArgs estimateErrorEventArgs = new EstimateErrorEventArgs();
				estimateErrorEventArgs._ErrorCode = errorCode;
				estimateErrorEventArgs._Description = ibq41n.a(description);
				try {
					// InvokeRequired is false on the control's own thread, so in that case, and
					// when no control is set, the handler is called directly below.
					if (invoker != null && invoker.InvokeRequired)
					{
						// BeginInvoke queues the handler on the control's thread. This thread then
						// polls IsCompleted, waiting up to 10 ms per round in Monitor.Wait. Wait
						// requires lock(this) to own the monitor, and it releases the lock while
						// waiting. The caller therefore stays blocked until the handler finishes,
						// just as with a direct call.
						IAsyncResult result = invoker.BeginInvoke(OnError, new object[] { this, estimateErrorEventArgs });
						while (!result.IsCompleted) {
							lock (this) System.Threading.Monitor.Wait(this, 10);
						}
						// EndInvoke, called after completion, rethrows any exception the handler
						// raised on the control's thread, so the catch below sees it.
						invoker.EndInvoke(result);
					} else {
						OnError(this, estimateErrorEventArgs);
					}
				} catch (Exception e) {
					// The handler's exception, from either path, is wrapped in ibq41ea and thrown
					// back to whoever called this member, unless obj.c9() returns true, in which
					// case it is dropped.
					ibq41ea eh = new ibq41ea(e);
					if (!obj.c9()) {
						throw eh;
					}
				}
			}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		void EventSink.a(ibq41n message) {
			// This overload of a takes only a message and raises OnStatus. The two-argument
			// overload below raises OnWarning, so the parameter list alone selects the event.
			if (OnStatus != null)
			{
				
				EstimateStatusEventArgs estimateStatusEventArgs = new EstimateStatusEventArgs();
				estimateStatusEventArgs._Message = ibq41n.a(message);
				try {
					// The marshaling and blocking wait are the same as in the OnError member
					// above.
					if (invoker != null && invoker.InvokeRequired)
					{
						IAsyncResult result = invoker.BeginInvoke(OnStatus, new object[] { this, estimateStatusEventArgs });
						while (!result.IsCompleted) {
							lock (this) System.Threading.Monitor.Wait(this, 10);
						}
						invoker.EndInvoke(result);
					} else {
						OnStatus(this, estimateStatusEventArgs);
					}
				} catch (Exception e) {
					// As with OnError, obj.c9() decides whether a handler exception is rethrown as
					// ibq41ea or dropped.
					ibq41ea eh = new ibq41ea(e);
					if (!obj.c9()) {
						throw eh;
					}
				}
			}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		void EventSink.a(int code, ibq41n description) {
			// Raises OnWarning with the code and the description after it passes through ibq41n.a.
			// It does nothing when no handler is attached.
			if (OnWarning != null)
			{
				
				EstimateWarningEventArgs estimateWarningEventArgs = new EstimateWarningEventArgs();
				estimateWarningEventArgs._Code = code;
				estimateWarningEventArgs._Description = ibq41n.a(description);
				try {
					// The marshaling and blocking wait are the same as in the OnError member
					// above.
					if (invoker != null && invoker.InvokeRequired)
					{
						IAsyncResult result = invoker.BeginInvoke(OnWarning, new object[] { this, estimateWarningEventArgs });
						while (!result.IsCompleted) {
							lock (this) System.Threading.Monitor.Wait(this, 10);
						}
						invoker.EndInvoke(result);
					} else {
						OnWarning(this, estimateWarningEventArgs);
					}
				} catch (Exception e) {
					// As with the other two events, the handler's exception is rethrown as ibq41ea
					// unless obj.c9() returns true.
					ibq41ea eh = new ibq41ea(e);
					if (!obj.c9()) {
						throw eh;
					}
				}
			}
		}
		

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Amount of transaction.")]
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(0)]
		public int Amount
		{
			// This property is read-only, and Hidden keeps the designer from writing it into
			// generated code. The value comes straight from obj as an int.
			get { 
				int iAmount = obj.n();
				return iAmount;
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Address to bill to.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string BillingAddress
		{
			// Top-level getters have no try block, so an ibq41ea from obj escapes as is. Setters
			// rethrow it as IBizQBEstimateException. Getter and setter call differently named obj
			// members, so that pairing exists only inside each property.
			get { 
				string sBillingAddress = j2cs.ibq41n.a(obj.i());
				return sBillingAddress;
			}
			// The setter forwards obj.l, the same member the constructor calls first to set this
			// property's starting value.
			set {
				try {
					obj.l(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("A reference to the customer or customer job.")]
		[DefaultValue("")]
		[Browsable(true)]
		public string CustomerName
		{
			get { 
				// Reads come from obj.t(), and writes go through obj.r(string), so an edit to
				// either side must be matched by hand.
				string sCustomerName = j2cs.ibq41n.a(obj.t());
				return sCustomerName;
			}
			set {
				try {
					obj.r(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("A reference to the customer or customer job.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string CustomerId
		{
			get { 
				// Reads use obj.q(), while obj.q(string) is the CustomerMessageId setter. These
				// are separate overloads, not a shared getter and setter.
				string sCustomerId = j2cs.ibq41n.a(obj.q());
				return sCustomerId;
			}
			set {
				try {
					obj.g(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Reference to message to appear to customer.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string CustomerMessageName
		{
			get { 
				// Reads use obj.r(), which shares its name with the CustomerName setter but is a
				// different overload.
				string sCustomerMessageName = j2cs.ibq41n.a(obj.r());
				return sCustomerMessageName;
			}
			set {
				try {
					obj.j(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Reference to message to appear to customer.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string CustomerMessageId
		{
			get { 
				string sCustomerMessageId = j2cs.ibq41n.a(obj.o());
				return sCustomerMessageId;
			}
			set {
				try {
					obj.q(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Date when payment is due.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string DueDate
		{
			get { 
				// DueDate is a string in both directions, and this code checks no date format. Any
				// check happens inside obj.i.
				string sDueDate = j2cs.ibq41n.a(obj.a());
				return sDueDate;
			}
			set {
				try {
					obj.i(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		

		/// <summary>
		/// The indexer properties have public setters, so assigning another Estimate's wrapper, for
		/// example a.ItemName = b.ItemName, makes a.ItemName read and write b's obj. Assigning null
		/// makes later indexing throw NullReferenceException.
		/// </summary>
		private ItemMarkupRateIndexer _ItemMarkupRate;
		public ItemMarkupRateIndexer ItemMarkupRate
		{
			get { return _ItemMarkupRate; }
			set { _ItemMarkupRate = value; }
		}
		/// <summary>
		/// The internal constructor accepts Object and casts it to ibq41cn, so any other type
		/// throws InvalidCastException at construction.
		/// </summary>
		public class ItemMarkupRateIndexer {
			private ibq41cn obj;
			internal ItemMarkupRateIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public int this[int index] {
				get {
					try {
						// The cast to ibq41e5 makes the compiler resolve q(int) as ibq41e5
						// declares it. Any bounds check on index happens inside that member, and
						// its ibq41ea failures become IBizQBEstimateException.
						return ((ibq41e5) obj).q(index);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.d(index, value);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemMarkupRatePercentIndexer _ItemMarkupRatePercent;
		public ItemMarkupRatePercentIndexer ItemMarkupRatePercent
		{
			get { return _ItemMarkupRatePercent; }
			set { _ItemMarkupRatePercent = value; }
		}
		/// <summary>
		/// Works like the ItemMarkupRate indexer, but both directions go through ibq41cn members
		/// directly, with no cast.
		/// </summary>
		public class ItemMarkupRatePercentIndexer {
			private ibq41cn obj;
			internal ItemMarkupRatePercentIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public int this[int index] {
				get {
					try {
						return obj.t(index);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.h(index, value);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Number of line items.")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(0)]
		public int ItemCount
		{
			// Browsable(false) hides the count from the property grid. The setter goes through
			// ibq41e5's m(int) and wraps failures, while the getter calls obj.am() directly.
			get { 
				int iItemCount = obj.am();
				return iItemCount;
			}
			set {
				try {
					((ibq41e5) obj).m(value);
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		private ItemNameIndexer _ItemName;
		public ItemNameIndexer ItemName
		{
			get { return _ItemName; }
			set { _ItemName = value; }
		}
		public class ItemNameIndexer {
			private ibq41cn obj;
			internal ItemNameIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// Both directions wrap ibq41ea, unlike the top-level getters. The string
						// passes through j2cs.ibq41n.a on the way out and on the way in.
						return j2cs.ibq41n.a(obj.u(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.t(index, j2cs.ibq41n.a(value));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemIdIndexer _ItemId;
		public ItemIdIndexer ItemId
		{
			get { return _ItemId; }
			set { _ItemId = value; }
		}
		public class ItemIdIndexer {
			private ibq41cn obj;
			internal ItemIdIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// The pattern is the same as ItemName, with reads through p(int) and
						// writes through l(int, …).
						return j2cs.ibq41n.a(obj.p(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.l(index, j2cs.ibq41n.a(value));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemGroupNameIndexer _ItemGroupName;
		public ItemGroupNameIndexer ItemGroupName
		{
			get { return _ItemGroupName; }
			set { _ItemGroupName = value; }
		}
		public class ItemGroupNameIndexer {
			private ibq41cn obj;
			internal ItemGroupNameIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// Reads go through the ibq41e5 cast, and writes go through ibq41cn's
						// w(int, …) with no cast.
						return j2cs.ibq41n.a(((ibq41e5) obj).k(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.w(index, j2cs.ibq41n.a(value));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemGroupIdIndexer _ItemGroupId;
		public ItemGroupIdIndexer ItemGroupId
		{
			get { return _ItemGroupId; }
			set { _ItemGroupId = value; }
		}
		public class ItemGroupIdIndexer {
			private ibq41cn obj;
			internal ItemGroupIdIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// Reads go through the ibq41e5 cast to r(int), and writes go through
						// o(int, …) on ibq41cn.
						return j2cs.ibq41n.a(((ibq41e5) obj).r(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.o(index, j2cs.ibq41n.a(value));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemDescriptionIndexer _ItemDescription;
		public ItemDescriptionIndexer ItemDescription
		{
			get { return _ItemDescription; }
			set { _ItemDescription = value; }
		}
		public class ItemDescriptionIndexer {
			private ibq41cn obj;
			internal ItemDescriptionIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// The am(int) here is a different overload from am() in ItemCount and
						// am(string) in AXMImport.
						return j2cs.ibq41n.a(obj.am(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.j(index, j2cs.ibq41n.a(value));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemQuantityIndexer _ItemQuantity;
		public ItemQuantityIndexer ItemQuantity
		{
			get { return _ItemQuantity; }
			set { _ItemQuantity = value; }
		}
		public class ItemQuantityIndexer {
			private ibq41cn obj;
			internal ItemQuantityIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public int this[int index] {
				get {
					try {
						// Quantity is carried as int both ways, and no conversion happens in this
						// wrapper.
						return obj.al(index);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.b(index, value);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemRateIndexer _ItemRate;
		public ItemRateIndexer ItemRate
		{
			get { return _ItemRate; }
			set { _ItemRate = value; }
		}
		public class ItemRateIndexer {
			private ibq41cn obj;
			internal ItemRateIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public int this[int index] {
				get {
					try {
						// The rate is read through aj(int) and written through c(int, int), a
						// different overload from the c(bool) that IncludeLinkedTxns uses.
						return obj.aj(index);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.c(index, value);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemRatePercentIndexer _ItemRatePercent;
		public ItemRatePercentIndexer ItemRatePercent
		{
			get { return _ItemRatePercent; }
			set { _ItemRatePercent = value; }
		}
		public class ItemRatePercentIndexer {
			private ibq41cn obj;
			internal ItemRatePercentIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public int this[int index] {
				get {
					try {
						// Reads go through the ibq41e5 cast, and writes go through f(int, int) on
						// ibq41cn.
						return ((ibq41e5) obj).l(index);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.f(index, value);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemClassNameIndexer _ItemClassName;
		public ItemClassNameIndexer ItemClassName
		{
			get { return _ItemClassName; }
			set { _ItemClassName = value; }
		}
		public class ItemClassNameIndexer {
			private ibq41cn obj;
			internal ItemClassNameIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// The class name is read through w(int), while w(int, string) is
						// ItemGroupName's setter. The names are shared, but the overloads differ.
						return j2cs.ibq41n.a(obj.w(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.k(index, j2cs.ibq41n.a(value));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemClassIdIndexer _ItemClassId;
		public ItemClassIdIndexer ItemClassId
		{
			get { return _ItemClassId; }
			set { _ItemClassId = value; }
		}
		public class ItemClassIdIndexer {
			private ibq41cn obj;
			internal ItemClassIdIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// The pattern is the same as ItemClassName, with reads through ag(int) and
						// writes through n(int, …).
						return j2cs.ibq41n.a(obj.ag(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.n(index, j2cs.ibq41n.a(value));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemAmountIndexer _ItemAmount;
		public ItemAmountIndexer ItemAmount
		{
			get { return _ItemAmount; }
			set { _ItemAmount = value; }
		}
		public class ItemAmountIndexer {
			private ibq41cn obj;
			internal ItemAmountIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public int this[int index] {
				get {
					try {
						// The line amount is an int here, whereas LinkedTxnAmount returns a
						// string.
						return obj.ak(index);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.e(index, value);
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemTaxCodeIdIndexer _ItemTaxCodeId;
		public ItemTaxCodeIdIndexer ItemTaxCodeId
		{
			get { return _ItemTaxCodeId; }
			set { _ItemTaxCodeId = value; }
		}
		public class ItemTaxCodeIdIndexer {
			private ibq41cn obj;
			internal ItemTaxCodeIdIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// The pattern is the same as the other string indexers, with reads through
						// ai(int) and writes through v(int, …).
						return j2cs.ibq41n.a(obj.ai(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.v(index, j2cs.ibq41n.a(value));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private ItemTaxCodeNameIndexer _ItemTaxCodeName;
		public ItemTaxCodeNameIndexer ItemTaxCodeName
		{
			get { return _ItemTaxCodeName; }
			set { _ItemTaxCodeName = value; }
		}
		public class ItemTaxCodeNameIndexer {
			private ibq41cn obj;
			internal ItemTaxCodeNameIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// v(int) reads the tax code name, while v(int, string) in ItemTaxCodeId
						// writes the id, so the two must not be swapped.
						return j2cs.ibq41n.a(obj.v(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
				set {
					try {
						obj.q(index, j2cs.ibq41n.a(value));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Linked Transaction property: Number of linked transactions.")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(0)]
		public int LinkedTxnCount
		{
			// The count is read-only from this class, and every LinkedTxn indexer below has only a
			// getter, so linked transactions cannot be edited through this component.
			get { 
				int iLinkedTxnCount = obj.an();
				return iLinkedTxnCount;
			}
		}

		private LinkedTxnAmountIndexer _LinkedTxnAmount;
		public LinkedTxnAmountIndexer LinkedTxnAmount
		{
			get { return _LinkedTxnAmount; }
			set { _LinkedTxnAmount = value; }
		}
		public class LinkedTxnAmountIndexer {
			private ibq41cn obj;
			internal LinkedTxnAmountIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			/// <summary>
			/// The indexer has a get accessor only, so assigning an element does not compile. The
			/// amount arrives as a string.
			/// </summary>
			public string this[int index] {
				get {
					try {
						return j2cs.ibq41n.a(((ibq41e5) obj).s(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private LinkedTxnDateIndexer _LinkedTxnDate;
		public LinkedTxnDateIndexer LinkedTxnDate
		{
			get { return _LinkedTxnDate; }
			set { _LinkedTxnDate = value; }
		}
		public class LinkedTxnDateIndexer {
			private ibq41cn obj;
			internal LinkedTxnDateIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// The date is returned as a string, just as obj.aa(int) gives it after
						// j2cs.ibq41n.a.
						return j2cs.ibq41n.a(obj.aa(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private LinkedTxnIdIndexer _LinkedTxnId;
		public LinkedTxnIdIndexer LinkedTxnId
		{
			get { return _LinkedTxnId; }
			set { _LinkedTxnId = value; }
		}
		public class LinkedTxnIdIndexer {
			private ibq41cn obj;
			internal LinkedTxnIdIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// Read-only, with failures wrapped as IBizQBEstimateException like the
						// other indexers.
						return j2cs.ibq41n.a(obj.ae(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private LinkedTxnLinkTypeIndexer _LinkedTxnLinkType;
		public LinkedTxnLinkTypeIndexer LinkedTxnLinkType
		{
			get { return _LinkedTxnLinkType; }
			set { _LinkedTxnLinkType = value; }
		}
		public class LinkedTxnLinkTypeIndexer {
			private ibq41cn obj;
			internal LinkedTxnLinkTypeIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// Read through the ibq41e5 cast to n(int).
						return j2cs.ibq41n.a(((ibq41e5) obj).n(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private LinkedTxnRefNumberIndexer _LinkedTxnRefNumber;
		public LinkedTxnRefNumberIndexer LinkedTxnRefNumber
		{
			get { return _LinkedTxnRefNumber; }
			set { _LinkedTxnRefNumber = value; }
		}
		public class LinkedTxnRefNumberIndexer {
			private ibq41cn obj;
			internal LinkedTxnRefNumberIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// Read through the ibq41e5 cast to o(int).
						return j2cs.ibq41n.a(((ibq41e5) obj).o(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		private LinkedTxnTypeIndexer _LinkedTxnType;
		public LinkedTxnTypeIndexer LinkedTxnType
		{
			get { return _LinkedTxnType; }
			set { _LinkedTxnType = value; }
		}
		public class LinkedTxnTypeIndexer {
			private ibq41cn obj;
			internal LinkedTxnTypeIndexer(Object obj) {
				this.obj = (ibq41cn)obj;
			}
			public string this[int index] {
				get {
					try {
						// Read-only through af(int).
						return j2cs.ibq41n.a(obj.af(index));
					}catch (ibq41ea e){
						throw new IBizQBEstimateException(e);	
					}
				}
		}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[DefaultValue(false)]
		[Browsable(true)]
		[Description("Indicates whether to include linked transactions in the response.")]
		public bool IncludeLinkedTxns
		{
			get { 
				// obj.ar() here and obj.ar(string) in CheckRequestStatus are different overloads.
				bool bIncludeLinkedTxns = obj.ar();
				return bIncludeLinkedTxns;
			}
			set {
				try {
					obj.c(value);
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Memo to appear on internal reports only.")]
		[DefaultValue("")]
		[Browsable(true)]
		public string Memo
		{
			get { 
				// The getter uses obj.p(), and the setter uses obj.o(string), the member the
				// constructor also calls for Memo.
				string sMemo = j2cs.ibq41n.a(obj.p());
				return sMemo;
			}
			set {
				try {
					obj.o(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("P.O. number.")]
		[DefaultValue("")]
		[Browsable(true)]
		public string PONumber
		{
			get { 
				// Getter obj.h() and setter obj.h(string) share a name but are separate overloads.
				string sPONumber = j2cs.ibq41n.a(obj.h());
				return sPONumber;
			}
			set {
				try {
					obj.h(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Request aggregate for an Add.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue("")]
		[Browsable(true)]
		public string QBAddRequestAggregate
		{
			get { 
				// This property is read-only and Hidden. The value is whatever obj.a0() currently
				// returns.
				string sQBAddRequestAggregate = j2cs.ibq41n.a(obj.a0());
				return sQBAddRequestAggregate;
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("The last XML response aggregate received from QuickBooks.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string QBResponseAggregate
		{
			// The setter goes through db, the same member the constructor calls, so the designer
			// can assign this property and reset it.
			get { 
				string sQBResponseAggregate = j2cs.ibq41n.a(obj.a6());
				return sQBResponseAggregate;
			}
			set {
				try {
					obj.db(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("An aggregate consisting of various QuickBooks connection properties.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string QBConnectionString
		{
			get { 
				// The getter uses b2(), and the setter uses au(string), which the constructor also
				// calls.
				string sQBConnectionString = j2cs.ibq41n.a(obj.b2());
				return sQBConnectionString;
			}
			set {
				try {
					obj.au(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("The file currently open in QuickBooks.")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue("")]
		public string QBOpenCompanyFile
		{
			get { 
				string sQBOpenCompanyFile = j2cs.ibq41n.a(obj.bn());
				return sQBOpenCompanyFile;
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("The mode of connection to QuickBooks.")]
		[Browsable(true)]
		[DefaultValue(0)]
		public EstimateQBConnectionModes QBConnectionMode
		{
			get { 
				// The int from obj.bp() is cast to EstimateQBConnectionModes without a range
				// check. A value with no named member, such as 7, still comes back as
				// (EstimateQBConnectionModes)7. The setter casts back to int and calls an on
				// ibq41ep, as the constructor does.
				EstimateQBConnectionModes iQBConnectionMode = (EstimateQBConnectionModes) obj.bp();
				return iQBConnectionMode;
			}
			set {
				try {
					((ibq41ep) obj).an((int)value);
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("The Id of the next message to be sent to QuickBooks.")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue("")]
		public string QBRequestId
		{
			get { 
				// The constructor never calls at, so this property keeps whatever obj starts with.
				string sQBRequestId = j2cs.ibq41n.a(obj.bi());
				return sQBRequestId;
			}
			set {
				try {
					obj.at(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("The version of QBXML used in the outgoing message.")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue("3.0")]
		public string QBXMLVersion
		{
			get { 
				// DefaultValue only tells the designer which value not to serialize and what Reset
				// restores. It does not set the property, and the constructor never calls ak.
				string sQBXMLVersion = j2cs.ibq41n.a(obj.bz());
				return sQBXMLVersion;
			}
			set {
				try {
					obj.ak(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Request aggregate for an Update.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue("")]
		[Browsable(true)]
		public string QBUpdateRequestAggregate
		{
			get { 
				// This property is read-only and Hidden, like the Add aggregate, and is read from
				// a3().
				string sQBUpdateRequestAggregate = j2cs.ibq41n.a(obj.a3());
				return sQBUpdateRequestAggregate;
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("An alphanumerical identifier generated by the server.")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue("")]
		public string RefId
		{
			get { 
				// This property is read-only, with no setter and no wrapping.
				string sRefId = j2cs.ibq41n.a(obj.c());
				return sRefId;
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Reference number for the transaction.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string RefNumber
		{
			get { 
				// The getter uses l(), and the setter uses d(string). The l(string) overload
				// belongs to BillingAddress.
				string sRefNumber = j2cs.ibq41n.a(obj.l());
				return sRefNumber;
			}
			set {
				try {
					obj.d(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Reference to (initials of) sales rep.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string SalesRepName
		{
			get { 
				// The getter uses f(), and the setter uses e(string). The e() overload is the
				// SalesTaxTotal getter.
				string sSalesRepName = j2cs.ibq41n.a(obj.f());
				return sSalesRepName;
			}
			set {
				try {
					obj.e(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Reference to (initials of) sales rep.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string SalesRepId
		{
			get { 
				// The getter uses j(), and the setter uses a(string). The a() overload is the
				// DueDate getter.
				string sSalesRepId = j2cs.ibq41n.a(obj.j());
				return sSalesRepId;
			}
			set {
				try {
					obj.a(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Total amount of sales tax.")]
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(0)]
		public int SalesTaxTotal
		{
			get { 
				// This property is read-only and Hidden from serialization, and is read as an int
				// from obj.e().
				int iSalesTaxTotal = obj.e();
				return iSalesTaxTotal;
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Gross subtotal; doesn't count taxes/amount already paid.")]
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(0)]
		public int Subtotal
		{
			get { 
				// This property is read-only, and obj.k() supplies it.
				int iSubtotal = obj.k();
				return iSubtotal;
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Reference to detailed taxation information.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string TaxItemName
		{
			get { 
				// The getter uses s(), and the setter uses k(string). The k() overload is
				// Subtotal's getter.
				string sTaxItemName = j2cs.ibq41n.a(obj.s());
				return sTaxItemName;
			}
			set {
				try {
					obj.k(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Reference to detailed taxation information.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string TaxItemId
		{
			get { 
				// The getter uses b(), and the setter uses n(string). The n() overload is Amount's
				// getter.
				string sTaxItemId = j2cs.ibq41n.a(obj.b());
				return sTaxItemId;
			}
			set {
				try {
					obj.n(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Reference to terms of payment.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string TermsName
		{
			get { 
				// Getter m() and setter m(string) are distinct overloads of one name.
				string sTermsName = j2cs.ibq41n.a(obj.m());
				return sTermsName;
			}
			set {
				try {
					obj.m(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Reference to terms of payment.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string TermsId
		{
			get { 
				// The getter uses g(), and the setter uses f(string). The constructor calls
				// f(string) to set this property's starting value.
				string sTermsId = j2cs.ibq41n.a(obj.g());
				return sTermsId;
			}
			set {
				try {
					obj.f(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}

		////////////////////////////////////////////////////////////////////////////////////
		[Category("Estimate")]
		[Description("Date of transaction.")]
		[Browsable(true)]
		[DefaultValue("")]
		public string TransactionDate
		{
			get { 
				// The value is a string both ways, and the setter uses s(string), the last call in
				// the constructor's setup list.
				string sTransactionDate = j2cs.ibq41n.a(obj.d());
				return sTransactionDate;
			}
			set {
				try {
					obj.s(j2cs.ibq41n.a(value));
				}catch (ibq41ea e){
					throw new IBizQBEstimateException(e);	
				}
			}
		}
		////////////////////////////////////////////////////////////////////////////////////
		public string Config(string configurationString) {
		// The argument goes in, and obj's reply comes back, through j2cs.ibq41n.a. Failures are
		// wrapped like every other method here.
		try {
			return j2cs.ibq41n.a(obj.bj(j2cs.ibq41n.a(configurationString)));
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void Add() {
		try {
			// Add takes no arguments, so anything it uses must already be held in obj.
			obj.ai();
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void Delete() {
		try {
			// Delete takes no arguments, so anything it acts on must already be held in obj.
			obj.a7();
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void Get(string id) {
		try {
			// obj.b(string) here is a different overload from obj.b(string, string) in
			// SetCustomField and obj.b() in TaxItemId's getter.
			obj.b(j2cs.ibq41n.a(id));
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void Reset() {
		try {
			// Reset forwards to obj.da() with no arguments and wraps any failure.
			obj.da();
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void OpenQBConnection() {
		try {
			// OpenQBConnection and CloseQBConnection forward to b1() and b4() respectively.
			// Neither touches the license state or lob.
			obj.b1();
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void CloseQBConnection() {
		try {
			// Any ibq41ea from closing is rethrown as IBizQBEstimateException.
			obj.b4();
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void AXMImport(string XMLData) {
		try {
			// The XML string goes to am(string), which is separate from the am() and am(int)
			// overloads used by ItemCount and ItemDescription.
			obj.am(j2cs.ibq41n.a(XMLData));
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public string AXMExport() {
		try {
			// The result of obj.ae() is returned after passing through j2cs.ibq41n.a.
			return j2cs.ibq41n.a(obj.ae());
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void WebExport() {
		try {
			// WebExport takes no arguments and returns nothing, so any result stays in obj or
			// comes back through the events.
			obj.a4();
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public string CheckRequestStatus(string requestId) {
		try {
			// The request id passes in, and the reply passes out, through j2cs.ibq41n.a.
			return j2cs.ibq41n.a(obj.ar(j2cs.ibq41n.a(requestId)));
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public string GetCustomField(string fieldName) {
		try {
			// The field name is forwarded to al(string), a different overload from al(int) used by
			// ItemQuantity.
			return j2cs.ibq41n.a(obj.al(j2cs.ibq41n.a(fieldName)));
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void SetCustomField(string fieldName, string fieldValue) {
		try {
			// Both strings pass through j2cs.ibq41n.a before obj.b(string, string) is called.
			obj.b(j2cs.ibq41n.a(fieldName), j2cs.ibq41n.a(fieldValue));
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
		////////////////////////////////////////////////////////////////////////////////////
		public void Update() {
		try {
			// Update forwards to obj.aj(), an overload separate from aj(int) in ItemRate, and
			// wraps failures like the other methods.
			obj.aj();
		}catch (ibq41ea e){
			throw new IBizQBEstimateException(e);	
		}
		}
		
	}
}
