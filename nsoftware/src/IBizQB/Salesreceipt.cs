using System;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Web;
using System.Net;
using System.Runtime.CompilerServices;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Runtime.InteropServices;
using System.Threading;
using nsoftware.core;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB{
	/// <summary>
	///    <para>Constructs and parses QuickBooks SalesReceipts.</para>
	///    <para>The SalesReceipt component allows an application to pass data to be entered as SalesReceipts in QuickBooks. A sales receipt is an (already paid for) sale, it generates no Account Received line item.</para>
	/// </summary>
	/// <remarks>
	///  SalesReceipt provides an easy-to-use set of properties to build, retrieve and
	///  process the data necessary to create a SalesReceipt, to be entered into QuickBooks.
	///  
	///  The QBConnectionMode property configures the method with which the SalesReceipt component
	///  will interface with QuickBooks. 
	///  
	///    * In "automatic" mode, the component will interface with QuickBooks (the desktop version) 
	///      through the qbXML RequestProcessor, which manages the QuickBooks data files.  To use this
	///      mode, the QuickBooks SDK is required.<br />
	///    * In "manual" mode, the component will be used only to build qbXML messages; you will need to send the
	///      messages via the InternetTransfer component, or some other method.  No third-party tools are needed in
	///      this mode.
	///    * In "web" mode, the component will use the QBWebConnectorSvr component to communicate QuickBooks messages.<br /><br />
	///  
	///  Various ItemCount properties of this component need to be set in order to pass the line item data
	///  to the SalesReceipt component. This includes ItemName, ItemRatePercent, etc.  These platform-independent properties are
	///  SalesReceipt-level (as opposed to line-level) properties, indexed by Item.  Despite the fact that these properties
	///  are platform-independent, they map directly to the corresponding ItemAdd properties in the QuickBooks SDK or qbXML.  Please
	///  see the QuickBooks SDK documentation for further descriptions of all these properties, and other qbXML documentation for 
	///  descriptions of those properties that map directly to them.
	///  
	///  The QBXMLVersion property allows you to control the version of qbXML that will be used by the SalesReceipt component to
	///  communicate with QuickBooks.  
	///  To ensure that your application will be backwards-compatible (i.e. work with any version of QuickBooks, even older
	///  ones), do not use features that are new to a specific SDK/qbXML version.  Currently the SDK does not support any
	///  forward-compatible features (i.e. will work with newer versions of QuickBooks), so if you use zero new features
	///  your software will work reliably with all current and future versions of QuickBooks (as the SDK continues to be
	///  fully backwards-compatible).  For more information on qbXML versions, please see the QuickBooks documentation.
	/// </remarks>
	[LicenseProvider(typeof(IBizQB.SalesreceiptExtraValues))]
	[DefaultEvent("OnWarning")]
	public class Salesreceipt : System.ComponentModel.Component, nsoftware.core.ibq41ad {
	
		internal nsoftware.core.ibq41c3 obj;
	
		private License licenseObject;
	
		private OnErrorHandler onErrorHandler;
	
		private OnStatusHandler onStatusHandler;
	
		private OnWarningHandler onWarningHandler;
	
		private Control invoker;
	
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

		#region LicenseHelpers

		#region "Licensing"

		/// <summary>
		/// Kept apart from GetHttpContext so that any failure to reach System.Web.HttpContext is
		/// caught by the caller's try block.
		/// </summary>
		private static Object GetHttpContextBase() {
			Object ctx;
			ctx = System.Web.HttpContext.Current;
			return ctx;
		}

		/// <summary>
		/// Returns null both when there is no current HTTP request and when reading the context
		/// throws. Callers treat either case as not running under ASP.NET.
		/// </summary>
		private static Object GetHttpContext() {
			try {
				return GetHttpContextBase();
			} catch {
				return null;
			}
		}

		/// <summary>
		/// Returns true only for a request that comes from this machine. That means the client
		/// address equals the first address the local host name resolves to, or starts with
		/// "127.0.0.". Any failure inside the check gives false. An IPv6 loopback address such as
		/// "::1" matches neither test, so such a request is treated as remote.
		/// </summary>
		private static bool FromLocalHostBase() {
			Object ctx = GetHttpContext();
			if (ctx != null) {
				try {
					HttpContext httpCtx = (HttpContext)ctx;
					// Only the first entry of the resolved address list is compared. A host with
					// several addresses matches on that one alone.
					String HID = (Dns.Resolve(Dns.GetHostName())).AddressList[0].ToString();
					if (httpCtx.Request.UserHostAddress.Equals(HID)) {
						return true;
					} else if (httpCtx.Request.UserHostAddress.StartsWith("127.0.0.")) {
						return true;
					}
				} catch (System.Exception ex) {
				}
			}
			// Reached when there is no HTTP context, when neither address test matched, or when
			// the lookup threw.
			return false;
		}

		/// <summary>
		/// A second guard, so that nothing thrown while deciding "local or not" can escape into the
		/// constructor.
		/// </summary>
		private static bool FromLocalHost() {
			try
			{
				return FromLocalHostBase();
			}
			catch {
				return false;
			}
		}

		/// <summary>
		/// Private token passed to LicenseManager.LockContext and UnlockContext. Only code holding
		/// this same object can unlock the context it locked.
		/// </summary>
		private static readonly object licenseManagerLock = new object();

		#endregion

		#endregion

		/// <summary>
		///    <para>Creates a new instance of Salesreceipt.</para>
		/// </summary>
		public Salesreceipt() : this((System.ComponentModel.IContainer)null)
		{
		}
	
		/// <summary>
		///    <para>Creates a new instance of Salesreceipt with the specified container.</para>
		///    <para>Use this constructor to create the component with a container.</para>
		/// </summary>
		public Salesreceipt(System.ComponentModel.IContainer container) : this(container, null) {
		}
	
		/// <summary>
		///    <para>Creates a new instance of Salesreceipt with the specified initialization string.</para>
		///    <para>Use this constructor to specify the license key for runtime deployment.</para>
		/// </summary>
		public Salesreceipt(string initstr) : this(null, initstr) {
		}

		/// <summary>
		///    <para>Creates a new instance of Salesreceipt with the specified container and initialization string.</para>
		///    <para>Use this constructor to create the component with a container and specify the license key for runtime deployment.</para>
		/// </summary>
		public Salesreceipt(System.ComponentModel.IContainer container, string initstr)
		{
			// The key is copied before any other work. Its presence alone decides which licensing
			// branch runs further down.
			string fKey = initstr;
			// The component is registered with the container before the inner object exists. The
			// container therefore owns it even if the setup below fails.
			if (container != null) {
				container.Add(this);
			}
			try {
				// The component passes itself twice to ibq41c3. One of those arguments is
				// presumably how the inner object reaches the event callbacks (the EventSink methods
				// below). Every indexer and property forwards to this single instance, so it must
				// be created before any of them.
				obj = new nsoftware.core.ibq41c3(this, this);
				// All sixteen line-item indexers wrap the same obj. An index written through one
				// indexer and read through another refers to the same line, and ItemCount bounds
				// them all.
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
				// Each scalar property on obj is set to an empty value through ibq41n before use.
				// The later getters then start from a defined value and not from whatever ibq41c3
				// holds by default.
				obj.r(nsoftware.core.j2cs.ibq41n.a(""));
				obj.d(nsoftware.core.j2cs.ibq41n.a(""));
				obj.j(nsoftware.core.j2cs.ibq41n.a(""));
				obj.n(nsoftware.core.j2cs.ibq41n.a(""));
				obj.l(nsoftware.core.j2cs.ibq41n.a(""));
				obj.v(nsoftware.core.j2cs.ibq41n.a(""));
				obj.f(nsoftware.core.j2cs.ibq41n.a(""));
				obj.a(nsoftware.core.j2cs.ibq41n.a(""));
				obj.y(nsoftware.core.j2cs.ibq41n.a(""));
				// The two boolean flags start as false, matching the DefaultValue(false) on
				// IsPending and IsToBePrinted.
				obj.a(false);
				obj.b(false);
				obj.s(nsoftware.core.j2cs.ibq41n.a(""));
				obj.g(nsoftware.core.j2cs.ibq41n.a(""));
				obj.h(nsoftware.core.j2cs.ibq41n.a(""));
				obj.db(nsoftware.core.j2cs.ibq41n.a(""));
				obj.au(nsoftware.core.j2cs.ibq41n.a(""));
				((nsoftware.core.ibq41ep)obj).an((int)SalesreceiptQBConnectionModes.cmDontCare);
				obj.q(nsoftware.core.j2cs.ibq41n.a(""));
				obj.z(nsoftware.core.j2cs.ibq41n.a(""));
				obj.t(nsoftware.core.j2cs.ibq41n.a(""));
				obj.w(nsoftware.core.j2cs.ibq41n.a(""));
				obj.k(nsoftware.core.j2cs.ibq41n.a(""));
				obj.x(nsoftware.core.j2cs.ibq41n.a(""));
				obj.m(nsoftware.core.j2cs.ibq41n.a(""));
				obj.o(nsoftware.core.j2cs.ibq41n.a(""));
				obj.i(nsoftware.core.j2cs.ibq41n.a(""));
				// If any step in this block throws ibq41ea, the remaining defaults and indexers
				// are left unset. The constructor still continues into licensing.
				obj.u(nsoftware.core.j2cs.ibq41n.a(""));
			} catch (nsoftware.core.ibq41ea ex) {
			}
			// With an explicit key, the LicenseManager path is skipped entirely and licenseObject
			// stays null. MyDispose then has no license to release.
			if (fKey != null) nsoftware.core.ibq41dh.a(42, typeof(Salesreceipt), fKey);
			else if (!Salesreceipt.FromLocalHost()) {
				// The context-swapping branch applies only at runtime under ASP.NET. Design time
				// and desktop processes take the plain Validate call in the else branch.
				if ((GetHttpContext() != null) && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)) {
					// LicenseManager.CurrentContext is process-wide. Locking on the LicenseManager
					// type serialises the save, swap and restore, so concurrent constructors on
					// other request threads do not see or keep the temporary context.
					lock(typeof(LicenseManager)) {
						LicenseContext savedContext = LicenseManager.CurrentContext;
						try {
							// A temporary context of type ibq41cp is installed only for the
							// duration of the Validate call.
							LicenseManager.CurrentContext = new ibq41cp();
							// LockContext stops other code from replacing CurrentContext while
							// validation runs. It must be paired with the UnlockContext call in
							// finally, using the same lock object.
							LicenseManager.LockContext(licenseManagerLock);
							// In this branch the returned License is discarded, so licenseObject
							// stays null.
							LicenseManager.Validate(typeof(Salesreceipt), this);
						} catch (System.Exception ex) {
							// A failed validation does not propagate. It is instead reported
							// through ibq41dh.a with a result variable passed by reference, and
							// that result is not read afterwards.
							int result = 0;
							nsoftware.core.ibq41dh.a(42, typeof(Salesreceipt), ref result);
						}
						finally {
							// Unlock comes before the restore. Setting CurrentContext while it is
							// still locked by this token would throw.
							LicenseManager.UnlockContext(licenseManagerLock);
							// Restores the caller's context whether validation succeeded or threw,
							// so the swap never outlives this constructor.
							LicenseManager.CurrentContext = savedContext;
						}
					}
				} else {
					// Outside ASP.NET (or at design time), a failed Validate throws out of the
					// constructor. The License it returns is kept so that it can be disposed with
					// the component.
					licenseObject = LicenseManager.Validate(typeof(Salesreceipt),this);
				}
			}
		}

		/// <summary>
		/// Releases the license (when one was obtained) and then the inner object. The null
		/// assignment means a second dispose does not release the license again.
		/// </summary>
		private void MyDispose() {
			if (licenseObject != null) {
				licenseObject.Dispose();
				licenseObject = null;
			}
			// obj is disposed unconditionally. A component whose construction threw before obj was
			// assigned would fail here with a null reference.
			obj.Dispose();
		}

		/// <summary>
		/// Cleanup runs for both disposing == true and finalizer-driven calls. The finally block
		/// makes sure the base Component still unregisters from its container when MyDispose
		/// throws.
		/// </summary>
		protected override void Dispose(bool disposing) {
			try {
				MyDispose();
			} finally {
				base.Dispose(disposing);
			}
		}

		/// <summary>
		///   Shows information about the component at design time.
		/// </summary>
		[Editor(typeof(AboutSalesreceiptTypeEditor), typeof(UITypeEditor))]
		[ParenthesizePropertyName(true)]
		public string About {
			// Always returns an empty string, and the setter ignores its value. The property
			// exists only so the designer can show the About editor.
			get {
				string tmp = "";
				return (tmp);
			}
			set {
			}
		}
	
		/// <summary>
		///   Opens the QuickBooks connection with the currently selected QBConnectionMode.
		/// </summary>
		/// <remarks>
		///   This method only needs to be called if you will be making more than one ADD, UPDATE, or DELETE call (or if you will
		///   be making a GET call), since the connection is automatically opened by those methods at the time they are called.  For
		///   example, you may wish to call OpenQBConnection only once before making several calls to Add.  Since this method
		///   works with a specific connection mode, you may wish to alter the ConnectionMode, QBFilename, and QBApplicationName
		///   properties as necessary before calling OpenQBConnection once you have set up a connection mode.Note that you may call
		///   OpenQBConnection again to alter the current connection mode (after you have altered some connection properties) if 
		///   another Open is needed.  (There is rarely any reason to do so, since the connection is automatically established
		///   in whatever way you have configured it when you call an ADD or UPDATE or DELETE or GET method).Calling CloseQBConnection is
		///   also optional: it is called automatically when a connection is opened, and when this component
		///   is destroyed.  For more information on QuickBooks connection modes, and the conditions of
		///   successfully opening a connection to QuickBooks, please see the ConnectionMode configuration
		///   property.
		/// </remarks>
		public void OpenQBConnection() {
			try {
				// Any ibq41ea from the inner call is rethrown as IBizQBSalesreceiptException. That
				// is the only exception type callers of this method need to catch for library
				// errors; the public methods below follow the same rule.
				obj.b1();
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Closes the open QuickBooks connection.
		/// </summary>
		/// <remarks>
		///   You do not usually need to call this method, since connections are automatically opened and closed by AddQB, UpdateQB, etc. However you may
		///   wish to use this method if you want to force a QuickBooks connection to close. In "manual" and "automatic" mode, this will generally close
		///   the connection to QuickBooks.  See QBConnectionMode for more information on the conditions under which the connection is actually closed.
		/// </remarks>
		public void CloseQBConnection() {
			try {
				obj.b4();
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Imports an XML aggregate of SalesReceipt data into the object.
		/// </summary>
		/// <remarks>
		///   In the case of SalesReceipt, this method expects that XMLData will contain a qbXML aggregate in
		///   the form of a QBXMLMsgsRs/SalesReceiptMod element (for Update requests), or a QBXMLMsgsRs/SalesReceiptAdd
		///   element (for Add requests).
		/// </remarks>
		public void AXMImport(string XMLData) {
			try {
				// The XML is converted to the internal string type before parsing. The component's
				// fields then reflect the imported aggregate, replacing the current values.
				obj.am(nsoftware.core.j2cs.ibq41n.a(XMLData));
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Exports an XML aggregate of SalesReceipt data from the object.
		/// </summary>
		public string AXMExport() {
			try {
				// Returns a fresh conversion of the internal aggregate on each call. Changing the
				// returned string does not change the component.
				return nsoftware.core.j2cs.ibq41n.a(obj.ae());
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Initializes the component to do a "WEB" mode request whenever possible.
		/// </summary>
		/// <remarks>
		///   This method sets the QBRequestAggregate to the necessary QBWebConnector SOAP envelope with the
		///   correct embedded SalesReceipt qbXML content.  Then, you can pass this SOAP aggregate to the
		///   next qbXMLRP in the receiveResponseXML call, which will be completed during the next
		///   automatic session with the QBWebConnector service.  Note that even in the case of an
		///   "Update" operation, the record MUST have been previously retrieved from QuickBooks
		///   (i.e. if you use WebExport() for an update, you must set RefId to a valid value).
		///   Note that if you intend to run this control in the QuickBooks QBWebConnector, you should set
		///   QBConnectionMode to PostToWebSource to avoid any "existing connection" errors from QuickBooks.
		/// </remarks>
		public void WebExport() {
			try {
				// Builds the web-mode request from the properties as they are now. Set them,
				// including RefId for updates, before calling this method.
				obj.a4();
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Checks the request status for the specified Request Id.
		/// </summary>
		/// <remarks>
		///   This method checks the status of the specified request ID.  It allows you to determine if this request has been
		///   processed yet.  For more information on request IDs, please see the QBRequestId property.
		/// </remarks>
		public string CheckRequestStatus(string requestId) {
			try {
				// The request id is passed through unchanged. The status text comes back from the
				// inner object as is.
				return nsoftware.core.j2cs.ibq41n.a(obj.ar(nsoftware.core.j2cs.ibq41n.a(requestId)));
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Returns the value of a custom field for the currently referenced record.
		/// </summary>
		/// <remarks>
		///   This method returns the value of a custom field in QuickBooks, queried by field name.  Some QuickBooks record types contain these custom fields,
		///   which are added by QuickBooks users for tracking purposes.  For example, a Customer named "CustomerDataID" may have an integer value which is
		///   the id of a record stored in another software program, as it relates to a QuickBooks Customer.  This method will return that value, as exists
		///   in QuickBooks, if provided the name of the field as the field name.  You will need to call one of the QuickBooks record Get methods
		///   in order to load a record before using this method.  If your QuickBooks record Add and Update methods are
		///   configured to support these custom fields, you may use this method to get the value of a custom field.
		/// </remarks>
		public string GetCustomField(string fieldName) {
			try {
				// Reads from the record loaded by the last Get or import. The inner object decides
				// what a field name it does not know returns.
				return nsoftware.core.j2cs.ibq41n.a(obj.al(nsoftware.core.j2cs.ibq41n.a(fieldName)));
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Sets the value of a custom field for the currently referenced record.
		/// </summary>
		/// <remarks>
		///   This method modifies the value of a custom field stored in QuickBooks. Some QuickBooks record types may contain
		///   custom fields, which are added by QuickBooks users for tracking purposes.  For example, a Customer named "CustomerDataID"
		///   may have an integer value which is the id of a record stored in another software program, as it relates to a QuickBooks Customer.
		///   This method will modify that value, as it exists in QuickBooks, given the name of the field as the field name and the intended new field
		///   value.  You will need to have loaded or retrieved a record from QuickBooks (i.e. call a record Get method) before
		///   using this method.  Additionally, you must configure your QuickBooks CustomerAdd and Update methods to modify these custom fields
		///   as you need, or they will be ignored.
		/// </remarks>
		public void SetCustomField(string fieldName, string fieldValue) {
			try {
				// The name and value are converted separately. Either one may be empty, and what
				// an empty value means is decided by the inner object.
				obj.b(nsoftware.core.j2cs.ibq41n.a(fieldName), nsoftware.core.j2cs.ibq41n.a(fieldValue));
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Cancels the current QuickBooks operation.
		/// </summary>
		/// <remarks>
		///   This method cancels a long-running operation.  In manual and automatic modes, this only cancels the
		///   explicit polling process (as opposed to whatever asynchronous process is ongoing at the time), and
		///   cannot guarantee that the connection will be terminated at any given time.  In web mode, this
		///   method cancels the current QuickBooks request being processed by the QBWebConnector service.
		/// </remarks>
		public void Cancel() {
			try {
				// Only stops this component's own wait or polling. The remarks above say the
				// connection itself may stay open.
				obj.ao();
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		#region Indexers
	
		/// <summary>
		/// Line-item indexers. Each one is a thin view over the shared ibq41c3 and stores no data
		/// of its own. Valid indexes run from 0 to ItemCount - 1; the inner object checks the range
		/// and reports a bad index as an ibq41ea, which surfaces as IBizQBSalesreceiptException.
		/// </summary>
		public class ItemNameIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemNameIndexer(object obj) {
				// The constructor takes object and casts it, so passing anything other than an
				// ibq41c3 fails here with InvalidCastException, not on first use.
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						// Some getters go through the ibq41e5 view of the same object and others
						// call ibq41c3 directly. Each accessor must keep the cast its inner method
						// needs.
						return nsoftware.core.j2cs.ibq41n.a(((nsoftware.core.ibq41e5)obj).u(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						// The value is converted to the internal string type before storing.
						// Reading it back returns a new string built from that stored value.
						obj.t(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemIdIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemIdIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(obj.p(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.l(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemAmountIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemAmountIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			/// <summary>
			/// Amounts are exchanged as int, with no conversion in this wrapper. Whatever scaling
			/// the inner object applies is the same for get and set.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.ak(index);
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						// The setter stores the int for this line only. TotalAmount and Subtotal
						// are not recomputed by this wrapper.
						obj.e(index, value);
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemClassNameIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemClassNameIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(((nsoftware.core.ibq41e5)obj).w(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.k(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemClassIdIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemClassIdIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(obj.ag(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.n(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemDescriptionIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemDescriptionIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(obj.am(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.j(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemGroupNameIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemGroupNameIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(((nsoftware.core.ibq41e5)obj).k(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.w(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemGroupIdIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemGroupIdIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(((nsoftware.core.ibq41e5)obj).r(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.o(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemQuantityIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemQuantityIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			/// <summary>
			/// Quantity is an int as well, so fractional quantities cannot be expressed through
			/// this indexer.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.al(index);
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.b(index, value);
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemRateIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemRateIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			/// <summary>
			/// The rate is passed as an int in both directions, with no conversion here.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return obj.aj(index);
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.c(index, value);
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemRatePercentIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemRatePercentIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			/// <summary>
			/// The rate percent is an int, so a value such as 7.5 cannot be set through this
			/// indexer.
			/// </summary>
			public int this[int index] {
				get {
					try {
						return ((nsoftware.core.ibq41e5)obj).l(index);
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.f(index, value);
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemPriceLevelIdIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemPriceLevelIdIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(((nsoftware.core.ibq41e5)obj).z(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.i(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemPriceLevelNameIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemPriceLevelNameIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(obj.ad(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.p(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemTaxCodeIdIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemTaxCodeIdIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(obj.ai(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.v(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemTaxCodeNameIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemTaxCodeNameIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(((nsoftware.core.ibq41e5)obj).v(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.q(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}
	
		public class ItemServiceDateIndexer {
	
			private nsoftware.core.ibq41c3 obj;
	
			internal ItemServiceDateIndexer(object obj) {
				this.obj = (nsoftware.core.ibq41c3)obj;
			}
	
			public string this[int index] {
				get {
					try {
						return nsoftware.core.j2cs.ibq41n.a(((nsoftware.core.ibq41e5)obj).x(index));
					} catch (nsoftware.core.ibq41ea ex) { 
						IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
						throw (tmpibq41ex);
					}
				}
				set {
					try {
						obj.s(index, nsoftware.core.j2cs.ibq41n.a(value));
					} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
				}
			}
		}

		#endregion Indexers

		#region SalesreceiptEventHandlers
	
		/// <summary>
		///    <para> Fired when information is available about errors during data delivery. </para>
		/// </summary>
		/// <remarks>
		///    <para> The ErrorCode and Description arguments provide information about the error that occurred. </para>
		/// </remarks>
		[Description("Information about errors during data delivery.")]
		public event OnErrorHandler OnError {
			// Synchronized accessors serialise subscription changes made from several threads
			// against this instance.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				onErrorHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				onErrorHandler -= value;
			}
		} 
	
		/// <summary>
		/// Called by the inner object to raise OnError. Nothing is built when no handler is
		/// subscribed. The description is converted to a .NET string before the handlers run.
		/// </summary>
		void nsoftware.core.EventSink.b(int errorCode, nsoftware.core.j2cs.ibq41n description) {
			if (onErrorHandler != null) {
				SalesreceiptErrorEventArgs e = new SalesreceiptErrorEventArgs();
				e._ErrorCode = errorCode;
				e._Description = nsoftware.core.j2cs.ibq41n.a(description);
				try {
					// With InvokeThrough set and the caller on another thread, the handler runs on
					// that control's UI thread. Otherwise it runs on the calling thread.
					if ((invoker != null) && invoker.InvokeRequired) {
						// BeginInvoke queues the handler. The code below then blocks this worker
						// thread until it completes, so the event is still synchronous for the
						// inner object.
						IAsyncResult res = invoker.BeginInvoke(onErrorHandler, new object[] {this, e});
						// This local hides the obj field only inside this block. The catch below
						// refers to the field again.
						object obj = this;
						// Monitor.Wait needs the lock held. The 10 ms timeout makes this a polling
						// loop, because nothing calls Pulse when the handler finishes. It also
						// briefly releases the lock on this instance each time round.
						lock (obj) {
							while (!res.IsCompleted){
								Monitor.Wait(obj, 10);
							}
						}
						// EndInvoke rethrows any exception the handler raised on the UI thread, so
						// it reaches the catch below just as a direct call would.
						invoker.EndInvoke(res);
					} else onErrorHandler(this, e);
				} catch (Exception ex) {
					// Any exception from a handler, or from the marshalling, is wrapped in
					// ibq41ea.
					ibq41ea exx = new ibq41ea(ex);
					// The wrapped exception propagates back into the inner object unless obj.c9()
					// is true, in which case the handler's exception is dropped.
					if (!obj.c9()) throw exx;
				}
			}
		}
		/// <summary>
		///    <para> Shows the progress of the QuickBooks connection. </para>
		/// </summary>
		/// <remarks>
		///    <para>The Message parameter provides natural language progress information regarding the connection.</para>
		/// </remarks>
		[Description("Shows the progress of the QuickBooks connection.")]
		public event OnStatusHandler OnStatus {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				onStatusHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				onStatusHandler -= value;
			}
		} 
	
		/// <summary>
		/// Raises OnStatus, with the same dispatch and exception rules as the OnError callback.
		/// </summary>
		void nsoftware.core.EventSink.a(nsoftware.core.j2cs.ibq41n message) {
			if (onStatusHandler != null) {
				SalesreceiptStatusEventArgs e = new SalesreceiptStatusEventArgs();
				e._Message = nsoftware.core.j2cs.ibq41n.a(message);
				try {
					// The handler is marshalled to InvokeThrough's thread when required, as for
					// OnError.
					if ((invoker != null) && invoker.InvokeRequired) {
						IAsyncResult res = invoker.BeginInvoke(onStatusHandler, new object[] {this, e});
						// Local lock target, waited on in 10 ms steps until the marshalled handler
						// is done.
						object obj = this;
						lock (obj) {
							while(!res.IsCompleted){
								Monitor.Wait(obj, 10);
							}
						}
						// Brings any handler exception back to this thread.
						invoker.EndInvoke(res);
					} else onStatusHandler(this, e);
				} catch (Exception ex) {
					ibq41ea exx = new ibq41ea(ex);
					// The exception propagates unless obj.c9() reports that it should be dropped.
					if (!obj.c9()) throw exx;
				}
			}
		}
		/// <summary>
		///    <para> Fired when a warning occurs. </para>
		/// </summary>
		/// <remarks>
		///    <para> The Code and Description parameters provide information about the warning.</para>
		/// </remarks>
		[Description("Fired when a warning occurs.")]
		public event OnWarningHandler OnWarning {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				onWarningHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				onWarningHandler -= value;
			}
		} 
	
		/// <summary>
		/// Raises OnWarning (the DefaultEvent), with the same dispatch and exception rules as the
		/// other two callbacks.
		/// </summary>
		void nsoftware.core.EventSink.a(int code, nsoftware.core.j2cs.ibq41n description) {
			if (onWarningHandler != null) {
				SalesreceiptWarningEventArgs e = new SalesreceiptWarningEventArgs();
				e._Code = code;
				e._Description = nsoftware.core.j2cs.ibq41n.a(description);
				try {
					// The handler is marshalled through InvokeThrough when called off its thread.
					if ((invoker != null) && invoker.InvokeRequired) {
						IAsyncResult res = invoker.BeginInvoke(onWarningHandler, new object[] {this, e});
						// Same polling wait as the other events; the caller blocks until the
						// handler returns.
						object obj = this;
						lock (obj) {
							while (!res.IsCompleted){
								Monitor.Wait(obj, 10);
							}
						}
						// Rethrows a handler exception from the UI thread here.
						invoker.EndInvoke(res);
					} else onWarningHandler(this, e);
				} catch (Exception ex) {
					ibq41ea exx = new ibq41ea(ex);
					// Dropped only when obj.c9() is true; otherwise it goes back to the inner
					// object as ibq41ea.
					if (!obj.c9()) throw exx;
				}
			}
		}

		#endregion

		/// <summary>
		///    The control through which event calls are synchronized.
		/// </summary>
		/// <remarks>
		///    If set to a valid <a target="_blank" href="http://msdn.microsoft.com/en-us/library/system.windows.forms.control.aspx">System.Windows.Forms.Control</a>, events are synchronized by calling InvokeRequired and BeginInvoke through the given control. This is especially important to avoid cross-thread errors when using this component in multi-threaded applications - applications that do not use multiple threads should not need to set this property.
		/// </remarks>
		[Description("If set to a valid Control, all event calls are synchronized through it.")]
		[Browsable(true)]
		public System.Windows.Forms.Control InvokeThrough {
			// Events read the invoker on each raise. Changing this property affects the next
			// event, not one already being dispatched.
			get {
				Control tmp = this.invoker;
				return (tmp);
		
			}
			set {
				// A null value, or a control whose handle is not yet created, leaves
				// InvokeRequired false, so handlers run directly on the raising thread.
				invoker = value;
			}
		} 
		/// <summary>
		///   The file currently open in QuickBooks.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("The file currently open in QuickBooks.")]
		public string QBOpenCompanyFile {
			get { 
				// Read-only, and its getter does not wrap exceptions. An ibq41ea from the inner
				// object escapes unconverted here, as it does from every property getter in this
				// class.
				string tmp = nsoftware.core.j2cs.ibq41n.a(obj.bn());
				return (tmp);
		
			}
		} 



		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemNameIndexer ItemName {
			get {
				ItemNameIndexer tmp = _ItemName;
				return (tmp);
		
			}
			set {
				// Replacing an indexer detaches it from obj only when the new indexer wraps
				// another instance. The constructor sets all of them, and nothing here restores
				// one set to null.
				_ItemName = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemIdIndexer ItemId {
			get {
				ItemIdIndexer tmp = _ItemId;
				return (tmp);
		
			}
			set {
				_ItemId = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemAmountIndexer ItemAmount {
			get {
				ItemAmountIndexer tmp = _ItemAmount;
				return (tmp);
		
			}
			set {
				_ItemAmount = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemClassNameIndexer ItemClassName {
			get {
				ItemClassNameIndexer tmp = _ItemClassName;
				return (tmp);
		
			}
			set {
				_ItemClassName = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemClassIdIndexer ItemClassId {
			get {
				ItemClassIdIndexer tmp = _ItemClassId;
				return (tmp);
		
			}
			set {
				_ItemClassId = value;
			}
		} 
		
		
		/// <summary>
		///   The number of records in the ItemItem arrays.
		/// </summary>
		/// <remarks>
		///   This property controls the size of the following arrays of records: ItemName, ItemId, ItemAmount, ItemClassName, ItemClassId, ItemDescription, ItemGroupName, ItemGroupId, ItemQuantity, ItemRate, ItemRatePercent, ItemPriceLevelId, ItemPriceLevelName, ItemTaxCodeId, ItemTaxCodeName, ItemServiceDate, 
		///   These properties are implemented as arrays, meaning that they will be zero-based and their size will be set to whatever you 
		///   set ItemCount to.
		/// </remarks>

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(0)]
		[Category("SalesReceipt")]
		[Description("Number of line items.")]
		public int ItemCount {
			get { 
				// Reads the current line count straight from obj. Every Item* indexer is bounded
				// by it.
				int tmp = obj.am();
				return (tmp);
		
			}
			// Setting the count resizes all line-item arrays together. The inner object decides
			// whether existing lines below the new count are kept; negative values are rejected
			// there, and surface as IBizQBSalesreceiptException.
			set {
				try {
					((nsoftware.core.ibq41e5)obj).m(value);
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		} 
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemDescriptionIndexer ItemDescription {
			get {
				ItemDescriptionIndexer tmp = _ItemDescription;
				return (tmp);
		
			}
			set {
				_ItemDescription = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemGroupNameIndexer ItemGroupName {
			get {
				ItemGroupNameIndexer tmp = _ItemGroupName;
				return (tmp);
		
			}
			set {
				_ItemGroupName = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemGroupIdIndexer ItemGroupId {
			get {
				ItemGroupIdIndexer tmp = _ItemGroupId;
				return (tmp);
		
			}
			set {
				_ItemGroupId = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemQuantityIndexer ItemQuantity {
			get {
				ItemQuantityIndexer tmp = _ItemQuantity;
				return (tmp);
		
			}
			set {
				_ItemQuantity = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemRateIndexer ItemRate {
			get {
				ItemRateIndexer tmp = _ItemRate;
				return (tmp);
		
			}
			set {
				_ItemRate = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemRatePercentIndexer ItemRatePercent {
			get {
				ItemRatePercentIndexer tmp = _ItemRatePercent;
				return (tmp);
		
			}
			set {
				_ItemRatePercent = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemPriceLevelIdIndexer ItemPriceLevelId {
			get {
				ItemPriceLevelIdIndexer tmp = _ItemPriceLevelId;
				return (tmp);
		
			}
			set {
				_ItemPriceLevelId = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemPriceLevelNameIndexer ItemPriceLevelName {
			get {
				ItemPriceLevelNameIndexer tmp = _ItemPriceLevelName;
				return (tmp);
		
			}
			set {
				_ItemPriceLevelName = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemTaxCodeIdIndexer ItemTaxCodeId {
			get {
				ItemTaxCodeIdIndexer tmp = _ItemTaxCodeId;
				return (tmp);
		
			}
			set {
				_ItemTaxCodeId = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemTaxCodeNameIndexer ItemTaxCodeName {
			get {
				ItemTaxCodeNameIndexer tmp = _ItemTaxCodeName;
				return (tmp);
		
			}
			set {
				_ItemTaxCodeName = value;
			}
		} 
		
		
		
		/// <summary>
		///   A list of line items within the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   The component stores the list of ItemItems as an array, with
		///   each index of the array representing one element (the first index, 0, being the first
		///   element).  Use the ItemCount property to set and retrieve the count of elements in the
		///   array.  The ItemCount property also determines the valid range for the indexes of all arrays.
		/// </remarks>
	
		public ItemServiceDateIndexer ItemServiceDate {
			get {
				ItemServiceDateIndexer tmp = _ItemServiceDate;
				return (tmp);
		
			}
			set {
				_ItemServiceDate = value;
			}
		} 
		
		
		/// <summary>
		///   The billing address for the SalesReceipt.
		/// </summary>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Address to bill to.")]
		public string BillingAddress {
			get { 
				// Scalar getters convert on every read and do not cache. Two reads can differ if
				// the inner object changed in between, for example after Get or AXMImport.
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.q() );
				return (tmp);
		
			}
			set {
				try {
					// Setters wrap ibq41ea the same way as the methods do. Validation of the value
					// happens inside the inner object.
					obj.r( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   The creditcard transaction aggregate info received from QBMSAuthorize.
		/// </summary>
		/// <remarks>
		///   The CCTransaction property can be used to link a previously authorized credit card
		///   payment with the SalesReceipt currently being entered.   The property is a qbXML string which contains
		///   all of the required information from a successful QBMSAuthorize authorize/capture.  The CCTransaction property
		///   is set by the QBMSAuthorize component, and passed to any SalesReceipt whose payment for the invoice was met
		///   by the credit card.   This property is used to give QuickBooks the extra information it needs to link the 
		///   authorized credit card transaction to the invoice payment.   If used, the QBMSAuthorize component must be properly
		///   configured, and a control must be used to generate the SalesReceipt payment.
		/// </remarks>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("SalesReceipt")]
		[DefaultValue("")]
		[Description("Credit Card transaction aggregate from the QBMSAuthorize component.")]
		public string CCAggregate {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.e() );
				return (tmp);
		
			}
			set {
				try {
					// The aggregate is stored as given. No XML check is made in this wrapper.
					obj.e( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   The cheque number for the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   This property will often only apply to payment transactions, not to
		///   invoices.  When sending payment transactions to QuickBooks, 
		///   you can configure your entry so that QuickBooks will print checks, mark invoices as
		///   paid, etc.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Check number (if payment was made by check).")]
		public string CheckNumber {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.g() );
				return (tmp);
		
			}
			set {
				try {
					obj.d( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   A reference to a customer or customer job (as searched by name).
		/// </summary>
		/// <remarks>
		///   A reference to a valid QuickBooks Customer or CustomerJob.  Since every SalesReceipt
		///   must be tied to a valid Customer or CustomerJob, this property must contain a valid entry
		///   or the SalesReceipt will fail.  This property is optionally searched by name or by id depending
		///   on which one is supplied.  If CustomerId is supplied, it overrides CustomerName.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("A reference to the customer or customer job.")]
		public string CustomerName {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.ab() );
				return (tmp);
		
			}
			set {
				try {
					// CustomerName and CustomerId are stored separately. The remarks say that when
					// both are set, the id wins.
					obj.j( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   A reference to a customer or customer job (as searched by id).
		/// </summary>
		/// <remarks>
		///   A reference to a valid QuickBooks Customer or CustomerJob.  Since every SalesReceipt
		///   must be tied to a valid Customer or CustomerJob, this property must contain a valid entry
		///   or the SalesReceipt will fail.  This property is optionally searched by name or by id depending
		///   on which one is supplied.  If CustomerId is supplied, it overrides CustomerName.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("A reference to the customer or customer job.")]
		public string CustomerId {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.n() );
				return (tmp);
		
			}
			set {
				try {
					obj.n( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to message to appear to customer, as searched by name.
		/// </summary>
		/// <remarks>
		///   This message will appear on all invoices addressed to the customer.  When an invoice
		///   is initiated, this property will default to the pre-existing value of the customer's
		///   default invoice message.  When set, this uses the CustomerMessage parameter reference
		///   property, and searches the record by name.  If the CustomerMessageId property is set,
		///   it will override this property.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference to message to appear to customer.")]
		public string CustomerMessageName {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.z() );
				return (tmp);
		
			}
			set {
				try {
					obj.l( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to message to appear to customer, as searched by id.
		/// </summary>
		/// <remarks>
		///   This message will appear on all invoices addressed to the customer.  When an invoice
		///   is initiated, this property will default to the pre-existing value of the customer's
		///   default invoice message.  When set, this uses the CustomerMessage parameter reference
		///   property, and searches the record by id.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference to message to appear to customer.")]
		public string CustomerMessageId {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.v() );
				return (tmp);
		
			}
			set {
				try {
					obj.v( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to account where money will be deposited, as searched by id.
		/// </summary>
		/// <remarks>
		///   This property is applicable only to SalesReceipts that represent payment transactions.
		///   This property refers to the Account in QuickBooks that will be assigned the funds.
		///   This property is searched by name or id depending on which one is supplied.
		///   If the DepositToAccountId property is supplied, it overrides DepositToAccountName.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference to account where money will be deposited.")]
		public string DepositToAccountId {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.b() );
				return (tmp);
		
			}
			set {
				try {
					obj.f( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to account where money will be deposited, as searched by name.
		/// </summary>
		/// <remarks>
		///   This property is applicable only to SalesReceipts that represent payment transactions.
		///   This property refers to the Account in QuickBooks that will be assigned the funds.
		///   This property is searched by name or id depending on which one is supplied.
		///   If the DepositToAccountId property is supplied, it overrides this property.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference to account where money will be deposited.")]
		public string DepositToAccountName {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.a() );
				return (tmp);
		
			}
			set {
				// DepositToAccountName and DepositToAccountId are also stored separately, and per
				// the remarks the id overrides the name.
				try {
					obj.a( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   The date when the SalesReceipt will be due.
		/// </summary>
		/// <remarks>
		///   If this property is not specified, it will default to a value of TransactionDate
		///   plus a number of days, as specified by the PaymentDays merchant account parameter.
		///   To override this behavior, give a valid value (greater than TransactionDate), to this property.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Date when payment is due.")]
		public string DueDate {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.p() );
				return (tmp);
		
			}
			set {
				try {
					obj.y( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Whether this Sales Receipt is pending.
		/// </summary>
		/// <remarks>
		///   This element indicates whether to mark the transaction as pending.
		///   For example, QuickBooks indicates that Sales Receipts marked as pending are
		///   "in progress but are not yet complete."
		///   For more information regarding this property, consult the QuickBooks API Library 
		///   or the qbXML Specifications.
		/// </remarks>
		[Browsable(true)]
		[Category("SalesReceipt")]
		[DefaultValue(false)]
		[Description("If true, this transaction has not been completed.")]
		public bool IsPending {
			get { 
				bool tmp = obj.h();
				return (tmp);
		
			}
			set {
				try {
					// Stored as a plain bool, with false as the constructor default.
					obj.a(value);
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		
		/// <summary>
		///   Whether this SalesReceipt is to be printed.
		/// </summary>
		/// <remarks>
		///   This element indicates whether this SalesReceipt is to be printed.
		///   For more information regarding this property, consult the QuickBooks API Library or qbXML Specifications.
		/// </remarks>
		[Browsable(true)]
		[Category("SalesReceipt")]
		[Description("Whether this transaction is to be printed.")]
		[DefaultValue(false)]
		public bool IsToBePrinted {
			get { 
				bool tmp = obj.m();
				return (tmp);
		
			}
			set {
				try {
					// Separate from IsPending, although both flags were reset to false in the
					// constructor.
					obj.b(value);
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Memo to appear on internal reports only.
		/// </summary>
		/// <remarks>
		///   This property is not meant to appear anywhere externally, such as on the customer invoice, but will be stored in
		///   QuickBooks and can be displayed there internally.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Memo to appear on internal reports only.")]
		public string Memo {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.t() );
				return (tmp);
		
			}
			set {
				try {
					obj.s( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to method of payment, as searched by id.
		/// </summary>
		/// <remarks>
		///   When set, this uses the PaymentMethod parameter reference
		///   property, and searches the record by id if supplied.  If both id and
		///   name are supplied, name is ignored, and the value of id is used for the
		///   lookup of the PaymentMethod.
		/// </remarks>
		[Browsable(true)]
		[Category("SalesReceipt")]
		[DefaultValue("")]
		[Description("Reference to method of payment.")]
		public string PaymentMethodId {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.d() );
				return (tmp);
		
			}
			set {
				try {
					obj.g( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to method of payment, as searched by name.
		/// </summary>
		/// <remarks>
		///   When set, this uses the PaymentMethod parameter reference
		///   property, and searches the record by name.
		///   If PaymentMethodId is supplied, name is ignored.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference to method of payment.")]
		public string PaymentMethodName {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.f() );
				return (tmp);
		
			}
			set {
				try {
					obj.h( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   The outgoing qbXML request data.
		/// </summary>
		/// <remarks>
		///   This property returns the request qbXML message sent to QuickBooks.  This is useful
		///   for debugging purposes to see the exact contents of the request that has been built
		///   by the component.  Note that an entire aggregate will be returned, not just the
		///   inner elements, which you may need to parse out (for example, if interfacing with
		///   some other QBRP).
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("SalesReceipt")]
		[Description("Request aggregate for an Add.")]
		public string QBAddRequestAggregate {
			get { 
				// Read-only and built by the inner object, so it reflects the properties as they
				// are when read.
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.a0() );
				return (tmp);
		
			}
		}
		/// <summary>
		///   The incoming qbXML response aggregate data.
		/// </summary>
		/// <remarks>
		///   This property returns or accepts a raw qbXML response aggregate.  You can use this
		///   to retrieve a raw qbXML response aggregate for debugging/logging purposes, or to
		///   specify a valid qbXML response aggregate to parse (see AXMImport).
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("The last XML response aggregate received from QuickBooks.")]
		public string QBResponseAggregate {
			get { 
				// The getter returns the last response. The setter stores text that
				// AXMImport-style parsing or a later call can read.
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.a6() );
				return (tmp);
		
			}
			set {
				try {
					obj.db( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   A value containing QBXMLVersion, QBFileName, and ApplicationName properties.
		/// </summary>
		/// <remarks>
		///   The QBConnectionString property is simply an alternative method of configuring 
		///   the essential QuickBooks SDK settings. You can set this one property instead 
		///   of setting QBXMLVersion, QBApplicationName, and QBFileName individually. This 
		///   property is of the format:QBXMLVersion=3.0;QBApplicationName=QuickBooks 
		///   QODBC;QBFileName=c:\file.qbo.
		/// </remarks>
		[Browsable(true)]
		[Category("SalesReceipt")]
		[Description("An aggregate consisting of various QuickBooks connection properties.")]
		[DefaultValue("")]
		public string QBConnectionString {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.b2() );
				return (tmp);
		
			}
			set {
				try {
					// One string standing for several connection settings. Any splitting into
					// QBXMLVersion and the others happens inside the inner object.
					obj.au( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   What type of connection to use to link to QuickBooks.
		/// </summary>
		/// <remarks>
		///   This property has three modes (note that all three differ in their default QBRequestId values):
		///   MANUAL-When this mode is used, the component will simply build the outgoing message for you.
		///   QBRequestAggregate will contain the outgoing qbXML message that is to be passed to
		///   the QuickBooks RequestProcessor, and QBResponseAggregate should be loaded in this mode with a response
		///   message (see AXMImport).  You may use this as a preferred method to load the response instead of
		///   QBResponseAggregate (which is available to ease testing before QuickBooks is implemented).<br />WEB-This mode
		///   automatically uses the WebExport method to build the request for the QBWebConnectorSvr component.<br />AUTOMATIC-This
		///   mode is the default.  When this mode is in use, this control will create a qbXML request message, communicate with the qbXML
		///   RequestProcessor, load the qbXML response message, and close communication with QuickBooks.
		/// </remarks>
		[Browsable(true)]
		[Category("SalesReceipt")]
		[Description("The mode of connection to QuickBooks.")]
		[DefaultValue(SalesreceiptQBConnectionModes.cmDontCare)]
		public SalesreceiptQBConnectionModes QBConnectionMode {
			get { 
				// The int from the inner object is cast to the enum without a range check. An
				// unknown value comes back as an undefined enum member and does not throw.
				SalesreceiptQBConnectionModes tmp = (SalesreceiptQBConnectionModes) obj.bp();
				return (tmp);
		
			}
			set {
				// The enum is passed as its int value, the same conversion the constructor uses
				// for the default.
				try {
					((nsoftware.core.ibq41ep)obj).an((int) value);
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   An id value to use for the creation of an outgoing qbXML request.
		/// </summary>
		/// <remarks>
		///   This property can be used to configure the component so that the invoking application can
		///   programatically perform various operations on the outgoing qbXML message.  Because the
		///   QBRequestId property specifies the value of the requestID attribute in the root XML element, it 
		///   can be used to associate a sent value with a response.
		/// </remarks>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("SalesReceipt")]
		[Description("The Id of the next message to be sent to QuickBooks.")]
		[DefaultValue("")]
		public string QBRequestId {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.bi() );
				return (tmp);
		
			}
			set {
				try {
					// The value becomes the requestID of the next request. The remarks say each
					// connection mode has its own default.
					obj.at( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   The qbXML version for outgoing qbXML request.
		/// </summary>
		/// <remarks>
		///   This property sets the version attribute on the root XML element of the qbXML request,
		///   allowing a certain control over what version of QuickBooks you're communicating with.
		///   The default value is 3.0.
		/// </remarks>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("SalesReceipt")]
		[Description("The version of QBXML used in the outgoing message.")]
		[DefaultValue("3.0")]
		public string QBXMLVersion {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.bz() );
				return (tmp);
		
			}
			set {
				try {
					// Stored as a string. The version text is not parsed or checked by this
					// wrapper.
					obj.ak( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Aggregate data used for making Updates of a QuickBooks SalesReceipt. This is the qbXML request for SalesReceipt Updates.
		/// </summary>
		/// <remarks>
		///   This property contains the SalesReceipt qbXML aggregate used to make Update requests of a QuickBooks SalesReceipt.
		/// </remarks>
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("SalesReceipt")]
		[Description("Request aggregate for an Update.")]
		[DefaultValue("")]
		public string QBUpdateRequestAggregate {
			get { 
				// Read-only, and like the Add aggregate it is produced on demand.
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.a3() );
				return (tmp);
		
			}
		}
		/// <summary>
		///   The Id used within the QuickBooks file used to reference an entry.
		/// </summary>
		/// <remarks>
		///   This property is an alphanumerical identifier generated by the qbXML
		///   RequestProcessor.  The value is only unique within the file, and is not globally
		///   unique.
		/// </remarks>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("An alphanumerical identifier generated by the server.")]
		public string RefId {
			get { 
				// Read-only. It is filled by Get, Add or import; a Delete or web update needs it
				// to have been loaded first.
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.y() );
				return (tmp);
		
			}
		}
		/// <summary>
		///   The reference number for the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   Can be used to specify a check number or sequential invoice number.  If not
		///   specified, QuickBooks will auto-generate a sequential invoice number, and
		///   bank account cheque numbers will not be used.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference number for the transaction.")]
		public string RefNumber {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.u() );
				return (tmp);
		
			}
			set {
				try {
					obj.q( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to (initials of) sales rep, by name.
		/// </summary>
		/// <remarks>
		///   A reference to the initials of the sales representative for this SalesReceipt.  This record is
		///   matched using the name.  If the SalesRepId is also set, it will override the value of SalesRepName.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference to (initials of) sales rep.")]
		public string SalesRepName {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.w() );
				return (tmp);
		
			}
			set {
				try {
					obj.z( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to (initials of) sales rep, by id.
		/// </summary>
		/// <remarks>
		///   A reference to the initials of the sales representative for this SalesReceipt.  This record is
		///   matched using the list value id.  If the SalesRepId is also set, it will override the value of SalesRepName.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference to (initials of) sales rep.")]
		public string SalesRepId {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.x() );
				return (tmp);
		
			}
			set {
				try {
					obj.t( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Total amount of sales tax.
		/// </summary>
		/// <remarks>
		///   This value is returned from and is calculated by QuickBooks.  No component side calculations are done.
		/// </remarks>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(true)]
		[DefaultValue(0)]
		[Category("SalesReceipt")]
		[Description("Total amount of sales tax.")]
		public int SalesTaxTotal {
			get { 
				// Read-only and filled from QuickBooks results. The int is returned as the inner
				// object holds it.
				int tmp = obj.r();
				return (tmp);
		
			}
		} 
		
		/// <summary>
		///   Date of shipping.
		/// </summary>
		/// <remarks>
		///   This property is the date on which the item(s) was shipped.
		///   For more information regarding this property, consult the QuickBooks API Library 
		///   or the qbXML Specifications.
		/// </remarks>
		[Browsable(true)]
		[Category("SalesReceipt")]
		[Description("Date of shipping.")]
		[DefaultValue("")]
		public string ShipDate {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.k() );
				return (tmp);
		
			}
			set {
				try {
					obj.w( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to preferred method of shipping.
		/// </summary>
		/// <remarks>
		///   This property uses the ShipMethodName, which is a reference to the ShipMethod list value in QuickBooks.
		///   Generally this is used to reference the method used to ship an item (ex. "Light truck") of an Invoice
		///   to the customer.  For more information regarding this property, consult the QuickBooks API Library 
		///   or the qbXML Specifications.
		/// </remarks>
		[Browsable(true)]
		[Category("SalesReceipt")]
		[Description("Reference to preferred method of shipping.")]
		[DefaultValue("")]
		public string ShipMethodName {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.o() );
				return (tmp);
		
			}
			set {
				try {
					obj.k( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   Reference to preferred method of shipping.
		/// </summary>
		/// <remarks>
		///   This property uses the ShipMethodId, which is a reference to the ShipMethod list value in QuickBooks.
		///   Generally this is used to reference the method used to ship an item (ex. "Light truck") of an Invoice
		///   to the customer.  For more information regarding this property, consult the QuickBooks API Library 
		///   or the qbXML Specifications.
		/// </remarks>
		[Browsable(true)]
		[Category("SalesReceipt")]
		[Description("Reference to preferred method of shipping.")]
		[DefaultValue("")]
		public string ShipMethodId {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.ad() );
				return (tmp);
		
			}
			set {
				try {
					obj.x( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   The address to ship to.
		/// </summary>
		/// <remarks>
		///   This property is the destination shipping address that comes back from QuickBooks.
		///   For more information regarding this property, consult the QuickBooks API Library 
		///   or the qbXML Specifications.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Address to ship to.")]
		public string ShippingAddress {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.ak() );
				return (tmp);
		
			}
			set {
				try {
					obj.m( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   The gross amount before taxes and duties.
		/// </summary>
		/// <remarks>
		///   This value is the gross before taxes/duties AND before amounts already paid has been subtracted out.
		///   It is a subtotal that can be obtained from calculating the line items being sold.  This value is returned
		///   from and is calculated by QuickBooks, and is NOT the final total.
		/// </remarks>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(true)]
		[DefaultValue(0)]
		[Category("SalesReceipt")]
		[Description("Gross subtotal; doesn't count taxes/amount already paid.")]
		public int Subtotal {
			get { 
				// Read-only. Like TotalAmount, it is not derived from the Item* values in this
				// class.
				int tmp = obj.l();
				return (tmp);
		
			}
		} 
		
		/// <summary>
		///   The reference to the detailed tax item by name.
		/// </summary>
		/// <remarks>
		///   This will uniquely identify the itemized taxation information from the list of itemized
		///   taxations in QuickBooks.  For example, if the taxation values added up to seven percent, and were
		///   made up of six percent GST and one percent PST, the TaxItemName would be used to reference a name
		///   in the list of available taxation items such as "SalesTax".
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference to detailed taxation information.")]
		public string TaxItemName {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.aa() );
				return (tmp);
		
			}
			set {
				try {
					obj.o( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   The reference to the detailed tax item by id.
		/// </summary>
		/// <remarks>
		///   This will uniquely identify the itemized taxation information from the list of itemized
		///   taxations in QuickBooks.  For example, if the taxation values added up to seven percent, and were
		///   made up of six percent GST and one percent PST, the TaxItemName would be used to reference a name
		///   in the list of available taxation items such as "SalesTax".
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Reference to detailed taxation information.")]
		public string TaxItemId {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.ag() );
				return (tmp);
		
			}
			set {
				try {
					obj.i( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}
		/// <summary>
		///   The total amount of the SalesReceipt.
		/// </summary>
		/// <remarks>
		///   This value is calculated by QuickBooks, and cannot be set.
		/// </remarks>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(true)]
		[DefaultValue(0)]
		[Category("SalesReceipt")]
		[Description("Subtotal + SalesTaxTotal.")]
		public int TotalAmount {
			get { 
				// Read-only. The remarks describe it as Subtotal plus SalesTaxTotal, both as
				// computed by QuickBooks.
				int tmp = obj.c();
				return (tmp);
		
			}
		} 
		
		
		/// <summary>
		///   The date when the transaction occurred.
		/// </summary>
		/// <remarks>
		///   This value must be set in all requests, or TransactionDateFieldMissing is often thrown from QuickBooks.
		/// </remarks>
		[Browsable(true)]
		[DefaultValue("")]
		[Category("SalesReceipt")]
		[Description("Date of transaction.")]
		public string TransactionDate {
			get { 
				string tmp = nsoftware.core.j2cs.ibq41n.a( obj.s() );
				return (tmp);
		
			}
			set {
				try {
					// The date string is passed through without parsing here; format checks are
					// left to the inner object or QuickBooks.
					obj.u( nsoftware.core.j2cs.ibq41n.a( value ) );
				} catch (nsoftware.core.ibq41ea ex) { throw (new IBizQBSalesreceiptException(ex)); }
			}
		}

		/// <summary>
		///   Sets or retrieves a configuration setting.
		/// </summary>
		public string Config(string configurationString) {
			try {
				// One entry point serves both reading and writing a setting. The form of the
				// string decides which one happens inside the inner object.
				return nsoftware.core.j2cs.ibq41n.a(obj.bj(nsoftware.core.j2cs.ibq41n.a(configurationString)));
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Reset the control's configurable properties to their initial values.
		/// </summary>
		/// <remarks>
		///   This methods clears all of the properties, effectively starting a new SalesReceipt.
		/// </remarks>
		public void Reset() {
			try {
				// Clears the receipt's properties, including the line items, through the inner
				// object. InvokeThrough and the event subscriptions belong to this wrapper and are
				// left as they are.
				obj.da();
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Adds a record to QuickBooks.
		/// </summary>
		/// <remarks>
		///   This method adds the SalesReceipt currently described by the component's properties to QuickBooks.
		/// </remarks>
		public void Add() {
			try {
				// Sends or builds the Add request according to QBConnectionMode, opening a
				// connection first when needed.
				obj.ai();
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Deletes a record in QuickBooks, using a globally unique identifier.
		/// </summary>
		/// <remarks>
		///   Removes an existing SalesReceipt record from the QuickBooks file.
		///   This method can be used to remove existing records from QuickBooks in batch processes, but can also be useful
		///   if entry validation in QuickBooks is too lax, and you wish to only allow entry of a certain value when a specified
		///   (and presumably) valid one is supplied.
		/// </remarks>
		public void Delete() {
			try {
				// Uses the record id held by the inner object, so a record must have been loaded
				// first.
				obj.a7();
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		///   Gets a unique record that exists in QuickBooks.
		/// </summary>
		/// <remarks>
		///   This method searches for a SalesReceipt record, queried by its identifier.  It will return the record in all available fields, as
		///   supported by the control.  The returned result and all available fields will be stored within the control, and can be used
		///   in order to create a copy of an existing SalesReceipt or modify one that you already
		///   have.In order to Get records from QuickBooks, the QBConnectionMode must be either "manual" or "automatic".  If you are using the
		///   control in "web" QBConnectionMode, Get does not function.  This is because data is retrieved from QuickBooks
		///   in real time through customized WEBMethods you generate with QBWebConnectorSvr.
		/// </remarks>
		public void Get(string id) {
			try {
				// Loads the record with this id into the component, replacing the current
				// properties.
				obj.b(nsoftware.core.j2cs.ibq41n.a(id));
			} catch (nsoftware.core.ibq41ea ex) {
				IBizQBSalesreceiptException tmpibq41ex = new IBizQBSalesreceiptException(ex); 
				throw (tmpibq41ex);
			}
		}

		/// <summary>
		/// Handler signature. The sender is always this Salesreceipt, and the event arguments are
		/// built fresh for each raise.
		/// </summary>
		public delegate void OnErrorHandler(object sender, SalesreceiptErrorEventArgs e);

		public delegate void OnStatusHandler(object sender, SalesreceiptStatusEventArgs e);

		public delegate void OnWarningHandler(object sender, SalesreceiptWarningEventArgs e);
		}
}
