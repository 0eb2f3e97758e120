/*
 * Exposes an inventory-adjustment record as a designer-friendly Component whose properties,
 * indexers and methods forward to a single ibq41ak instance created in the constructor. Scalar
 * properties and the six per-line indexers read and write that instance directly, so all of them
 * share one state. Setters and methods that call it rewrap ibq41ea as
 * IBizQBAdjustinventoryException. The explicit EventSink members raise OnError, OnStatus and
 * OnWarning, optionally marshalled onto the InvokeThrough control's thread. Construction ends with
 * a license check whose path depends on the init string, on whether a web request is in progress,
 * and on whether that request comes from the local machine.
 */
using System;
using System.Web;
using System.Net;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Runtime.CompilerServices;
using System.Security;
using System.Security.Permissions;
using System.Threading;
using System.Windows.Forms;
using nsoftware.core;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB {
	[DefaultEvent("OnWarning")]
	[LicenseProvider(typeof(AdjustinventoryExtraValues))]
	public class Adjustinventory : System.ComponentModel.Component, ibq41e6 {
		/// <summary>
		/// Key passed to LicenseManager.LockContext and UnlockContext; while the context is locked
		/// with it, LicenseManager.CurrentContext cannot be reassigned, so the temporary context
		/// set in the constructor stays in place for its Validate call.
		/// </summary>
		static readonly object licenseManagerLock = new object();

		/// <summary>
		/// The one inner instance behind every property, indexer and method; each indexer captures
		/// this same reference when it is built.
		/// </summary>
		internal ibq41ak obj;
		/// <summary>
		/// License returned by the direct LicenseManager.Validate path; it stays null on the other
		/// paths and is disposed in MyDispose.
		/// </summary>
		private License lob;
		public delegate void OnErrorHandler(object sender, AdjustinventoryErrorEventArgs e);
		public delegate void OnStatusHandler(object sender, AdjustinventoryStatusEventArgs e);
		public delegate void OnWarningHandler(object sender, AdjustinventoryWarningEventArgs e);
		/// <summary>
		/// Control used to marshal event calls; while it is null, handlers run on whatever thread
		/// raised the event.
		/// </summary>
		private Control invoker;

		/// <summary>
		/// Backing fields for the indexer properties, filled once in the constructor, each wrapping
		/// obj.
		/// </summary>
		AdjustmentItemIdIndexer _AdjustmentItemId;
		AdjustmentItemNameIndexer _AdjustmentItemName;
		AdjustmentNewQuantityIndexer _AdjustmentNewQuantity;
		AdjustmentNewValueIndexer _AdjustmentNewValue;
		AdjustmentQuantityDifferenceIndexer _AdjustmentQuantityDifference;
		AdjustmentValueDifferenceIndexer _AdjustmentValueDifference;

		/// <summary>
		/// Kept separate from GetHttpContext so that a failure while touching HttpContext.Current
		/// surfaces at the call site, where the caller's catch turns it into null.
		/// </summary>
		private static object GetHttpContextBase() {
			return HttpContext.Current;
		}
		private static object GetHttpContext() {
			// Returns the current request context, or null outside a request or when reading it
			// throws.
			try {
				return GetHttpContextBase();
			}
			catch {
				return null;
			}
		}
		private static bool FromLocalHostBase() {
			object oHttpContext = GetHttpContext();
			if(!(oHttpContext is System.Web.HttpContext))
				return false;

			System.Web.HttpContext oContext = (System.Web.HttpContext)oHttpContext;
			try {
				// Only the first resolved address is compared, so a local address further down the
				// list does not count as local.
				string addressStr = Dns.Resolve(Dns.GetHostName()).AddressList[0].ToString();
				if(oContext.Request.UserHostAddress.Equals(addressStr)) 
					return true;
				else if(oContext.Request.UserHostAddress.StartsWith("127.0.0."))
					return true;
			}
			catch(Exception) {
			}
			return false;
		}
		private static bool FromLocalHost() {
			// Outer guard: an exception anywhere in the check counts as not local.
			try {
				return FromLocalHostBase();
			}
			catch {
				return false;
			}
		}
		public Adjustinventory() : this(null, null) {
		}

		public Adjustinventory(IContainer container) : this(container, null) {
		}

		public Adjustinventory(string initstr) : this(null, initstr) {
		}

		/// <summary>
		/// Registers with the container, builds obj and the indexers, clears the properties, and
		/// then runs the license check; the three shorter constructors all end here with null for
		/// whatever they omit.
		/// </summary>
		public Adjustinventory(IContainer container, string initstr) {

      string initStr2 = initstr;

			if(container != null) {
				// Once added, the container disposes this component when it is disposed itself.
				container.Add(this);
			}

			try {
				// obj is given this component twice; the indexers below must come after it because
				// each one captures the reference when it is constructed.
				obj = new ibq41ak(this, this);
				AdjustmentItemId = new AdjustmentItemIdIndexer(obj);
				AdjustmentItemName = new AdjustmentItemNameIndexer(obj);
				AdjustmentNewQuantity = new AdjustmentNewQuantityIndexer(obj);
				AdjustmentNewValue = new AdjustmentNewValueIndexer(obj);
				AdjustmentQuantityDifference = new AdjustmentQuantityDifferenceIndexer(obj);
				AdjustmentValueDifference = new AdjustmentValueDifferenceIndexer(obj);
				// Pushes an empty value through the same setters that AccountId, AccountName,
				// ClassId, ClassName, CustomerName, CustomerId, Memo, QBResponseAggregate and
				// QBConnectionString use, then mode 0 through the QBConnectionMode path, then
				// RefNumber and TransactionDate. An ibq41ea from any step skips the remaining
				// steps but does not fail construction.
				obj.j(ibq41n.a(""));
				obj.a(ibq41n.a(""));
				obj.g(ibq41n.a(""));
				obj.h(ibq41n.a(""));
				obj.k(ibq41n.a(""));
				obj.e(ibq41n.a(""));
				obj.d(ibq41n.a(""));
				obj.db(ibq41n.a(""));
				obj.au(ibq41n.a(""));
				((ibq41ep)obj).an(0);
				// With a string argument, obj.f matches the RefNumber setter; with an int it is
				// the AdjustmentCount setter, so the argument type alone decides which one runs.
				obj.f(ibq41n.a(""));
				obj.i(ibq41n.a(""));
			}
			catch(ibq41ea) {
			}

			// With a non-null init string, the LicenseManager checks are skipped and the string
			// goes to ibq41dh.a instead.
			if(initStr2 != null) {
				ibq41dh.a(94, typeof(Adjustinventory), initStr2);
			}
			else if(!FromLocalHost()) {
				// Inside a web request at runtime, the check runs under a temporary license
				// context; with no request, or at design time, it falls to the direct Validate in
				// the else branch.
				if(GetHttpContext() != null && LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime) {
					System.ComponentModel.LicenseContext oContext;
					// Locking on the LicenseManager type serialises the swap of the process-wide
					// CurrentContext among threads that take this same lock.
					lock(typeof(System.ComponentModel.LicenseManager)) {
						oContext = LicenseManager.CurrentContext;
						try {
							// A new ibq41cp serves as the current context only for this Validate
							// call.
							LicenseManager.CurrentContext = new ibq41cp();
							LicenseManager.LockContext(licenseManagerLock);
							LicenseManager.Validate(typeof(Adjustinventory), this);
						}
						catch (Exception) {
							// Here a validation failure is not rethrown; instead ibq41dh.a is
							// called with a zero passed by ref.
							int nValue = 0;
							ibq41dh.a(94, typeof(Adjustinventory), ref nValue);
						}
						finally {
							// Unlocking must come before restoring the saved context, because
							// assigning CurrentContext while it is locked throws.
							LicenseManager.UnlockContext(licenseManagerLock);
							LicenseManager.CurrentContext = oContext;
						}
					}
				}
				else {
					// On this path Validate throws LicenseException when no valid license is
					// found, so construction fails; the returned License is kept so it can be
					// disposed later.
					lob = LicenseManager.Validate(typeof(Adjustinventory), this);
				}
			}
		}
		/// <summary>
		/// Releases the license before obj; lob is nulled so that a repeated call does not dispose
		/// it a second time.
		/// </summary>
		private void MyDispose() {
			if(lob != null) {
				lob.Dispose();
				lob = null;
			}
			obj.Dispose();
		}
		protected override void Dispose(bool disposing) {

			// base.Dispose runs in finally, so the Component still leaves its container even if
			// disposing obj throws.
			try {
				MyDispose();
			}
			finally {
				base.Dispose(disposing);
			}
		}

		
		[EditorAttribute(typeof(AboutAdjustinventoryTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
		[ParenthesizePropertyName(true)]
		public string About {
			// Always returns an empty string, and the setter discards its value, so this property
			// holds no data; the attributes attach a designer editor to it.
			get {
				String retval;
				retval = "";
				return retval;
			} 
			set {
			}
		}


		[Description("Information about errors during data delivery.")]
		public event OnErrorHandler OnError;
		[Description("Shows the progress of the QuickBooks connection.")]
		public event OnStatusHandler OnStatus;
		[Description("Fired when a warning occurs.")]
		public event OnWarningHandler OnWarning;
		[Description("If set to a valid Control, all event calls are synchronized through it.")]
		[Browsable(true)]
		public Control InvokeThrough {
			// Only stored here; each event method checks InvokeRequired on it at raise time, so it
			// can be changed at any point.
			get {
				return this.invoker;
			}
			set {
				this.invoker = value;
			}
		}

		/// <summary>
		/// Raises OnError with a code and a description; when no handler is attached, the call
		/// returns without effect.
		/// </summary>
		void EventSink.b(int errorCode, ibq41n description) {
			if(OnError != null) {
				AdjustinventoryErrorEventArgs e = new AdjustinventoryErrorEventArgs();
				e._ErrorCode = errorCode;
				e._Description = ibq41n.a(description);
				try {
					if(invoker != null && invoker.InvokeRequired) {
						// Off the control's thread, the handler is queued onto it with BeginInvoke
						// and this thread waits, so the raise still completes before returning.
						IAsyncResult result = invoker.BeginInvoke(OnError, new object[]{this, e});
						object locker = this;
						// Monitor.Wait requires holding the lock on locker; thanks to the 10 ms
						// timeout it returns even if nothing pulses this object, so the loop polls
						// IsCompleted about every 10 ms.
						while(!result.IsCompleted) {
							lock(locker) {
								Monitor.Wait(locker, 10); // max 10ms wait
							}
						}
						// EndInvoke rethrows any exception the handler threw on the control's
						// thread, so both branches reach the same catch.
						invoker.EndInvoke(result);
					}
					else {
						OnError(this,e);
					}
				}
				catch(Exception ex) {
					// Handler exceptions are wrapped in ibq41ea and rethrown, unless obj.c9()
					// returns true, in which case they are dropped.
					ibq41ea exp = new ibq41ea(ex);
					if (!obj.c9()) {
						throw exp;
					}
				}
			}
		}
		/// <summary>
		/// Same marshalling and exception handling as the error sink, raising OnStatus with only a
		/// message.
		/// </summary>
		void EventSink.a(ibq41n message) {
			if(OnStatus != null) {
				AdjustinventoryStatusEventArgs e = new AdjustinventoryStatusEventArgs();
				e._Message = ibq41n.a(message);
				try {
					if(invoker != null && invoker.InvokeRequired) {
						IAsyncResult result = invoker.BeginInvoke(OnStatus, new object[]{this, e});
						object locker = this;
						while(!result.IsCompleted) {
							lock(locker) {
								Monitor.Wait(locker, 10); // max 10ms wait
							}
						}
						invoker.EndInvoke(result);
					}
					else {
						OnStatus(this,e);
					}
				}
				catch(Exception ex) {
					ibq41ea exp = new ibq41ea(ex);
					if (!obj.c9()) {
						throw exp;
					}
				}
			}
		}
		/// <summary>
		/// This overload differs from the status sink only by its int code, and it raises
		/// OnWarning.
		/// </summary>
		void EventSink.a(int code, ibq41n description) {
			if(OnWarning != null) {
				AdjustinventoryWarningEventArgs e = new AdjustinventoryWarningEventArgs();
				e._Code = code;
				e._Description = ibq41n.a(description);
				try {
					if(invoker != null && invoker.InvokeRequired) {
						IAsyncResult result = invoker.BeginInvoke(OnWarning, new object[]{this, e});
						object locker = this;
						while(!result.IsCompleted) {
							lock(locker) {
								Monitor.Wait(locker, 10); // max 10ms wait
							}
						}
						invoker.EndInvoke(result);
					}
					else {
						OnWarning(this,e);
					}
				}
				catch(Exception ex) {
					ibq41ea exp = new ibq41ea(ex);
					if (!obj.c9()) {
						throw exp;
					}
				}
			}
		}
		

		[Description("Reference to account from which funds are being drawn.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string AccountId { 
			// Getters have no try block, so an ibq41ea from obj reaches the caller unwrapped; only
			// setters convert it.
			get {
				return ibq41n.a(obj.f());
			} 
			set {
				try {
					// Writes go through obj.j and reads come from obj.f; the constructor clears
					// through j as well.
					obj.j(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Description("Reference to account from which funds are being drawn.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string AccountName { 
			get {
				return ibq41n.a(obj.k());
			} 
			set {
				try {
					obj.a(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(0)]
		[Description("Number of adjustments for this transaction.")]
		[Browsable(false)]
		[Category("AdjustInventory")]
		public int AdjustmentCount { 
			get {
				// Read from obj.c() and written through obj.f(int); the indexers pass their index
				// straight to obj, so any range rule for lines is enforced there.
				return obj.c();
			} 
			set {
				try {
					obj.f(value);
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		public AdjustmentItemIdIndexer AdjustmentItemId {
			get {
				return this._AdjustmentItemId;
			}
			set {
				this._AdjustmentItemId = value;
			}

		}

		/// <summary>
		/// Per-line view onto the shared obj that holds no data of its own, so its reads and writes
		/// act at once on the component's state.
		/// </summary>
		public class AdjustmentItemIdIndexer {
			private ibq41ak obj;

			/// <summary>
			/// Takes Object and casts it, so anything other than an ibq41ak throws
			/// InvalidCastException here.
			/// </summary>
			internal AdjustmentItemIdIndexer(Object obj) {
				this.obj = (ibq41ak) obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.a(index));
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
				set {
					try {
						// obj.b(int, string) here and obj.b(int, int) in AdjustmentNewValue share
						// a name; the value's type alone selects the member, so changing this
						// property's type would redirect the write.
						obj.b(index, ibq41n.a(value));
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
			}			

		}

		public AdjustmentItemNameIndexer AdjustmentItemName {
			get {
				return this._AdjustmentItemName;
			}
			set {
				this._AdjustmentItemName = value;
			}

		}

		public class AdjustmentItemNameIndexer {
			private ibq41ak obj;

			internal AdjustmentItemNameIndexer(Object obj) {
				this.obj = (ibq41ak) obj;
			}

			public string this[int index] {
				get {
					try {
						return ibq41n.a(obj.b(index));
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
				set {
					try {
						// Shares its name with the setter in AdjustmentNewQuantity; the string
						// argument is what selects this overload.
						obj.a(index, ibq41n.a(value));
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
			}			

		}

		public AdjustmentNewQuantityIndexer AdjustmentNewQuantity {
			get {
				return this._AdjustmentNewQuantity;
			}
			set {
				this._AdjustmentNewQuantity = value;
			}

		}

		public class AdjustmentNewQuantityIndexer {
			private ibq41ak obj;

			internal AdjustmentNewQuantityIndexer(Object obj) {
				this.obj = (ibq41ak) obj;
			}

			public int this[int index] {
				get {
					try {
						return obj.e(index);
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
				set {
					try {
						// The int value selects obj.a(int, int), not the string overload used by
						// AdjustmentItemName.
						obj.a(index, value);
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
			}			

		}

		public AdjustmentNewValueIndexer AdjustmentNewValue {
			get {
				return this._AdjustmentNewValue;
			}
			set {
				this._AdjustmentNewValue = value;
			}

		}

		public class AdjustmentNewValueIndexer {
			private ibq41ak obj;

			internal AdjustmentNewValueIndexer(Object obj) {
				this.obj = (ibq41ak) obj;
			}

			public int this[int index] {
				get {
					try {
						return obj.c(index);
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
				set {
					try {
						obj.b(index, value);
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
			}			

		}

		public AdjustmentQuantityDifferenceIndexer AdjustmentQuantityDifference {
			get {
				return this._AdjustmentQuantityDifference;
			}
			set {
				this._AdjustmentQuantityDifference = value;
			}

		}

		public class AdjustmentQuantityDifferenceIndexer {
			private ibq41ak obj;

			internal AdjustmentQuantityDifferenceIndexer(Object obj) {
				this.obj = (ibq41ak) obj;
			}

			/// <summary>
			/// Read-only: with no setter, these values come only from obj and can never be written
			/// by callers.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.g(index);
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
			}			

		}

		public AdjustmentValueDifferenceIndexer AdjustmentValueDifference {
			get {
				return this._AdjustmentValueDifference;
			}
			set {
				this._AdjustmentValueDifference = value;
			}

		}

		public class AdjustmentValueDifferenceIndexer {
			private ibq41ak obj;

			internal AdjustmentValueDifferenceIndexer(Object obj) {
				this.obj = (ibq41ak) obj;
			}

			/// <summary>
			/// Read-only like AdjustmentQuantityDifference, backed by obj.d(int).
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.d(index);
					}
					catch(ibq41ea e) {
						throw new IBizQBAdjustinventoryException(e);
					}
				}
			}			

		}

		[Description("Reference to the class of the Inventory Adjustment.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string ClassId { 
			get {
				return ibq41n.a(obj.a());
			} 
			set {
				try {
					obj.g(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Description("Reference to the class of the Inventory Adjustment.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string ClassName { 
			get {
				return ibq41n.a(obj.h());
			} 
			set {
				try {
					obj.h(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Description("A reference to the customer or customer job.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string CustomerName { 
			get {
				return ibq41n.a(obj.j());
			} 
			set {
				try {
					obj.k(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Description("A reference to the customer or customer job.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string CustomerId { 
			get {
				return ibq41n.a(obj.g());
			} 
			set {
				try {
					obj.e(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Description("Memo to appear on internal reports only.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string Memo { 
			get {
				return ibq41n.a(obj.i());
			} 
			set {
				try {
					obj.d(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Browsable(true)]
		[DefaultValue("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Request aggregate for an Add.")]
		[Category("AdjustInventory")]
		public string QBAddRequestAggregate { 
			// Read-only; the value comes from obj.a0() and cannot be set here.
			get {
				return ibq41n.a(obj.a0());
			} 
		}

		[Description("The last XML response aggregate received from QuickBooks.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string QBResponseAggregate { 
			get {
				return ibq41n.a(obj.a6());
			} 
			set {
				try {
					// The constructor clears this same field, so a new component starts with no
					// stored response.
					obj.db(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Description("An aggregate consisting of various QuickBooks connection properties.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string QBConnectionString { 
			get {
				return ibq41n.a(obj.b2());
			} 
			set {
				try {
					// Cleared by the constructor through this same obj.au call.
					obj.au(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]

		[Description("The file currently open in QuickBooks.")]
		[Browsable(false)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string QBOpenCompanyFile { 
			get {
				return ibq41n.a(obj.bn());
			} 
		}

		
		[Description("The mode of connection to QuickBooks.")]
		[Browsable(true)]
		[DefaultValue(0)]
		[Category("AdjustInventory")]
		public AdjustinventoryQBConnectionModes QBConnectionMode { 
			get {
				// The int from obj is cast without a range check, so a value outside
				// AdjustinventoryQBConnectionModes comes back as an undefined enum value.
				return (AdjustinventoryQBConnectionModes) obj.bp();
			} 
			set {
				// The enum is passed as its int through the ibq41ep view of obj, the same call the
				// constructor makes with 0.
				try {
					((ibq41ep)obj).an((int) value);
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Description("The Id of the next message to be sent to QuickBooks.")]
		[Browsable(false)]
		[DefaultValue("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("AdjustInventory")]
		public string QBRequestId { 
			get {
				return ibq41n.a(obj.bi());
			} 
			set {
				try {
					// Written through obj.at and read back from obj.bi.
					obj.at(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Description("The version of QBXML used in the outgoing message.")]
		[Browsable(false)]
		[DefaultValue("3.0")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("AdjustInventory")]
		public string QBXMLVersion { 
			get {
				return ibq41n.a(obj.bz());
			} 
			set {
				try {
					obj.ak(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("An alphanumerical identifier generated by the server.")]
		[Browsable(false)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string RefId { 
			// Read-only; the value comes from obj.b() with no arguments.
			get {
				return ibq41n.a(obj.b());
			} 
		}

		[Description("Reference number for the transaction.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string RefNumber { 
			get {
				return ibq41n.a(obj.e());
			} 
			set {
				try {
					obj.f(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		[Description("Date of transaction.")]
		[Browsable(true)]
		[DefaultValue("")]
		[Category("AdjustInventory")]
		public string TransactionDate { 
			get {
				return ibq41n.a(obj.d());
			} 
			set {
				try {
					obj.i(ibq41n.a(value));
				}
				catch(ibq41ea e) {
					throw new IBizQBAdjustinventoryException(e);
				}
			}
		}

		/// <summary>
		/// Sends one configuration string to obj and returns obj's reply as a string; here, as in
		/// every method below, only ibq41ea is rewrapped and any other exception passes through
		/// unchanged.
		/// </summary>
		public string Config(string configurationString) {
			try {
				return ibq41n.a(obj.bj(ibq41n.a(configurationString)));
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		/// <summary>
		/// Takes no arguments, so it works only from state already held in obj through the
		/// properties and indexers.
		/// </summary>
		public void Add() {
			try {
				obj.ai();
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		/// <summary>
		/// The id goes to obj.b(string), which is separate from the indexer's b(int, string) and
		/// SetCustomField's b(string, string).
		/// </summary>
		public void Get(string id) {
			try {
				obj.b(ibq41n.a(id));
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		/// <summary>
		/// Takes no arguments, like Add, and acts on whatever obj currently holds.
		/// </summary>
		public void Delete() {
			try {
				obj.a7();
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public void Reset() {
			try {
				// Runs obj.da(), a member the constructor does not call.
				obj.da();
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public void OpenQBConnection() {
			try {
				// Calls obj.b1() on the caller's thread; any callbacks it produces come back
				// through the event sinks above.
				obj.b1();
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public void CloseQBConnection() {
			try {
				obj.b4();
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public void AXMImport(string XMLData) {
			try {
				// The XML text passes to obj.am unchanged apart from the ibq41n.a conversion.
				obj.am(ibq41n.a(XMLData));
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public string AXMExport() {
			try {
				// Returns obj.ae()'s result converted to a string.
				return ibq41n.a(obj.ae());
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public void WebExport() {
			try {
				obj.a4();
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public string CheckRequestStatus(string requestId) {
			try {
				// Converts the id in and the status out, both through ibq41n.a.
				return ibq41n.a(obj.ar(ibq41n.a(requestId)));
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public string GetCustomField(string fieldName) {
			try {
				return ibq41n.a(obj.al(ibq41n.a(fieldName)));
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public void SetCustomField(string fieldName, string fieldValue) {
			try {
				// Two strings select obj.b(string, string), so argument order and types must match
				// this overload.
				obj.b(ibq41n.a(fieldName), ibq41n.a(fieldValue));
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}
		public void Cancel() {
			try {
				// Calls obj.ao() directly, with the same exception wrapping as the other methods.
				obj.ao();
			}
			catch(ibq41ea e) {
				throw new IBizQBAdjustinventoryException(e);
			}
		}

    }

}
