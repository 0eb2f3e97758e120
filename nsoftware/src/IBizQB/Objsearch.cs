/*
 * Exposes QuickBooks search criteria and results as designer-friendly component properties, and
 * forwards most of them straight to the single ibq41b5 instance held in obj. The constructor
 * builds that instance, seeds its settings, and then checks the license in one of three ways: by
 * init string, by skipping the check for local web requests, or through LicenseManager. Calls back
 * from obj arrive through the EventSink methods, which raise OnError, OnStatus and OnWarning,
 * marshaled onto the InvokeThrough control's thread when needed. Search and GetNextResults fill
 * obj, whose results are then read through ResultCount, RemainingResults and the two indexers that
 * share the same obj. Setters and methods rethrow ibq41ea as IBizQBObjsearchException.
 */
using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;

using System.Windows.Forms;

using nsoftware.core;

using nsoftware.core.j2cs;
namespace nsoftware.IBizQB {
	/// <summary>
	/// OnWarning is the event the designer opens by default, and LicenseManager.Validate in the
	/// constructor uses ObjsearchExtraValues as the license provider.
	/// </summary>
	[System.ComponentModel.DefaultEventAttribute("OnWarning"),System.ComponentModel.LicenseProviderAttribute(typeof(ObjsearchExtraValues))]
	public class Objsearch : System.ComponentModel.Component, ibq41x
	{ 
		/// <summary>
		/// Every criteria property, result property and method delegates to this object. The two
		/// indexers capture the same reference, so they see the results of each new search without
		/// being rebuilt. MyDispose disposes it.
		/// </summary>
		internal ibq41b5 obj;
		/// <summary>
		/// Set only by the plain LicenseManager.Validate branch in the constructor. It stays null
		/// on the init-string, localhost and web-context paths, and MyDispose disposes it when
		/// present.
		/// </summary>
		private System.ComponentModel.License lob;
		private OnErrorHandler errorHandler;
		private OnStatusHandler statusHandler;
		private OnWarningHandler warningHandler;
		/// <summary>
		/// Read on every event raise. When it is non-null and InvokeRequired is true, handlers run
		/// on the control's thread. Otherwise they run on the raising thread.
		/// </summary>
		private System.Windows.Forms.Control invoker;
		private ResultAggregateIndexer _ResultAggregate;
		private ResultIdIndexer _ResultId;
		/// <summary>
		/// The key passed to LockContext and UnlockContext. While the context is locked,
		/// LicenseManager.CurrentContext can't be changed by code without this same object.
		/// </summary>
		private static readonly object licenseManagerLock = new object();

		public delegate void OnErrorHandler(object sender, ObjsearchErrorEventArgs e);
		public delegate void OnStatusHandler(object sender, ObjsearchStatusEventArgs e);
		public delegate void OnWarningHandler(object sender, ObjsearchWarningEventArgs e);

		/// <summary>
		/// HttpContext.Current is null outside an ASP.NET request, which callers read as "not a web
		/// request".
		/// </summary>
		private static object GetHttpContextBase() {
			object context = System.Web.HttpContext.Current;
			return context;
		}

		/// <summary>
		/// Any exception from the lookup, including one raised while the System.Web-dependent
		/// method is prepared for its first call, is swallowed and reported as null.
		/// </summary>
		private static object GetHttpContext() {

			try {
				return GetHttpContextBase();
			} catch {
				return null;
			}
		}

		private static bool FromLocalHostBase() {
			object context = GetHttpContext();
			if (context != null) {
				try {
					System.Web.HttpContext httpContext = (System.Web.HttpContext) context;
					string myIP = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
					if (httpContext.Request.UserHostAddress.Equals(myIP))
						return true;
					if (httpContext.Request.UserHostAddress.StartsWith("127.0.0."))
						return true;
				}
				catch (Exception) {
				}
			}
			return false;
		}

		/// <summary>
		/// Outer guard so the licensing decision never throws. Any failure counts as not local.
		/// </summary>
		private static bool FromLocalHost() {
			try {
				return FromLocalHostBase();
			} catch {
				return false;
			}
		}

		/// <summary>
		/// The overloads all chain to the container/initstr constructor with null for whatever is
		/// not supplied.
		/// </summary>
		public Objsearch()
			: this(null, null)
		{ }

		public Objsearch(System.ComponentModel.IContainer container)
			: this(container, null)
		{ }

		public Objsearch(string initstr)
			: this(null, initstr)
		{ }

		/// <summary>
		/// The order matters. obj must exist before the indexers and the seeding calls, and
		/// licensing runs last so that it happens even when setup threw ibq41ea. Adding to the
		/// container lets the container dispose this component along with its other members.
		/// </summary>
		public Objsearch(System.ComponentModel.IContainer container, string initstr)
		{ 
			string callStr = initstr;
			if (container != null) {
				container.Add(this);
			}
			try {
				obj = new ibq41b5(this, this);
				{
					// Both indexers wrap the same obj rather than a copy, so reads through them
					// always reflect obj's current results.
					ResultAggregate = new ResultAggregateIndexer(obj);
					ResultId = new ResultIdIndexer(obj);
					// Seeds obj with the same defaults the properties advertise. For instance,
					// obj.h("") matches AccountName's setter, obj.b(true) matches
					// IncludeLineItems' DefaultValue(true), obj.a(false) matches
					// IncludeLinkedTxns, and obj.an(0) matches QBConnectionMode. QBRequestId and
					// QBXMLVersion are not seeded here.
					obj.h(ibq41n.a(""));
					obj.g((int)0);
					obj.i(ibq41n.a(""));
					obj.b(true);
					obj.a(false);
					obj.f((int)0);
					obj.e((int)0);
					obj.q(ibq41n.a(""));
					obj.v(ibq41n.a(""));
					obj.g(ibq41n.a(""));
					obj.o(ibq41n.a(""));
					obj.j(ibq41n.a(""));
					obj.m(ibq41n.a(""));
					obj.f(ibq41n.a(""));
					obj.k((int)0);
					obj.au(ibq41n.a(""));
					obj.an((int)0);
					obj.h((int)0);
					obj.n(ibq41n.a(""));
					obj.r(ibq41n.a(""));
					obj.w(ibq41n.a(""));
					obj.x(ibq41n.a(""));
					obj.y(ibq41n.a(""));
					obj.t(ibq41n.a(""));
					obj.l(ibq41n.a(""));
					obj.i((int)0);
					obj.b((int)0);
					obj.e(ibq41n.a(""));
					obj.k(ibq41n.a(""));
				}
			}
			catch(ibq41ea) {
			}
			// An ibq41ea thrown during setup was swallowed above, so execution always reaches this
			// point. With an init string, validation is handed to ibq41dh.a together with this
			// type, and LicenseManager is not consulted.
			if (callStr != null) {
				ibq41dh.a((int)61, typeof(Objsearch), callStr);
			}
			else {
				// Requests from the local machine return before any validation, leaving lob null.
				if (FromLocalHost())
					return;
				// The custom ibq41cp context is used only at runtime inside a web request.
				// Design-time use and non-web hosts take the plain Validate branch.
				if (GetHttpContext() != null && System.ComponentModel.LicenseManager.CurrentContext.UsageMode == System.ComponentModel.LicenseUsageMode.Runtime) {
					// Holding this lock while CurrentContext is swapped serializes with any other
					// code that locks the same type object around the same swap.
					lock (typeof(System.ComponentModel.LicenseManager))
					{
						// Saved so that the finally block can put the process-wide context back
						// whatever Validate does.
						System.ComponentModel.LicenseContext savedContext = System.ComponentModel.LicenseManager.CurrentContext;
						try {
							System.ComponentModel.LicenseManager.CurrentContext = new ibq41cp();
							// The context is locked only after the custom one is installed, so
							// nothing else can replace it while Validate runs.
							System.ComponentModel.LicenseManager.LockContext(licenseManagerLock);
							// The license Validate returns is not kept on this path, so lob stays
							// null and MyDispose has nothing to release.
							System.ComponentModel.LicenseManager.Validate(typeof(Objsearch), this);
						}
						catch(Exception)
						{
							// If validation fails, the check falls back to ibq41dh.a with a result
							// code that starts at 0 and is passed by reference.
							int resultCode = 0;
							ibq41dh.a((int)61, typeof(Objsearch), ref resultCode);
						}
						finally {
							// Unlocking needs the same key that locked the context. Restoring
							// afterwards means a failed validation never leaves ibq41cp installed
							// for other components.
							System.ComponentModel.LicenseManager.UnlockContext(licenseManagerLock);
							System.ComponentModel.LicenseManager.CurrentContext = savedContext;
						}
					}
				}
				else {
					// Design mode and non-web hosts use the standard provider path. Validate
					// throws LicenseException when no license is granted, which lets that
					// exception escape the constructor. The returned license is kept for disposal.
					lob = System.ComponentModel.LicenseManager.Validate(typeof(Objsearch), this);
				}
			}
			
		}
		/// <summary>
		/// Releases the license before the engine. It dereferences obj unconditionally.
		/// </summary>
		void MyDispose() {
			if (lob != null) {
				lob.Dispose();
				lob = null;
			}

			obj.Dispose();
		}
		
		/// <summary>
		/// The finally block makes base.Dispose run, removing the component from its container and
		/// raising Disposed, even if releasing obj throws.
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
		/// Always returns an empty string and ignores writes. Its attributes parenthesize the name
		/// in the property grid and attach AboutObjsearchTypeEditor as its editor.
		/// </summary>
		[System.ComponentModel.ParenthesizePropertyNameAttribute(true),System.ComponentModel.EditorAttribute(typeof(AboutObjsearchTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
		public string About {
			get {
				string retStr = "";
				return retStr;
			}
			set {}
		}

		[System.ComponentModel.Description("Information about errors during data delivery.")]
		public event OnErrorHandler OnError {
			// The Synchronized accessors lock on this instance, the same object the raise methods
			// lock while waiting on a marshaled call.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				errorHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				errorHandler -= value;
			}

		}

		/// <summary>
		/// Raised through obj for errors. Nothing happens when no handler is attached. The
		/// description is converted to a string before the handler sees it.
		/// </summary>
		void EventSink.b(int errorCode, ibq41n description) {
			if (errorHandler != null) {
				ObjsearchErrorEventArgs e = new ObjsearchErrorEventArgs();
				e._ErrorCode = errorCode;
				e._Description = ibq41n.a(description);

				try {
					// On the control's thread, the handler is queued with BeginInvoke. This thread
					// then polls every 10 ms, and Monitor.Wait releases the lock on this during
					// each wait, so a handler that subscribes or unsubscribes on the UI thread can
					// still take it. EndInvoke then rethrows any exception the handler raised
					// here.
					if (invoker != null && invoker.InvokeRequired) {
						
						IAsyncResult ar = invoker.BeginInvoke(errorHandler, new object[] { this, e });
						object Self = this;
						lock (Self) { while(!ar.IsCompleted) 	System.Threading.Monitor.Wait(Self, 10); }
						invoker.EndInvoke(ar);
					}
					else {
						errorHandler(this, e);
					}
				}
				catch(Exception ex) {
					// Handler exceptions are wrapped in ibq41ea. They propagate back into obj
					// unless obj.c9() returns true, in which case they are dropped.
					ibq41ea ibx = new ibq41ea(ex);
					if (!obj.c9()) throw(ibx);
				}
			}

			
		}

		[System.ComponentModel.Description("Shows the progress of the QuickBooks connection.")]
		public event OnStatusHandler OnStatus {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				statusHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				statusHandler -= value;
			}

		}

		/// <summary>
		/// Status callback from obj. It uses the same marshaling and exception rules as the error
		/// callback but carries only a message.
		/// </summary>
		void EventSink.a(ibq41n message) {
			if (statusHandler != null) {
				ObjsearchStatusEventArgs e = new ObjsearchStatusEventArgs();
				e._Message = ibq41n.a(message);

				try {
					if (invoker != null && invoker.InvokeRequired) {
						
						IAsyncResult ar = invoker.BeginInvoke(statusHandler, new object[] { this, e });
						object Self = this;
						lock (Self) { while(!ar.IsCompleted) 	System.Threading.Monitor.Wait(Self, 10); }
						invoker.EndInvoke(ar);
					}
					else {
						statusHandler(this, e);
					}
				}
				catch(Exception ex) {
					ibq41ea ibx = new ibq41ea(ex);
					if (!obj.c9()) throw(ibx);
				}
			}

			
		}

		[System.ComponentModel.Description("Fired when a warning occurs.")]
		public event OnWarningHandler OnWarning {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				warningHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				warningHandler -= value;
			}

		}

		/// <summary>
		/// Warning callback from obj with a numeric code and description. Marshaling and exception
		/// handling match the other two raise methods.
		/// </summary>
		void EventSink.a(int code, ibq41n description) {
			if (warningHandler != null) {
				ObjsearchWarningEventArgs e = new ObjsearchWarningEventArgs();
				e._Code = code;
				e._Description = ibq41n.a(description);

				try {
					if (invoker != null && invoker.InvokeRequired) {
						
						IAsyncResult ar = invoker.BeginInvoke(warningHandler, new object[] { this, e });
						object Self = this;
						lock (Self) { while(!ar.IsCompleted) 	System.Threading.Monitor.Wait(Self, 10); }
						invoker.EndInvoke(ar);
					}
					else {
						warningHandler(this, e);
					}
				}
				catch(Exception ex) {
					ibq41ea ibx = new ibq41ea(ex);
					if (!obj.c9()) throw(ibx);
				}
			}

			
		}

		/// <summary>
		/// Assigning null makes handlers run directly on whichever thread obj raises events from.
		/// </summary>
		[System.ComponentModel.Description("If set to a valid Control, all event calls are synchronized through it."),System.ComponentModel.Browsable(true)]
		public Control InvokeThrough {
			get {
				Control retContr = invoker;
				return retContr;
			}
			set {
				invoker = value;
			}
		}

		/// <summary>
		/// The getter reads obj.x() while the setter writes obj.h(), so each property pairs two
		/// different obj members. Like the other setters here, it converts the value with ibq41n.a
		/// and rethrows ibq41ea as IBizQBObjsearchException. Getters do no wrapping.
		/// </summary>
		[System.ComponentModel.Description("An account name to search for in a transaction."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string AccountName {
				get {
					string retStr = ibq41n.a(obj.x());
					return retStr;
				}
				set {
					try {
						obj.h(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// Stored in obj as an int. The getter casts back without a range check, so an int outside
		/// the enum comes back as an undefined ObjsearchActiveStatus value.
		/// </summary>
		[System.ComponentModel.Description("Limits the search to active or inactive records only."),System.ComponentModel.DefaultValue((int)0),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public ObjsearchActiveStatus ActiveStatus {
				get {
					ObjsearchActiveStatus retVal = (ObjsearchActiveStatus)(int)obj.au();
					return retVal;
				}
				set {
					try {
						obj.g((int)value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("An entity name to search for in a transaction."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string EntityName {
				get {
					string retStr = ibq41n.a(obj.@as());
					return retStr;
				}
				set {
					try {
						obj.i(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Indicates whether to include line items in the response."),System.ComponentModel.DefaultValue(true),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public bool IncludeLineItems {
				get {
					bool retVal = obj.m();
					return retVal;
				}
				set {
					try {
						obj.b(value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Indicates whether to include linked transactions in the response."),System.ComponentModel.DefaultValue(false),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public bool IncludeLinkedTxns {
				get {
					bool retVal = obj.z();
					return retVal;
				}
				set {
					try {
						obj.a(value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// The enum is written as its int value with obj.f(int) and read back from obj.aw(). The
		/// constructor seeds it with 0.
		/// </summary>
		[System.ComponentModel.Description("The type of item to search for."),System.ComponentModel.DefaultValue(0),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public ObjsearchItemTypes ItemType {
				get {
					ObjsearchItemTypes retVal = (ObjsearchItemTypes)(int)obj.aw();
					return retVal;
				}
				set {
					try {
						obj.f((int)value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// The int is passed through unchanged, and its range is left to obj.e.
		/// </summary>
		[System.ComponentModel.Description("The maximum number of results to be returned from a search."),System.ComponentModel.DefaultValue(0),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public int MaxResults {
				get {
					int retVal = obj.ab();
					return retVal;
				}
				set {
					try {
						obj.e(value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Latest modified date to search for."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string ModifiedDateEnd {
				get {
					string retStr = ibq41n.a(obj.ar());
					return retStr;
				}
				set {
					try {
						obj.q(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Earliest modified date to search for."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string ModifiedDateStart {
				get {
					string retStr = ibq41n.a(obj.az());
					return retStr;
				}
				set {
					try {
						obj.v(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("String which names are to contain."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string NameContains {
				get {
					string retStr = ibq41n.a(obj.a0());
					return retStr;
				}
				set {
					try {
						obj.g(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("String which names are to end with."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string NameEndsWith {
				get {
					string retStr = ibq41n.a(obj.j());
					return retStr;
				}
				set {
					try {
						obj.o(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Ending point of a name range."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string NameRangeEnd {
				get {
					string retStr = ibq41n.a(obj.ay());
					return retStr;
				}
				set {
					try {
						obj.j(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Starting point of a name range."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string NameRangeStart {
				get {
					string retStr = ibq41n.a(obj.a2());
					return retStr;
				}
				set {
					try {
						obj.m(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("String which names are to start with."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string NameStartsWith {
				get {
					string retStr = ibq41n.a(obj.av());
					return retStr;
				}
				set {
					try {
						obj.f(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// Written through obj.k(int) and read from obj.n(). The same unchecked cast applies as for
		/// ActiveStatus.
		/// </summary>
		[System.ComponentModel.Description("Limits the search to paid or unpaid transactions only."),System.ComponentModel.DefaultValue(0),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public ObjsearchPaidStatus PaidStatus {
				get {
					ObjsearchPaidStatus retVal = (ObjsearchPaidStatus)(int)obj.n();
					return retVal;
				}
				set {
					try {
						obj.k((int)value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("An aggregate consisting of various QuickBooks connection properties."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string QBConnectionString {
				get {
					string retStr = ibq41n.a(obj.b2());
					return retStr;
				}
				set {
					try {
						obj.au(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// Read-only, and hidden from designer serialization. It reflects whatever obj.bn() reports
		/// at the time of the read.
		/// </summary>
		[System.ComponentModel.Description("The file currently open in QuickBooks."),System.ComponentModel.DefaultValue(""),System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),System.ComponentModel.Browsable(false),System.ComponentModel.Category("ObjSearch")]
		public string QBOpenCompanyFile {
				get {
					string retStr = ibq41n.a(obj.bn());
					return retStr;
				}
		}

		[System.ComponentModel.Description("The mode of connection to QuickBooks."),System.ComponentModel.DefaultValue((int)0),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public ObjsearchQBConnectionModes QBConnectionMode {
				get {
					ObjsearchQBConnectionModes retVal = (ObjsearchQBConnectionModes)(int)obj.bp();
					return retVal;
				}
				set {
					try {
						obj.an((int)value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// Hidden from the designer and not seeded by the constructor, so its initial value is
		/// whatever obj.bi() starts with.
		/// </summary>
		[System.ComponentModel.Description("The Id of the next message to be sent to QuickBooks."),System.ComponentModel.DefaultValue(""),System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),System.ComponentModel.Browsable(false),System.ComponentModel.Category("ObjSearch")]
		public string QBRequestId {
				get {
					string retStr = ibq41n.a(obj.bi());
					return retStr;
				}
				set {
					try {
						obj.at(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// The DefaultValue attribute only informs the designer. The actual value always comes from
		/// obj.bz().
		/// </summary>
		[System.ComponentModel.Description("The version of QBXML used in the outgoing message."),System.ComponentModel.DefaultValue("3.0"),System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),System.ComponentModel.Browsable(false),System.ComponentModel.Category("ObjSearch")]
		public string QBXMLVersion {
				get {
					string retStr = ibq41n.a(obj.bz());
					return retStr;
				}
				set {
					try {
						obj.ak(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("The type of search to perform."),System.ComponentModel.DefaultValue((int)0),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public ObjsearchQueryTypes QueryType {
				get {
					ObjsearchQueryTypes retVal = (ObjsearchQueryTypes)(int)obj.u();
					return retVal;
				}
				set {
					try {
						obj.h((int)value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Exact RefNumber to search for."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string RefNumber {
				get {
					string retStr = ibq41n.a(obj.aa());
					return retStr;
				}
				set {
					try {
						obj.n(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("String which RefNumbers are to contain."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string RefNumberContains {
				get {
					string retStr = ibq41n.a(obj.o());
					return retStr;
				}
				set {
					try {
						obj.r(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("String which RefNumbers are to end with."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string RefNumberEndsWith {
				get {
					string retStr = ibq41n.a(obj.ag());
					return retStr;
				}
				set {
					try {
						obj.w(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Ending point of a RefNumber range."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string RefNumberRangeEnd {
				get {
					string retStr = ibq41n.a(obj.s());
					return retStr;
				}
				set {
					try {
						obj.x(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Starting point of a RefNumber range."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string RefNumberRangeStart {
				get {
					string retStr = ibq41n.a(obj.ap());
					return retStr;
				}
				set {
					try {
						obj.y(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("String which RefNumbers are to start with."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string RefNumberStartsWith {
				get {
					string retStr = ibq41n.a(obj.w());
					return retStr;
				}
				set {
					try {
						obj.t(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// Read-only view of obj.at(), updated by obj as Search and GetNextResults run.
		/// </summary>
		[System.ComponentModel.Description("Indicates the number of results left in an iterative search."),System.ComponentModel.DefaultValue((int)0),System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public int RemainingResults {
				get {
					int retVal = obj.at();
					return retVal;
				}
		}

		/// <summary>
		/// The constructor assigns this. Replacing it with another indexer, or null, changes only
		/// what callers get back, not obj's results.
		/// </summary>
		public ResultAggregateIndexer ResultAggregate {
			get {
				ResultAggregateIndexer retVal = _ResultAggregate;
				return retVal;
			}
			set {
				_ResultAggregate = value;
			}
		}
		/// <summary>
		/// A thin view over obj's aggregate results. Each read forwards the index to obj.d, leaves
		/// range checking to obj, and wraps ibq41ea.
		/// </summary>
		public class ResultAggregateIndexer {
			private ibq41b5 obj;

			internal ResultAggregateIndexer(object obj) {
				this.obj = (ibq41b5)obj;
			}

			public string this[int index]
			{
				get {
					try {
						return ibq41n.a(obj.d(index));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
			}
		}

		/// <summary>
		/// Read-only count from obj.t(), refreshed by obj after a search.
		/// </summary>
		[System.ComponentModel.Description("The count of results returned from the server."),System.ComponentModel.DefaultValue((int)0),System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),System.ComponentModel.Browsable(false),System.ComponentModel.Category("ObjSearch")]
		public int ResultCount {
				get {
					int retVal = obj.t();
					return retVal;
				}
		}

		public ResultIdIndexer ResultId {
			get {
				ResultIdIndexer retVal = _ResultId;
				return retVal;
			}
			set {
				_ResultId = value;
			}
		}
		/// <summary>
		/// Same shape as ResultAggregateIndexer, but each read goes through obj.c(index).
		/// </summary>
		public class ResultIdIndexer {
			private ibq41b5 obj;

			internal ResultIdIndexer(object obj) {
				this.obj = (ibq41b5)obj;
			}

			public string this[int index]
			{
				get {
					try {
						return ibq41n.a(obj.c(index));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
			}
		}

		[System.ComponentModel.Description("The special query type; for example ItemService."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string SpecialQueryType {
				get {
					string retStr = ibq41n.a(obj.y());
					return retStr;
				}
				set {
					try {
						obj.l(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// Passed to obj.i(int) unchanged. It is paired with TotalBalanceMinimum, which uses
		/// obj.b(int).
		/// </summary>
		[System.ComponentModel.Description("A maximum balance which returned records should have."),System.ComponentModel.DefaultValue((int)0),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public int TotalBalanceMaximum {
				get {
					int retVal = obj.l();
					return retVal;
				}
				set {
					try {
						obj.i(value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("A minimum balance which returned records should have."),System.ComponentModel.DefaultValue((int)0),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public int TotalBalanceMinimum {
				get {
					int retVal = obj.ad();
					return retVal;
				}
				set {
					try {
						obj.b(value);
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// <summary>
		/// Both transaction-date bounds are plain strings handed to obj. Any format checking
		/// happens inside obj.
		/// </summary>
		[System.ComponentModel.Description("Latest transaction date to search for."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string TransactionDateEnd {
				get {
					string retStr = ibq41n.a(obj.k());
					return retStr;
				}
				set {
					try {
						obj.e(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		[System.ComponentModel.Description("Earliest transaction date to search for."),System.ComponentModel.DefaultValue(""),System.ComponentModel.Browsable(true),System.ComponentModel.Category("ObjSearch")]
		public string TransactionDateStart {
				get {
					string retStr = ibq41n.a(obj.p());
					return retStr;
				}
				set {
					try {
						obj.k(nsoftware.core.j2cs.ibq41n.a(value));
					} catch (ibq41ea e) {
						throw new IBizQBObjsearchException(e);
					}
				}
		}

		/// Sets or retrieves configuration settings.
		public string Config(string configurationString) {
			// The string goes to obj.bj and its string result is returned, so one call can both
			// set and read settings.
			try {
				return ibq41n.a(obj.bj(nsoftware.core.j2cs.ibq41n.a(configurationString)));

			} catch (ibq41ea e) {
				throw new IBizQBObjsearchException(e);
			}
		}

		/// Checks the status of a request after sending.
		public string CheckRequestStatus(string requestId) {
			// Forwards requestId to obj.ar(string) and returns its converted string result.
			try {
				return ibq41n.a(obj.ar(nsoftware.core.j2cs.ibq41n.a(requestId)));

			} catch (ibq41ea e) {
				throw new IBizQBObjsearchException(e);
			}
		}

		/// Performs an iterative query against QuickBooks.
		public void GetNextResults() {
			// Runs obj.q() on the calling thread. Events may fire during the call, and
			// RemainingResults is read afterwards.
			try {
				obj.q();

			} catch (ibq41ea e) {
				throw new IBizQBObjsearchException(e);
			}
		}

		/// Connects to QuickBooks.
		public void OpenQBConnection() {
			// Opens the connection through obj.b1(). Settings such as QBConnectionString and
			// QBConnectionMode are read by obj, not here.
			try {
				obj.b1();

			} catch (ibq41ea e) {
				throw new IBizQBObjsearchException(e);
			}
		}

		/// Closes a connection to QuickBooks.
		public void CloseQBConnection() {
			// Closes the connection through obj.b4(), wrapping ibq41ea like the other methods.
			try {
				obj.b4();

			} catch (ibq41ea e) {
				throw new IBizQBObjsearchException(e);
			}
		}

		/// Resets search parameters to default values.
		public void Reset() {
			// obj.a1() performs the reset inside obj, so the properties read back whatever values
			// obj now holds.
			try {
				obj.a1();

			} catch (ibq41ea e) {
				throw new IBizQBObjsearchException(e);
			}
		}

		/// <summary>
		/// Runs obj.ak() synchronously. OnStatus, OnWarning and OnError may be raised before it
		/// returns, and results are then read through ResultCount and the indexers.
		/// </summary>
		public void Search() {
			try {
				obj.ak();

			} catch (ibq41ea e) {
				throw new IBizQBObjsearchException(e);
			}
		}

	} 

}
