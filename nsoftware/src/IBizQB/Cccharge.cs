namespace nsoftware.IBizQB {
  #pragma warning disable 1591

  using System;
  using System.ComponentModel;
  using System.Threading;
  using nsoftware.core;
  
  /// <summary>
  ///   The Cccharge component is used to create charge transactions against bank accounts and credit cards.
  /// </summary>
  /// <remarks>
  ///   Cccharge is a non-visual IN component that can be used to create charge transactions against bank accounts and credit cards.
  /// 
  ///   <p><b> General Rules and Notes for Actions</b></p>
  /// 
  ///   <p>Something must be specified for PayeeId, PayeeName, or both when adding a chargecard charge transaction.</p>
  /// 
  ///   <p>Something must be specified for ExpenseAccountName, ExpenseAccountId, or both for every iteration of the <i>ExpenseAccountName</i> and/or <i>ExpenseAccountId</i> indexers in all cases.</p>
  /// 
  ///   <p><b> Add</b> adds a charge to a credit card to the company file.  Configure the <i>AccountName</i>  or <i>AccountId</i> properties to specify the fully qualified name of the bank or credit card account, or their unique id strings. For bank accounts, specify the full colon-separated account and subaccount names.</p>
  ///   <p>Also, each charge transaction must refer to an entity from whom the merchandise was purchased. This can be a fully qualified name (or unique id string) to an employee, vendor, or other type of entity in the QuickBooks list and can be set using <i>PayeeName</i> or <i>PayeeId</i>.</p>
  ///   <p>Other properties to be set are: <ul><i>Memo</i>, <i>TransactionDate</i>, <i>Amount</i>, <i>ItemName</i>, <i>ItemId</i>, <i>ItemCost</i>, <i>ItemCustomerId</i>, <i>ItemCustomerName</i>, <i>ItemDescription</i>, <i>ItemQuantity</i>, <i>ItemBillableStatus</i>, <i>ItemAmount</i>, <i>ItemClassId</i>, <i>ItemClassName</i>, <i>ItemCount</i>, <i>ExpenseAccountName</i>, <i>ExpenseAccountId</i>, <i>ExpenseAmount</i>, <i>ExpenseClassName</i>, <i>ExpenseClassId</i>, <i>ExpenseCustomerName</i>, <i>ExpenseCustomerId</i>, <i>ExpenseMemo</i>, <i>ExpenseBillableStatus</i>, and <i>ExpenseCount</i>.</ul></p>
  ///   <p>Either <i>Amount</i> or items/expenses must be entered. When entering items/expenses, leave <i>Amount</i> at zero or blank; the total amount will be figured out by adding the total of all items/expenses. Conversely, if <i>Amount</i> is entered, do not enter any items/expenses.</p>
  ///   <p>Specify a class by using the full class name or the unique ListId, with the appropriate property. This is only needed when QuickBooks class tracking is used.</p>
  ///   <p>Only use <i>Expense Account name/id</i> if transaction is a General Ledger charge.</p>
  ///   <p>Once all the necessary properties have been specified, invoke the <b>Add</b> action. Again, remember that you must specify either an <i>Amount</i> or items/expenses, but not both.</p>
  /// 
  ///   <p><b>Amounts</b> should be specified in thousandths and in the currency of the transaction target. That is, 2.50 USD should be entered as 2500. If a target is not indicated, the amount should be specified in US dollars.</p>
  /// 
  /// </remarks>
  [DefaultEvent("OnWarning")]
  [LicenseProviderAttribute(typeof(CcchargeExtraValues))]
  public class Cccharge : System.ComponentModel.Component, core.RInterface {

    internal core.Rcccharge obj; // main class implementation
    private System.ComponentModel.License lob;
    // indexed property stubs...
    public class ExpenseAccountNameIndexer {
      private core.Rcccharge obj;
      internal ExpenseAccountNameIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ExpenseAccountName(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ExpenseAccountName(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ExpenseAccountIdIndexer {
      private core.Rcccharge obj;
      internal ExpenseAccountIdIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ExpenseAccountId(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ExpenseAccountId(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ExpenseAmountIndexer {
      private core.Rcccharge obj;
      internal ExpenseAmountIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      /// <summary>
      /// The value is in thousandths of the currency unit. For example, 2.50 is passed as 2500.
      /// </summary>
      public int this[int index] {
 get {
   try {
     return (int) obj.get_ExpenseAmount(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ExpenseAmount(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ExpenseClassNameIndexer {
      private core.Rcccharge obj;
      internal ExpenseClassNameIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ExpenseClassName(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ExpenseClassName(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ExpenseClassIdIndexer {
      private core.Rcccharge obj;
      internal ExpenseClassIdIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ExpenseClassId(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ExpenseClassId(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ExpenseCustomerNameIndexer {
      private core.Rcccharge obj;
      internal ExpenseCustomerNameIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ExpenseCustomerName(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ExpenseCustomerName(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ExpenseCustomerIdIndexer {
      private core.Rcccharge obj;
      internal ExpenseCustomerIdIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ExpenseCustomerId(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ExpenseCustomerId(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ExpenseMemoIndexer {
      private core.Rcccharge obj;
      internal ExpenseMemoIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ExpenseMemo(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ExpenseMemo(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ExpenseBillableStatusIndexer {
      private core.Rcccharge obj;
      internal ExpenseBillableStatusIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ExpenseBillableStatus(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ExpenseBillableStatus(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemNameIndexer {
      private core.Rcccharge obj;
      internal ItemNameIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemName(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemName(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemIdIndexer {
      private core.Rcccharge obj;
      internal ItemIdIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemId(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemId(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemAmountIndexer {
      private core.Rcccharge obj;
      internal ItemAmountIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      /// <summary>
      /// The value is in thousandths of the currency unit. For example, 19.99 is passed as 19990.
      /// </summary>
      public int this[int index] {
 get {
   try {
     return (int) obj.get_ItemAmount(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemAmount(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemClassNameIndexer {
      private core.Rcccharge obj;
      internal ItemClassNameIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemClassName(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemClassName(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemClassIdIndexer {
      private core.Rcccharge obj;
      internal ItemClassIdIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemClassId(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemClassId(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemCostIndexer {
      private core.Rcccharge obj;
      internal ItemCostIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      /// <summary>
      /// The value is in thousandths of the currency unit, the same scale as ItemAmount.
      /// </summary>
      public int this[int index] {
 get {
   try {
     return (int) obj.get_ItemCost(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemCost(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemCustomerNameIndexer {
      private core.Rcccharge obj;
      internal ItemCustomerNameIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemCustomerName(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemCustomerName(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemCustomerIdIndexer {
      private core.Rcccharge obj;
      internal ItemCustomerIdIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemCustomerId(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemCustomerId(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemDescriptionIndexer {
      private core.Rcccharge obj;
      internal ItemDescriptionIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemDescription(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemDescription(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemGroupNameIndexer {
      private core.Rcccharge obj;
      internal ItemGroupNameIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemGroupName(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemGroupName(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemGroupIdIndexer {
      private core.Rcccharge obj;
      internal ItemGroupIdIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemGroupId(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemGroupId(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemQuantityIndexer {
      private core.Rcccharge obj;
      internal ItemQuantityIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public int this[int index] {
 get {
   try {
     return (int) obj.get_ItemQuantity(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemQuantity(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }

    public class ItemBillableStatusIndexer {
      private core.Rcccharge obj;
      internal ItemBillableStatusIndexer(Object obj) {
 this.obj = (core.Rcccharge) obj;
      }

      public string this[int index] {
 get {
   try {
     return (string) obj.get_ItemBillableStatus(index);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
 set {
   try {
     obj.set_ItemBillableStatus(index, value);
   }
   catch (core.RError re) {
     throw new IBizQBCcchargeException(re);
   }
 }
      }
    }
    /// <summary>
    /// Touching System.Web.HttpContext is kept in its own method so that a failure to load
    /// System.Web surfaces when this method is called. GetHttpContext can then catch it and return
    /// null.
    /// </summary>
    private static Object GetHttpContextBase() {
      Object x = null;
      x = System.Web.HttpContext.Current;
      return x;
    }
    /// <summary>
    /// Yields null both outside ASP.NET and when System.Web cannot be used, so callers need only a
    /// null check.
    /// </summary>
    private static Object GetHttpContext() {
      try { return GetHttpContextBase(); }
      catch(Exception) { return null; }
    }
    /// <summary>
    /// Returns true only when the current ASP.NET request comes from this machine. That means the
    /// caller address equals the first address resolved for the host name, or lies in 127.0.0.x.
    /// Without a request context the result is always false.
    /// </summary>
    private static bool FromLocalHostBase() {
	Object c = GetHttpContext();
	if (c != null) {
          System.Web.HttpContext x;
          try {
	    x = (System.Web.HttpContext) c;
	    String addr = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
	    if (x.Request.UserHostAddress.Equals(addr)) return true;
	    // Only the IPv4 loopback prefix is matched, so an IPv6 loopback caller is not treated as
	    // local by this test.
	    if (x.Request.UserHostAddress.StartsWith("127.0.0.")) return true;
          }
          catch(Exception) { }
      }
      return false;
    }
    /// <summary>
    /// A second catch covers failures outside the inner try, such as a missing System.Web at run
    /// time. The licence check then proceeds as for a remote caller.
    /// </summary>
    private static bool FromLocalHost() {
      
      try { return FromLocalHostBase(); }
      catch(Exception) { }; return false;
    }
    private static readonly Object licenseManagerLock = new Object();

    public Cccharge() : this((System.ComponentModel.IContainer) null, null) {}

    public Cccharge(System.ComponentModel.IContainer container) : this(container, null) {}

    public Cccharge(String initstr) : this((System.ComponentModel.IContainer) null, initstr) {}

    /// <summary>
    /// Every public constructor ends here. The container may be null, and initstr may be null when
    /// no init string is supplied.
    /// </summary>
    public Cccharge(System.ComponentModel.IContainer container, String initstr) : base() {
      String init = initstr;
      // Adding to the container first means the container disposes this component along with its
      // other members.
      if (container != null) container.Add(this);
      
        try {
          // The core object receives this instance twice, once as its owner and once as the
          // RInterface through which it raises Error, Status and Warning.
          obj = new nsoftware.core.Rcccharge(this, this);
          // initialize indexed properties...
          ExpenseAccountName = new Cccharge.ExpenseAccountNameIndexer(obj);
          ExpenseAccountId = new Cccharge.ExpenseAccountIdIndexer(obj);
          ExpenseAmount = new Cccharge.ExpenseAmountIndexer(obj);
          ExpenseClassName = new Cccharge.ExpenseClassNameIndexer(obj);
          ExpenseClassId = new Cccharge.ExpenseClassIdIndexer(obj);
          ExpenseCustomerName = new Cccharge.ExpenseCustomerNameIndexer(obj);
          ExpenseCustomerId = new Cccharge.ExpenseCustomerIdIndexer(obj);
          ExpenseMemo = new Cccharge.ExpenseMemoIndexer(obj);
          ExpenseBillableStatus = new Cccharge.ExpenseBillableStatusIndexer(obj);
          ItemName = new Cccharge.ItemNameIndexer(obj);
          ItemId = new Cccharge.ItemIdIndexer(obj);
          ItemAmount = new Cccharge.ItemAmountIndexer(obj);
          ItemClassName = new Cccharge.ItemClassNameIndexer(obj);
          ItemClassId = new Cccharge.ItemClassIdIndexer(obj);
          ItemCost = new Cccharge.ItemCostIndexer(obj);
          ItemCustomerName = new Cccharge.ItemCustomerNameIndexer(obj);
          ItemCustomerId = new Cccharge.ItemCustomerIdIndexer(obj);
          ItemDescription = new Cccharge.ItemDescriptionIndexer(obj);
          ItemGroupName = new Cccharge.ItemGroupNameIndexer(obj);
          ItemGroupId = new Cccharge.ItemGroupIdIndexer(obj);
          ItemQuantity = new Cccharge.ItemQuantityIndexer(obj);
          ItemBillableStatus = new Cccharge.ItemBillableStatusIndexer(obj);
          // initialize runtime properties...
          obj.set_AccountName("");
          obj.set_AccountId("");
          obj.set_Memo("");
          obj.set_PayeeName("");
          obj.set_PayeeId("");
          obj.set_QBResponseAggregate("");
          obj.set_QBConnectionString("");
          obj.set_QBConnectionMode(0);
          obj.set_RefNumber("");
          obj.set_TransactionDate("");
        }
        catch (core.RError re) {  }

      // An explicit init string takes priority over every other licence path. Neither the
      // local-host test nor LicenseManager is consulted when one is given.
      if (init != null) nsoftware.core.Rcore.r(33, typeof(Cccharge), init);
      else if (!FromLocalHost()) {
	// The custom-context validation runs only when there is a live ASP.NET request and the
	// LicenseManager is in runtime rather than design-time mode. All other callers fall through to
	// the plain Validate below.
	if (GetHttpContext() != null && LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime) {
          int result;
	  // The global LicenseManager context is shared process-wide, so it is swapped only while
	  // holding a lock on the LicenseManager type. This keeps two components built at once on
	  // different request threads from seeing each other's temporary context.
	  lock(typeof(System.ComponentModel.LicenseManager)) {
            LicenseContext oldContext = LicenseManager.CurrentContext;
            try {
              // A component-specific license context is installed only for this one Validate call.
              // The finally block always restores the previous context, whether validation
              // succeeds or fails.
              LicenseManager.CurrentContext = new nsoftware.core.RLicenseContext();
              // LockContext stops other code from replacing CurrentContext while this validation
              // runs. The matching UnlockContext in finally must use the same lock object, or it
              // will throw.
              LicenseManager.LockContext(licenseManagerLock);
              // The returned license is not kept on this path, so lob stays null and MyDispose has
              // nothing to release for a web-hosted instance.
              LicenseManager.Validate(typeof(Cccharge), this);
            }
	    catch (Exception) { result = 0; nsoftware.core.Rcore.r(33, typeof(Cccharge), ref result); }
            finally {
	      LicenseManager.UnlockContext(licenseManagerLock); LicenseManager.CurrentContext = oldContext;
            }
          }
        }
        else lob = LicenseManager.Validate(typeof(Cccharge), this);
      }
    }

    /// <summary>
    /// The license, when present, is released and cleared before the core object. Clearing lob
    /// makes a second call skip the license.
    /// </summary>
    void MyDispose() {
      if (lob != null) { lob.Dispose(); lob = null; }
      obj.Dispose(); }
    protected override void Dispose(bool disposing) {
      // base.Dispose runs in finally, so container removal and the Disposed event still happen
      // when releasing the core object throws.
      try { MyDispose();  }
      finally { base.Dispose(disposing); }
    }

    /// <summary>
    ///   displays version / licensing information
    /// </summary>
    [ParenthesizePropertyName(true)]
    [Editor(typeof(AboutCcchargeTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
    public String About {
      get {
	// Always returns an empty string, and the setter ignores its value. The property exists only
	// to host the design-time About editor.
	String v = "";
        return v;
      }
      set {
	
      }
    }





    /// <summary>
    ///   Information about errors during data delivery.
    /// </summary>
    public delegate void OnErrorHandler(object sender, CcchargeErrorEventArgs e);
    [Description("Information about errors during data delivery.")]
    public event OnErrorHandler OnError;

    /// <summary>
    ///   Shows the progress of the QuickBooks connection.
    /// </summary>
    public delegate void OnStatusHandler(object sender, CcchargeStatusEventArgs e);
    [Description("Shows the progress of the QuickBooks connection.")]
    public event OnStatusHandler OnStatus;

    /// <summary>
    ///   Fired when a warning occurs.
    /// </summary>
    public delegate void OnWarningHandler(object sender, CcchargeWarningEventArgs e);
    [Description("Fired when a warning occurs.")]
    public event OnWarningHandler OnWarning;

    /// <summary>
    /// A null value, or a control on the calling thread, means handlers run directly on the thread
    /// that raised the event.
    /// </summary>
    private System.Windows.Forms.Control invoker;
    /// <summary>
    ///   If set to a valid Control, all event calls are synchronized through it.
    /// </summary>
    [Description("If set to a valid Control, all event calls are synchronized through it.")]
    [Browsable(true)]
    public System.Windows.Forms.Control InvokeThrough {
      get { return invoker; }
      set { invoker = value; }
    }

    // The engine fires its events through EventSink; they reach the handlers below.
    void core.EventSink.b(int errorCode, core.j2cs.ibq41n description) { ((core.RInterface)this).Error(errorCode, description); }
    void core.EventSink.a(core.j2cs.ibq41n message) { ((core.RInterface)this).Status(message); }
    void core.EventSink.a(int code, core.j2cs.ibq41n description) { ((core.RInterface)this).Warning(code, description); }

    /// <summary>
    /// Raised by the core object. Nothing happens when no handler is attached.
    /// </summary>
    void core.RInterface.Error(int errorCode, core.j2cs.JString description) {
      if (OnError != null) {
	CcchargeErrorEventArgs e = new CcchargeErrorEventArgs();
	e._ErrorCode = errorCode;
      e._Description = (string) description;

	try {
	  // When InvokeThrough is set and the call comes from a non-UI thread, the handler is
	  // marshalled onto that control's thread. This thread then polls every 10 ms until the
	  // handler completes, so the event stays synchronous for the core object.
	  if (invoker != null && invoker.InvokeRequired) {
	    IAsyncResult res = invoker.BeginInvoke(OnError, new Object[] {this, e});
	  
	    object o = this;
	    lock (o) { while (!res.IsCompleted) Monitor.Wait(o, 10); }
	    // EndInvoke rethrows any exception the handler raised on the UI thread, so it reaches the
	    // catch below just like a direct call.
	    invoker.EndInvoke(res);
	  }
	  else OnError(this, e);
	}
	catch (Exception exc) { core.RError ex = new core.RError(exc); if (!obj.get_EventMask()) throw ex; }
      }
    }
    /// <summary>
    /// Same dispatch rules as Error: the handler is marshalled through InvokeThrough when needed,
    /// and exceptions are filtered by the event mask.
    /// </summary>
    void core.RInterface.Status(core.j2cs.JString message) {
      if (OnStatus != null) {
	CcchargeStatusEventArgs e = new CcchargeStatusEventArgs();
	e._Message = (string) message;

	try {
	  if (invoker != null && invoker.InvokeRequired) {
	    IAsyncResult res = invoker.BeginInvoke(OnStatus, new Object[] {this, e});
	  
	    object o = this;
	    lock (o) { while (!res.IsCompleted) Monitor.Wait(o, 10); }
	    invoker.EndInvoke(res);
	  }
	  else OnStatus(this, e);
	}
	catch (Exception exc) { core.RError ex = new core.RError(exc); if (!obj.get_EventMask()) throw ex; }
      }
    }
    /// <summary>
    /// Same dispatch rules as Error: the handler is marshalled through InvokeThrough when needed,
    /// and exceptions are filtered by the event mask.
    /// </summary>
    void core.RInterface.Warning(int code, core.j2cs.JString description) {
      if (OnWarning != null) {
	CcchargeWarningEventArgs e = new CcchargeWarningEventArgs();
	e._Code = code;
      e._Description = (string) description;

	try {
	  if (invoker != null && invoker.InvokeRequired) {
	    IAsyncResult res = invoker.BeginInvoke(OnWarning, new Object[] {this, e});
	  
	    object o = this;
	    lock (o) { while (!res.IsCompleted) Monitor.Wait(o, 10); }
	    invoker.EndInvoke(res);
	  }
	  else OnWarning(this, e);
	}
	catch (Exception exc) { core.RError ex = new core.RError(exc); if (!obj.get_EventMask()) throw ex; }
      }
    }

    /// <summary>
    ///   Reference to the bank or credit card company.
    /// </summary>
    [Description("Reference to the bank or credit card company.")]
    [Browsable(true)]
    [DefaultValue("")]
    [Category("CCCharge")]
    public string AccountName {
      // The getter never wraps errors, unlike the setter, so any core error here reaches the
      // caller unconverted.
      get {
        string _v = (string) obj.get_AccountName();
        return _v;
      }
      set {
        try { obj.set_AccountName((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   Reference to the bank or credit card company.
    /// </summary>
    [Description("Reference to the bank or credit card company.")]
    [Browsable(true)]
    [DefaultValue("")]
    [Category("CCCharge")]
    public string AccountId {
      get {
        string _v = (string) obj.get_AccountId();
        return _v;
      }
      set {
        try { obj.set_AccountId((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   Amount of transaction.
    /// </summary>
    [Description("Amount of transaction.")]
    [Browsable(true)]
    [DefaultValue(0)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("CCCharge")]
    public int Amount {
      // There is no setter. The value can only come from the core object, for example after Get or
      // AXMImport. It is in thousandths, so 2500 means 2.50.
      get {
        int _v = (int) obj.get_Amount();
        return _v;
      }
    }

    /// <summary>
    ///   Expense line property: Account name (General Ledger only).
    /// </summary>
    public ExpenseAccountNameIndexer ExpenseAccountName {
      get { return _ExpenseAccountName; }
      set { _ExpenseAccountName = value; }
    }
    private ExpenseAccountNameIndexer _ExpenseAccountName;

    /// <summary>
    ///   Expense line property: Account id (General Ledger only).
    /// </summary>
    public ExpenseAccountIdIndexer ExpenseAccountId {
      get { return _ExpenseAccountId; }
      set { _ExpenseAccountId = value; }
    }
    private ExpenseAccountIdIndexer _ExpenseAccountId;

    /// <summary>
    ///   Expense line property: Amount of transaction in thousandths.
    /// </summary>
    public ExpenseAmountIndexer ExpenseAmount {
      get { return _ExpenseAmount; }
      set { _ExpenseAmount = value; }
    }
    private ExpenseAmountIndexer _ExpenseAmount;

    /// <summary>
    ///   Expense line property: Class the expense is booked to.
    /// </summary>
    public ExpenseClassNameIndexer ExpenseClassName {
      get { return _ExpenseClassName; }
      set { _ExpenseClassName = value; }
    }
    private ExpenseClassNameIndexer _ExpenseClassName;

    /// <summary>
    ///   Expense line property: Class id the expense is booked to.
    /// </summary>
    public ExpenseClassIdIndexer ExpenseClassId {
      get { return _ExpenseClassId; }
      set { _ExpenseClassId = value; }
    }
    private ExpenseClassIdIndexer _ExpenseClassId;

    /// <summary>
    ///   Expense line property: Number of expenses.
    /// </summary>
    [Description("Expense line property: Number of expenses.")]
    [Browsable(false)]
    [DefaultValue(0)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("CCCharge")]
    public int ExpenseCount {
      get {
        int _v = (int) obj.get_ExpenseCount();
        return _v;
      }
      // The line count is held by the core object. Line indexers are addressed against this count,
      // so set the count before filling the line values.
      set {
        try { obj.set_ExpenseCount(value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   Expense line property: Customer name.
    /// </summary>
    public ExpenseCustomerNameIndexer ExpenseCustomerName {
      get { return _ExpenseCustomerName; }
      set { _ExpenseCustomerName = value; }
    }
    private ExpenseCustomerNameIndexer _ExpenseCustomerName;

    /// <summary>
    ///   Expense line property: Customer id.
    /// </summary>
    public ExpenseCustomerIdIndexer ExpenseCustomerId {
      get { return _ExpenseCustomerId; }
      set { _ExpenseCustomerId = value; }
    }
    private ExpenseCustomerIdIndexer _ExpenseCustomerId;

    /// <summary>
    ///   Expense line property: Memo.
    /// </summary>
    public ExpenseMemoIndexer ExpenseMemo {
      get { return _ExpenseMemo; }
      set { _ExpenseMemo = value; }
    }
    private ExpenseMemoIndexer _ExpenseMemo;

    /// <summary>
    ///   Expense line property: BillableStatus - Billable, NotBillable, HasBeenBilled.
    /// </summary>
    public ExpenseBillableStatusIndexer ExpenseBillableStatus {
      get { return _ExpenseBillableStatus; }
      set { _ExpenseBillableStatus = value; }
    }
    private ExpenseBillableStatusIndexer _ExpenseBillableStatus;

    /// <summary>
    ///   An alphanumerical identifier generated by the server.
    /// </summary>
    [Description("An alphanumerical identifier generated by the server.")]
    [Browsable(false)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("CCCharge")]
    public string RefId {
      // There is no setter, because this identifier comes back from the server rather than from
      // the caller.
      get {
        string _v = (string) obj.get_RefId();
        return _v;
      }
    }

    /// <summary>
    ///   Memo to appear on internal reports only.
    /// </summary>
    [Description("Memo to appear on internal reports only.")]
    [Browsable(true)]
    [DefaultValue("")]
    [Category("CCCharge")]
    public string Memo {
      get {
        string _v = (string) obj.get_Memo();
        return _v;
      }
      set {
        try { obj.set_Memo((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   Reference to entity from whom merchandise was purchased.
    /// </summary>
    [Description("Reference to entity from whom merchandise was purchased.")]
    [Browsable(true)]
    [DefaultValue("")]
    [Category("CCCharge")]
    public string PayeeName {
      get {
        string _v = (string) obj.get_PayeeName();
        return _v;
      }
      set {
        try { obj.set_PayeeName((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   Reference to entity from whom merchandise was purchased.
    /// </summary>
    [Description("Reference to entity from whom merchandise was purchased.")]
    [Browsable(true)]
    [DefaultValue("")]
    [Category("CCCharge")]
    public string PayeeId {
      get {
        string _v = (string) obj.get_PayeeId();
        return _v;
      }
      set {
        try { obj.set_PayeeId((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   The last XML response aggregate received from QuickBooks.
    /// </summary>
    [Description("The last XML response aggregate received from QuickBooks.")]
    [Browsable(true)]
    [DefaultValue("")]
    [Category("CCCharge")]
    public string QBResponseAggregate {
      get {
        string _v = (string) obj.get_QBResponseAggregate();
        return _v;
      }
      set {
        try { obj.set_QBResponseAggregate((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   An aggregate consisting of various QuickBooks connection properties.
    /// </summary>
    [Description("An aggregate consisting of various QuickBooks connection properties.")]
    [Browsable(true)]
    [DefaultValue("")]
    [Category("CCCharge")]
    public string QBConnectionString {
      get {
        string _v = (string) obj.get_QBConnectionString();
        return _v;
      }
      set {
        try { obj.set_QBConnectionString((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   The file currently open in QuickBooks.
    /// </summary>
    [Description("The file currently open in QuickBooks.")]
    [Browsable(false)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("CCCharge")]
    public string QBOpenCompanyFile {
      get {
        string _v = (string) obj.get_QBOpenCompanyFile();
        return _v;
      }
    }

    /// <summary>
    ///   The mode of connection to QuickBooks.
    /// </summary>
    [Description("The mode of connection to QuickBooks.")]
    [Browsable(true)]
    [DefaultValue(0)]
    [Category("CCCharge")]
    public CcchargeQBConnectionModes QBConnectionMode {
      get {
        // The core integer is cast straight to the enum without a range check, so a value outside
        // the defined members comes back as an unnamed enum value.
        CcchargeQBConnectionModes _v = (CcchargeQBConnectionModes) obj.get_QBConnectionMode();
        return _v;
      }
      set {
        // The enum is passed to the core object as its underlying integer. 0 is the value the
        // constructor sets.
        try { obj.set_QBConnectionMode((int) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   The Id of the next message to be sent to QuickBooks.
    /// </summary>
    [Description("The Id of the next message to be sent to QuickBooks.")]
    [Browsable(false)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("CCCharge")]
    public string QBRequestId {
      get {
        string _v = (string) obj.get_QBRequestId();
        return _v;
      }
      set {
        try { obj.set_QBRequestId((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   The version of QBXML used in the outgoing message.
    /// </summary>
    [Description("The version of QBXML used in the outgoing message.")]
    [Browsable(false)]
    [DefaultValue("3.0")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("CCCharge")]
    public string QBXMLVersion {
      get {
        string _v = (string) obj.get_QBXMLVersion();
        return _v;
      }
      set {
        try { obj.set_QBXMLVersion((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   Reference number for the transaction.
    /// </summary>
    [Description("Reference number for the transaction.")]
    [Browsable(true)]
    [DefaultValue("")]
    [Category("CCCharge")]
    public string RefNumber {
      get {
        string _v = (string) obj.get_RefNumber();
        return _v;
      }
      set {
        try { obj.set_RefNumber((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   Item: Line item name.
    /// </summary>
    public ItemNameIndexer ItemName {
      get { return _ItemName; }
      set { _ItemName = value; }
    }
    private ItemNameIndexer _ItemName;

    /// <summary>
    ///   Item: Line item unique identifier.
    /// </summary>
    public ItemIdIndexer ItemId {
      get { return _ItemId; }
      set { _ItemId = value; }
    }
    private ItemIdIndexer _ItemId;

    /// <summary>
    ///   Item: Amount of transaction in thousandths.
    /// </summary>
    public ItemAmountIndexer ItemAmount {
      get { return _ItemAmount; }
      set { _ItemAmount = value; }
    }
    private ItemAmountIndexer _ItemAmount;

    /// <summary>
    ///   Item: Class assigned to the item.
    /// </summary>
    public ItemClassNameIndexer ItemClassName {
      get { return _ItemClassName; }
      set { _ItemClassName = value; }
    }
    private ItemClassNameIndexer _ItemClassName;

    /// <summary>
    ///   Item: Class identifier.
    /// </summary>
    public ItemClassIdIndexer ItemClassId {
      get { return _ItemClassId; }
      set { _ItemClassId = value; }
    }
    private ItemClassIdIndexer _ItemClassId;

    /// <summary>
    ///   Item: Cost of item.
    /// </summary>
    public ItemCostIndexer ItemCost {
      get { return _ItemCost; }
      set { _ItemCost = value; }
    }
    private ItemCostIndexer _ItemCost;

    /// <summary>
    ///   Number of line items.
    /// </summary>
    [Description("Number of line items.")]
    [Browsable(false)]
    [DefaultValue(0)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("CCCharge")]
    public int ItemCount {
      get {
        int _v = (int) obj.get_ItemCount();
        return _v;
      }
      // The line count is held by the core object. Line indexers are addressed against this count,
      // so set the count before filling the line values.
      set {
        try { obj.set_ItemCount(value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   Item: Customer name.
    /// </summary>
    public ItemCustomerNameIndexer ItemCustomerName {
      get { return _ItemCustomerName; }
      set { _ItemCustomerName = value; }
    }
    private ItemCustomerNameIndexer _ItemCustomerName;

    /// <summary>
    ///   Item: Customer identifier.
    /// </summary>
    public ItemCustomerIdIndexer ItemCustomerId {
      get { return _ItemCustomerId; }
      set { _ItemCustomerId = value; }
    }
    private ItemCustomerIdIndexer _ItemCustomerId;

    /// <summary>
    ///   Item: Description.
    /// </summary>
    public ItemDescriptionIndexer ItemDescription {
      get { return _ItemDescription; }
      set { _ItemDescription = value; }
    }
    private ItemDescriptionIndexer _ItemDescription;

    /// <summary>
    ///   Item: Group
    /// </summary>
    public ItemGroupNameIndexer ItemGroupName {
      get { return _ItemGroupName; }
      set { _ItemGroupName = value; }
    }
    private ItemGroupNameIndexer _ItemGroupName;

    /// <summary>
    ///   Item: Group Id
    /// </summary>
    public ItemGroupIdIndexer ItemGroupId {
      get { return _ItemGroupId; }
      set { _ItemGroupId = value; }
    }
    private ItemGroupIdIndexer _ItemGroupId;

    /// <summary>
    ///   Item: Quantity
    /// </summary>
    public ItemQuantityIndexer ItemQuantity {
      get { return _ItemQuantity; }
      set { _ItemQuantity = value; }
    }
    private ItemQuantityIndexer _ItemQuantity;

    /// <summary>
    ///   Item: BillableStatus - Billable, NotBillable, HasBeenBilled.
    /// </summary>
    public ItemBillableStatusIndexer ItemBillableStatus {
      get { return _ItemBillableStatus; }
      set { _ItemBillableStatus = value; }
    }
    private ItemBillableStatusIndexer _ItemBillableStatus;

    /// <summary>
    ///   Date of transaction.
    /// </summary>
    [Description("Date of transaction.")]
    [Browsable(true)]
    [DefaultValue("")]
    [Category("CCCharge")]
    public string TransactionDate {
      get {
        string _v = (string) obj.get_TransactionDate();
        return _v;
      }
      set {
        try { obj.set_TransactionDate((core.j2cs.JString) value); }
        catch (core.RError re) { throw new IBizQBCcchargeException(re); }
      }
    }

    /// <summary>
    ///   Request aggregate for an Add.
    /// </summary>
    [Description("Request aggregate for an Add.")]
    [Browsable(true)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("CCCharge")]
    public string QBAddRequestAggregate {
      // This aggregate is produced by the core object from the current properties and has no
      // setter here.
      get {
        string _v = (string) obj.get_QBAddRequestAggregate();
        return _v;
      }
    }


    /// <summary>
    ///   Allows the user to add a configuration setting.
    /// </summary>
    public string Config(string configurationString) {
      // The setting string is handed through unchanged, and the core object's reply is returned as
      // a string.
      try { return (string) obj.Config((core.j2cs.JString) configurationString); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Adds a charge to the company file.
    /// </summary>
    public void Add() {
      // Only core RError failures are converted. Any other exception type passes through
      // unchanged.
      try { obj.Add(); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Deletes the charge referred to by RefId or Id.
    /// </summary>
    public void Delete() {
      try { obj.Delete(); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Returns a charge transaction for the given id.
    /// </summary>
    public void Get(string id) {
      // The id is converted to the core string type before the call.
      try { obj.Get((core.j2cs.JString) id); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Resets the component to its initial state.
    /// </summary>
    public void Reset() {
      try { obj.Reset(); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Opens a connection to QuickBooks.
    /// </summary>
    public void OpenQBConnection() {
      try { obj.OpenQBConnection(); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Closes the connection to QuickBooks.
    /// </summary>
    public void CloseQBConnection() {
      try { obj.CloseQBConnection(); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Imports the given AXM into the component's properties.
    /// </summary>
    public void AXMImport(string XMLData) {
      // Replaces the component's property values with those taken from the given XML.
      try { obj.AXMImport((core.j2cs.JString) XMLData); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Takes the properties and returns the corresponding AXM aggregate.
    /// </summary>
    public string AXMExport() {
      try { return (string) obj.AXMExport(); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Executes the qbXML method corresponding to AXM class.
    /// </summary>
    public void WebExport() {
      try { obj.WebExport(); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Checks the progress of a request.
    /// </summary>
    public string CheckRequestStatus(string requestId) {
      // Returns the core object's status text for the given request id.
      try { return (string) obj.CheckRequestStatus((core.j2cs.JString) requestId); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Returns the value of the specified QuickBooks custom field.
    /// </summary>
    public string GetCustomField(string fieldName) {
      try { return (string) obj.GetCustomField((core.j2cs.JString) fieldName); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Specifies the value of a QuickBooks custom field.
    /// </summary>
    public void SetCustomField(string fieldName, string fieldValue) {
      try { obj.SetCustomField((core.j2cs.JString) fieldName, (core.j2cs.JString) fieldValue); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
    
    /// <summary>
    ///   Cancel the current operation.
    /// </summary>
    public void Cancel() {
      try { obj.Cancel(); }
      catch (core.RError re) { throw new IBizQBCcchargeException(re); }
    }
  }
  #pragma warning restore 1591
}
