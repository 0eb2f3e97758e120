/*
 * Wraps an ibq41ca instance as a designer-visible Component whose customer fields, QuickBooks
 * connection settings and request operations all forward to that object. Property setters and the
 * public methods turn ibq41ea exceptions into IBizQBCustomerException, and getters return obj's
 * values unchanged. The constructor creates obj with this component as its event sink, writes a
 * starting value into most fields through obj's setters, then runs a license step chosen by the
 * init string, the caller's address and the hosting context. obj reports errors, status and
 * warnings back through the three EventSink methods, which raise OnError, OnStatus and OnWarning
 * either inline or marshalled through the InvokeThrough control. Dispose releases the license and
 * obj before the base component.
 */
using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Net;
using System.Runtime.CompilerServices;
using System.Web;
using System.Windows.Forms;
using nsoftware.core;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB {
  /// <summary>
  /// LicenseManager.Validate, called on the non-web path of the constructor, asks the provider
  /// named here, CustomerExtraValues, for a license of this type.
  /// </summary>
  [DefaultEvent("OnWarning")]
	[LicenseProvider(typeof(CustomerExtraValues))]
	public class Customer : Component, ibq41ez {
    		
    /// <summary>
    /// Static key for LicenseManager.LockContext and UnlockContext, which only unlocks with the
    /// same object that locked, so one shared instance serves every Customer.
    /// </summary>
    private static readonly object licenseManagerLock = new object();

		/// <summary>
		/// Holds every property value and performs every operation; created once in the constructor
		/// and disposed in MyDispose.
		/// </summary>
		internal ibq41ca obj;

		/// <summary>
		/// Assigned only on the non-web LicenseManager.Validate path; it stays null after the
		/// init-string, local-host and web paths, which MyDispose allows for.
		/// </summary>
		private License license = null;

		/// <summary>
		/// Multicast delegates behind the three events; each EventSink method does nothing when its
		/// field is null, so no event args are built without a subscriber.
		/// </summary>
		private OnErrorHandler errorHandler = null;
		private OnStatusHandler statusHandler = null;
		private OnWarningHandler warningHandler = null;
 
		/// <summary>
		/// When non-null and reporting InvokeRequired, handlers run on this control's thread; when
		/// null, they run on whatever thread obj raises them from.
		/// </summary>
		private Control invoker = null;

		#region Events

		
		public delegate void OnErrorHandler(object sender, CustomerErrorEventArgs e);
		
		[Description("Information about errors during data delivery.")]
		public event OnErrorHandler OnError
		{
			// MethodImplOptions.Synchronized locks on this instance, so concurrent subscribe and
			// unsubscribe calls cannot lose a handler from the combined delegate.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.errorHandler += value;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.errorHandler -= value;
			}
		}

		public delegate void OnStatusHandler(object sender, CustomerStatusEventArgs e);
		
		[Description("Shows the progress of the QuickBooks connection.")]
		public event OnStatusHandler OnStatus
		{
			// Same locking as the OnError accessors.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.statusHandler += value;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.statusHandler -= value;
			}
		}

		public delegate void OnWarningHandler(object sender, CustomerWarningEventArgs e);
		
		[Description("Fired when a warning occurs.")]
		public event OnWarningHandler OnWarning
		{
			// Same locking as the OnError accessors.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.warningHandler += value;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.warningHandler -= value;
			}
		}
		#endregion

		#region Hosting Helpers

		/// <summary>
		/// HttpContext.Current is typed as object so callers only need a null test.
		/// </summary>
		private static object GetHttpContextBase() {
			object context = HttpContext.Current;
			return context;
		}

		/// <summary>
		/// Any exception from reading the ASP.NET context is turned into null, so callers treat it
		/// as no web request.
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
					HttpContext httpContext = (HttpContext)context;
					// Only AddressList[0] is compared, so a host with several addresses matches on
					// the first alone; an empty list throws and ends in false through the catch.
					string localAddress = Dns.Resolve(Dns.GetHostName()).AddressList[0].ToString();
					if (httpContext.Request.UserHostAddress.Equals(localAddress))
						return true;
					if (httpContext.Request.UserHostAddress.StartsWith("127.0.0."))
						return true;
				} catch (Exception) {
				}
			}
			return false;
		}

		/// <summary>
		/// Ensures the constructor's license branch always receives a bool, whatever the inner call
		/// throws.
		/// </summary>
		private static bool FromLocalHost() {
			try {
				return FromLocalHostBase();
			} catch {
				return false;
			}
		}
		#endregion

		#region Constructors and Destructors

		/// <summary>Creates an instance of Customer.</summary>
		public Customer() : this((IContainer) null, (string)null){
		}
		/// <summary>Creates an instance of Customer with the specified container.</summary>
		public Customer(IContainer container) : this(container, (string)null) {
		}
		/// <summary>Creates an instance of Customer.</summary>
		public Customer(string initstr) : this((IContainer) null, initstr) {
		}
		/// <summary>
		/// The three shorter constructors all come here, passing null for the argument they lack.
		/// </summary>
		public Customer(IContainer container, string initstr) : base() {
			string initial_string = initstr;
			// Adding to the container lets the container dispose this component with its other
			// members.
			if (container != null)
        container.Add(this);

			// Only ibq41ea is caught; a failure at any call stops the remaining defaults from
			// being applied, but construction still goes on to the license step.
			try {
				// The component is passed twice, once as each of the two roles obj expects.
				// Through the EventSink implementations below, this gives obj its route back for
				// error, status and warning events.
				this.obj = new ibq41ca(this, this);
				// Each call is the same setter the matching property's set accessor uses, and the
				// values match the properties' DefaultValue attributes: empty strings, 0 for
				// numbers, true for IsActive.
				this.obj.f(ibq41n.a(""));		// AccountNumber
				this.obj.i(ibq41n.a(""));		// AltContactName
				this.obj.ag(ibq41n.a(""));		// AltPhone
				this.obj.y(ibq41n.a(""));		// BillingAddress
				this.obj.m(ibq41n.a(""));		// CompanyName
				this.obj.n(ibq41n.a(""));		// ContactName
				this.obj.t(ibq41n.a(""));		// CreditCardAddress
				this.obj.b(0);		// CreditCardExpMonth
				this.obj.a(0);		// CreditCardExpYear
				this.obj.v(ibq41n.a(""));		// CreditCardNumber
				this.obj.s(ibq41n.a(""));		// CreditCardPostalCode
				this.obj.c(0);		// CreditLimit
				this.obj.ae(ibq41n.a(""));		// CustomerName
				this.obj.q(ibq41n.a(""));		// CustomerTypeId
				this.obj.d(ibq41n.a(""));		// CustomerTypeName
				this.obj.z(ibq41n.a(""));		// Email
				this.obj.ab(ibq41n.a(""));		// Fax
				// obj.a is overloaded: the int form holds CreditCardExpYear, this bool form
				// IsActive, and the string form SalesRepId, so changing an argument's type here
				// moves the value into another field.
				this.obj.a(true);		// IsActive
				this.obj.o(ibq41n.a(""));		// NameOnCard
				this.obj.e(ibq41n.a(""));		// Notes
				this.obj.r(ibq41n.a(""));		// ParentId
				this.obj.u(ibq41n.a(""));		// ParentName
				this.obj.h(ibq41n.a(""));		// Phone
				this.obj.db(ibq41n.a(""));		// QBResponseAggregate
				// The next call casts obj to ibq41ep to reach an, which takes the connection mode
				// as an int; 0 matches that property's DefaultValue.
				this.obj.au(ibq41n.a(""));		// QBConnectionString
				((ibq41ep)this.obj).an(0);		// QBConnectionMode
				this.obj.l(ibq41n.a(""));		// ResaleNumber
				this.obj.g(ibq41n.a(""));		// SalesRepName
				this.obj.a(ibq41n.a(""));		// SalesRepId
				this.obj.x(ibq41n.a(""));		// ShippingAddress
				this.obj.af(ibq41n.a(""));		// TaxCodeId
				this.obj.j(ibq41n.a(""));		// TaxCodeName
				this.obj.w(ibq41n.a(""));		// TaxItemName
				this.obj.ac(ibq41n.a(""));		// TaxItemId
				this.obj.aa(ibq41n.a(""));		// TermsName
				this.obj.k(ibq41n.a(""));		// TermsId
			} catch(ibq41ea){
				// Pass.
			}

      // A non-null init string, even an empty one, goes to ibq41dh.a and skips LicenseManager
      // entirely; with no init string, a request judged local by FromLocalHost skips every check.
      if (initial_string != null)
        ibq41dh.a(36, typeof(Customer), initial_string);
      else if (!FromLocalHost()) {
        // Web path, taken only with a current HttpContext at runtime usage, never while a designer
        // hosts the component.
        if (GetHttpContext() != null && LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime) {
          // Locking typeof(LicenseManager) serializes this swap of the process-wide CurrentContext
          // against any other code that locks on the same type.
          lock (typeof(LicenseManager)) {
            // Kept so the finally block can put the caller's context back whatever Validate does.
            LicenseContext saved_context = LicenseManager.CurrentContext; 
            try {
              // For this one Validate call, LicenseManager consults ibq41cp as its context instead
              // of the caller's.
              LicenseManager.CurrentContext = new ibq41cp();
              // While locked, no other code can replace CurrentContext until UnlockContext is
              // called with the same key.
              LicenseManager.LockContext(licenseManagerLock);
              // The returned license is not stored on this path, so the license field stays null.
              LicenseManager.Validate(typeof(Customer), this);
            } catch (Exception) {
              // A validation failure is passed to ibq41dh.a, with the same 36 and a zero by
              // reference, instead of propagating out of the constructor.
              int remote_code = 0;
              ibq41dh.a(36, typeof(Customer), ref remote_code);
            } finally {
              // Unlock has to come before the restore, because setting CurrentContext while it is
              // locked throws InvalidOperationException.
              LicenseManager.UnlockContext(licenseManagerLock);
              LicenseManager.CurrentContext = saved_context;
            }
          }
        }
        else {
        	// Desktop or design-time path: Validate throws LicenseException when no valid license
        	// is found, and that escapes the constructor; on success the license is kept for
        	// MyDispose.
        	this.license = LicenseManager.Validate(typeof(Customer), this);
        }
      }
		}
		
		/// <summary>Disposes all of Customer's internal fields.</summary>
		private void MyDispose() {
			// license is null on every path except the desktop validation, hence the check;
			// setting it to null afterwards keeps a repeated call from disposing it twice.
			if (this.license != null)
			{
				this.license.Dispose();
				this.license = null;
			}
			// obj is released after the license and the field keeps its reference.
			obj.Dispose();
		}
		
		/// <summary>
		/// MyDispose runs for both values of disposing; the finally lets Component.Dispose still
		/// remove the component from its container and raise Disposed even if MyDispose throws.
		/// </summary>
		protected override void Dispose(bool disposing) {
			try
			{
				MyDispose();
			}
			finally
			{
				base.Dispose(disposing);
			}
		}
		#endregion

		#region Properties

		/// <summary>Creates a new instance of the About Dialog for this component.</summary>		
    [
    ParenthesizePropertyName(true),
    Editor(typeof(AboutCustomerTypeEditor), typeof(UITypeEditor))
    ]
    public string About
		{	
			// Always the empty string; the Editor attribute lets a property grid open
			// AboutCustomerTypeEditor from this entry.
			get
			{
        string result = "";
        return result;
			}

			// Assignments are discarded.
			set {}
		}

		[
		Description("If set to a valid Control, all event calls are synchronized through it."),
		Browsable(true)
		]
		public Control InvokeThrough
		{
			get {
				Control result = invoker;
				return result;
			}
			// Each event raise reads invoker afresh, so a new control takes effect from the next
			// event; no thread check is made here.
			set {
				invoker = value;
			}
		}
		#endregion

		#region Internal Fields

		/// <summary>
		/// Called by obj to raise OnError: the code and the description, converted through
		/// ibq41n.a, go into new args, then the handlers run.
		/// </summary>
		void EventSink.b(int errorCode, ibq41n description) {
			if (errorHandler != null) {
        CustomerErrorEventArgs e = new CustomerErrorEventArgs();
        e._ErrorCode = errorCode;
        e._Description = ibq41n.a(description);						
				try {
					// InvokeRequired is true only when the control's thread differs from the
					// current one; then the handler is queued with BeginInvoke and this thread
					// waits, otherwise the handler runs inline.
					if (invoker != null && invoker.InvokeRequired) {
						IAsyncResult res = invoker.BeginInvoke(errorHandler, new object[] { this, e});
						// Monitor.Wait with a 10 ms timeout releases the lock while waiting and
						// rechecks IsCompleted every 10 ms, so this thread blocks until the
						// handler finishes, and the Synchronized event accessors, which lock on
						// this, can still run meanwhile.
						lock(this) {
							while(!res.IsCompleted)
								System.Threading.Monitor.Wait(this, 10);
						}
						// EndInvoke rethrows any exception the handler threw on the control's
						// thread, so it reaches the catch below like an inline failure.
						invoker.EndInvoke(res);
					}
					else {
						errorHandler(this, e);	
					}
				} catch (Exception ex) {
          // Any handler exception is wrapped in ibq41ea, which is thrown back to obj only when
          // obj.c9() returns false; otherwise it is dropped.
          ibq41ea nex = new ibq41ea (ex);
					if(!obj.c9()) { throw nex; }
				}
			}
		}

		/// <summary>
		/// Raises OnStatus with the same dispatch and waiting as the error sink; the args carry
		/// only a message.
		/// </summary>
		void EventSink.a(ibq41n message) {
			if (statusHandler != null) {
        CustomerStatusEventArgs e = new CustomerStatusEventArgs();
        e._Message = ibq41n.a(message);						
				try {
					if (invoker != null && invoker.InvokeRequired) {
						IAsyncResult res = invoker.BeginInvoke(statusHandler, new object[] { this, e});
						lock(this) {
							while(!res.IsCompleted)
								System.Threading.Monitor.Wait(this, 10);
						}
						invoker.EndInvoke(res);
					}
					else {
						statusHandler(this, e);	
					}
				} catch (Exception ex) {
          ibq41ea nex = new ibq41ea (ex);
					// Same rethrow rule as the error sink.
					if(!obj.c9()) { throw nex; }
				}
			}
		}

		/// <summary>
		/// Raises OnWarning with the same dispatch; this overload of a differs from the status one
		/// by its leading int code.
		/// </summary>
		void EventSink.a(int code, ibq41n description) {
			if (warningHandler != null) {
        CustomerWarningEventArgs e = new CustomerWarningEventArgs();
        e._Code = code;
        e._Description = ibq41n.a(description);						
				try {
					if (invoker != null && invoker.InvokeRequired) {
						IAsyncResult res = invoker.BeginInvoke(warningHandler, new object[] { this, e});
						lock(this) {
							while(!res.IsCompleted)
								System.Threading.Monitor.Wait(this, 10);
						}
						invoker.EndInvoke(res);
					}
					else {
						warningHandler(this, e);	
					}
				} catch (Exception ex) {
          ibq41ea nex = new ibq41ea (ex);
					// Same rethrow rule as the error sink.
					if(!obj.c9()) { throw nex; }
				}
			}
		}
		#endregion

		#region Component Properties

		[
    Browsable(true),
		DefaultValue(""),
		Category("Customer"),
    Description("Account number for this entity.")
    ]
    public string AccountNumber
		{
			// Get and set reach obj through different members, w and f here; each property pairs
			// its own getter with its own setter.
			get {
				string result = ibq41n.a(this.obj.w());
				return result;
			}
			set
      {
			  // Only ibq41ea becomes IBizQBCustomerException; other exception types pass through
			  // unchanged, as they do in every setter below.
			  try {
			    this.obj.f(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Category("Customer"),
		Description("Alternate contact person for entity."),
    Browsable(true),
    DefaultValue("")
    ]
    public string AltContactName
		{
			get {
				string result = ibq41n.a(this.obj.a());
				return result;
			}
			set
      {
			  try {
			    this.obj.i(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Category("Customer"),
		Description("Alternate phone number of entity."),
    DefaultValue(""),
    Browsable(true)
    ]
    public string AltPhone
		{
			get {
				string result = ibq41n.a(this.obj.h());
				return result;
			}
			set
      {
			  try {
			    this.obj.ag(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		[
		DefaultValue(0),
		Category("Customer"),
		Description("Money owed by this Customer , including sub-customers."),
    Browsable(true),
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
    ]
    public int Balance
		{
			// Read-only, and the Hidden visibility attribute keeps the designer from serializing
			// it.
			get {
				int result = this.obj.r();
				return result;
			}
		}

		[
		DefaultValue(""),
		Category("Customer"),
		Description("Billing address for customer."),
    Browsable(true)
    ]
    public string BillingAddress
		{
			get {
				string result = ibq41n.a(this.obj.n());
				return result;
			}
			set
      {
			  try {
			    this.obj.y(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Category("Customer"),
		DefaultValue(""),
		Description("Company name of customer or vendor."),
    Browsable(true)
    ]
    public string CompanyName
		{
			get {
				string result = ibq41n.a(this.obj.v());
				return result;
			}
			set
      {
			  try {
			    this.obj.m(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		DefaultValue(""),
		Category("Customer"),
		Description("Contact person for a customer or vendor."),
    Browsable(true)
    ]
    public string ContactName
		{
			get {
				string result = ibq41n.a(this.obj.g());
				return result;
			}
			set
      {
			  try {
			    this.obj.n(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Browsable(true),
		DefaultValue(""),
		Category("Customer"),
		Description("The address associated with the address for this credit card.")
    ]
    public string CreditCardAddress
		{
			get {
				string result = ibq41n.a(this.obj.ag());
				return result;
			}
			set
      {
			  try {
			    this.obj.t(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		[
		DefaultValue(0),
		Category("Customer"),
		Description("The month when the credit card expires."),
    Browsable(true)
    ]
    public int CreditCardExpMonth
		{
			get {
				int result = this.obj.l();
				return result;
			}
			// No range check here; any int, such as 13 or -1, goes straight to obj, and any
			// rejection surfaces as IBizQBCustomerException.
			set
      {
			  try {
			    this.obj.b(value);
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		[
		Description("The year when the credit card expires."),
    Browsable(true),
		DefaultValue(0),
		Category("Customer")
    ]
    public int CreditCardExpYear
		{
			get {
				int result = this.obj.x();
				return result;
			}
			set
      {
			  try {
			    this.obj.a(value);
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		DefaultValue(""),
		Category("Customer"),
		Description("The credit card number on file for this customer."),
    Browsable(true)
    ]
    public string CreditCardNumber
		{
			get {
				string result = ibq41n.a(this.obj.j());
				return result;
			}
			set
      {
			  try {
			    this.obj.v(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Browsable(true),
		DefaultValue(""),
		Category("Customer"),
		Description("The postal code associated with the address for this credit card.")
    ]
    public string CreditCardPostalCode
		{
			get {
				string result = ibq41n.a(this.obj.ao());
				return result;
			}
			set
      {
			  try {
			    this.obj.s(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Description("Credit limit for this entity."),
    DefaultValue(0),
    Browsable(true),
		Category("Customer")
    ]
    public int CreditLimit
		{
			// Held as an int, so this property cannot carry a fractional amount.
			get {
				int result = this.obj.p();
				return result;
			}
			set
      {
			  try {
			    this.obj.c(value);
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Browsable(true),
		DefaultValue(""),
		Category("Customer"),
		Description("Customer's name.")
    ]
    public string CustomerName
		{
			get {
				string result = ibq41n.a(this.obj.an());
				return result;
			}
			set
      {
			  try {
			    this.obj.ae(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Browsable(true),
		Category("Customer"),
		Description("Reference to type of customer."),
    DefaultValue("")
    ]
    public string CustomerTypeId
		{
			get {
				string result = ibq41n.a(this.obj.u());
				return result;
			}
			set
      {
			  try {
			    this.obj.q(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Browsable(true),
		Category("Customer"),
		Description("Reference to type of customer."),
    DefaultValue("")
    ]
    public string CustomerTypeName
		{
			get {
				string result = ibq41n.a(this.obj.s());
				return result;
			}
			set
      {
			  try {
			    this.obj.d(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Description("Email address of entity."),
    DefaultValue(""),
    Browsable(true),
		Category("Customer")
    ]
    public string Email
		{
			get {
				string result = ibq41n.a(this.obj.q());
				return result;
			}
			set
      {
			  try {
			    this.obj.z(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Category("Customer"),
		Description("Fax number of entity."),
    DefaultValue(""),
    Browsable(true)
    ]
    public string Fax
		{
			get {
				string result = ibq41n.a(this.obj.aa());
				return result;
			}
			set
      {
			  try {
			    this.obj.ab(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
    Browsable(true),
    Category("Customer"),
    DefaultValue(true),
		Description("Whether or not entity is active.")
    ]
    public bool IsActive
		{
			get {
				bool result = this.obj.ad();
				return result;
			}
			set
      {
			  try {
			    // Bool overload of obj.a; the int and string overloads hold CreditCardExpYear and
			    // SalesRepId.
			    this.obj.a(value);
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Browsable(true),
		Category("Customer"),
		Description("The name as it appears on the customer's credit card"),
    DefaultValue("")
    ]
    public string NameOnCard
		{
			get {
				string result = ibq41n.a(this.obj.d());
				return result;
			}
			set
      {
			  try {
			    this.obj.o(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Description("Notes for this transaction."),
    DefaultValue(""),
    Browsable(true),
		Category("Customer")
    ]
    public string Notes
		{
			get {
				string result = ibq41n.a(this.obj.f());
				return result;
			}
			set
      {
			  try {
			    this.obj.e(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Browsable(true),
		Category("Customer"),
		DefaultValue(""),
		Description("Reference to parent Customer .")
    ]
    public string ParentId
		{
			get {
				string result = ibq41n.a(this.obj.ap());
				return result;
			}
			set
      {
			  try {
			    this.obj.r(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Browsable(true),
		Category("Customer"),
		Description("Reference to parent Customer ."),
    DefaultValue("")
    ]
    public string ParentName
		{
			get {
				string result = ibq41n.a(this.obj.am());
				return result;
			}
			set
      {
			  try {
			    this.obj.u(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		DefaultValue(""),
		Category("Customer"),
		Description("Phone number of entity."),
    Browsable(true)
    ]
    public string Phone
		{
			get {
				string result = ibq41n.a(this.obj.z());
				return result;
			}
			set
      {
			  try {
			    this.obj.h(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Description("Request aggregate for an Add."),
    DefaultValue(""),
    Browsable(true),
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Category("Customer")
    ]
    public string QBAddRequestAggregate
		{
			// Read-only text from obj, hidden from designer serialization so it is not saved with
			// a form.
			get {
				string result = ibq41n.a(this.obj.a0());
				return result;
			}
		}

		[
		Category("Customer"),
		DefaultValue(""),
		Description("The last XML response aggregate received from QuickBooks."),
    Browsable(true)
    ]
    public string QBResponseAggregate
		{
			get {
				string result = ibq41n.a(this.obj.a6());
				return result;
			}
			// Unlike the two request aggregates, this one can be written, so a stored response can
			// be passed to obj through db.
			set
      {
			  try {
			    this.obj.db(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Category("Customer"),
		DefaultValue(""),
    Description("An aggregate consisting of various QuickBooks connection properties."),
    Browsable(true)
    ]
    public string QBConnectionString
		{
			get {
				string result = ibq41n.a(this.obj.b2());
				return result;
			}
			// The constructor starts this as an empty string.
			set
      {
			  try {
			    this.obj.au(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		[
		Browsable(false),
		DefaultValue(""),
		Category("Customer"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Description("The file currently open in QuickBooks.")
    ]
    public string QBOpenCompanyFile
		{
			// Browsable(false) together with Hidden keeps it out of the property grid and out of
			// serialization.
			get {
				string result = ibq41n.a(this.obj.bn());
				return result;
			}
		}

		
		[
		DefaultValue(0),
		Description("The mode of connection to QuickBooks."),
    Browsable(true),
    Category("Customer")
    ]
    public CustomerQBConnectionModes QBConnectionMode
		{
			get {
				// The int from obj.bp() is cast without a check; an int with no matching member
				// still casts and yields an undefined enum value.
				CustomerQBConnectionModes result = (CustomerQBConnectionModes) this.obj.bp();
				return result;
			}
			
			// The enum goes to ibq41ep.an as its underlying int, the same call the constructor
			// makes with 0.
			set
      {
			  try {
			    ((ibq41ep)this.obj).an((int)value);
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Category("Customer"),
		Description("The Id of the next message to be sent to QuickBooks."),
    DefaultValue(""),
    Browsable(false),
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
    ]
    public string QBRequestId
		{
			// The constructor gives this field no starting value, so it begins as obj holds it.
			get {
				string result = ibq41n.a(this.obj.bi());
				return result;
			}
			set
      {
			  try {
			    this.obj.at(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Browsable(false),
		DefaultValue("3.0"),
		Category("Customer"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Description("The version of QBXML used in the outgoing message.")
    ]
    public string QBXMLVersion
		{
			// The constructor writes nothing here, so the starting value comes from obj;
			// DefaultValue("3.0") only tells the designer which value need not be serialized.
			get {
				string result = ibq41n.a(this.obj.bz());
				return result;
			}
			set
      {
			  try {
			    this.obj.ak(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Description("Request aggregate for an Update."),
    Browsable(true),
    DefaultValue(""),
    Category("Customer"),
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
    ]
    public string QBUpdateRequestAggregate
		{
			// Read-only, like the add aggregate, and never serialized by the designer.
			get {
				string result = ibq41n.a(this.obj.a3());
				return result;
			}
		}

		
		[
		DefaultValue(""),
		Category("Customer"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Description("An alphanumerical identifier generated by the server."),
    Browsable(false)
    ]
    public string RefId
		{
			// Read-only; no code in this class writes it.
			get {
				string result = ibq41n.a(this.obj.e());
				return result;
			}
		}

		
		[
		Category("Customer"),
		DefaultValue(""),
    Description("Resale number."),
    Browsable(true)
    ]
    public string ResaleNumber
		{
			get {
				string result = ibq41n.a(this.obj.ak());
				return result;
			}
			set
      {
			  try {
			    this.obj.l(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
    Description("Reference to (initials of) sales rep."),
    Browsable(true),
		Category("Customer"),
    DefaultValue("")
    ]
    public string SalesRepName
		{
			get {
				string result = ibq41n.a(this.obj.i());
				return result;
			}
			set
      {
			  try {
			    this.obj.g(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
    Description("Reference to (initials of) sales rep."),
    Browsable(true),
    DefaultValue(""),
		Category("Customer")
    ]
    public string SalesRepId
		{
			get {
				string result = ibq41n.a(this.obj.o());
				return result;
			}
			set
      {
			  try {
			    // String overload of obj.a, the same one the constructor uses to start SalesRepId
			    // empty.
			    this.obj.a(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
    Browsable(true),
    Description("Shipping address for customer."),
    DefaultValue(""),
		Category("Customer")
    ]
    public string ShippingAddress
		{
			get {
				string result = ibq41n.a(this.obj.c());
				return result;
			}
			set
      {
			  try {
			    this.obj.x(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		DefaultValue(""),
		Category("Customer"),
		Description("Whether or not transactions with customer are taxable."),
    Browsable(true)
    ]
    public string TaxCodeId
		{
			get {
				string result = ibq41n.a(this.obj.y());
				return result;
			}
			set
      {
			  try {
			    this.obj.af(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		DefaultValue(""),
		Category("Customer"),
		Description("Whether or not transactions with customer are taxable."),
    Browsable(true)
    ]
    public string TaxCodeName
		{
			get {
				string result = ibq41n.a(this.obj.ab());
				return result;
			}
			set
      {
			  try {
			    this.obj.j(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Category("Customer"),
		Description("Reference to detailed taxation information."),
    DefaultValue(""),
    Browsable(true)
    ]
    public string TaxItemName
		{
			get {
				string result = ibq41n.a(this.obj.m());
				return result;
			}
			set
      {
			  try {
			    this.obj.w(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		DefaultValue(""),
		Category("Customer"),
		Description("Reference to detailed taxation information."),
    Browsable(true)
    ]
    public string TaxItemId
		{
			get {
				string result = ibq41n.a(this.obj.b());
				return result;
			}
			set
      {
			  try {
			    this.obj.ac(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Description("Reference to terms of payment."),
    DefaultValue(""),
    Browsable(true),
		Category("Customer")
    ]
    public string TermsName
		{
			get {
				string result = ibq41n.a(this.obj.t());
				return result;
			}
			set
      {
			  try {
			    this.obj.aa(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}

		
		[
		Description("Reference to terms of payment."),
    Browsable(true),
		DefaultValue(""),
		Category("Customer")
    ]
    public string TermsId
		{
			get {
				string result = ibq41n.a(this.obj.k());
				return result;
			}
			set
      {
			  try {
			    // Getter and setter both use the name k and differ only by the argument.
			    this.obj.k(ibq41n.a(value));
			  }
        catch(nsoftware.core.ibq41ea e){
          throw new IBizQBCustomerException(e);
        }
			}
		}
		#endregion

		#region Component Methods

		/// <summary>
		/// Sets or retrieves a configuration setting.
		/// </summary>
		/// <param name="configurationString">A configuration string consisting of the name of the configuration setting along with its desired value.</param>
		/// <returns>The value of the configuration setting.</returns>
		public string Config(string configurationString) {
			// The whole configuration string goes to obj in one call and the result comes back
			// converted; only ibq41ea is wrapped, as in every method below.
			try {
				string result = ibq41n.a(this.obj.bj(ibq41n.a(configurationString)));
				return result;
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Add new Customer to the QuickBooks database.
		/// </summary>
		/// <remarks>Adds the active Customer to the connected QuickBooks database. To change further fields afterwards, call <see cref="Update"/>.
		/// </remarks>
		public void Add() {
			try {
				// Sends what obj holds at the time of the call, so fields must be set first.
				this.obj.ai();
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Used to delete the current Customer on the database. Call Get first and then call Delete.
		/// </summary>
		public void Delete() {
			try {
				// No argument: the record acted on is whatever obj currently holds, which is why
				// the summary asks for Get first.
				this.obj.a7();
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Retrieves the requested Customer from the last selected QuickBooks database.
		/// </summary>
		public void Get(string id) {
			try {
				// obj.b with one string argument; the two-string b in SetCustomField and the int b
				// behind CreditCardExpMonth are other overloads, so the argument list picks the
				// operation.
				this.obj.b(ibq41n.a(id));
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Reset all the updatable properties of the object.
		/// </summary>
		public void Reset() {
			try {							
				// Acts on obj's stored values only; event handlers and InvokeThrough are fields of
				// this class and are not touched.
				this.obj.da();							
			}
      catch(nsoftware.core.ibq41ea ex) {							
				throw new IBizQBCustomerException(ex);						
			}
		}

		/// <summary>
		/// Opens a connection to QuickBooks.
		/// </summary>
		/// <remarks>This method should be used before any operation on QuickBooks is performed, such as:<ul>
		///		<li><see cref="Add"/></li>
		///		<li><see cref="Delete"/></li>
		///		<li><see cref="Get"/></li>
		///		<li><see cref="GetByName"/></li>
		///		<li><see cref="Update"/></li>
		///		</ul>
		///	To close the connection to QuickBooks, use the <see cref="CloseQBConnection"/> method.</remarks>
		public void OpenQBConnection() {
			try {
				// Connection settings such as QBConnectionString and QBConnectionMode are read by
				// obj from what was set before this call.
				this.obj.b1();
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Closes the current connection to QuickBooks.
		/// </summary>
		public void CloseQBConnection() {
			try {
				// Errors while closing surface as IBizQBCustomerException like any other call.
				this.obj.b4();
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Imports an object from XML data.
		/// </summary>
		/// <param name="XMLData">An XML string containing all the details of a particular object.</param>
		public void AXMImport(string XMLData) {
			try {
				// obj.am with a string argument, not the parameterless am() that the ParentName
				// getter reads.
				this.obj.am(ibq41n.a(XMLData));
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Exports an object's data as XML.
		/// </summary>
		/// <returns>An XML string containing all the details of a particular object.</returns>
		public string AXMExport() {
			try {
				// The parameterless ae(); the string overload ae is the setter behind
				// CustomerName.
				string result = ibq41n.a(this.obj.ae());
				return result;
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Sends the outgoing message to the server.
		/// </summary>
		public void WebExport() {
			try {
				// Takes no arguments, so what is sent depends only on the state already held by
				// obj.
				this.obj.a4();
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Sends a message to query the status of a previous send request.
		/// </summary>
		/// <param name="requestId">The Id of the earlier request (see the <see cref="QBRequestId"/> property).</param>
		/// <returns>The current status of the previously sent request.</returns>
		public string CheckRequestStatus(string requestId) {
			try {
				// requestId is passed through as given; QBRequestId is not read here, so the
				// caller supplies the value.
				string result = ibq41n.a(this.obj.ar(ibq41n.a(requestId)));
				return result;
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Extracts the value of a custom field from the XML response.
		/// </summary>
		/// <param name="fieldName">The name of the field to get.</param>
		/// <returns>The value of the custom field.</returns>
		public string GetCustomField(string fieldName) {
			try {
				// al takes the field name and returns the value converted back to a string.
				string result = ibq41n.a(this.obj.al(ibq41n.a(fieldName)));
				return result;
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Sets the value of a custom field in the outgoing message.
		/// </summary>
		/// <param name="fieldName">The name of the custom field to set.</param>
		/// <param name="fieldValue">The new value of the custom field.</param>
		public void SetCustomField(string fieldName, string fieldValue) {
			try {
				// The two-string overload of b; with a single string, b is the call behind Get.
				this.obj.b(ibq41n.a(fieldName), ibq41n.a(fieldValue));
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}

		/// <summary>
		/// Retrieve an Customer record from QuickBooks based on the FullName field for the customer.
		/// </summary>
		/// <param name="fullName">The FullName field of the customer.</param>
		public void GetByName(string fullName) {
			try
			{				
				// obj.c with a string argument; the int overload c is the setter behind
				// CreditLimit.
				this.obj.c(ibq41n.a(fullName));			
			}
			catch(	nsoftware.core.ibq41ea ex)
			{				
				throw new IBizQBCustomerException(ex);
			}
		}

		/// <summary>
		/// Update changes made to the Customer.
		/// </summary>
		public void Update() {
			try {
				// Sends the current field values held by obj, so changes must be made through the
				// properties before this call.
				this.obj.aj();
			}
      catch(nsoftware.core.ibq41ea ex){
        throw new IBizQBCustomerException(ex);
      }
		}
		#endregion

	}
}
