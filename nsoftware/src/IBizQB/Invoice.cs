/*
 * Invoice is a designer-aware component that exposes invoice header fields, per-line item lists,
 * linked-transaction lists and operations, and passes almost every read, write and call to one
 * internal object held in obj. Strings are converted through ibq41n.a in both directions, and any
 * ibq41ea failure is rethrown as IBizQBInvoiceException. The constructor builds obj, creates one
 * indexer object per list field, all sharing that same obj, sets starting values, and then runs a
 * license check whose path depends on the init string, the caller's address and whether an HTTP
 * context exists. The explicit EventSink members raise OnError, OnStatus and OnWarning, moving the
 * call onto the InvokeThrough control's thread when that is required. Dispose releases the
 * license, if one was kept, and then obj.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;

using nsoftware.core;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB {
	/// <summary>
	/// The designer opens OnWarning as the default event, and LicenseManager.Validate finds the
	/// license provider through the LicenseProvider attribute below, which names
	/// InvoiceExtraValues.
	/// </summary>
	[System.ComponentModel.DefaultEvent("OnWarning")]
	[System.ComponentModel.LicenseProvider(typeof(nsoftware.IBizQB.InvoiceExtraValues))]
	public class Invoice : System.ComponentModel.Component, ibq41e
	{	
		/// <summary>
		/// The single backing object behind the component's state. Every indexer built in the
		/// constructor holds this same reference, so a value written through a property, an indexer
		/// or a method is seen by all of them. It is created in the constructor and disposed in
		/// MyDispose.
		/// </summary>
		internal ibq41b2 obj;
		/// <summary>
		/// Static, so every Invoice instance passes the same object to LicenseManager.LockContext
		/// and UnlockContext. UnlockContext only releases the lock when it receives the object that
		/// locked it.
		/// </summary>
		private static readonly Object licenseManagerLock = new Object();
		/// <summary>
		/// Holds the license returned by LicenseManager.Validate on the plain validation path. It
		/// stays null when an init string is given, when the request comes from the local host, and
		/// on the HTTP runtime path. MyDispose disposes it.
		/// </summary>
		private System.ComponentModel.License lob;
		/// <summary>
		/// Multicast delegate built by the OnError add and remove accessors. It is null while
		/// nothing is subscribed, and EventSink.b checks for that null before building any event
		/// arguments.
		/// </summary>
		private OnErrorHandler errorHandler;
		private OnStatusHandler statusHandler;
		private OnWarningHandler warningHandler;
		/// <summary>
		/// Control set through InvokeThrough. When it is non-null and its InvokeRequired is true,
		/// the event members call handlers on that control's thread instead of the calling thread.
		/// </summary>
		private System.Windows.Forms.Control invoker;
		/// <summary>
		/// Indexer fields exposed by the Item properties. The constructor sets each one; the public
		/// setters can later replace any of them, including with null.
		/// </summary>
		private ItemNameIndexer _ItemName;
		private ItemIdIndexer _ItemId;
		private ItemAmountIndexer _ItemAmount;
		private ItemClassNameIndexer _ItemClassName;
		private ItemClassIdIndexer _ItemClassId;
		private ItemDescriptionIndexer _ItemDescription;
		private ItemGroupNameIndexer _ItemGroupName;
		private ItemGroupIdIndexer _ItemGroupId;
		private ItemQuantityIndexer _ItemQuantity;
		private ItemRateIndexer _ItemRate;
		private ItemRatePercentIndexer _ItemRatePercent;
		private ItemPriceLevelIdIndexer _ItemPriceLevelId;
		private ItemPriceLevelNameIndexer _ItemPriceLevelName;
		private ItemTaxCodeIdIndexer _ItemTaxCodeId;
		private ItemTaxCodeNameIndexer _ItemTaxCodeName;
		private ItemServiceDateIndexer _ItemServiceDate;
		/// <summary>
		/// Indexers over linked transactions. They only have getters, so these lists can be read
		/// through this class but not written.
		/// </summary>
		private LinkedTxnAmountIndexer _LinkedTxnAmount;
		private LinkedTxnDateIndexer _LinkedTxnDate;
		private LinkedTxnIdIndexer _LinkedTxnId;
		private LinkedTxnLinkTypeIndexer _LinkedTxnLinkType;
		private LinkedTxnRefNumberIndexer _LinkedTxnRefNumber;
		private LinkedTxnTypeIndexer _LinkedTxnType;

		/// <summary>
		/// Reads HttpContext.Current directly. Because this sits in its own method, any exception
		/// from touching System.Web, including an assembly load failure raised when this method is
		/// compiled, is thrown into GetHttpContext, whose catch can handle it.
		/// </summary>
		private static Object GetHttpContextBase() {
			Object temp0 = System.Web.HttpContext.Current;
			return temp0;
		}

		/// <summary>
		/// Any exception, including a missing System.Web, becomes null, so callers only need to
		/// treat null as "no web request in progress".
		/// </summary>
		private static Object GetHttpContext() {
			try {
				return GetHttpContextBase();
			}
			catch (Exception ignoredException) {
				return null;
			}
		}

		private static bool FromLocalHostBase() {
			Object context = GetHttpContext();
			if (context != null) {
				try {
					System.Web.HttpContext hcontext = (System.Web.HttpContext)(context);
					// Only the first address in the resolved list is compared, so a host with
					// several addresses matches on that one address alone.
					String localAddress = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
					if (hcontext.Request.UserHostAddress.Equals(localAddress))
						return true;
					else
						if (hcontext.Request.UserHostAddress.StartsWith("127.0.0."))
							return true;
				}
				catch (Exception ignoredException) {
				}
			}
			// No HTTP context, a remote address, or a caught exception all end here as false.
			return false;
		}

		/// <summary>
		/// A second catch around the check, so even an exception thrown before the inner try is
		/// reached gives false instead of escaping the constructor.
		/// </summary>
		private static bool FromLocalHost() {
			try {
				return FromLocalHostBase();
			}
			catch (Exception ignoredException) {
			}
			return false;
		}

		/// <summary>
		/// Passes no container and no init string, so construction takes the local-host or
		/// LicenseManager path.
		/// </summary>
		public Invoice() : this(null, null)
		{
		}

		/// <summary>
		/// Used when a designer places the component in a container; the four-argument constructor
		/// adds it to that container.
		/// </summary>
		public Invoice(System.ComponentModel.IContainer container) : this(container, null)
		{
		}

		/// <summary>
		/// Passes an init string, which sends the license check to ibq41dh.a instead of
		/// LicenseManager.
		/// </summary>
		public Invoice(string initstr) : this(null, initstr)
		{
		}

		/// <summary>
		/// Main constructor; the other three constructors chain to it. It sets up state first and
		/// checks the license afterwards, so the indexers and obj already exist whichever licensing
		/// branch returns early.
		/// </summary>
		public Invoice(System.ComponentModel.IContainer container, string initstr) {
			
			
			String localInitStr = initstr;
			// Adding to the container lets the container's own disposal dispose this component,
			// which reaches MyDispose.
			if (container != null)
				container.Add(this);
			
			// Only ibq41ea is caught here. Such a failure during setup is swallowed and
			// construction goes on to the license check; any other exception type escapes the
			// constructor.
			try {
				// The new object receives this instance as both constructor arguments.
				obj = new ibq41b2(this, this);
				// Each indexer receives the same obj, so an indexer reads and writes the
				// component's live state, not a copy made at construction.
				ItemName = new ItemNameIndexer(obj);
				ItemId = new ItemIdIndexer(obj);
				ItemAmount = new ItemAmountIndexer(obj);
				ItemClassName = new ItemClassNameIndexer(obj);
				ItemClassId = new ItemClassIdIndexer(obj);
				ItemDescription = new ItemDescriptionIndexer(obj);
				ItemGroupName = new ItemGroupNameIndexer(obj);
				ItemGroupId = new ItemGroupIdIndexer(obj);
				ItemQuantity = new ItemQuantityIndexer(obj);
				ItemRate = new ItemRateIndexer(obj);
				ItemRatePercent = new ItemRatePercentIndexer(obj);
				ItemPriceLevelId = new ItemPriceLevelIdIndexer(obj);
				ItemPriceLevelName = new ItemPriceLevelNameIndexer(obj);
				ItemTaxCodeId = new ItemTaxCodeIdIndexer(obj);
				ItemTaxCodeName = new ItemTaxCodeNameIndexer(obj);
				ItemServiceDate = new ItemServiceDateIndexer(obj);
				LinkedTxnAmount = new LinkedTxnAmountIndexer(obj);
				LinkedTxnDate = new LinkedTxnDateIndexer(obj);
				LinkedTxnId = new LinkedTxnIdIndexer(obj);
				LinkedTxnLinkType = new LinkedTxnLinkTypeIndexer(obj);
				LinkedTxnRefNumber = new LinkedTxnRefNumberIndexer(obj);
				LinkedTxnType = new LinkedTxnTypeIndexer(obj);
				
				// Each call in this block goes to the same obj member that one of the settable
				// scalar properties below uses in its setter: ARAccountName, ARAccountId,
				// BillingAddress, CustomerName, CustomerId, CustomerMessageName,
				// CustomerMessageId, DueDate and so on through TransactionDate. So these calls set
				// the starting values of those properties. QBRequestId, QBXMLVersion and ItemCount
				// are not set here.
				obj.a(nsoftware.core.j2cs.ibq41n.a(""));
				obj.f(nsoftware.core.j2cs.ibq41n.a(""));
				obj.r(nsoftware.core.j2cs.ibq41n.a(""));
				obj.j(nsoftware.core.j2cs.ibq41n.a(""));
				obj.n(nsoftware.core.j2cs.ibq41n.a(""));
				obj.l(nsoftware.core.j2cs.ibq41n.a(""));
				obj.v(nsoftware.core.j2cs.ibq41n.a(""));
				obj.y(nsoftware.core.j2cs.ibq41n.a(""));
				// These three bool overloads are the setters of IsPending, IsToBePrinted and
				// IncludeLinkedTxns, so all three start false. The later an(0) call is the
				// QBConnectionMode setter, giving connection mode 0, which matches that property's
				// DefaultValue(0).
				obj.a(false);
				obj.b(false);
				obj.c(false);
				obj.s(nsoftware.core.j2cs.ibq41n.a(""));
				obj.d(nsoftware.core.j2cs.ibq41n.a(""));
				obj.db(nsoftware.core.j2cs.ibq41n.a(""));
				obj.au(nsoftware.core.j2cs.ibq41n.a(""));
				((ibq41ep)obj).an(0);
				obj.q(nsoftware.core.j2cs.ibq41n.a(""));
				obj.z(nsoftware.core.j2cs.ibq41n.a(""));
				obj.t(nsoftware.core.j2cs.ibq41n.a(""));
				obj.w(nsoftware.core.j2cs.ibq41n.a(""));
				obj.k(nsoftware.core.j2cs.ibq41n.a(""));
				obj.x(nsoftware.core.j2cs.ibq41n.a(""));
				obj.m(nsoftware.core.j2cs.ibq41n.a(""));
				obj.o(nsoftware.core.j2cs.ibq41n.a(""));
				obj.i(nsoftware.core.j2cs.ibq41n.a(""));
				obj.e(nsoftware.core.j2cs.ibq41n.a(""));
				obj.g(nsoftware.core.j2cs.ibq41n.a(""));
				obj.u(nsoftware.core.j2cs.ibq41n.a(""));
				
				
			}
			catch (ibq41ea e) {
			}
			
			
			// With an init string the check is handed to ibq41dh.a together with the constant 38
			// and this type, and LicenseManager is not consulted at all.
			if (localInitStr != null)
				ibq41dh.a(38, typeof(nsoftware.IBizQB.Invoice), localInitStr);
			else {
				// A request from this machine returns at once with no license validation, so lob
				// stays null.
				if (FromLocalHost())
					return;
				else
					if (GetHttpContext() != null && System.ComponentModel.LicenseManager.CurrentContext.UsageMode == System.ComponentModel.LicenseUsageMode.Runtime) {
						// Exclusively lock the LicenseManager to prevent its reuse by any other thread
						lock (typeof(System.ComponentModel.LicenseManager)) {
							// The current context is saved so the finally block can put it back.
							// Other code that reads LicenseManager.CurrentContext would otherwise
							// keep seeing the temporary ibq41cp context.
							System.ComponentModel.LicenseContext licenseContext = System.ComponentModel.LicenseManager.CurrentContext;
							try {
								// Temporarily reset the CurrentContext and validate the component
								System.ComponentModel.LicenseManager.CurrentContext = new ibq41cp();
								// The lock is taken after CurrentContext is replaced, and it is
								// taken with the shared static object. Until UnlockContext runs,
								// code that holds another object cannot change CurrentContext.
								System.ComponentModel.LicenseManager.LockContext(licenseManagerLock);
								// Validation runs against the temporary ibq41cp context. Its
								// returned license is discarded, so lob stays null on this path.
								System.ComponentModel.LicenseManager.Validate(typeof(nsoftware.IBizQB.Invoice), this);
							} catch (Exception e) {
								// An exception from Validate is not rethrown here. Instead
								// ibq41dh.a is called with 38, this type and errorCode passed by
								// reference, and what follows depends on that call.
								int errorCode = 0;
								ibq41dh.a(38, typeof(nsoftware.IBizQB.Invoice), ref errorCode);
							}
							finally {
								// Unlock and restore the LicenseManager CurrentContext
								System.ComponentModel.LicenseManager.UnlockContext(licenseManagerLock);
								// Runs after UnlockContext, even when Validate threw, so the
								// caller's context is always restored; the outer lock on the
								// LicenseManager type is then released as the block exits.
								System.ComponentModel.LicenseManager.CurrentContext = licenseContext;
							}
						}
					}
					else {
						// Used at design time, or at runtime with no HTTP context.
						// LicenseManager.Validate throws LicenseException when no valid license is
						// granted, so construction fails there; otherwise the license is kept for
						// disposal.
						lob = System.ComponentModel.LicenseManager.Validate(typeof(nsoftware.IBizQB.Invoice), this);
					}
			}
			
		}

		/// <summary>
		/// The license is disposed and set to null, so a second call skips it. obj.Dispose is
		/// called on every call.
		/// </summary>
		private void MyDispose() {
			if (lob != null) {
				lob.Dispose();
				lob = null;
			}
			// Runs whether or not a license was held.
			obj.Dispose();
		}

		/// <summary>
		/// The finally block makes base.Dispose run even if MyDispose throws, so the Component base
		/// class still completes its own disposal.
		/// </summary>
		protected override void Dispose(bool disposing) {
			try {
				MyDispose();
			}
			finally {
				base.Dispose(disposing);
			}
		}

		/// <summary>
		/// About has no backing value: the getter returns a constant and the setter ignores its
		/// input. The property exists so the designer can attach AboutInvoiceTypeEditor to it, and
		/// ParenthesizePropertyName shows its name in parentheses in the property grid.
		/// </summary>
		[System.ComponentModel.EditorAttribute(typeof(AboutInvoiceTypeEditor), typeof(System.Drawing.Design.UITypeEditor)), System.ComponentModel.ParenthesizePropertyName(true)]
		public string About {
			get {
				string temp0 = "";
				return temp0;
			}
			set {
			}
		}

		
		[System.ComponentModel.Description("Information about errors during data delivery.")]
		public event OnErrorHandler OnError {
			// Synchronized on an instance accessor locks this instance, so concurrent adds and
			// removes cannot lose a subscriber. Delegate.Combine builds a new delegate instead of
			// changing the old one, so a handler list already read by an event member is not
			// altered under it.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] add {
				errorHandler = (OnErrorHandler)System.Delegate.Combine(errorHandler, value);
			}
			// Removing a handler that was never added leaves the list unchanged; removing the last
			// handler sets the field back to null.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] remove {
				errorHandler = (OnErrorHandler)System.Delegate.Remove(errorHandler, value);
			}
		}

		
		
		/// <summary>
		/// Same locking and delegate rules as OnError, applied to status handlers.
		/// </summary>
		[System.ComponentModel.Description("Shows the progress of the QuickBooks connection.")]
		public event OnStatusHandler OnStatus {
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] add {
				statusHandler = (OnStatusHandler)System.Delegate.Combine(statusHandler, value);
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] remove {
				statusHandler = (OnStatusHandler)System.Delegate.Remove(statusHandler, value);
			}
		}

		
		
		/// <summary>
		/// Same locking and delegate rules as OnError, applied to warning handlers.
		/// </summary>
		[System.ComponentModel.Description("Fired when a warning occurs.")]
		public event OnWarningHandler OnWarning {
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] add {
				warningHandler = (OnWarningHandler)System.Delegate.Combine(warningHandler, value);
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] remove {
				warningHandler = (OnWarningHandler)System.Delegate.Remove(warningHandler, value);
			}
		}

		/// <summary>
		/// Can be set to null at any time, after which events run on whichever thread raises them.
		/// </summary>
		[System.ComponentModel.BrowsableAttribute(true)]
		[System.ComponentModel.Description("If set to a valid Control, all event calls are synchronized through it.")]
		public System.Windows.Forms.Control InvokeThrough {
			get {
				System.Windows.Forms.Control temp0 = invoker;
				return temp0;
			}
			set {
				invoker = value;
			}
		}

	      
		/// <summary>
		/// Raises OnError with the error code and the converted description. On the marshalled path
		/// the handler runs on the control's thread while this thread polls for completion. An
		/// exception from a handler on either path is wrapped in ibq41ea, and it is thrown back to
		/// the raiser only when obj.c9() returns false.
		/// </summary>
		void EventSink.b(int errorCode, ibq41n description) {
			if (errorHandler != null) {
				InvoiceErrorEventArgs e = new InvoiceErrorEventArgs();
				e._ErrorCode = errorCode;
				e._Description = ibq41n.a(description);
				try {
					// Marshalling happens only when the control reports InvokeRequired. A control
					// on the current thread, or no control at all, calls the handler directly.
					if (invoker != null && invoker.InvokeRequired) {
						object[] args = new object[2];
						args[0] = this;
						args[1] = e;
						System.IAsyncResult iar = invoker.BeginInvoke(errorHandler, args);
						// Monitor.Wait must be called while holding the lock, hence lock(this).
						// Wait releases that lock for up to 10 ms, so the Synchronized event
						// accessors and other threads can still take it while this thread waits.
						// Nothing pulses the monitor, so completion is noticed within about 10 ms
						// of the handler finishing.
						while (!(iar.IsCompleted))
							lock (this)
								System.Threading.Monitor.Wait(this, 10);
						// EndInvoke rethrows any exception the handler threw on the control's
						// thread, so marshalled handlers and direct handlers both reach the same
						// catch.
						invoker.EndInvoke(iar);
					}
					else
						errorHandler(this, e);
				}
				catch (Exception ex) {
					// Any exception type from a handler is wrapped, so callers higher up only ever
					// see ibq41ea from this member.
					ibq41ea ibe = new ibq41ea(ex);
					// Whether the handler's exception goes back to the caller or is dropped is
					// decided entirely by obj.c9().
					if (!obj.c9())
						throw ibe;
				}
			}
		}

		/// <summary>
		/// Raises OnStatus with the converted message. Dispatch, polling and exception handling
		/// follow the same steps as EventSink.b. This overload takes only the message, which keeps
		/// it apart from the warning overload, which also takes an int.
		/// </summary>
		void EventSink.a(ibq41n message) {
			if (statusHandler != null) {
				InvoiceStatusEventArgs e = new InvoiceStatusEventArgs();
				e._Message = ibq41n.a(message);
				try {
					if (invoker != null && invoker.InvokeRequired) {
						object[] args = new object[2];
						args[0] = this;
						args[1] = e;
						System.IAsyncResult iar = invoker.BeginInvoke(statusHandler, args);
						while (!(iar.IsCompleted))
							lock (this)
								System.Threading.Monitor.Wait(this, 10);
						invoker.EndInvoke(iar);
					}
					else
						statusHandler(this, e);
				}
				catch (Exception ex) {
					// As with errors, handler exceptions are wrapped, and they are dropped when
					// obj.c9() returns true.
					ibq41ea ibe = new ibq41ea(ex);
					if (!obj.c9())
						throw ibe;
				}
			}
		}

		/// <summary>
		/// Raises OnWarning with the code and converted description, using the same dispatch and
		/// exception rules as the error and status members.
		/// </summary>
		void EventSink.a(int code, ibq41n description) {
			if (warningHandler != null) {
				InvoiceWarningEventArgs e = new InvoiceWarningEventArgs();
				e._Code = code;
				e._Description = ibq41n.a(description);
				try {
					if (invoker != null && invoker.InvokeRequired) {
						object[] args = new object[2];
						args[0] = this;
						args[1] = e;
						System.IAsyncResult iar = invoker.BeginInvoke(warningHandler, args);
						while (!(iar.IsCompleted))
							lock (this)
								System.Threading.Monitor.Wait(this, 10);
						invoker.EndInvoke(iar);
					}
					else
						warningHandler(this, e);
				}
				catch (Exception ex) {
					ibq41ea ibe = new ibq41ea(ex);
					if (!obj.c9())
						throw ibe;
				}
			}
		}

		/// <summary>
		/// Read-only amount from obj.d(), returned as an int. Hidden keeps the designer from
		/// writing it into generated code, and DefaultValue(0) only affects how the designer shows
		/// and resets it.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Amount customer has paid on this invoice."), 
		System.ComponentModel.DefaultValue(0), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public int AppliedAmount {
			get {
				int temp0 = obj.d();
				return temp0;
			}
		}

		/// <summary>
		///Name of account to deposit money into.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to the Accounts Receivable account where money goes."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string ARAccountName {
			// Pattern shared by the string properties: the getter converts obj's value with
			// ibq41n.a, and the setter converts the incoming string the same way. Only ibq41ea
			// from the setter is rewrapped as IBizQBInvoiceException; the getter has no catch.
			get {
				string temp0 = ibq41n.a(obj.h());
				return temp0;
			}
			set {
				try {
					obj.a(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Id of account to deposit money into.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to the Accounts Receivable account where money goes."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string ARAccountId {
			// The getter and setter use different obj members (j and f), so the pair cannot be
			// assumed from either name alone; the constructor's starting call goes to f.
			get {
				string temp0 = ibq41n.a(obj.j());
				return temp0;
			}
			set {
				try {
					obj.f(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		/// Returns whichever indexer the field holds. Assigning null through the setter makes
		/// ItemName[i] throw NullReferenceException, because the indexing then runs on a null
		/// reference.
		/// </summary>
		public ItemNameIndexer ItemName {
			get {
				ItemNameIndexer temp0 = _ItemName;
				return temp0;
			}
			set {
				_ItemName = value;
			}
		}

		public ItemIdIndexer ItemId {
			get {
				ItemIdIndexer temp0 = _ItemId;
				return temp0;
			}
			set {
				_ItemId = value;
			}
		}

		public ItemAmountIndexer ItemAmount {
			get {
				ItemAmountIndexer temp0 = _ItemAmount;
				return temp0;
			}
			set {
				_ItemAmount = value;
			}
		}

		public ItemClassNameIndexer ItemClassName {
			get {
				ItemClassNameIndexer temp0 = _ItemClassName;
				return temp0;
			}
			set {
				_ItemClassName = value;
			}
		}

		public ItemClassIdIndexer ItemClassId {
			get {
				ItemClassIdIndexer temp0 = _ItemClassId;
				return temp0;
			}
			set {
				_ItemClassId = value;
			}
		}

		/// <summary>
		///Number of line items.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Number of line items."), 
		System.ComponentModel.DefaultValue(0), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(false)
		]
		public int ItemCount {
			// The count comes from obj.am(), and writing it goes through obj viewed as ibq41e5.
			// The Item indexers pass their index to obj unchanged, so any range check on an index
			// happens inside obj, and a failure there arrives as IBizQBInvoiceException.
			get {
				int temp0 = obj.am();
				return temp0;
			}
			set {
				try {
					((ibq41e5)obj).m(value);
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		public ItemDescriptionIndexer ItemDescription {
			get {
				ItemDescriptionIndexer temp0 = _ItemDescription;
				return temp0;
			}
			set {
				_ItemDescription = value;
			}
		}

		public ItemGroupNameIndexer ItemGroupName {
			get {
				ItemGroupNameIndexer temp0 = _ItemGroupName;
				return temp0;
			}
			set {
				_ItemGroupName = value;
			}
		}

		public ItemGroupIdIndexer ItemGroupId {
			get {
				ItemGroupIdIndexer temp0 = _ItemGroupId;
				return temp0;
			}
			set {
				_ItemGroupId = value;
			}
		}

		public ItemQuantityIndexer ItemQuantity {
			get {
				ItemQuantityIndexer temp0 = _ItemQuantity;
				return temp0;
			}
			set {
				_ItemQuantity = value;
			}
		}

		public ItemRateIndexer ItemRate {
			get {
				ItemRateIndexer temp0 = _ItemRate;
				return temp0;
			}
			set {
				_ItemRate = value;
			}
		}

		public ItemRatePercentIndexer ItemRatePercent {
			get {
				ItemRatePercentIndexer temp0 = _ItemRatePercent;
				return temp0;
			}
			set {
				_ItemRatePercent = value;
			}
		}

		public ItemPriceLevelIdIndexer ItemPriceLevelId {
			get {
				ItemPriceLevelIdIndexer temp0 = _ItemPriceLevelId;
				return temp0;
			}
			set {
				_ItemPriceLevelId = value;
			}
		}

		public ItemPriceLevelNameIndexer ItemPriceLevelName {
			get {
				ItemPriceLevelNameIndexer temp0 = _ItemPriceLevelName;
				return temp0;
			}
			set {
				_ItemPriceLevelName = value;
			}
		}

		public ItemTaxCodeIdIndexer ItemTaxCodeId {
			get {
				ItemTaxCodeIdIndexer temp0 = _ItemTaxCodeId;
				return temp0;
			}
			set {
				_ItemTaxCodeId = value;
			}
		}

		public ItemTaxCodeNameIndexer ItemTaxCodeName {
			get {
				ItemTaxCodeNameIndexer temp0 = _ItemTaxCodeName;
				return temp0;
			}
			set {
				_ItemTaxCodeName = value;
			}
		}

		public ItemServiceDateIndexer ItemServiceDate {
			get {
				ItemServiceDateIndexer temp0 = _ItemServiceDate;
				return temp0;
			}
			set {
				_ItemServiceDate = value;
			}
		}

		/// <summary>
		///Amount left on the invoice. In read-only mode.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Balance remaining."), 
		System.ComponentModel.DefaultValue(0), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public int BalanceRemaining {
			// Read-only int from obj.a(); unlike the string properties it has no conversion and no
			// catch.
			get {
				int temp0 = obj.a();
				return temp0;
			}
		}

		/// <summary>
		///Reference to address to bill to.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Address to bill to."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string BillingAddress {
			// Setter goes to obj.r, the same member the constructor calls to set the starting
			// value.
			get {
				string temp0 = ibq41n.a(obj.q());
				return temp0;
			}
			set {
				try {
					obj.r(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Name of customer or customer job to bill.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("A reference to the customer or customer job."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string CustomerName {
			// Getter reads obj.ab() while the setter writes obj.j, the member the constructor
			// calls at startup.
			get {
				string temp0 = ibq41n.a(obj.ab());
				return temp0;
			}
			set {
				try {
					obj.j(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Id of customer or customer job to bill.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("A reference to the customer or customer job."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string CustomerId {
			get {
				string temp0 = ibq41n.a(obj.n());
				return temp0;
			}
			set {
				try {
					obj.n(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Name of message appearing to customer.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to message to appear to customer."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string CustomerMessageName {
			get {
				string temp0 = ibq41n.a(obj.z());
				return temp0;
			}
			set {
				try {
					obj.l(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Id of message appearing to customer.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to message to appear to customer."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string CustomerMessageId {
			get {
				string temp0 = ibq41n.a(obj.v());
				return temp0;
			}
			set {
				try {
					obj.v(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Date payment will be due.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Date when payment is due."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string DueDate {
			// Dates are passed as plain strings; this class does not parse or check them, and any
			// format rule is left to obj.
			get {
				string temp0 = ibq41n.a(obj.p());
				return temp0;
			}
			set {
				try {
					obj.y(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///True if this is a finance charge.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("If true, this invoice includes a finance charge."), 
		System.ComponentModel.DefaultValue(false), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public bool IsFinanceCharge {
			// Read-only: there is no setter, and the constructor makes no starting call for this
			// value.
			get {
				bool temp0 = obj.c();
				return temp0;
			}
		}

		/// <summary>
		///Indicates whether this invoice has been paid; in read-only mode.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Indicates whether this invoice has been paid."), 
		System.ComponentModel.DefaultValue(false), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public bool IsPaid {
			// Read-only, from obj.b() with no arguments, which is a different overload from the
			// bool setter used by IsToBePrinted.
			get {
				bool temp0 = obj.b();
				return temp0;
			}
		}

		/// <summary>
		///True if this transaction has not been completed.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("If true, this transaction has not been completed."), 
		System.ComponentModel.DefaultValue(false), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public bool IsPending {
			// The setter calls obj.a with a bool, the same overload the constructor calls with
			// false; the getter reads obj.i().
			get {
				bool temp0 = obj.i();
				return temp0;
			}
			set {
				try {
					obj.a(value);
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///True if this transaction should be printed.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Whether this transaction is to be printed."), 
		System.ComponentModel.DefaultValue(false), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public bool IsToBePrinted {
			// The setter is obj.b with a bool, set false in the constructor.
			get {
				bool temp0 = obj.m();
				return temp0;
			}
			set {
				try {
					obj.b(value);
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Linked Transaction property: Number of linked transactions.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Linked Transaction property: Number of linked transactions."), 
		System.ComponentModel.DefaultValue(0), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(false)
		]
		public int LinkedTxnCount {
			// Read-only count with no setter, so the number of linked transactions cannot be
			// changed through this class.
			get {
				int temp0 = obj.an();
				return temp0;
			}
		}

		public LinkedTxnAmountIndexer LinkedTxnAmount {
			get {
				LinkedTxnAmountIndexer temp0 = _LinkedTxnAmount;
				return temp0;
			}
			set {
				_LinkedTxnAmount = value;
			}
		}

		public LinkedTxnDateIndexer LinkedTxnDate {
			get {
				LinkedTxnDateIndexer temp0 = _LinkedTxnDate;
				return temp0;
			}
			set {
				_LinkedTxnDate = value;
			}
		}

		public LinkedTxnIdIndexer LinkedTxnId {
			get {
				LinkedTxnIdIndexer temp0 = _LinkedTxnId;
				return temp0;
			}
			set {
				_LinkedTxnId = value;
			}
		}

		public LinkedTxnLinkTypeIndexer LinkedTxnLinkType {
			get {
				LinkedTxnLinkTypeIndexer temp0 = _LinkedTxnLinkType;
				return temp0;
			}
			set {
				_LinkedTxnLinkType = value;
			}
		}

		public LinkedTxnRefNumberIndexer LinkedTxnRefNumber {
			get {
				LinkedTxnRefNumberIndexer temp0 = _LinkedTxnRefNumber;
				return temp0;
			}
			set {
				_LinkedTxnRefNumber = value;
			}
		}

		public LinkedTxnTypeIndexer LinkedTxnType {
			get {
				LinkedTxnTypeIndexer temp0 = _LinkedTxnType;
				return temp0;
			}
			set {
				_LinkedTxnType = value;
			}
		}

		/// <summary>
		///True if response should include linked transactions.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Indicates whether to include linked transactions in the response."), 
		System.ComponentModel.DefaultValue(false), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public bool IncludeLinkedTxns {
			// The setter is obj.c with a bool, set false in the constructor; the getter reads
			// obj.ar().
			get {
				bool temp0 = obj.ar();
				return temp0;
			}
			set {
				try {
					obj.c(value);
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Internal memo; not to appear to customer.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Memo to appear on internal reports only."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string Memo {
			get {
				string temp0 = ibq41n.a(obj.t());
				return temp0;
			}
			set {
				try {
					obj.s(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///P.O. number sent by the customer.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("P.O. number."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string PONumber {
			get {
				string temp0 = ibq41n.a(obj.e());
				return temp0;
			}
			set {
				try {
					obj.d(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///The Add Request sent to QuickBooks. In read-only mode.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Request aggregate for an Add."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string QBAddRequestAggregate {
			// Read-only string with Hidden serialization, so designers never write it into
			// generated code.
			get {
				string temp0 = ibq41n.a(obj.a0());
				return temp0;
			}
		}

		/// <summary>
		///The response sent from QuickBooks to the outgoing request or query.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("The last XML response aggregate received from QuickBooks."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string QBResponseAggregate {
			// Unlike the other aggregate properties this one can be written; the setter uses
			// obj.db, which the constructor also calls at startup.
			get {
				string temp0 = ibq41n.a(obj.a6());
				return temp0;
			}
			set {
				try {
					obj.db(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///The connection string to QuickBooks.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("An aggregate consisting of various QuickBooks connection properties."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string QBConnectionString {
			// The setter goes to obj.au, which the constructor calls at startup.
			get {
				string temp0 = ibq41n.a(obj.b2());
				return temp0;
			}
			set {
				try {
					obj.au(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///In read-only mode.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("The file currently open in QuickBooks."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(false)
		]
		public string QBOpenCompanyFile {
			// Read-only and hidden from the property grid by BrowsableAttribute(false).
			get {
				string temp0 = ibq41n.a(obj.bn());
				return temp0;
			}
		}

		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("The mode of connection to QuickBooks."), 
		System.ComponentModel.DefaultValue(0), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public InvoiceQBConnectionModes QBConnectionMode {
			// The int from obj.bp() is cast to the enum without a range check, so a value with no
			// named member, such as 7, comes back as (InvoiceQBConnectionModes)7. The setter casts
			// back to int the same way through the ibq41ep view of obj.
			get {
				InvoiceQBConnectionModes temp0 = (nsoftware.IBizQB.InvoiceQBConnectionModes)(obj.bp());
				return temp0;
			}
			set {
				try {
					((ibq41ep)obj).an((int)(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///The Id of the next message that will go to QuickBooks.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("The Id of the next message to be sent to QuickBooks."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(false)
		]
		public string QBRequestId {
			// Not set by the constructor, so its starting value is whatever obj holds.
			get {
				string temp0 = ibq41n.a(obj.bi());
				return temp0;
			}
			set {
				try {
					obj.at(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///The version of QBXML used in the outgoing message.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("The version of QBXML used in the outgoing message."), 
		System.ComponentModel.DefaultValue("3.0"), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(false)
		]
		public string QBXMLVersion {
			// DefaultValue("3.0") only guides the designer's serialization and reset; the
			// constructor makes no call for this value, so the runtime start value comes from obj.
			get {
				string temp0 = ibq41n.a(obj.bz());
				return temp0;
			}
			set {
				try {
					obj.ak(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///The Update Request sent to QuickBooks. In read-only mode.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Request aggregate for an Update."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string QBUpdateRequestAggregate {
			// Read-only, with the same conversion as the Add request aggregate.
			get {
				string temp0 = ibq41n.a(obj.a3());
				return temp0;
			}
		}

		/// <summary>
		///An alphanumerical identifier generated by the server.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("An alphanumerical identifier generated by the server."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(false)
		]
		public string RefId {
			// Read-only; there is no setter and no starting call in the constructor.
			get {
				string temp0 = ibq41n.a(obj.y());
				return temp0;
			}
		}

		/// <summary>
		///Any reference number.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference number for the transaction."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string RefNumber {
			// Setter is obj.q, set at startup by the constructor.
			get {
				string temp0 = ibq41n.a(obj.u());
				return temp0;
			}
			set {
				try {
					obj.q(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Name (or initials) of the sales rep.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to (initials of) sales rep."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string SalesRepName {
			get {
				string temp0 = ibq41n.a(obj.w());
				return temp0;
			}
			set {
				try {
					obj.z(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Id of the sales rep.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to (initials of) sales rep."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string SalesRepId {
			get {
				string temp0 = ibq41n.a(obj.x());
				return temp0;
			}
			set {
				try {
					obj.t(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Sales tax total; in read-only mode.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Total amount of sales tax."), 
		System.ComponentModel.DefaultValue(0), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public int SalesTaxTotal {
			// Read-only int with no conversion and no catch.
			get {
				int temp0 = obj.r();
				return temp0;
			}
		}

		/// <summary>
		///Date when shipping occured.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Date of shipping."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string ShipDate {
			get {
				string temp0 = ibq41n.a(obj.k());
				return temp0;
			}
			set {
				try {
					obj.w(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Name of shipping method.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to preferred method of shipping."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string ShipMethodName {
			get {
				string temp0 = ibq41n.a(obj.o());
				return temp0;
			}
			set {
				try {
					obj.k(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Id of shipping method.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to preferred method of shipping."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string ShipMethodId {
			get {
				string temp0 = ibq41n.a(obj.ad());
				return temp0;
			}
			set {
				try {
					obj.x(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Reference to address to ship to.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Address to ship to."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string ShippingAddress {
			get {
				string temp0 = ibq41n.a(obj.ak());
				return temp0;
			}
			set {
				try {
					obj.m(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Subtotal; in read-only mode.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Gross subtotal; doesn\'t count taxes/amount already paid."), 
		System.ComponentModel.DefaultValue(0), 
		System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public int Subtotal {
			// Read-only int from obj.l() with no arguments, which is a different overload from the
			// indexed members the Item indexers use.
			get {
				int temp0 = obj.l();
				return temp0;
			}
		}

		/// <summary>
		///Name of a predefined taxation method.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to detailed taxation information."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string TaxItemName {
			// Setter is obj.o, set at startup by the constructor; the getter reads obj.aa().
			get {
				string temp0 = ibq41n.a(obj.aa());
				return temp0;
			}
			set {
				try {
					obj.o(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Id of a predefined taxation method.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to detailed taxation information."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string TaxItemId {
			get {
				string temp0 = ibq41n.a(obj.ag());
				return temp0;
			}
			set {
				try {
					obj.i(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Name of terms of payment.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to terms of payment."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string TermsName {
			get {
				string temp0 = ibq41n.a(obj.f());
				return temp0;
			}
			set {
				try {
					obj.e(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Id of terms of payment.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Reference to terms of payment."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string TermsId {
			get {
				string temp0 = ibq41n.a(obj.g());
				return temp0;
			}
			set {
				try {
					obj.g(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Date of transaction.
		/// </summary>
		[
		System.ComponentModel.Category("Invoice"), 
		System.ComponentModel.Description("Date of transaction."), 
		System.ComponentModel.DefaultValue(""), 
		System.ComponentModel.BrowsableAttribute(true)
		]
		public string TransactionDate {
			// Setter is obj.u, set at startup by the constructor; the value is passed as a plain
			// string with no date parsing here.
			get {
				string temp0 = ibq41n.a(obj.s());
				return temp0;
			}
			set {
				try {
					obj.u(ibq41n.a(value));
				}
				catch (ibq41ea e) {
					throw new IBizQBInvoiceException(e);
				}
			}
		}

		/// <summary>
		///Sets or retrieves a configuration value.
		/// </summary>
		public string Config(string configurationString) {
			// One string goes in and one string comes back, both converted through ibq41n.a. What
			// the string may contain is handled inside obj.bj.
			try {
				return ibq41n.a(obj.bj(ibq41n.a(configurationString)));
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		/// Each public operation from here on forwards to one obj member with no other logic. Only
		/// ibq41ea is rewrapped, so any other exception type passes through unchanged.
		/// </summary>
		public void Add() {
			try {
				obj.ai();
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		public void Delete() {
			try {
				obj.a7();
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		/// The id is converted with ibq41n.a and passed to the one-argument obj.b.
		/// </summary>
		public void Get(string id) {
			try {
				obj.b(ibq41n.a(id));
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		///Cleans up all the fields of the component.
		/// </summary>
		public void Reset() {
			// Forwards to obj.da. The indexer objects keep their reference to obj, so they still
			// work after this call.
			try {
				obj.da();
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		///This method establishes the connection to the underlying Quickbooks library.
		/// </summary>
		public void OpenQBConnection() {
			try {
				obj.b1();
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		///This method terminates the connection to the underlying Quickbooks library.
		/// </summary>
		public void CloseQBConnection() {
			try {
				obj.b4();
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		///Loads an aggregate into the component in order to initialize the request fields that correspond to the aggregate.
		/// </summary>
		public void AXMImport(string XMLData) {
			try {
				// The XML text is converted and handed to obj.am; this class does no parsing of
				// its own.
				obj.am(ibq41n.a(XMLData));
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		///Exports the component field members into an XML aggregate, which can be used for AXMImport method.
		/// </summary>
		public string AXMExport() {
			try {
				// The result of obj.ae is converted to a string; the summary above links it to
				// AXMImport.
				return ibq41n.a(obj.ae());
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		public void WebExport() {
			try {
				obj.a4();
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		///Checks whether or not an outgoing message has been received by QuickBooks.
		/// </summary>
		public string CheckRequestStatus(string requestId) {
			try {
				// The request id goes in and the status comes back as strings, with the same
				// conversion and error wrapping as Config.
				return ibq41n.a(obj.ar(ibq41n.a(requestId)));
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		///Retrieves a custom field's value.
		/// </summary>
		public string GetCustomField(string fieldName) {
			try {
				// The field name is converted and passed to obj.al; the result comes back through
				// ibq41n.a.
				return ibq41n.a(obj.al(ibq41n.a(fieldName)));
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		///Sets a custom field's value.
		/// </summary>
		public void SetCustomField(string fieldName, string fieldValue) {
			try {
				// Two-string overload of obj.b, distinct from the one-string overload that Get
				// uses.
				obj.b(ibq41n.a(fieldName), ibq41n.a(fieldValue));
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		public void Cancel() {
			try {
				obj.ao();
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		public void Update() {
			try {
				obj.aj();
			}
			catch (ibq41ea e) {
				throw new IBizQBInvoiceException(e);
			}
		}

		/// <summary>
		/// Pattern shared by every indexer class: it holds the same obj as the component and
		/// forwards each index unchanged. The constructor takes Object and casts it, so anything
		/// other than an ibq41b2 fails with InvalidCastException; the component only ever passes
		/// its own obj.
		/// </summary>
		public class ItemNameIndexer {
			private ibq41b2 obj;
			internal ItemNameIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						// Some getters reach obj through its ibq41e5 view and others call it
						// directly; both paths act on the same object.
						return ibq41n.a(((ibq41e5)obj).u(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						// The setter calls a two-argument obj.t overload (index, value), separate
						// from the one-argument t the constructor uses for a header field.
						obj.t(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemIdIndexer {
			private ibq41b2 obj;
			internal ItemIdIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.p(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.l(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemAmountIndexer {
			private ibq41b2 obj;
			internal ItemAmountIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			/// <summary>
			/// Amounts are ints and go to obj without conversion; only the string indexers pass
			/// through ibq41n.a.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.ak(index);
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.e(index, value);
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemClassNameIndexer {
			private ibq41b2 obj;
			internal ItemClassNameIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).w(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.k(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemClassIdIndexer {
			private ibq41b2 obj;
			internal ItemClassIdIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.ag(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.n(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemDescriptionIndexer {
			private ibq41b2 obj;
			internal ItemDescriptionIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.am(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.j(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemGroupNameIndexer {
			private ibq41b2 obj;
			internal ItemGroupNameIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).k(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.w(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemGroupIdIndexer {
			private ibq41b2 obj;
			internal ItemGroupIdIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).r(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.o(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemQuantityIndexer {
			private ibq41b2 obj;
			internal ItemQuantityIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			/// <summary>
			/// Quantity is an int and its setter is the two-argument obj.b(index, value).
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.al(index);
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.b(index, value);
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemRateIndexer {
			private ibq41b2 obj;
			internal ItemRateIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public int this[int index] {
				get {
					try {
						return obj.aj(index);
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.c(index, value);
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemRatePercentIndexer {
			private ibq41b2 obj;
			internal ItemRatePercentIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			/// <summary>
			/// The getter reads through the ibq41e5 view; the setter calls obj.f(index, value)
			/// directly.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return ((ibq41e5)obj).l(index);
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.f(index, value);
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemPriceLevelIdIndexer {
			private ibq41b2 obj;
			internal ItemPriceLevelIdIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).z(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.i(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemPriceLevelNameIndexer {
			private ibq41b2 obj;
			internal ItemPriceLevelNameIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.ad(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.p(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemTaxCodeIdIndexer {
			private ibq41b2 obj;
			internal ItemTaxCodeIdIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.ai(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.v(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemTaxCodeNameIndexer {
			private ibq41b2 obj;
			internal ItemTaxCodeNameIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).v(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.q(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class ItemServiceDateIndexer {
			private ibq41b2 obj;
			internal ItemServiceDateIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).x(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
				set {
					try {
						obj.s(index, ibq41n.a(value));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class LinkedTxnAmountIndexer {
			private ibq41b2 obj;
			internal LinkedTxnAmountIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			/// <summary>
			/// Linked-transaction indexers have getters only, so any assignment through them fails
			/// at compile time.
			/// </summary>
			public string this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).s(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class LinkedTxnDateIndexer {
			private ibq41b2 obj;
			internal LinkedTxnDateIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.aa(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class LinkedTxnIdIndexer {
			private ibq41b2 obj;
			internal LinkedTxnIdIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.ae(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class LinkedTxnLinkTypeIndexer {
			private ibq41b2 obj;
			internal LinkedTxnLinkTypeIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).n(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class LinkedTxnRefNumberIndexer {
			private ibq41b2 obj;
			internal LinkedTxnRefNumberIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).o(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		public class LinkedTxnTypeIndexer {
			private ibq41b2 obj;
			internal LinkedTxnTypeIndexer(Object obj) {
				this.obj = (ibq41b2)obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.af(index));
					}
					catch (ibq41ea e) {
						throw new IBizQBInvoiceException(e);
					}
				}
			}
		}

		/// <summary>
		/// Handlers receive the Invoice as sender and an args object whose fields the matching
		/// EventSink member fills in before dispatch.
		/// </summary>
		public delegate void OnErrorHandler(object sender, InvoiceErrorEventArgs e);
		public delegate void OnStatusHandler(object sender, InvoiceStatusEventArgs e);
		public delegate void OnWarningHandler(object sender, InvoiceWarningEventArgs e);
	}
}
