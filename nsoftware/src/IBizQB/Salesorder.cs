/*
 * Wraps one ibq41bg instance as a designer-aware Component for sales orders. Every scalar
 * property, every line-item and linked-transaction indexer, and every public method forwards to
 * that shared instance, and strings pass through ibq41n.a in both directions. Setters, indexers
 * and methods rethrow ibq41ea as IBizQBSalesorderException. The constructor builds the instance,
 * seeds it, and then runs a license check whose path depends on the init string, the request
 * origin and whether a web context exists. OnError, OnStatus and OnWarning are raised from the
 * three EventSink methods, optionally marshalled through the InvokeThrough control. Dispose
 * releases any held license and then the instance.
 */
namespace nsoftware.IBizQB {
	using System;
	using nsoftware.core;
	using nsoftware.core.j2cs;
	using System.ComponentModel;
	using System.Drawing.Design;
	using System.Windows.Forms;
	

	/// <summary>
	/// DefaultEvent makes OnWarning the event a designer opens by default. LicenseProvider names
	/// SalesorderExtraValues as the provider that LicenseManager.Validate consults on the
	/// non-init-string paths in the constructor.
	/// </summary>
	[DefaultEvent("OnWarning")]
	[LicenseProvider(typeof(SalesorderExtraValues))]
	public  class Salesorder: Component, ibq41b8 {
		/// <summary>
		/// Shared by the component and every indexer, because the constructor passes this same
		/// reference to each of them. A value written through an indexer is therefore read back
		/// through the same instance that the scalar properties and methods use.
		/// </summary>
		internal ibq41bg obj;
		/// <summary>
		/// Key for LicenseManager.LockContext and UnlockContext. It is static, so every Salesorder
		/// uses the same key while it temporarily replaces the license context.
		/// </summary>
		private static readonly object licenseManagerLock = new object();
		/// <summary>
		/// Set only by the default LicenseManager path at the end of the constructor. It stays null
		/// after the init-string, local-request and web-runtime paths, and MyDispose releases it.
		/// </summary>
		private System.ComponentModel.License lob;

		/// <summary>
		/// Reads HttpContext.Current, which is null outside a request. Keeping the System.Web
		/// access in its own method means any exception raised while calling or compiling it
		/// appears at the call inside GetHttpContext's try.
		/// </summary>
		private static object GetHttpContextBase()  {
			System.Object o = System.Web.HttpContext.Current;
			return o;
		}

		/// <summary>
		/// Returns the current HttpContext, or null when there is none or when reaching it throws
		/// anything. Callers treat null as being outside a web request.
		/// </summary>
		private static object GetHttpContext()  {
			try {
				return GetHttpContextBase();
			}
			catch {
				return null;
			}
		}

		private static bool FromLocalHostBase()  {
			object obj = GetHttpContext();
			if (obj != null) {
				try {
					System.Web.HttpContext ctx = (System.Web.HttpContext) obj;
					// Only AddressList[0] is compared. An empty list throws here, and the catch
					// below turns that into false.
					String myip = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
					if (ctx.Request.UserHostAddress.Equals(myip)) return true;
					if (ctx.Request.UserHostAddress.StartsWith("127.0.0.")) return true;
				}
				catch (Exception) {
				}
			}
			return false;
		}

		/// <summary>
		/// Outer guard so that an exception escaping FromLocalHostBase, for example from calling
		/// into System.Web, also ends as false rather than failing construction.
		/// </summary>
		private static bool FromLocalHost()  {
			try {
				return FromLocalHostBase();
			}
			catch {
			}
			return false;
		}

		/// <summary>
		/// The three shorter constructors chain to the two-argument one and pass null for what they
		/// omit. A null container skips registration, and a null init string leaves the license
		/// decision to the later branches.
		/// </summary>
		public Salesorder(): this(null, null) {
		}

		public Salesorder(IContainer container): this(container, null) {
		}

		/// <summary>
		/// A non-null init string sends the license step to ibq41dh.a, and LicenseManager is not
		/// consulted at all.
		/// </summary>
		public Salesorder(string initstr): this(null, initstr) {
		}

		/// <summary>
		/// Order matters: container registration, then the shared instance and indexers, then the
		/// license check. An ibq41ea anywhere in the building block is caught and dropped, so the
		/// license check still runs. Fields assigned after the throwing line keep their default
		/// null.
		/// </summary>
		public Salesorder(IContainer container, String initstr) {
			String initstr1 = initstr;

			if (container != null) {
				// Adding to the container sets this component's Site. When the container is
				// disposed, it disposes this component with the rest.
				container.Add(this);
			}

			try {
				// Every indexer below is handed this instance, so it must be created first. The
				// component itself is passed in both argument positions.
				obj = new ibq41bg(this, this);
				ItemName = new ItemNameIndexer(obj);
				ItemId = new ItemIdIndexer(obj);
				ItemGroupName = new ItemGroupNameIndexer(obj);
				ItemGroupId = new ItemGroupIdIndexer(obj);
				ItemDescription = new ItemDescriptionIndexer(obj);
				ItemQuantity = new ItemQuantityIndexer(obj);
				ItemRate = new ItemRateIndexer(obj);
				ItemRatePercent = new ItemRatePercentIndexer(obj);
				ItemPriceLevelId = new ItemPriceLevelIdIndexer(obj);
				ItemPriceLevelName = new ItemPriceLevelNameIndexer(obj);
				ItemClassName = new ItemClassNameIndexer(obj);
				ItemClassId = new ItemClassIdIndexer(obj);
				ItemAmount = new ItemAmountIndexer(obj);
				ItemTaxCodeId = new ItemTaxCodeIdIndexer(obj);
				ItemTaxCodeName = new ItemTaxCodeNameIndexer(obj);
				LinkedTxnAmount = new LinkedTxnAmountIndexer(obj);
				LinkedTxnDate = new LinkedTxnDateIndexer(obj);
				LinkedTxnId = new LinkedTxnIdIndexer(obj);
				LinkedTxnLinkType = new LinkedTxnLinkTypeIndexer(obj);
				LinkedTxnRefNumber = new LinkedTxnRefNumberIndexer(obj);
				LinkedTxnType = new LinkedTxnTypeIndexer(obj);

				// These are the same calls the public setters make. The string calls cover every
				// string property setter except QBRequestId and QBXMLVersion, all with the same
				// converted argument. IsManuallyClosed, IsToBePrinted and IncludeLinkedTxns get
				// false, and QBConnectionMode gets 0. Because the calls go directly to the
				// instance, any ibq41ea is not wrapped here; the surrounding catch drops it
				// instead.
				obj.r(ibq41n.a(""));
				obj.j(ibq41n.a(""));
				obj.n(ibq41n.a(""));
				obj.l(ibq41n.a(""));
				obj.v(ibq41n.a(""));
				obj.y(ibq41n.a(""));
				obj.a(false);
				obj.b(false);
				obj.c(false);
				obj.s(ibq41n.a(""));
				obj.d(ibq41n.a(""));
				obj.db(ibq41n.a(""));
				obj.au(ibq41n.a(""));
				((ibq41ep)obj).an(0);
				obj.q(ibq41n.a(""));
				obj.z(ibq41n.a(""));
				obj.t(ibq41n.a(""));
				obj.w(ibq41n.a(""));
				obj.k(ibq41n.a(""));
				obj.x(ibq41n.a(""));
				obj.m(ibq41n.a(""));
				obj.o(ibq41n.a(""));
				obj.i(ibq41n.a(""));
				obj.e(ibq41n.a(""));
				obj.a(ibq41n.a(""));
				obj.u(ibq41n.a(""));
			}
			catch (ibq41ea _ibq41e) {
			}

			// The license path is chosen in this order: an explicit init string, a request from
			// this machine, a runtime web request, then the default LicenseManager check. A local
			// request does nothing further. Only the last path stores a License in lob.
			if (initstr1 != null) {
				ibq41dh.a(63, typeof(Salesorder), initstr1);
			}
			else if (FromLocalHost()) {
			}
			else if (GetHttpContext() != null && System.ComponentModel.LicenseManager.CurrentContext.UsageMode == System.ComponentModel.LicenseUsageMode.Runtime) {
				// Asp.Net environment at runtime: validate through a dedicated license context.
				System.ComponentModel.LicenseContext currContext;
				// Holding this lock across the swap keeps other threads that lock the same type
				// object from observing or replacing the temporary context before it is restored.
				lock (typeof (System.ComponentModel.LicenseManager)) {
					// The installed context is saved so the finally block can put it back whatever
					// Validate does.
					currContext = System.ComponentModel.LicenseManager.CurrentContext;
					try {
						// Validation runs under an ibq41cp context instead of the ambient one.
						// LockContext then stops any caller without the same key from changing
						// CurrentContext while Validate runs.
						System.ComponentModel.LicenseManager.CurrentContext = new ibq41cp();
						System.ComponentModel.LicenseManager.LockContext(licenseManagerLock);
						// The License returned here is discarded, unlike on the default path.
						System.ComponentModel.LicenseManager.Validate(typeof(Salesorder), this);
					}
					catch (Exception) {
						// Any exception from Validate, not only a LicenseException, leads here.
						// The failure is passed to ibq41dh.a with code 0 by reference, and the
						// value of code afterwards is not read.
						int code = 0;
						ibq41dh.a(63, typeof(Salesorder), ref code);
					}
					finally {
						// Unlock happens before the saved context is restored. Both steps run even
						// if ibq41dh.a throws.
						System.ComponentModel.LicenseManager.UnlockContext(licenseManagerLock);
						System.ComponentModel.LicenseManager.CurrentContext = currContext;
					}
				}
			}
			else {
				// Uses the ambient license context. A failed check throws LicenseException out of
				// the constructor after the component has already been added to its container.
				lob = System.ComponentModel.LicenseManager.Validate(typeof(Salesorder), this);
			}
		}

		/// <summary>
		/// The license is disposed and nulled first, so a repeated call does not release it twice.
		/// obj.Dispose runs on every call.
		/// </summary>
		private void MyDispose()  {
			if (lob != null) {
				lob.Dispose();
				lob = null;
			}
			obj.Dispose();
		}

		/// <summary>
		/// MyDispose runs regardless of disposing, so it also runs when Component's finalizer calls
		/// Dispose(false). The finally block ensures base.Dispose, which removes the component from
		/// its container, still runs if MyDispose throws; that exception then propagates.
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
		/// Reads as an empty string and discards any assigned value. Its only visible effect is a
		/// parenthesized entry in the property grid, which sorts first and opens
		/// AboutSalesorderTypeEditor.
		/// </summary>
		[ParenthesizePropertyName(true)][EditorAttribute(typeof(AboutSalesorderTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
		public String About {
			get {
				String value = "";

				return value;
			}
			set {
			}
		}

		public delegate void OnErrorHandler(object sender, SalesorderErrorEventArgs e);

		public delegate void OnStatusHandler(object sender, SalesorderStatusEventArgs e);

		public delegate void OnWarningHandler(object sender, SalesorderWarningEventArgs e);

		/// <summary>
		/// These events are raised only from the EventSink methods below. Those methods build no
		/// event arguments when the event has no subscribers.
		/// </summary>
		[Description("Information about errors during data delivery.")]
		public event OnErrorHandler OnError;
		[Description("Shows the progress of the QuickBooks connection.")]
		public event OnStatusHandler OnStatus;
		[Description("Fired when a warning occurs.")]
		public event OnWarningHandler OnWarning;

		/// <summary>
		/// When null, handlers run directly on the thread that calls the EventSink method.
		/// </summary>
		private Control invoker;

		/// <summary>
		/// With a Control set, handlers are marshalled to that control's thread whenever
		/// InvokeRequired is true. The raising thread still waits until the handler has finished.
		/// </summary>
		[Description("If set to a valid Control, all event calls are synchronized through it.")]
		[Browsable(true)]
		public Control InvokeThrough {
			get {
				return (Control) invoker;
			}
			set {
				invoker = value;
			}
		}

		/// <summary>
		/// Raises OnError with the numeric code and the converted description. While marshalling,
		/// this thread holds the component's lock and waits in 10 ms slices until the invocation
		/// completes. Monitor.Wait releases the lock during each slice, so other code locking this
		/// object is not shut out for the whole wait. For example, a 25 ms handler is checked
		/// roughly three times.
		/// </summary>
		void EventSink.b(int errorCode, ibq41n description) {
			if (OnError != null) {
				SalesorderErrorEventArgs e = new SalesorderErrorEventArgs();
				e._ErrorCode = errorCode;
				e._Description = ibq41n.a(description);
				try {
					// InvokeRequired is false on the control's own thread, and also when no handle
					// exists yet. In either case the handler runs directly.
					if (invoker != null && invoker.InvokeRequired) {
						IAsyncResult ar = invoker.BeginInvoke(OnError, new object[] {this, e});
						Object obj_lock = this;
						lock (obj_lock) {
							while (!ar.IsCompleted) {
								System.Threading.Monitor.Wait(obj_lock,10);
							}
						}
						// EndInvoke rethrows on this thread any exception the handler threw on the
						// control's thread, so it reaches the catch below like a direct call
						// would.
						invoker.EndInvoke(ar);
					}
					else {
						OnError(this, e);
					}
				}
				catch (Exception ex_1) {
					// The handler's exception is wrapped in ibq41ea and thrown back to the
					// instance's call unless obj.c9() returns true. In that case the exception is
					// dropped.
					ibq41ea _ibq41ex_1 = new ibq41ea(ex_1);
					if (!obj.c9()) {
						throw _ibq41ex_1;
					}
				}
			}
		}

		/// <summary>
		/// Raises OnStatus with the converted message, using the same marshalling, waiting and
		/// exception handling as the error event.
		/// </summary>
		void EventSink.a(ibq41n message) {
			if (OnStatus != null) {
				SalesorderStatusEventArgs e = new SalesorderStatusEventArgs();
				e._Message = ibq41n.a(message);
				try {
					if (invoker != null && invoker.InvokeRequired) {
						IAsyncResult ar = invoker.BeginInvoke(OnStatus, new object[] {this, e});
						Object obj_lock = this;
						lock (obj_lock) {
							while (!ar.IsCompleted) {
								System.Threading.Monitor.Wait(obj_lock,10);
							}
						}
						invoker.EndInvoke(ar);
					}
					else {
						OnStatus(this, e);
					}
				}
				catch (Exception ex_2) {
					ibq41ea _ibq41ex_2 = new ibq41ea(ex_2);
					if (!obj.c9()) {
						throw _ibq41ex_2;
					}
				}
			}
		}

		/// <summary>
		/// Raises OnWarning with the code and converted description, using the same dispatch as the
		/// other two EventSink methods.
		/// </summary>
		void EventSink.a(int code, ibq41n description) {
			if (OnWarning != null) {
				SalesorderWarningEventArgs e = new SalesorderWarningEventArgs();
				e._Code = code;
				e._Description = ibq41n.a(description);
				try {
					if (invoker != null && invoker.InvokeRequired) {
						IAsyncResult ar = invoker.BeginInvoke(OnWarning, new object[] {this, e});
						Object obj_lock = this;
						lock (obj_lock) {
							while (!ar.IsCompleted) {
								System.Threading.Monitor.Wait(obj_lock,10);
							}
						}
						invoker.EndInvoke(ar);
					}
					else {
						OnWarning(this, e);
					}
				}
				catch (Exception ex_3) {
					ibq41ea _ibq41ex_3 = new ibq41ea(ex_3);
					if (!obj.c9()) {
						throw _ibq41ex_3;
					}
				}
			}
		}

		/// <summary>
		/// Gives per-position access to line-item names through the shared instance; the getter
		/// goes through the ibq41e5 cast. Both directions turn ibq41ea into
		/// IBizQBSalesorderException. Any index range check is left to the instance, as in every
		/// indexer below.
		/// </summary>
		public class ItemNameIndexer {
			private ibq41bg obj;

			internal ItemNameIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).u(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.t(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Line-item ids, read with p and written with l on the instance, with the same wrapping.
		/// </summary>
		public class ItemIdIndexer {
			private ibq41bg obj;

			internal ItemIdIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(obj.p(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.l(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Line-item group names, read through the ibq41e5 cast.
		/// </summary>
		public class ItemGroupNameIndexer {
			private ibq41bg obj;

			internal ItemGroupNameIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).k(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.w(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Line-item group ids. Name and id are separate fields on the instance, and nothing here
		/// keeps them consistent.
		/// </summary>
		public class ItemGroupIdIndexer {
			private ibq41bg obj;

			internal ItemGroupIdIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).r(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.o(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Line-item descriptions, read with the indexed am overload; the parameterless am backs
		/// ItemCount.
		/// </summary>
		public class ItemDescriptionIndexer {
			private ibq41bg obj;

			internal ItemDescriptionIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(obj.am(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.j(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Integer quantities pass through without string conversion, unlike the text indexers.
		/// </summary>
		public class ItemQuantityIndexer {
			private ibq41bg obj;

			internal ItemQuantityIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public int this[int index] {
				get {
					try {
						return obj.al(index);
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.b(index, value);
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Integer per-line rate, read with aj and written with c.
		/// </summary>
		public class ItemRateIndexer {
			private ibq41bg obj;

			internal ItemRateIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public int this[int index] {
				get {
					try {
						return obj.aj(index);
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.c(index, value);
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Integer rate percent, read through the ibq41e5 cast and written with f.
		/// </summary>
		public class ItemRatePercentIndexer {
			private ibq41bg obj;

			internal ItemRatePercentIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public int this[int index] {
				get {
					try {
						return ((ibq41e5)obj).l(index);
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.f(index, value);
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Price level ids per line, read through the ibq41e5 cast.
		/// </summary>
		public class ItemPriceLevelIdIndexer {
			private ibq41bg obj;

			internal ItemPriceLevelIdIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).z(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.i(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Price level names per line, read with ad and written with p.
		/// </summary>
		public class ItemPriceLevelNameIndexer {
			private ibq41bg obj;

			internal ItemPriceLevelNameIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(obj.ad(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.p(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Class names per line, read through the ibq41e5 cast.
		/// </summary>
		public class ItemClassNameIndexer {
			private ibq41bg obj;

			internal ItemClassNameIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).w(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.k(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Class ids per line, read with ag and written with n.
		/// </summary>
		public class ItemClassIdIndexer {
			private ibq41bg obj;

			internal ItemClassIdIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(obj.ag(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.n(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Integer per-line amount, read with ak and written with e.
		/// </summary>
		public class ItemAmountIndexer {
			private ibq41bg obj;

			internal ItemAmountIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public int this[int index] {
				get {
					try {
						return obj.ak(index);
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.e(index, value);
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Tax code ids per line, read with ai and written with v.
		/// </summary>
		public class ItemTaxCodeIdIndexer {
			private ibq41bg obj;

			internal ItemTaxCodeIdIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(obj.ai(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.v(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Tax code names per line, read through the ibq41e5 cast and written with q.
		/// </summary>
		public class ItemTaxCodeNameIndexer {
			private ibq41bg obj;

			internal ItemTaxCodeNameIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).v(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
				set {
					try {
						obj.q(index, ibq41n.a(value));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Read-only and hidden from designer serialization. Like every scalar getter in this
		/// class, it has no try, so an exception from the instance reaches the caller unwrapped.
		/// </summary>
		[Browsable(true)]
		[DefaultValue(0)]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Amount of transaction.")]
		public int Amount {
			get {
				int v = obj.e();
				return v;
			}
		}
		/// <summary>
		/// Its setter is the same r call that the constructor makes during seeding.
		/// </summary>
		[Browsable(true)]
		[Category("SalesOrder")]
		[DefaultValue("")]
		[Description("Address to bill to.")]
		public String BillingAddress {
			get {
				String v = ibq41n.a(obj.q());
				return v;
			}
			set {
				try {
					obj.r(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		/// <summary>
		/// CustomerName and CustomerId are stored separately, read with ab and n and written with j
		/// and n. Neither setter changes the other field.
		/// </summary>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("A reference to the customer or customer job.")]
		public String CustomerName {
			get {
				String v = ibq41n.a(obj.ab());
				return v;
			}
			set {
				try {
					obj.j(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}

		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("A reference to the customer or customer job.")]
		public String CustomerId {
			get {
				String v = ibq41n.a(obj.n());
				return v;
			}
			set {
				try {
					obj.n(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		/// <summary>
		/// The message name and id pair follow the same pattern as the customer pair: two
		/// independent fields.
		/// </summary>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to message to appear to customer.")]
		public String CustomerMessageName {
			get {
				String v = ibq41n.a(obj.z());
				return v;
			}
			set {
				try {
					obj.l(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}

		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to message to appear to customer.")]
		public String CustomerMessageId {
			get {
				String v = ibq41n.a(obj.v());
				return v;
			}
			set {
				try {
					obj.v(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		/// <summary>
		/// Dates are plain strings in this class, with no parsing or format check; the getter uses
		/// p and the setter y.
		/// </summary>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Date when payment is due.")]
		public String DueDate {
			get {
				String v = ibq41n.a(obj.p());
				return v;
			}
			set {
				try {
					obj.y(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		/// <summary>
		/// Read-only and hidden from serialization, so a designer never writes it.
		/// </summary>
		[Browsable(true)]
		[DefaultValue(false)]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Whether the sales order is fully invoiced.")]
		public bool IsFullyInvoiced {
			get {
				bool v = obj.a();
				return v;
			}
		}
		/// <summary>
		/// Writes with a(bool), which the constructor also calls with false.
		/// </summary>
		[Browsable(true)]
		[DefaultValue(false)]
		[Category("SalesOrder")]
		[Description("Whether the sales order is manually closed.")]
		public bool IsManuallyClosed {
			get {
				bool v = obj.f();
				return v;
			}
			set {
				try {
					obj.a(value);
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue(false)]
		[Category("SalesOrder")]
		[Description("Whether this transaction is to be printed.")]
		public bool IsToBePrinted {
			get {
				bool v = obj.m();
				return v;
			}
			set {
				try {
					obj.b(value);
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}

		/// <summary>
		/// Browsable(false) and Hidden keep it out of the property grid and generated designer
		/// code. The setter goes through the ibq41e5 cast, and any link between this count and
		/// valid indexes is kept by the instance.
		/// </summary>
		[Browsable(false)]
		[DefaultValue(0)]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Number of line items.")]
		public int ItemCount {
			get {
				int v = obj.am();
				return v;
			}
			set {
				try {
					((ibq41e5)obj).m(value);
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}

		/// <summary>
		/// The indexer properties have public setters, so assigning one replaces the object callers
		/// see. Within this class, only the constructor sets them.
		/// </summary>
		private ItemNameIndexer _ItemName;
		public ItemNameIndexer ItemName {
			get {
				return _ItemName;
			}
			set {
				_ItemName = value;
			}
		}

		private ItemIdIndexer _ItemId;
		public ItemIdIndexer ItemId {
			get {
				return _ItemId;
			}
			set {
				_ItemId = value;
			}
		}

		private ItemGroupNameIndexer _ItemGroupName;
		public ItemGroupNameIndexer ItemGroupName {
			get {
				return _ItemGroupName;
			}
			set {
				_ItemGroupName = value;
			}
		}

		private ItemGroupIdIndexer _ItemGroupId;
		public ItemGroupIdIndexer ItemGroupId {
			get {
				return _ItemGroupId;
			}
			set {
				_ItemGroupId = value;
			}
		}

		private ItemDescriptionIndexer _ItemDescription;
		public ItemDescriptionIndexer ItemDescription {
			get {
				return _ItemDescription;
			}
			set {
				_ItemDescription = value;
			}
		}

		private ItemQuantityIndexer _ItemQuantity;
		public ItemQuantityIndexer ItemQuantity {
			get {
				return _ItemQuantity;
			}
			set {
				_ItemQuantity = value;
			}
		}

		private ItemRateIndexer _ItemRate;
		public ItemRateIndexer ItemRate {
			get {
				return _ItemRate;
			}
			set {
				_ItemRate = value;
			}
		}

		private ItemRatePercentIndexer _ItemRatePercent;
		public ItemRatePercentIndexer ItemRatePercent {
			get {
				return _ItemRatePercent;
			}
			set {
				_ItemRatePercent = value;
			}
		}

		private ItemPriceLevelIdIndexer _ItemPriceLevelId;
		public ItemPriceLevelIdIndexer ItemPriceLevelId {
			get {
				return _ItemPriceLevelId;
			}
			set {
				_ItemPriceLevelId = value;
			}
		}

		private ItemPriceLevelNameIndexer _ItemPriceLevelName;
		public ItemPriceLevelNameIndexer ItemPriceLevelName {
			get {
				return _ItemPriceLevelName;
			}
			set {
				_ItemPriceLevelName = value;
			}
		}

		private ItemClassNameIndexer _ItemClassName;
		public ItemClassNameIndexer ItemClassName {
			get {
				return _ItemClassName;
			}
			set {
				_ItemClassName = value;
			}
		}

		private ItemClassIdIndexer _ItemClassId;
		public ItemClassIdIndexer ItemClassId {
			get {
				return _ItemClassId;
			}
			set {
				_ItemClassId = value;
			}
		}

		private ItemAmountIndexer _ItemAmount;
		public ItemAmountIndexer ItemAmount {
			get {
				return _ItemAmount;
			}
			set {
				_ItemAmount = value;
			}
		}

		private ItemTaxCodeIdIndexer _ItemTaxCodeId;
		public ItemTaxCodeIdIndexer ItemTaxCodeId {
			get {
				return _ItemTaxCodeId;
			}
			set {
				_ItemTaxCodeId = value;
			}
		}

		private ItemTaxCodeNameIndexer _ItemTaxCodeName;
		public ItemTaxCodeNameIndexer ItemTaxCodeName {
			get {
				return _ItemTaxCodeName;
			}
			set {
				_ItemTaxCodeName = value;
			}
		}

		/// <summary>
		/// Read-only count from an; the linked-transaction indexers below provide no setters.
		/// </summary>
		[Browsable(false)]
		[DefaultValue(0)]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Linked Transaction property: Number of linked transactions.")]
		public int LinkedTxnCount {
			get {
				int v = obj.an();
				return v;
			}
		}

		/// <summary>
		/// Linked-transaction amounts come back as strings, not ints like ItemAmount.
		/// </summary>
		public class LinkedTxnAmountIndexer {
			private ibq41bg obj;

			internal LinkedTxnAmountIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).s(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Linked-transaction dates, read with the indexed aa overload.
		/// </summary>
		public class LinkedTxnDateIndexer {
			private ibq41bg obj;

			internal LinkedTxnDateIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(obj.aa(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Linked-transaction ids, read with the indexed ae overload.
		/// </summary>
		public class LinkedTxnIdIndexer {
			private ibq41bg obj;

			internal LinkedTxnIdIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(obj.ae(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Link types, read through the ibq41e5 cast.
		/// </summary>
		public class LinkedTxnLinkTypeIndexer {
			private ibq41bg obj;

			internal LinkedTxnLinkTypeIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).n(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Reference numbers, read through the ibq41e5 cast.
		/// </summary>
		public class LinkedTxnRefNumberIndexer {
			private ibq41bg obj;

			internal LinkedTxnRefNumberIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(((ibq41e5)obj).o(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// Transaction types, read with the indexed af overload.
		/// </summary>
		public class LinkedTxnTypeIndexer {
			private ibq41bg obj;

			internal LinkedTxnTypeIndexer(object obj) {
				this.obj = (ibq41bg)obj;
			}

			public String this[int index] {
				get {
					try {
						return ibq41n.a(obj.af(index));
					}
					catch (ibq41ea _ibq41e) {
						throw new IBizQBSalesorderException(_ibq41e);
					}
				}
			}

		}

		/// <summary>
		/// These linked-transaction fields follow the same pattern as the item ones: assigned once
		/// in the constructor, and replaceable through the public setters.
		/// </summary>
		private LinkedTxnAmountIndexer _LinkedTxnAmount;
		public LinkedTxnAmountIndexer LinkedTxnAmount {
			get {
				return _LinkedTxnAmount;
			}
			set {
				_LinkedTxnAmount = value;
			}
		}

		private LinkedTxnDateIndexer _LinkedTxnDate;
		public LinkedTxnDateIndexer LinkedTxnDate {
			get {
				return _LinkedTxnDate;
			}
			set {
				_LinkedTxnDate = value;
			}
		}

		private LinkedTxnIdIndexer _LinkedTxnId;
		public LinkedTxnIdIndexer LinkedTxnId {
			get {
				return _LinkedTxnId;
			}
			set {
				_LinkedTxnId = value;
			}
		}

		private LinkedTxnLinkTypeIndexer _LinkedTxnLinkType;
		public LinkedTxnLinkTypeIndexer LinkedTxnLinkType {
			get {
				return _LinkedTxnLinkType;
			}
			set {
				_LinkedTxnLinkType = value;
			}
		}

		private LinkedTxnRefNumberIndexer _LinkedTxnRefNumber;
		public LinkedTxnRefNumberIndexer LinkedTxnRefNumber {
			get {
				return _LinkedTxnRefNumber;
			}
			set {
				_LinkedTxnRefNumber = value;
			}
		}

		private LinkedTxnTypeIndexer _LinkedTxnType;
		public LinkedTxnTypeIndexer LinkedTxnType {
			get {
				return _LinkedTxnType;
			}
			set {
				_LinkedTxnType = value;
			}
		}

		/// <summary>
		/// Its setter is the same obj.c call the constructor seeds with false.
		/// </summary>
		[DefaultValue(false)]
		[Browsable(true)]
		[Category("SalesOrder")]
		[Description("Indicates whether to include linked transactions in the response.")]
		public bool IncludeLinkedTxns {
			get {
				bool v = obj.ar();
				return v;
			}
			set {
				try {
					obj.c(value);
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Memo to appear on internal reports only.")]
		public String Memo {
			get {
				String v = ibq41n.a(obj.t());
				return v;
			}
			set {
				try {
					obj.s(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("P.O. number.")]
		public String PONumber {
			get {
				String v = ibq41n.a(obj.b());
				return v;
			}
			set {
				try {
					obj.d(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}

		/// <summary>
		/// Read-only and hidden from serialization; the text comes from a0 on each read.
		/// </summary>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Request aggregate for an Add.")]
		public String QBAddRequestAggregate {
			get {
				String v = ibq41n.a(obj.a0());
				return v;
			}
		}
		/// <summary>
		/// Settable, unlike the two request aggregates; the setter uses db, which the constructor
		/// also seeds.
		/// </summary>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("The last XML response aggregate received from QuickBooks.")]
		public String QBResponseAggregate {
			get {
				String v = ibq41n.a(obj.a6());
				return v;
			}
			set {
				try {
					obj.db(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		/// <summary>
		/// The aggregate string passes through unchanged in this class, and any interpretation
		/// happens in au.
		/// </summary>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("An aggregate consisting of various QuickBooks connection properties.")]
		public String QBConnectionString {
			get {
				String v = ibq41n.a(obj.b2());
				return v;
			}
			set {
				try {
					obj.au(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}

		/// <summary>
		/// Read-only and excluded from both the property grid and serialization.
		/// </summary>
		[Browsable(false)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("The file currently open in QuickBooks.")]
		public String QBOpenCompanyFile {
			get {
				String v = ibq41n.a(obj.bn());
				return v;
			}
		}
		/// <summary>
		/// Converted by plain casts in both directions. An int with no matching enum member passes
		/// the cast unchecked, so any range check is up to ibq41ep.an.
		/// </summary>
		[Browsable(true)]
		[DefaultValue(0)]
		[Category("SalesOrder")]
		[Description("The mode of connection to QuickBooks.")]
		public SalesorderQBConnectionModes QBConnectionMode {
			get {
				SalesorderQBConnectionModes v = (SalesorderQBConnectionModes)obj.bp();
				return v;
			}
			set {
				try {
					((ibq41ep)obj).an((int)value);
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		/// <summary>
		/// Not seeded by the constructor, unlike most string properties, so it starts from whatever
		/// state the instance creates.
		/// </summary>
		[Browsable(false)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("The Id of the next message to be sent to QuickBooks.")]
		public String QBRequestId {
			get {
				String v = ibq41n.a(obj.bi());
				return v;
			}
			set {
				try {
					obj.at(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}

		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Request aggregate for an Update.")]
		public String QBUpdateRequestAggregate {
			get {
				String v = ibq41n.a(obj.a3());
				return v;
			}
		}
		/// <summary>
		/// Also not seeded by the constructor. The DefaultValue attribute only affects designer
		/// reset behavior, and Hidden stops serialization anyway.
		/// </summary>
		[Browsable(false)]
		[DefaultValue("3.0")]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("The version of QBXML used in the outgoing message.")]
		public String QBXMLVersion {
			get {
				String v = ibq41n.a(obj.bz());
				return v;
			}
			set {
				try {
					obj.ak(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}

		/// <summary>
		/// Read-only; the value comes from y on the instance.
		/// </summary>
		[Browsable(false)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("An alphanumerical identifier generated by the server.")]
		public String RefId {
			get {
				String v = ibq41n.a(obj.y());
				return v;
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference number for the transaction.")]
		public String RefNumber {
			get {
				String v = ibq41n.a(obj.u());
				return v;
			}
			set {
				try {
					obj.q(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to (initials of) sales rep.")]
		public String SalesRepName {
			get {
				String v = ibq41n.a(obj.w());
				return v;
			}
			set {
				try {
					obj.z(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to (initials of) sales rep.")]
		public String SalesRepId {
			get {
				String v = ibq41n.a(obj.x());
				return v;
			}
			set {
				try {
					obj.t(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		/// <summary>
		/// Read-only integer from r; Subtotal and Amount are read the same way.
		/// </summary>
		[Browsable(true)]
		[DefaultValue(0)]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Total amount of sales tax.")]
		public int SalesTaxTotal {
			get {
				int v = obj.r();
				return v;
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Date of shipping.")]
		public String ShipDate {
			get {
				String v = ibq41n.a(obj.k());
				return v;
			}
			set {
				try {
					obj.w(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to preferred method of shipping.")]
		public String ShipMethodName {
			get {
				String v = ibq41n.a(obj.o());
				return v;
			}
			set {
				try {
					obj.k(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to preferred method of shipping.")]
		public String ShipMethodId {
			get {
				String v = ibq41n.a(obj.ad());
				return v;
			}
			set {
				try {
					obj.x(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Address to ship to.")]
		public String ShippingAddress {
			get {
				String v = ibq41n.a(obj.ak());
				return v;
			}
			set {
				try {
					obj.m(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue(0)]
		[Category("SalesOrder")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Description("Gross subtotal; doesn't count taxes/amount already paid.")]
		public int Subtotal {
			get {
				int v = obj.l();
				return v;
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to detailed taxation information.")]
		public String TaxItemName {
			get {
				String v = ibq41n.a(obj.aa());
				return v;
			}
			set {
				try {
					obj.o(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to detailed taxation information.")]
		public String TaxItemId {
			get {
				String v = ibq41n.a(obj.ag());
				return v;
			}
			set {
				try {
					obj.i(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to terms of payment.")]
		public String TermsName {
			get {
				String v = ibq41n.a(obj.d());
				return v;
			}
			set {
				try {
					obj.e(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Reference to terms of payment.")]
		public String TermsId {
			get {
				String v = ibq41n.a(obj.c());
				return v;
			}
			set {
				try {
					obj.a(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesOrder")]
		[Description("Date of transaction.")]
		public String TransactionDate {
			get {
				String v = ibq41n.a(obj.s());
				return v;
			}
			set {
				try {
					obj.u(ibq41n.a(value));
				}
				catch (ibq41ea _ibq41e) {
					throw new IBizQBSalesorderException(_ibq41e);
				}
			}
		}

		/// <summary>
		/// Sends the whole configuration string to bj and returns its reply converted back. The
		/// format of both strings is defined by the instance.
		/// </summary>
		public String Config(String configurationString) {
			try {
				return ibq41n.a(obj.bj(ibq41n.a(configurationString)));
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		/// <summary>
		/// This and the methods below are each a single call on the shared instance, with ibq41ea
		/// rethrown as IBizQBSalesorderException.
		/// </summary>
		public void Add() {
			try {
				obj.ai();
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		public void Delete() {
			try {
				obj.a7();
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		/// <summary>
		/// The id is converted and passed to the one-argument b overload; SetCustomField uses the
		/// two-argument one.
		/// </summary>
		public void Get(String id) {
			try {
				obj.b(ibq41n.a(id));
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		/// <summary>
		/// Calls da; any change this makes to the seeded values is up to the instance.
		/// </summary>
		public void Reset() {
			try {
				obj.da();
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		/// <summary>
		/// Opening and closing are separate calls, b1 and b4. Nothing in this class tracks whether
		/// a connection is open.
		/// </summary>
		public void OpenQBConnection() {
			try {
				obj.b1();
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		public void CloseQBConnection() {
			try {
				obj.b4();
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		/// <summary>
		/// Sends the XML text to the string overload of am; the indexed overload backs
		/// ItemDescription.
		/// </summary>
		public void AXMImport(String XMLData) {
			try {
				obj.am(ibq41n.a(XMLData));
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		/// <summary>
		/// Returns the instance's export text from the parameterless ae, converted back through
		/// ibq41n.a.
		/// </summary>
		public String AXMExport() {
			try {
				return ibq41n.a(obj.ae());
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		public void WebExport() {
			try {
				obj.a4();
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		/// <summary>
		/// The request id goes to ar, and the reply is returned converted.
		/// </summary>
		public String CheckRequestStatus(String requestId) {
			try {
				return ibq41n.a(obj.ar(ibq41n.a(requestId)));
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		/// <summary>
		/// Field name in, converted value out, through the string overload of al; the int overload
		/// backs ItemQuantity.
		/// </summary>
		public String GetCustomField(String fieldName) {
			try {
				return ibq41n.a(obj.al(ibq41n.a(fieldName)));
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		public void SetCustomField(String fieldName, String fieldValue) {
			try {
				obj.b(ibq41n.a(fieldName), ibq41n.a(fieldValue));
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		/// <summary>
		/// Cancel and Update each call a single parameterless member, ao and aj.
		/// </summary>
		public void Cancel() {
			try {
				obj.ao();
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

		public void Update() {
			try {
				obj.aj();
			}
			catch (ibq41ea _ibq41e) {
				throw new IBizQBSalesorderException(_ibq41e);
			}
		}

	}
}
