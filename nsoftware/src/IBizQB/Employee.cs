namespace nsoftware.IBizQB {
  using System;
  using System.ComponentModel;
  using System.Runtime.InteropServices;
  using nsoftware.core;
  using nsoftware.core.j2cs;
  using System.Runtime.CompilerServices;


  ///<summary>
  ///  <para>The Employee component is used for managing and configuring payroll employees.</para>
  ///</summary>
  ///<remarks>
  ///  <para> The Employee component can be used to add, delete, update, and retrieve payroll employees in a QuickBooks Company file.</para>
  ///
  ///  <para> <b>Managing Employees</b> </para>
  ///
  ///  <para> Before performing any operation with an employee in QuickBooks, a connection should first be established. The connection methods, OpenQBConnection and CloseQBConnection, can be used to manage the connection to QuickBooks. OpenQBConnection must be called before performing any operation on an employee. The connection can be released by calling CloseQBConnection.</para>
  ///
  ///  <para> <b>Adding an Employee</b></para>
  ///
  ///  <para> To add an employee, set the employee properties and call the Add method after establishing a connection to QuickBooks using the OpenQBConnection method.</para>
  ///
  ///  <para> Call the CloseQBConnection method to close the QuickBooks connection.</para>
  ///
  ///  <para> <b>Updating an Employee</b></para>
  ///
  ///  <para> To update an employee, the Update method can be used after establishing a connection to QuickBooks using the OpenQBConnection method.</para>
  ///
  ///  <para> Call the CloseQBConnection method to close the QuickBooks connection.</para>
  ///
  ///  <para> <b>Deleting an Employee</b></para>
  ///
  ///  <para> To delete an employee, the Delete method can be used after establishing a connection to QuickBooks using the OpenQBConnection method.</para>
  ///
  ///  <para> Call the CloseQBConnection method to close the QuickBooks connection.</para>
  ///
  ///  <para> <b>Retrieving an Employee</b></para>
  ///
  ///  <para> To retrieve an employee, the Get method (by id) or the GetByName method (by full name) can be used after establishing a connection to QuickBooks using the OpenQBConnection method.</para>
  ///
  ///  <para> Call the CloseQBConnection method to close the QuickBooks connection.</para>
  ///
  ///  <para> <b>Sending a CheckRequestStatus to QuickBooks</b></para>
  ///
  ///  <para> To perform a check request status, the CheckRequestStatus method can be used after establishing a connection to QuickBooks using the OpenQBConnection method. The CheckRequestStatus method accepts a string parameter which is the ID of the request to verify the status of. The response is returned in the function return value.</para>
  ///
  ///  <para> Call the CloseQBConnection method to close the QuickBooks connection.</para>
  ///</remarks>
  [DefaultEvent("OnWarning")]
  [LicenseProvider(typeof(EmployeeExtraValues))]
  public class Employee : System.ComponentModel.Component, ibq41de {
    /// <summary>
    /// All property, indexer and method calls forward to this one instance; the indexers created in
    /// the constructor share it, so it must be assigned before they are built.
    /// </summary>
    internal ibq41an obj;

    /// <summary>
    /// Releases the license first and clears the field so a second call does not dispose it again;
    /// obj is disposed every time this runs.
    /// </summary>
    private void MyDispose() {
      if (lob != null) {
        lob.Dispose();
        lob = null;
      }
      obj.Dispose();
    }

    ///<summary>
    ///  <para>Cleans up the class.</para>
    ///</summary>
    ///<remarks>
    ///  <para>This method overrides Dispose(bool).</para>
    ///</remarks>
    protected override void Dispose(bool disposing) {
      // The finally makes sure the base Component is always disposed, even when releasing the
      // license or obj throws.
      try {
        MyDispose();
      }
      finally {
        base.Dispose(disposing);
      }
    }

    // .NET LicenseManager related
    private static readonly object licenseManagerLock = new object();

    ///<summary>
    ///  <para>Information about the component.</para>
    ///</summary>
    [ParenthesizePropertyName(true)]
    [System.ComponentModel.EditorAttribute(typeof(AboutEmployeeTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
    public string About {
      // Always returns an empty string and ignores writes; the property exists only to show the
      // About editor in the designer.
      get {
        string s = "";
        return s;
      }
      set { }
    }

    /// <summary>
    /// Touching System.Web.HttpContext is kept in its own method so that a failure to load or
    /// access it surfaces in the caller's try block rather than at the call site.
    /// </summary>
    private static object GetHttpContextBase() {
      object context = System.Web.HttpContext.Current;
      return context;
    }

    private static object GetHttpContext() {
      // Any exception, including a security exception under partial trust, is treated as "no HTTP
      // context".
      try {
        return GetHttpContextBase();
      } catch { // In order to support Medium Trust, we must catch SecurityException, but don't want to reference it directly, because it shouldn't exist on .NET CF, and this assembly can run on both.
        return null;
      }
    }

    /// <summary>
    /// True only inside a web request whose client address equals the first resolved address of
    /// this host, or starts with "127.0.0.". Any failure along the way, such as no addresses or no
    /// request, yields false.
    /// </summary>
    private static bool FromLocalHostBase() {
      object context = GetHttpContext();
      if (context != null) {
        try {
          System.Web.HttpContext hcontext = (System.Web.HttpContext)context;
          // Only AddressList[0] is compared, so a request arriving on another local address of a
          // multi-homed host fails this test.
          string localip = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
          // Test #1, against local IP:
          if (hcontext.Request.UserHostAddress.Equals(localip)) {
            return true;
          }
          // Test #2, against 127.0.0.*
          if (hcontext.Request.UserHostAddress.StartsWith("127.0.0.")) {
            return true;
          }
        } catch (System.Exception) {
          // NOOP
        }
      }
      return false;
    }

    /// <summary>
    /// Wraps the check again so that even a failure in GetHttpContext or the type load ends as
    /// false and never escapes the constructor.
    /// </summary>
    private static bool FromLocalHost() {
      try {
        return FromLocalHostBase();
      } catch {
      }
      return false;
    }

    ///<summary>
    ///  <para>The Employee class constructor.</para>
    ///</summary>
    ///<remarks>
    ///  <para>This method is used to construct a <a href="Employee.htm">Employee</a> component.</para>
    ///</remarks>
    public Employee() : this((IContainer)null, (string)null) {
    }

    ///<summary>
    ///  <para>The Employee class constructor.</para>
    ///</summary>
    ///<remarks>
    ///  <para>This method is used to construct a <a href="Employee.htm">Employee</a> component.</para>
    ///
    ///  <para>This constructor adds the instantiated component to the given container.  </para>
    ///</remarks>
    public Employee(IContainer container) : this(container, (string)null) {
    }

    ///<summary>
    ///  <para>The Employee class constructor.</para>
    ///</summary>
    ///<remarks>
    ///  <para>This method is used to construct a <a href="Employee.htm">Employee</a> component.</para>
    ///</remarks>
    public Employee(string initstr) : this((IContainer)null, initstr) {
    }

    ///<summary>
    ///  <para>The Employee class constructor.</para>
    ///</summary>
    ///<remarks>
    ///  <para>This method is used to construct a <a href="Employee.htm">Employee</a> component.</para>
    ///
    ///  <para>This constructor adds the instantiated component to the given container.  It also sets the license key</para>
    ///</remarks>
    public Employee(IContainer container, string initstr) {
      // The license string is copied before the setup below, and is used only after that setup has
      // run.
      string lic_initstr = initstr;
      if (container != null) {
        // Joining the container first lets the container dispose this component along with the
        // others.
        container.Add(this);
      }
      try { 
        // The component passes itself twice: once as the owner and once as the callback target
        // that receives the error, status and warning calls handled below.
        obj = new ibq41an(this, this);
        
        // The indexers keep a reference to obj, so replacing obj later would leave them pointing
        // at the old instance.
        EarningsRate = new EarningsRateIndexer(obj);
        EarningsRatePercent = new EarningsRatePercentIndexer(obj);
        EarningsWageId = new EarningsWageIdIndexer(obj);
        EarningsWageName = new EarningsWageNameIndexer(obj);
        // Sets every property to the default given in its DefaultValue attribute: empty strings,
        // zero enums, IsActive true and both ResetsEachYear flags false. This keeps designer
        // serialization consistent with the actual state.
        obj.d(ibq41n.a(""));
        obj.e(ibq41n.a(""));
        obj.x(ibq41n.a(""));
        obj.d(0);
        obj.o(ibq41n.a(""));
        obj.j(ibq41n.a(""));
        obj.i(0);
        obj.f(0);
        obj.m(ibq41n.a(""));
        // IsActive starts as true, which matches its DefaultValue(true); every other flag starts
        // as false.
        obj.c(true);
        obj.a(ibq41n.a(""));
        obj.h(0);
        obj.v(ibq41n.a(""));
        obj.y(ibq41n.a(""));
        obj.g(ibq41n.a(""));
        obj.db(ibq41n.a(""));
        obj.au(ibq41n.a(""));
        obj.an(0);
        obj.i(ibq41n.a(""));
        obj.f(ibq41n.a(""));
        obj.t(ibq41n.a(""));
        obj.g(0);
        obj.n(ibq41n.a(""));
        obj.s(ibq41n.a(""));
        obj.a(false);
        obj.h(ibq41n.a(""));
        obj.u(ibq41n.a(""));
        obj.e(0);
        obj.q(ibq41n.a(""));
        obj.k(ibq41n.a(""));
        obj.k(0);
        obj.l(ibq41n.a(""));
        obj.r(ibq41n.a(""));
        obj.b(false);
        obj.w(ibq41n.a(""));
      } catch (ibq41ea ex) {
      }

      // A string passed explicitly to the constructor bypasses the LicenseManager checks below
      // entirely.
      if (lic_initstr != null) {
        ibq41dh.a(37, typeof(Employee), lic_initstr);
        return;
      }

      // licensing
      if (FromLocalHost()) {
        return;
      }
      // This branch is taken only in a hosted web context at run time. Design time and desktop
      // applications fall through to standard validation.
      if ((GetHttpContext() != null) && ((LicenseManager.CurrentContext.UsageMode & LicenseUsageMode.Designtime) == 0)) {
        // Avoid License.LockContext/UnlockContext race condition
        LicenseContext prevContext;
        // The lock serializes the swap of the process-wide CurrentContext, so concurrent
        // constructors cannot leave another thread's context installed or race on LockContext.
        lock (typeof(LicenseManager)) {
          prevContext = LicenseManager.CurrentContext;
          try {
            LicenseManager.CurrentContext = new ibq41cp();
            LicenseManager.LockContext(licenseManagerLock);
            LicenseManager.Validate(typeof(Employee), this);
          } catch (System.Exception) {
            // When validation fails under the temporary context, it falls back to this check
            // instead of letting the exception escape the constructor.
            int ctx = 0;
            ibq41dh.a(37, typeof(Employee), ref ctx);
          } finally {
            // The context is unlocked and the previous one restored even on failure; otherwise
            // every later LicenseManager call in the process would see the temporary context.
            LicenseManager.UnlockContext(licenseManagerLock);
            LicenseManager.CurrentContext = prevContext;
          }
        }
      } else {
        // The returned License is kept so that Dispose can release it.
        lob = LicenseManager.Validate(typeof(Employee), this);
      }
    }
    private License lob;
    ///<summary>Fires when a message is received from QuickBooks detailing an error in the previous operation.</summary>
    ///<remarks>
    ///  <para>If an error occurred during the last IBizQB operation, this event will hold the error code and message.</para>
    ///
    ///  <para><b>ErrorCode</b> is the error code received from QuickBooks. An error code of 0 represents a successful operation.</para>
    ///
    ///  <para><b>Description</b> describes the error that occurred in greater detail.</para>
    ///</remarks>
    [DescriptionAttribute("Information about errors during data delivery.")]
    public event OnErrorHandler OnError {
      // Synchronized accessors lock on this instance, so subscribing and unsubscribing are
      // serialized against each other.
      [MethodImpl(MethodImplOptions.Synchronized)]
      add {
        this.onErrorEvent += value;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove {
        this.onErrorEvent -= value;
      }
    }
    public delegate void OnErrorHandler(object sender, EmployeeErrorEventArgs e);
    private OnErrorHandler onErrorEvent;

    /// <summary>
    /// Callback from obj that raises OnError. It does nothing when no handler is attached.
    /// </summary>
    void EventSink.b(int errorCode, ibq41n description) {
      if (onErrorEvent != null) {
        EmployeeErrorEventArgs e = new EmployeeErrorEventArgs();
        e._ErrorCode = errorCode;
        e._Description = ibq41n.a(description);
        try {
          // When InvokeThrough is set and the caller is on another thread, the handler runs on
          // that control's UI thread and this thread waits until it finishes. The wait uses 10 ms
          // Monitor.Wait slices on this instance.
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult r = invoker.BeginInvoke(onErrorEvent, new object[]{this, e});
            while (!r.IsCompleted) {
              lock (this) System.Threading.Monitor.Wait(this, 10);
            }
            // EndInvoke rethrows any exception the handler threw on the UI thread, so it reaches
            // the catch below.
            invoker.EndInvoke(r);
          } else {
            onErrorEvent(this, e);
          }
        } catch (System.Exception ex) {
          ibq41ea _ex = new ibq41ea(ex);
          // A handler exception is rethrown, wrapped, unless obj.c9() returns true, in which case
          // it is swallowed.
          if (!obj.c9())
            throw _ex;
        }
      }
    }

    ///<summary>Shows the progress of the QuickBooks connection.</summary>
    ///<remarks>
    ///  <para>The component fires this event at several points during the connection to QuickBooks. The event holds details about the progress.</para>
    ///</remarks>
    [DescriptionAttribute("Shows the progress of the QuickBooks connection.")]
    public event OnStatusHandler OnStatus {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add {
        this.onStatusEvent += value;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove {
        this.onStatusEvent -= value;
      }
    }
    public delegate void OnStatusHandler(object sender, EmployeeStatusEventArgs e);
    private OnStatusHandler onStatusEvent;

    /// <summary>
    /// Callback from obj that raises OnStatus. The marshalling and exception rules are the same as
    /// for OnError.
    /// </summary>
    void EventSink.a(ibq41n message) {
      if (onStatusEvent != null) {
        EmployeeStatusEventArgs e = new EmployeeStatusEventArgs();
        e._Message = ibq41n.a(message);
        try {
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult r = invoker.BeginInvoke(onStatusEvent, new object[]{this, e});
            while (!r.IsCompleted) {
              lock (this) System.Threading.Monitor.Wait(this, 10);
            }
            invoker.EndInvoke(r);
          } else {
            onStatusEvent(this, e);
          }
        } catch (System.Exception ex) {
          ibq41ea _ex = new ibq41ea(ex);
          if (!obj.c9())
            throw _ex;
        }
      }
    }

    ///<summary>Fired when a warning occurs.</summary>
    ///<remarks>
    ///  <para>Warning events are fired when a non-critical event has occurred during the last IBizQB operation. The <b>Code</b> holds the error code.</para>
    ///</remarks>
    [DescriptionAttribute("Fired when a warning occurs.")]
    public event OnWarningHandler OnWarning {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add {
        this.onWarningEvent += value;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove {
        this.onWarningEvent -= value;
      }
    }
    public delegate void OnWarningHandler(object sender, EmployeeWarningEventArgs e);
    private OnWarningHandler onWarningEvent;

    /// <summary>
    /// Callback from obj that raises OnWarning. The marshalling and exception rules are the same as
    /// for OnError.
    /// </summary>
    void EventSink.a(int code, ibq41n description) {
      if (onWarningEvent != null) {
        EmployeeWarningEventArgs e = new EmployeeWarningEventArgs();
        e._Code = code;
        e._Description = ibq41n.a(description);
        try {
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult r = invoker.BeginInvoke(onWarningEvent, new object[]{this, e});
            while (!r.IsCompleted) {
              lock (this) System.Threading.Monitor.Wait(this, 10);
            }
            invoker.EndInvoke(r);
          } else {
            onWarningEvent(this, e);
          }
        } catch (System.Exception ex) {
          ibq41ea _ex = new ibq41ea(ex);
          if (!obj.c9())
            throw _ex;
        }
      }
    }

    /// <summary>
    /// When this is null, events are raised directly on whichever thread obj calls back on.
    /// </summary>
    private System.Windows.Forms.Control invoker;
    ///<summary>If set to a valid Control, all event calls are synchronized through it.</summary>
    ///<remarks>
    ///  <para>All event calls (those that inherit from EventArgs) are synchronized through the specified <b>Control</b> if one has been created. This can be used to prevent cross-thread calls to UI controls.</para>
    ///</remarks>
    [DescriptionAttribute("If set to a valid Control, all event calls are synchronized through it.")]
    [BrowsableAttribute(true)]
    public System.Windows.Forms.Control InvokeThrough {
      get {
        System.Windows.Forms.Control ctl = invoker;
        return ctl;
      }
      set {
        invoker = value;
      }
    }

    
    ///<summary>The unique account number for this employee (if any are used).</summary>
    [BrowsableAttribute(true)]
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("Account number for this entity.")]
    public string AccountNumber {
      get {
        string s = ibq41n.a(obj.n());
        return s;
      }
      set {
        try {
          obj.d(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The address of the employee.</summary>
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    [DescriptionAttribute("Address of employee.")]
    public string Address {
      get {
        string s = ibq41n.a(obj.l());
        return s;
      }
      set {
        try {
          obj.e(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The alternate phone number of this entity.</summary>
    [DescriptionAttribute("Alternate phone number of entity.")]
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    public string AltPhone {
      get {
        string s = ibq41n.a(obj.h());
        return s;
      }
      set {
        try {
          obj.x(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    
    ///<summary>The number of Earnings elements.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [DescriptionAttribute("Payroll property: Number of Earnings elements.")]
    [DefaultValueAttribute(0)]
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    public int EarningsCount {
      get {
        // Changing this count governs which indexes are valid for the four Earnings indexers.
        int i = obj.a();
        return i;
      }
      set {
        try {
          obj.d(value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    /// <summary>
    /// The four Earnings indexers are views over obj, selected by element index. Errors from obj,
    /// such as a bad index, surface as IBizQBEmployeeException.
    /// </summary>
    public class EarningsRateIndexer {
      private ibq41an obj;

      internal EarningsRateIndexer(object obj) {
        this.obj = (ibq41an)obj;
      }

      public int this[int index]  {
        get {
          try {
            return obj.c(index);
          }
          catch (ibq41ea ex) {
            throw new IBizQBEmployeeException(ex);
          }
        }
        set {
          try {
            obj.b(index, value);
          }
          catch (ibq41ea ex) {
            throw new IBizQBEmployeeException(ex);
          }
        }
      }
    }
    private EarningsRateIndexer _EarningsRate;
    ///<summary>The hourly or annual rate (only need one).</summary>
    ///<remarks>
    ///The hourly or annual rate (only one of these two should be specified).
    ///<p></p>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    public EarningsRateIndexer EarningsRate {
      get {
        EarningsRateIndexer c = _EarningsRate;
        return c;
      }
      set {
        // The setter allows replacing the view; assigning null makes EarningsRate[i] throw a
        // NullReferenceException.
        _EarningsRate = value;
      }
    }
    public class EarningsRatePercentIndexer {
      private ibq41an obj;

      internal EarningsRatePercentIndexer(object obj) {
        this.obj = (ibq41an)obj;
      }

      public int this[int index]  {
        get {
          try {
            return obj.a(index);
          }
          catch (ibq41ea ex) {
            throw new IBizQBEmployeeException(ex);
          }
        }
        set {
          try {
            obj.a(index, value);
          }
          catch (ibq41ea ex) {
            throw new IBizQBEmployeeException(ex);
          }
        }
      }
    }
    private EarningsRatePercentIndexer _EarningsRatePercent;
    ///<summary>The rate value as percent.</summary>
    ///<remarks>
    ///Specifies the rate value as a percent of employee's base hourly rate.
    ///<p></p>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    public EarningsRatePercentIndexer EarningsRatePercent {
      get {
        EarningsRatePercentIndexer c = _EarningsRatePercent;
        return c;
      }
      set {
        _EarningsRatePercent = value;
      }
    }
    public class EarningsWageIdIndexer {
      private ibq41an obj;

      internal EarningsWageIdIndexer(object obj) {
        this.obj = (ibq41an)obj;
      }

      public string this[int index]  {
        get {
          try {
            return ibq41n.a(obj.b(index));
          }
          catch (ibq41ea ex) {
            throw new IBizQBEmployeeException(ex);
          }
        }
        set {
          try {
            obj.a(index, ibq41n.a(value));
          }
          catch (ibq41ea ex) {
            throw new IBizQBEmployeeException(ex);
          }
        }
      }
    }
    private EarningsWageIdIndexer _EarningsWageId;
    ///<summary>The WageId from the QuickBooks ListId.</summary>
    ///<remarks>
    ///Specifies the id for the wage from the QuickBooks ListId of WageId.
    ///<p></p>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    public EarningsWageIdIndexer EarningsWageId {
      get {
        EarningsWageIdIndexer c = _EarningsWageId;
        return c;
      }
      set {
        _EarningsWageId = value;
      }
    }
    public class EarningsWageNameIndexer {
      private ibq41an obj;

      internal EarningsWageNameIndexer(object obj) {
        this.obj = (ibq41an)obj;
      }

      public string this[int index]  {
        get {
          try {
            return ibq41n.a(obj.j(index));
          }
          catch (ibq41ea ex) {
            throw new IBizQBEmployeeException(ex);
          }
        }
        set {
          try {
            obj.b(index, ibq41n.a(value));
          }
          catch (ibq41ea ex) {
            throw new IBizQBEmployeeException(ex);
          }
        }
      }
    }
    private EarningsWageNameIndexer _EarningsWageName;
    ///<summary>The WageName from QuickBooks ListId.</summary>
    ///<remarks>
    ///Specifies the name of the wage from the QuickBooks ListId of WageName.
    ///<p></p>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    public EarningsWageNameIndexer EarningsWageName {
      get {
        EarningsWageNameIndexer c = _EarningsWageName;
        return c;
      }
      set {
        _EarningsWageName = value;
      }
    }
    
    
    ///<summary>The email address of the employee.</summary>
    [DescriptionAttribute("Email address of entity.")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    public string Email {
      get {
        string s = ibq41n.a(obj.k());
        return s;
      }
      set {
        try {
          obj.o(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    
    
    ///<summary>The employees name.</summary>
    [CategoryAttribute("Employee")]
    [DescriptionAttribute("Employee's name.")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    public string EmployeeName {
      get {
        string s = ibq41n.a(obj.c());
        return s;
      }
      set {
        try {
          obj.j(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The type of employee.</summary>
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    [DescriptionAttribute("Type of employee.")]
    [DefaultValueAttribute(0)]
    public EmployeeEmployeeTypes EmployeeType {
      get {
        // Enum getters cast the raw int without any range check, so an undefined number can come
        // back as an unnamed enum value.
        EmployeeEmployeeTypes e = (EmployeeEmployeeTypes)obj.d();
        return e;
      }
      set {
        try {
          obj.i((int)value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The gender of employee.</summary>
///<remarks>
 ///Specify the employee's gender. The following values are valid:
 ///<list type="table">
 ///    <listheader>
 ///        <term><b>Value</b></term>
 ///        <description><b>Description</b></description>
 ///    </listheader>
 ///    
	///     <item>
	///         <term>0 (geFemale)</term>
	///         <description>Female</description>
	///      </item>
	///     <item>
	///         <term>1 (geMale)</term>
	///         <description>Male</description>
	///      </item>
	///</list>
///<p></p>
///</remarks>
[CategoryAttribute("Employee")]
[BrowsableAttribute(true)]
[DescriptionAttribute("Gender of Employee .")]
[DefaultValueAttribute(0)]
    public EmployeeGenders Gender {
      get {
        EmployeeGenders e = (EmployeeGenders)obj.u();
        return e;
      }
      set {
        try {
          obj.f((int)value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The date employee was hired.</summary>
    ///<remarks>
    ///This value must be specified in the <code>xsd:date</code> format ("YYYY-MM-DD").
    ///<p></p>
    ///</remarks>
    [BrowsableAttribute(true)]
    [CategoryAttribute("Employee")]
    [DescriptionAttribute("Date employee was hired.")]
    [DefaultValueAttribute("")]
    public string HiredDate {
      get {
        string s = ibq41n.a(obj.x());
        return s;
      }
      set {
        try {
          obj.m(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>If the entity is active. If the entity is active, its IsActive value equals 'true'.
    ///</summary>
    ///<remarks>
    ///When adding or updating an employee specify True or False. Default value is true.
    ///<p></p>
    ///</remarks>
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute(true)]
    [DescriptionAttribute("Whether or not entity is active.")]
    [BrowsableAttribute(true)]
    public bool IsActive {
      get {
        bool b = obj.p();
        return b;
      }
      set {
        try {
          obj.c(value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    
    ///<summary>Any notes to be stored with this employee.</summary>
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("Notes for this transaction.")]
    public string Notes {
      get {
        string s = ibq41n.a(obj.g());
        return s;
      }
      set {
        try {
          obj.a(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>How often employees are paid.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///The following values are valid.
    ///<list type="table">
    ///    <listheader>
    ///        <term><b>Value</b></term>
    ///        <description><b>Description</b></description>
    ///    </listheader>
    ///
    ///	     <item>
    ///         <term>0 (ppNone)</term>
    ///         <description>None</description>
    ///      </item>
    ///	     <item>
    ///         <term>1 (ppWeekly)</term>
    ///         <description>Weekly</description>
    ///      </item>
    ///	     <item>
    ///         <term>2 (ppBiWeekly)</term>
    ///         <description>BiWeekly</description>
    ///      </item>
    ///	     <item>
    ///         <term>3 (ppSemiMonthly)</term>
    ///         <description>SemiMonthly</description>
    ///      </item>
    ///	     <item>
    ///         <term>4 (ppMonthly)</term>
    ///         <description>Monthly</description>
    ///      </item>
    ///	</list>
    ///<p></p>
    ///</remarks>
    [BrowsableAttribute(true)]
    [DescriptionAttribute("Payroll property: Indicates how often employees are paid.")]
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute(0)]
    public EmployeePayPeriods PayPeriod {
      get {
        EmployeePayPeriods e = (EmployeePayPeriods)obj.t();
        return e;
      }
      set {
        try {
          obj.h((int)value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The class of the employee payroll info.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("Payroll property: class of the employee payroll info.")]
    [CategoryAttribute("Employee")]
    public string PayrollClassId {
      get {
        string s = ibq41n.a(obj.v());
        return s;
      }
      set {
        try {
          obj.v(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The name of the class of the employee payroll info.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    [DescriptionAttribute("Payroll property: class of the employee payroll info.")]
    [BrowsableAttribute(true)]
    public string PayrollClassName {
      get {
        string s = ibq41n.a(obj.s());
        return s;
      }
      set {
        try {
          obj.y(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The phone number of the employee.</summary>
    [DefaultValueAttribute("")]
    [DescriptionAttribute("Phone number of entity.")]
    [BrowsableAttribute(true)]
    [CategoryAttribute("Employee")]
    public string Phone {
      get {
        string s = ibq41n.a(obj.ab());
        return s;
      }
      set {
        try {
          obj.g(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The request aggregate that results from making a change with the component.</summary>
    ///<remarks>
    ///  This will hold the actual XML used to add a <a href="Employee.htm">Employee</a> whenever the <a href="Employee.htm">Add</a> method is called.
    ///</remarks>
    [DescriptionAttribute("Request aggregate for an Add.")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [DesignerSerializationVisibility (DesignerSerializationVisibility.Hidden)]
    [CategoryAttribute("Employee")]
    public string QBAddRequestAggregate {
      get {
        // This is read-only; its value is produced when Add runs.
        string s = ibq41n.a(obj.a0());
        return s;
      }
    }
    
    ///<summary>The response aggregate that results from communicating with QuickBooks.</summary>
    ///<remarks>
    ///<para>This holds the response XML as received from QuickBooks after an operation has been performed.  </para>
    ///</remarks>
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("The last XML response aggregate received from QuickBooks.")]
    [CategoryAttribute("Employee")]
    public string QBResponseAggregate {
      get {
        string s = ibq41n.a(obj.a6());
        return s;
      }
      set {
        try {
          // This is writable, presumably so a response can be supplied without connecting; here it
          // is simply passed to obj.
          obj.db(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>An aggregate consisting of various QuickBooks connection properties.</summary>
    ///<remarks>
    ///<p>This property exposes a number of properties used to connect to Intuit QuickBooks, which can be set as an alternative to setting the properties individually.</p>
    ///
    ///<p> When read, this property is composed of property values as name-value pairs in the format:</p>
    ///<p>&nbsp;&nbsp;prop1=val1;prop2=val2;prop3=val3;</p>
    ///
    ///<p> When written, values are extracted from the given string by the same format. Only properties contained in the string will be set, so the others remain unchanged.</p>
    ///</remarks>
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("An aggregate consisting of various QuickBooks connection properties.")]
    public string QBConnectionString {
      get {
        string s = ibq41n.a(obj.b2());
        return s;
      }
      set {
        try {
          // Only the name=value pairs present in the string are applied; properties not named keep
          // their current values.
          obj.au(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The file currently open in QuickBooks.</summary>
    ///<remarks>
    ///Get this value to retrieve the current company file being used by Intuit QuickBooks.
    ///<p></p>
    ///</remarks>
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(false)]
    [DescriptionAttribute("The file currently open in QuickBooks.")]
    [DefaultValueAttribute("")]
    [DesignerSerializationVisibility (DesignerSerializationVisibility.Hidden)]
    public string QBOpenCompanyFile {
      get {
        string s = ibq41n.a(obj.bn());
        return s;
      }
    }
    
    ///<summary>The mode of connection to QuickBooks.</summary>
    ///<remarks>
    ///Determines whether a connection is made through the local installation of QuickBooks or through
    ///a QuickBooks Remote Query Server. The following values are valid:
    ///<list type="table">
    ///    <listheader>
    ///        <term><b>Value</b></term>
    ///        <description><b>Description</b></description>
    ///    </listheader>
    ///
    ///	     <item>
    ///         <term>0 (cmLocalMachine)</term>
    ///         <description>Local Machine (Default)</description>
    ///      </item>
    ///	     <item>
    ///         <term>1 (cmRemoteServer)</term>
    ///         <description>Remote Server</description>
    ///      </item>
    ///	</list>
    ///<p></p>
    ///</remarks>
    [DefaultValueAttribute(0)]
    [BrowsableAttribute(true)]
    [DescriptionAttribute("The mode of connection to QuickBooks.")]
    [CategoryAttribute("Employee")]
    public EmployeeQBConnectionModes QBConnectionMode {
      get {
        EmployeeQBConnectionModes q = (EmployeeQBConnectionModes)obj.bp();
        return q;
      }
      set {
        try {
          obj.an((int)value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The Id of the next message to be sent to QuickBooks.</summary>
    [BrowsableAttribute(false)]
    [DescriptionAttribute("The Id of the next message to be sent to QuickBooks.")]
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute("")]
    [DesignerSerializationVisibility (DesignerSerializationVisibility.Hidden)]
    public string QBRequestId {
      get {
        string s = ibq41n.a(obj.bi());
        return s;
      }
      set {
        try {
          obj.at(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>This is the version of QBXML used in the outgoing message.</summary>
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute("3.0")]
    [BrowsableAttribute(false)]
    [DescriptionAttribute("The version of QBXML used in the outgoing message.")]
    [DesignerSerializationVisibility (DesignerSerializationVisibility.Hidden)]
    public string QBXMLVersion {
      get {
        string s = ibq41n.a(obj.bz());
        return s;
      }
      set {
        try {
          obj.ak(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The request aggregate that results from making a change with the component.</summary>
    ///<remarks>
    ///  This will hold the actual XML used to update a <a href="Employee.htm">Employee</a> whenever the <a href="Employee.htm">Update</a> method is called.
    ///</remarks>
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("Request aggregate for an Update.")]
    [DesignerSerializationVisibility (DesignerSerializationVisibility.Hidden)]
    [CategoryAttribute("Employee")]
    public string QBUpdateRequestAggregate {
      get {
        string s = ibq41n.a(obj.a3());
        return s;
      }
    }
    
    ///<summary>An alphanumerical identifier generated by the server.</summary>
    [DesignerSerializationVisibility (DesignerSerializationVisibility.Hidden)]
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    [DescriptionAttribute("An alphanumerical identifier generated by the server.")]
    [BrowsableAttribute(false)]
    public string RefId {
      get {
        string s = ibq41n.a(obj.ad());
        return s;
      }
    }
    
    ///<summary>Date employee was released.</summary>
    ///<remarks>
    ///This value must be specified in the <code>xsd:date</code> format ("YYYY-MM-DD").
    ///<p></p>
    ///</remarks>
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    [DescriptionAttribute("Date employee was released.")]
    [BrowsableAttribute(true)]
    public string ReleasedDate {
      get {
        string s = ibq41n.a(obj.aa());
        return s;
      }
      set {
        try {
          obj.i(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Date sick time is accrued from</summary>
    ///<remarks>
    ///Defines the exact date when this employee will start accruing sick time.
    ///<p></p>
    ///
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("Payroll property: Date sick time is accrued from")]
    public string SickAccrualStartDate {
      get {
        string s = ibq41n.a(obj.j());
        return s;
      }
      set {
        try {
          obj.f(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The maximum amount of sick time which can be accrued.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("Payroll property: The maximum amount of sick time which can be accrued.")]
    [BrowsableAttribute(true)]
    public string SickMaximumTime {
      get {
        string s = ibq41n.a(obj.w());
        return s;
      }
      set {
        try {
          obj.t(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>How an employee accrues sick time.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///The following values are valid.
    ///<list type="table">
    ///    <listheader>
    ///        <term><b>Value</b></term>
    ///        <description><b>Description</b></description>
    ///    </listheader>
    ///
    ///	     <item>
    ///         <term>0 (stapNone)</term>
    ///         <description>None</description>
    ///      </item>
    ///	     <item>
    ///         <term>1 (stapOneTimePerMonth)</term>
    ///         <description>OneTime PerMonth</description>
    ///      </item>
    ///	     <item>
    ///         <term>2 (stapOneTimePerPayPeriod)</term>
    ///         <description>OneTime PerPayPeriod</description>
    ///      </item>
    ///	     <item>
    ///         <term>3 (stapOneTimePerQuarter)</term>
    ///         <description>OneTime PerQuarter</description>
    ///      </item>
    ///	     <item>
    ///         <term>4 (stapOneTimePerWeek)</term>
    ///         <description>OneTime PerWeek</description>
    ///      </item>
    ///</list>
    ///<p></p>
    ///</remarks>
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute(0)]
    [DescriptionAttribute("Payroll property: How an employee accrues sick time.")]
    public EmployeeSickTimeAccrualPeriods SickTimeAccrualPeriod {
      get {
        EmployeeSickTimeAccrualPeriods e = (EmployeeSickTimeAccrualPeriods)obj.r();
        return e;
      }
      set {
        try {
          obj.g((int)value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Sick time employee will accrue per period.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [DescriptionAttribute("Payroll property: Sick time employee will accrue per period.")]
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    public string SickTimeAccrued {
      get {
        string s = ibq41n.a(obj.i());
        return s;
      }
      set {
        try {
          obj.n(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Sick time available for this employee.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [DescriptionAttribute("Payroll property: Sick time available for this employee.")]
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string SickTimeAvailable {
      get {
        string s = ibq41n.a(obj.z());
        return s;
      }
      set {
        try {
          obj.s(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Indicates whether sick time resets or carries over each year.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [DefaultValueAttribute(false)]
    [CategoryAttribute("Employee")]
    [DescriptionAttribute("Payroll property: Indicates whether sick time resets or carries over each year.")]
    [BrowsableAttribute(true)]
    public bool SickTimeResetsEachYear {
      get {
        bool b = obj.e();
        return b;
      }
      set {
        try {
          obj.a(value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Sick time employee has used.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [BrowsableAttribute(true)]
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("Payroll property: Sick time employee has used.")]
    public string SickTimeUsed {
      get {
        string s = ibq41n.a(obj.y());
        return s;
      }
      set {
        try {
          obj.h(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Social security number.</summary>
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute("")]
    [DescriptionAttribute("Social security number.")]
    [BrowsableAttribute(true)]
    public string SSN {
      get {
        string s = ibq41n.a(obj.am());
        return s;
      }
      set {
        try {
          obj.u(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Indicates whether time data is used to create paychecks for this employee.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///The following values are valid.
    ///<list type="table">
    ///    <listheader>
    ///        <term><b>Value</b></term>
    ///        <description><b>Description</b></description>
    ///    </listheader>
    ///
    ///	     <item>
    ///         <term>0 (utdctpNone)</term>
    ///         <description>None (Default)</description>
    ///      </item>
    ///	     <item>
    ///         <term>1 (utdctpBillableTime)</term>
    ///         <description>Billable Time</description>
    ///      </item>
    ///	     <item>
    ///         <term>2 (utdctpNonBillableTime)</term>
    ///         <description>Non Billable Time</description>
    ///      </item>
    ///	</list>
    ///<p></p>
    ///</remarks>
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute(0)]
    [DescriptionAttribute("Payroll property: Indicates whether time data is used to create paychecks for this employee.")]
    public EmployeeUseTimeDataToCreatePaychecks UseTimeDataToCreatePaychecks {
      get {
        EmployeeUseTimeDataToCreatePaychecks e = (EmployeeUseTimeDataToCreatePaychecks)obj.f();
        return e;
      }
      set {
        try {
          obj.e((int)value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Date vacation time is accrued from</summary>
    ///<remarks>
    ///Defines the exact date when this employee will start accruing vacation time.
    ///<p></p>
    ///
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [DescriptionAttribute("Payroll property: Date vacation time is accrued from")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    public string VacationAccrualStartDate {
      get {
        string s = ibq41n.a(obj.ag());
        return s;
      }
      set {
        try {
          obj.q(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>The maximum amount of vacation time which can be accrued.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [DescriptionAttribute("Payroll property: The maximum amount of vacation time which can be accrued.")]
    [BrowsableAttribute(true)]
    [CategoryAttribute("Employee")]
    [DefaultValueAttribute("")]
    public string VacationMaximumTime {
      get {
        string s = ibq41n.a(obj.ak());
        return s;
      }
      set {
        try {
          obj.k(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>How an employee acrrues vacation time.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///The following values are valid.
    ///<list type="table">
    ///    <listheader>
    ///        <term><b>Value</b></term>
    ///        <description><b>Description</b></description>
    ///    </listheader>
    ///
    ///	     <item>
    ///         <term>0 (vtapNone)</term>
    ///         <description>None</description>
    ///      </item>
    ///	     <item>
    ///         <term>1 (vtapOneTimePerMonth)</term>
    ///         <description>OneTime PerMonth</description>
    ///      </item>
    ///	     <item>
    ///         <term>2 (vtapOneTimePerPayPeriod)</term>
    ///         <description>OneTime PerPayPeriod</description>
    ///      </item>
    ///	     <item>
    ///         <term>3 (vtapOneTimePerQuarter)</term>
    ///         <description>OneTime PerQuarter</description>
    ///      </item>
    ///	     <item>
    ///         <term>4 (vtapOneTimePerWeek)</term>
    ///         <description>OneTime PerWeek</description>
    ///      </item>
    ///	     <item>
    ///         <term>5 (vtapOneTimePerYear)</term>
    ///         <description>OneTime PerYear</description>
    ///      </item>
    ///	     <item>
    ///         <term>6 (vtapContinuous)</term>
    ///         <description>Continuous</description>
    ///      </item>
    ///	</list>
    ///<p></p>
    ///</remarks>
    [CategoryAttribute("Employee")]
    [BrowsableAttribute(true)]
    [DefaultValueAttribute(0)]
    [DescriptionAttribute("Payroll property: How an employee acrrues vacation time.")]
    public EmployeeVacationTimeAccrualPeriods VacationTimeAccrualPeriod {
      get {
        EmployeeVacationTimeAccrualPeriods e = (EmployeeVacationTimeAccrualPeriods)obj.q();
        return e;
      }
      set {
        try {
          obj.k((int)value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Vacation time employee will accrue per period.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [CategoryAttribute("Employee")]
    [DescriptionAttribute("Payroll property: Vacation time employee will accrue per period.")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string VacationTimeAccrued {
      get {
        string s = ibq41n.a(obj.o());
        return s;
      }
      set {
        try {
          obj.l(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Vacation time available for this employee.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [BrowsableAttribute(true)]
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    [DescriptionAttribute("Payroll property: Vacation time available for this employee.")]
    public string VacationTimeAvailable {
      get {
        string s = ibq41n.a(obj.m());
        return s;
      }
      set {
        try {
          obj.r(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Indicates whether vacation time resets or carries over each year.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [DefaultValueAttribute(false)]
    [DescriptionAttribute("Payroll property: Indicates whether vacation time resets or carries over each year.")]
    [BrowsableAttribute(true)]
    [CategoryAttribute("Employee")]
    public bool VacationTimeResetsEachYear {
      get {
        bool b = obj.b();
        return b;
      }
      set {
        try {
          obj.b(value);
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }
    
    ///<summary>Vacation time employee has used.</summary>
    ///<remarks>
    ///This property is part of the Payroll properties group.
    ///<p></p>
    ///</remarks>
    [BrowsableAttribute(true)]
    [DescriptionAttribute("Payroll property: Vacation time employee has used.")]
    [DefaultValueAttribute("")]
    [CategoryAttribute("Employee")]
    public string VacationTimeUsed {
      get {
        string s = ibq41n.a(obj.an());
        return s;
      }
      set {
        try {
          obj.w(ibq41n.a(value));
        }
        catch (ibq41ea ex) {
          throw new IBizQBEmployeeException(ex);
        }
      }
    }

    ///<summary>Configures the value of a configuration setting for this component.</summary>
    ///<remarks>
    ///<para>Configuration settings are used to access advanced features of the component that are not otherwise exposed through the default interface. </para>
    ///</remarks>
    public string Config(string configurationString) {
      try {
        return ibq41n.a(obj.bj(ibq41n.a(configurationString)));
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Adds an employee to the QuickBooks company file.</summary>
    ///<remarks>
    ///The Add method will add an employee to the QuickBooks company file corresponding to the values of
    ///the properties given.
    ///</remarks>
    public void Add() {
      try {
        obj.ai();
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Deletes an employee from the QuickBooks company file.</summary>
    public void Delete() {
      try {
        obj.a7();
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Gets an employee from the QuickBooks company file.</summary>
    ///<remarks>
    ///Gets an employee from the QuickBooks company file, including all payroll properties. The employee to
    ///retrieve is specified by the <i>id</i> parameter.
    ///
    ///<p></p>
    ///
    ///When the Get method is called, the data for the employee in the QuickBooks company file is retrieved and
    ///its properties are populated in the component. Previous values may be overwritten.
    ///</remarks>
    public void Get(string id) {
      try {
        // On success this overwrites the current property values with the retrieved record.
        obj.b(ibq41n.a(id));
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Resets the component to its default state.</summary>
    public void Reset() {
      try {
        obj.da();
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Opens a connection to QuickBooks.</summary>
    ///<remarks>
    ///The OpenQBConnection method maintains the connection to QuickBooks when sending API commands.
    ///<p></p>
    ///</remarks>
    public void OpenQBConnection() {
      try {
        obj.b1();
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Closes the QuickBooks connection.</summary>
    ///<remarks>
    ///  The CloseQBConnection method closes a connection to a company file opened using the OpenQBConnection
    ///  method.
    /// </remarks>
    public void CloseQBConnection() {
      try {
        obj.b4();
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Imports the AXM aggregate into the component properties.</summary>
    ///<remarks>
    ///This is a quick way to load the entire AXM XML aggregate into the component.  The component will automatically parse the XML and set the internal properties accordingly.  This is an alternative to setting the individual properties by hand.
    ///</remarks>
    public void AXMImport(string XMLData) {
      try {
        obj.am(ibq41n.a(XMLData));
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Exports properties in XML format.</summary>
    ///<remarks>
    ///This method is used to export the properties of the component in XML format.
    ///</remarks>
    public string AXMExport() {
      try {
        return ibq41n.a(obj.ae());
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Exports the QBXML aggregate to the appropriate log file.</summary>
    ///<remarks>
    ///This method is used for exporting the QuickBooks XML aggregate to the appropriate log file.
    ///</remarks>
    public void WebExport() {
      try {
        obj.a4();
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>CheckRequestStatus check the status of the RequestID and returns the list of Objects in XML.</summary>
    ///<remarks>
    ///This method is used for checking the status of what has been processed to the RequestID, the response is returned with the XML of the Objects of what has been processed for the RequestID that is passed in to this function.  A valid connection to the QuickBooks Sdk needs to be opened before calling this method.
    ///</remarks>
    public string CheckRequestStatus(string requestId) {
      try {
        return ibq41n.a(obj.ar(ibq41n.a(requestId)));
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Used to get the custom fields specified in the response aggregate.</summary>
    ///<remarks>
    ///<p>This is used to find a custom field in the QBResponseAggregate.  A common reason to call this routine would be to find the "TxnID" and/or the "EditSequence".  Once the value has been obtained it can then be passed back into IBizQB for performing other operations on a particular record.</p>
    ///</remarks>
    public string GetCustomField(string fieldName) {
      try {
        return ibq41n.a(obj.al(ibq41n.a(fieldName)));
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Used to set custom fields in the request aggregate.</summary>
    public void SetCustomField(string fieldName, string fieldValue) {
      try {
        obj.b(ibq41n.a(fieldName), ibq41n.a(fieldValue));
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Gets an employee from the QuickBooks company file by its full name.</summary>
    ///<remarks>
    ///Gets an employee from the QuickBooks company file, including all payroll properties. The employee to
    ///retrieve is specified by the value of the <i>fullName</i> parameter.
    ///<p></p>
    ///
    ///When the GetByName method is called, the data for the employee in the QuickBooks company
    ///file is retrieved and its properties are populated in the component. Previous values may be
    ///overwritten.
    ///<p></p>
    ///</remarks>
    public void GetByName(string fullName) {
      try {
        obj.c(ibq41n.a(fullName));
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
    
    ///<summary>Updates an employee in the QuickBooks company file.</summary>
    ///<remarks>
    ///The Update method updates an employee in the QuickBooks company file corresponding to the values
    ///of the component's properties.
    ///</remarks>
    public void Update() {
      try {
        obj.aj();
      }
      catch (ibq41ea ex) {
        throw new IBizQBEmployeeException(ex);
      }
    }
  }
}
