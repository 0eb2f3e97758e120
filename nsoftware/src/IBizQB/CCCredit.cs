/*
 * Wraps a CreditCardCredit instance, held in obj, as a designer-visible Component. The record
 * properties, indexers and methods pass their values to members of obj, converting strings with
 * ibq41n.a. They turn an ibq41ea raised by a setter or method into an IBizQBCccreditException. The
 * constructor builds obj, creates one indexer object per line field that all share that obj, sends
 * starting values through the same calls the setters use, and then runs a license check with four
 * branches: an init string, a local web request, any other web request at run time, and everything
 * else. Callbacks arrive through the explicit EventSink members, which hand them to the OnError,
 * OnStatus and OnWarning subscribers, on the InvokeThrough control's thread when that is required.
 * Disposal releases any license the check kept and then obj.
 */
using System;
using System.Windows.Forms;
using nsoftware.core;
using nsoftware.core.j2cs;
using nsoftware.IBizQB;
using System.ComponentModel;
using System.Drawing.Design;
using System.Runtime.CompilerServices;
using System.Security.Permissions;
namespace nsoftware.IBizQB {
 /// <summary>
 /// LicenseProvider names CccreditExtraValues as the provider that both LicenseManager.Validate
 /// calls in the constructor consult; DefaultEvent makes OnWarning the event a designer opens by
 /// default.
 /// </summary>
 [LicenseProvider(typeof(CccreditExtraValues))]
 [DefaultEvent("OnWarning")]
 public class Cccredit : System.ComponentModel.Component, ibq41ay {
  /// <summary>
  /// The single back-end object; every indexer built in the constructor stores this same instance,
  /// so all reads and writes act on one shared record.
  /// </summary>
  internal CreditCardCredit obj;
  /// <summary>
  /// License returned by the last Validate branch; it stays null after an init string, a local
  /// request or the web-runtime branch, and MyDispose touches it only when set.
  /// </summary>
  private License lob;
  
  /// <summary>
  /// Returns HttpContext.Current typed as object, which is null when no web request is in progress.
  /// </summary>
  private static object GetHttpContextBase() {
   System.Web.HttpContext ctx = System.Web.HttpContext.Current;
   return ctx;
  }
  
  /// <summary>
  /// Gives the current HttpContext, or null when there is none or when reading it throws, so
  /// callers only need a null test.
  /// </summary>
  private static object GetHttpContext() {
   try {
    return GetHttpContextBase();
   }
   catch {
    return null;
   }
  }
  
  private static bool FromLocalHostBase() {
    object httpContext = GetHttpContext();
    if (httpContext != null) {
     try {
      System.Web.HttpContext ctx = (System.Web.HttpContext) (httpContext);
      string localHostIp = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
      if (ctx.Request.UserHostAddress.Equals(localHostIp)) {
        return true;
      }
      if (ctx.Request.UserHostAddress.StartsWith("127.0.0.")) {
        return true;
      }
     } catch (System.Exception devEx) {
     }
    }
    return false;
  }
  
  /// <summary>
  /// Outer guard so that any exception escaping FromLocalHostBase still yields false; the
  /// constructor uses a true result to skip license validation.
  /// </summary>
  private static bool FromLocalHost() {
    try {
      return FromLocalHostBase();
    }
    catch {
      return false;
    }
  }
  
  /// <summary>
  /// Each shorter constructor forwards to the two-argument one, filling what it omits with null.
  /// </summary>
  public Cccredit() : this(null, null) {
  }
  
  public Cccredit(IContainer container) : this(container, null) {
  }
  
  public Cccredit(string initstr) : this(null, initstr) {
  }
  
  /// <summary>
  /// Adds the component to the container when one is given, then builds obj, the indexers and the
  /// starting values, and finally checks the license. An ibq41ea raised while setting up obj is
  /// swallowed, so construction still reaches the license check; a failed Validate in the last
  /// branch throws out of the constructor instead.
  /// </summary>
  public Cccredit(IContainer container, string initstr) {
   string ics = initstr;
   if (container != null) container.Add(this);
   try {
    // obj receives this instance for both parameters; it has to exist before the indexers, because
    // each indexer casts and stores it.
    obj = new CreditCardCredit(this, this);
    // Each indexer object wraps the same obj, so assigning through any of them changes the one
    // shared record.
    ExpenseAccountName = new ExpenseAccountNameIndexer(obj);
    ExpenseAccountId = new ExpenseAccountIdIndexer(obj);
    ExpenseAmount = new ExpenseAmountIndexer(obj);
    ExpenseClassName = new ExpenseClassNameIndexer(obj);
    ExpenseClassId = new ExpenseClassIdIndexer(obj);
    ExpenseCustomerName = new ExpenseCustomerNameIndexer(obj);
    ExpenseCustomerId = new ExpenseCustomerIdIndexer(obj);
    ExpenseMemo = new ExpenseMemoIndexer(obj);
    ExpenseBillableStatus = new ExpenseBillableStatusIndexer(obj);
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
     // Starting values go through the same calls the AccountName, AccountId, Memo, PayeeName,
     // PayeeId, QBResponseAggregate and QBConnectionString setters make. QBConnectionMode then
     // gets 0 through ibq41ep, matching its DefaultValue(0), and the RefNumber and TransactionDate
     // calls follow.
     obj.d(ibq41n.a(""));
     obj.e(ibq41n.a(""));
     obj.k(ibq41n.a(""));
     obj.f(ibq41n.a(""));
     obj.a(ibq41n.a(""));
     obj.db(ibq41n.a(""));
     obj.au(ibq41n.a(""));
     ((ibq41ep) obj).an(0);
     obj.j(ibq41n.a(""));
     obj.l(ibq41n.a(""));
    }
    catch (ibq41ea ex) {
    }
    // An init string takes precedence: ibq41dh.a gets the code 34, this type and the string, and
    // no LicenseManager call is made.
    if (ics != null) {
      ibq41dh.a(34, typeof(Cccredit), ics);
    } else {
      // A request from this machine returns here, leaving lob null and skipping both Validate
      // calls.
      if (FromLocalHost()) {
        return;
      }
      // Inside a web request at run time the check runs under a temporarily swapped license
      // context; the lock on typeof(LicenseManager) serializes the swap among instances entering
      // this branch, so one cannot overwrite another's saved context.
      if ((GetHttpContext() != null) && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)) {
        lock (typeof(LicenseManager)) {
          LicenseContext ctx = LicenseManager.CurrentContext;
          try {
            // The context is replaced before LockContext because CurrentContext cannot be assigned
            // while it is locked.
            LicenseManager.CurrentContext = new ibq41cp();
            LicenseManager.LockContext(licenseManagerLock);
            // The license returned here is not stored, so lob remains null in this branch.
            LicenseManager.Validate(typeof(Cccredit), this);
          } catch (System.Exception devEx) {
            // A failed validation is not rethrown; ibq41dh.a receives code 34, this type and a
            // zero counter by reference, and construction completes.
            int licenseCheck = 0;
            ibq41dh.a(34, typeof(Cccredit), ref licenseCheck);
          }
          finally {
            // Unlocking must come first and use the same licenseManagerLock object given to
            // LockContext; only then can the saved context be restored, whether or not Validate
            // threw.
            LicenseManager.UnlockContext(licenseManagerLock);
            LicenseManager.CurrentContext = ctx;
          }
        }
      } else {
        // Reached outside a web request or at design time; Validate throws LicenseException when
        // no license is granted, and a granted one is kept in lob for disposal.
        lob = LicenseManager.Validate(typeof(Cccredit), this);
      }
    }
  }
  
  /// <summary>
  /// Static key passed to both LockContext and UnlockContext; every instance shares it, so each
  /// unlock presents the identical object the lock used.
  /// </summary>
  private readonly static object licenseManagerLock = new object();
  
  /// <summary>
  /// lob is disposed and cleared so a second call skips it; obj is disposed on every call.
  /// </summary>
  void MyDispose() {
   if (lob != null) { 
    lob.Dispose();
    lob = null;
   }
   obj.Dispose();
  }
  
  /// <summary>
  /// MyDispose runs whatever the disposing flag says; the finally ensures Component's own disposal
  /// still runs if MyDispose throws.
  /// </summary>
  protected override void Dispose(bool disposing) {
   try { MyDispose(); }
   finally { base.Dispose(disposing); }
  }
  
  #region Properties
  
  /// <summary>
  /// Design-time entry only: the getter always returns an empty string, the setter discards its
  /// value, and the Editor attribute attaches AboutCccreditTypeEditor in the property grid.
  /// </summary>
  [ParenthesizePropertyName(true)]
  [Editor(typeof(AboutCccreditTypeEditor), typeof(UITypeEditor))]
  public string About {
   get { return ""; }
   set { }
  }
  #endregion Properties
  
  // Event wrappers
  
  private OnErrorHandler onErrorHandler;
  
  /// <summary>
  /// Backing delegates for the three events; the sink methods read them directly and test for null
  /// before building any event arguments.
  /// </summary>
  private OnStatusHandler onStatusHandler;
  
  private OnWarningHandler onWarningHandler;
  
  #region Events
  
  [DescriptionAttribute("Information about errors during data delivery.")]
  public event OnErrorHandler OnError {
   // Synchronized accessors lock this instance, so concurrent subscribe and unsubscribe calls
   // cannot lose a change to the combined delegate.
   [MethodImpl(MethodImplOptions.Synchronized)]
   add { onErrorHandler += value; }
   [MethodImpl(MethodImplOptions.Synchronized)]
   remove { onErrorHandler -= value; }
  }
  
  [DescriptionAttribute("Shows the progress of the QuickBooks connection.")]
  public event OnStatusHandler OnStatus {
   [MethodImpl(MethodImplOptions.Synchronized)]
   add { onStatusHandler += value; }
   [MethodImpl(MethodImplOptions.Synchronized)]
   remove { onStatusHandler -= value; }
  }
  #endregion Events
  
  [DescriptionAttribute("Fired when a warning occurs.")]
  public event OnWarningHandler OnWarning {
   [MethodImpl(MethodImplOptions.Synchronized)]
   add { onWarningHandler += value; }
   [MethodImpl(MethodImplOptions.Synchronized)]
   remove { onWarningHandler -= value; }
  }
  
  /// <summary>
  /// Null by default, in which case handlers run on whichever thread obj calls the sink on.
  /// </summary>
  private Control invoker = null;
  
  /// <summary>
  /// Marshalling happens only when the assigned control reports InvokeRequired, so a control owned
  /// by the calling thread gets direct calls.
  /// </summary>
  [DescriptionAttribute("If set to a valid Control, all event calls are synchronized through it.")]
  [Browsable(true)]
  public Control InvokeThrough
  {
    get {
      return invoker;
    }
    set {
      invoker = value;
    }
  }
  
  /// <summary>
  /// Error sink: fills CccreditErrorEventArgs with the code and converted description, then runs
  /// the subscribers directly or through InvokeThrough. With no subscribers nothing is built or
  /// raised.
  /// </summary>
  void EventSink.b(int errorCode, ibq41n description) {
    if (onErrorHandler != null) {
      CccreditErrorEventArgs e = new CccreditErrorEventArgs();
      e._ErrorCode = errorCode;
      e._Description = (ibq41n.a(description));
      
      try {
        if ((invoker != null) && invoker.InvokeRequired) {
          // BeginInvoke queues the handler on the control's thread, and this thread polls every 10
          // ms until it completes before calling EndInvoke, so the sink still returns only after
          // the handlers have run.
          IAsyncResult iar = invoker.BeginInvoke(onErrorHandler, new object[] {(object)this, e});
          while (!iar.IsCompleted) {
            System.Threading.Thread.Sleep(10);
          }
          invoker.EndInvoke(iar);
        }
        else {
          onErrorHandler(this, e);
        }
      }
      catch (System.Exception ex) {
        // A handler exception is wrapped in ibq41ea; it is dropped when obj.c9() returns true and
        // otherwise thrown to the caller of this sink.
        ibq41ea ex2 = new ibq41ea(ex);
        if (obj.c9()) return;
        throw ex2;
      }
    }
  }
  
  /// <summary>
  /// Status sink: same dispatch and exception handling as the error sink, carrying only the
  /// converted message.
  /// </summary>
  void EventSink.a(ibq41n message) {
    if (onStatusHandler != null) {
      CccreditStatusEventArgs e = new CccreditStatusEventArgs();
      e._Message = (ibq41n.a(message));
      
      try {
        if ((invoker != null) && invoker.InvokeRequired) {
          IAsyncResult iar = invoker.BeginInvoke(onStatusHandler, new object[] {(object)this, e});
          while (!iar.IsCompleted) {
            System.Threading.Thread.Sleep(10);
          }
          invoker.EndInvoke(iar);
        }
        else {
          onStatusHandler(this, e);
        }
      }
      catch (System.Exception ex) {
        ibq41ea ex2 = new ibq41ea(ex);
        if (obj.c9()) return;
        throw ex2;
      }
    }
  }
  
  /// <summary>
  /// Warning sink, told apart from the status overload by its int code; dispatch and exception
  /// handling match the error sink.
  /// </summary>
  void EventSink.a(int code, ibq41n description) {
    if (onWarningHandler != null) {
      CccreditWarningEventArgs e = new CccreditWarningEventArgs();
      e._Code = code;
      e._Description = (ibq41n.a(description));
      
      try {
        if ((invoker != null) && invoker.InvokeRequired) {
          IAsyncResult iar = invoker.BeginInvoke(onWarningHandler, new object[] {(object)this, e});
          while (!iar.IsCompleted) {
            System.Threading.Thread.Sleep(10);
          }
          invoker.EndInvoke(iar);
        }
        else {
          onWarningHandler(this, e);
        }
      }
      catch (System.Exception ex) {
        ibq41ea ex2 = new ibq41ea(ex);
        if (obj.c9()) return;
        throw ex2;
      }
    }
  }
  
  #region QBRecordProperties
  #region Account
  
  /// <summary>
  /// The getter converts obj.b() with ibq41n.a and does not catch; the setter converts the value
  /// and maps an ibq41ea into IBizQBCccreditException. Every read-write string property below
  /// follows this pattern.
  /// </summary>
  [DescriptionAttribute("Reference to the bank or credit card company.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  public string AccountName {
   get {
    string value = ibq41n.a(obj.b());
    return value;
   }
   set {
    try {
     obj.d(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  [DescriptionAttribute("Reference to the bank or credit card company.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  public string AccountId {
   get {
    string value = ibq41n.a(obj.a());
    return value;
   }
   set {
    try {
     obj.e(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  /// <summary>
  /// Read-only and hidden from designer serialization; obj.k() is the parameterless overload,
  /// distinct from the k(string) the Memo setter calls, and its int is returned unchanged.
  /// </summary>
  [DescriptionAttribute("Amount of transaction.")]
  [Category("CCCredit")]
  [DefaultValue(0)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [Browsable(true)]
  public int Amount {
   get {
    int value = obj.k();
    return value;
   }
  }
  #endregion Account
  #region Expense
  #region ExpenseAccountName
  
  /// <summary>
  /// Field behind the public indexer property; since that property has a setter, callers can
  /// replace the object, for example with null or another instance's indexer.
  /// </summary>
  private ExpenseAccountNameIndexer _ExpenseAccountName;
  
  public ExpenseAccountNameIndexer ExpenseAccountName {
   get { return _ExpenseAccountName; }
   set { _ExpenseAccountName = value; }
  }
  
  /// <summary>
  /// Exposes one expense-line field by position: the getter passes the index to obj.c and converts
  /// the result, and the setter converts the value and passes it to obj.h with the index. No range
  /// check happens here; anything obj rejects comes back as IBizQBCccreditException.
  /// </summary>
  public class ExpenseAccountNameIndexer {
   private CreditCardCredit obj;
    
   /// <summary>
   /// Takes object and casts, so any argument that is not a CreditCardCredit fails with
   /// InvalidCastException here.
   /// </summary>
   internal ExpenseAccountNameIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.c(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.h(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ExpenseAccountName
  #region ExpenseAccountId
  
  private ExpenseAccountIdIndexer _ExpenseAccountId;
  
  public ExpenseAccountIdIndexer ExpenseAccountId {
   get { return _ExpenseAccountId; }
   set { _ExpenseAccountId = value; }
  }
  
  public class ExpenseAccountIdIndexer {
   private CreditCardCredit obj;
    
   internal ExpenseAccountIdIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      // The cast to ibq41bm makes a(int) resolve against that type rather than the a overloads
      // called directly on CreditCardCredit elsewhere.
      return ibq41n.a(((ibq41bm) obj).a(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.b(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ExpenseAccountId
  #region ExpenseAmount
  
  private ExpenseAmountIndexer _ExpenseAmount;
  
  public ExpenseAmountIndexer ExpenseAmount {
   get { return _ExpenseAmount; }
   set { _ExpenseAmount = value; }
  }
  
  public class ExpenseAmountIndexer {
   private CreditCardCredit obj;
    
   internal ExpenseAmountIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   /// <summary>
   /// Amounts travel as plain ints both ways, with no string conversion.
   /// </summary>
   public int this[int index] {
    get {
     try { 
      return obj.g(index);
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.a(index, value);
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ExpenseAmount
  #region ExpenseClassName
  
  private ExpenseClassNameIndexer _ExpenseClassName;
  
  public ExpenseClassNameIndexer ExpenseClassName {
   get { return _ExpenseClassName; }
   set { _ExpenseClassName = value; }
  }
  
  public class ExpenseClassNameIndexer {
   private CreditCardCredit obj;
    
   internal ExpenseClassNameIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.j(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.c(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ExpenseClassName
  #region ExpenseClassId
  
  private ExpenseClassIdIndexer _ExpenseClassId;
  
  public ExpenseClassIdIndexer ExpenseClassId {
   get { return _ExpenseClassId; }
   set { _ExpenseClassId = value; }
  }
  
  public class ExpenseClassIdIndexer {
   private CreditCardCredit obj;
    
   internal ExpenseClassIdIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(((ibq41bm) obj).d(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.a(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ExpenseClassId
  
  /// <summary>
  /// Read through obj.l() and written through obj.i(); Browsable(false) with Hidden keeps it out of
  /// the property grid and out of generated designer code.
  /// </summary>
  [DescriptionAttribute("Expense line property: Number of expenses.")]
  [Category("CCCredit")]
  [DefaultValue(0)]
  [Browsable(false)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  public int ExpenseCount {
   get {
    int value = obj.l();
    return value;
   }
   set {
    try {
     obj.i(value);
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  #region ExpenseCustomerName
  
  private ExpenseCustomerNameIndexer _ExpenseCustomerName;
  
  public ExpenseCustomerNameIndexer ExpenseCustomerName {
   get { return _ExpenseCustomerName; }
   set { _ExpenseCustomerName = value; }
  }
  
  public class ExpenseCustomerNameIndexer {
   private CreditCardCredit obj;
    
   internal ExpenseCustomerNameIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(((ibq41bm) obj).f(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.g(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ExpenseCustomerName
  #region ExpenseCustomerId
  
  private ExpenseCustomerIdIndexer _ExpenseCustomerId;
  
  public ExpenseCustomerIdIndexer ExpenseCustomerId {
   get { return _ExpenseCustomerId; }
   set { _ExpenseCustomerId = value; }
  }
  
  public class ExpenseCustomerIdIndexer {
   private CreditCardCredit obj;
    
   internal ExpenseCustomerIdIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.b(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.d(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ExpenseCustomerId
  #region ExpenseMemo
  
  private ExpenseMemoIndexer _ExpenseMemo;
  
  public ExpenseMemoIndexer ExpenseMemo {
   get { return _ExpenseMemo; }
   set { _ExpenseMemo = value; }
  }
  
  public class ExpenseMemoIndexer {
   private CreditCardCredit obj;
    
   internal ExpenseMemoIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(((ibq41bm) obj).e(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.f(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ExpenseMemo
  #region ExpenseBillableStatus
  
  private ExpenseBillableStatusIndexer _ExpenseBillableStatus;
  
  public ExpenseBillableStatusIndexer ExpenseBillableStatus {
   get { return _ExpenseBillableStatus; }
   set { _ExpenseBillableStatus = value; }
  }
  
  public class ExpenseBillableStatusIndexer {
   private CreditCardCredit obj;
    
   internal ExpenseBillableStatusIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.h(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.e(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ExpenseBillableStatus
  #endregion Expense
  #region Item
  #region ItemName
  
  private ItemNameIndexer _ItemName;
  
  public ItemNameIndexer ItemName {
   get { return _ItemName; }
   set { _ItemName = value; }
  }
  
  /// <summary>
  /// Same shape as the expense indexers, but reads through obj.u and writes through obj.t.
  /// </summary>
  public class ItemNameIndexer {
   private CreditCardCredit obj;
    
   internal ItemNameIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.u(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.t(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemName
  #region ItemId
  
  private ItemIdIndexer _ItemId;
  
  public ItemIdIndexer ItemId {
   get { return _ItemId; }
   set { _ItemId = value; }
  }
  
  public class ItemIdIndexer {
   private CreditCardCredit obj;
    
   internal ItemIdIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.p(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.l(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemId
  #region ItemAmount
  
  private ItemAmountIndexer _ItemAmount;
  
  public ItemAmountIndexer ItemAmount {
   get { return _ItemAmount; }
   set { _ItemAmount = value; }
  }
  
  public class ItemAmountIndexer {
   private CreditCardCredit obj;
    
   internal ItemAmountIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   /// <summary>
   /// Its setter calls e(int, int) through an ibq41e5 cast, so the member resolves on that type,
   /// not on CreditCardCredit.
   /// </summary>
   public int this[int index] {
    get {
     try { 
      return obj.ak(index);
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      ((ibq41e5) obj).e(index, value);
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemAmount
  #region ItemClassName
  
  private ItemClassNameIndexer _ItemClassName;
  
  public ItemClassNameIndexer ItemClassName {
   get { return _ItemClassName; }
   set { _ItemClassName = value; }
  }
  
  public class ItemClassNameIndexer {
   private CreditCardCredit obj;
    
   internal ItemClassNameIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.w(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.k(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemClassName
  #region ItemClassId
  
  private ItemClassIdIndexer _ItemClassId;
  
  public ItemClassIdIndexer ItemClassId {
   get { return _ItemClassId; }
   set { _ItemClassId = value; }
  }
  
  public class ItemClassIdIndexer {
   private CreditCardCredit obj;
    
   internal ItemClassIdIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.ag(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.n(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemClassId
  #region ItemCost
  
  private ItemCostIndexer _ItemCost;
  
  public ItemCostIndexer ItemCost {
   get { return _ItemCost; }
   set { _ItemCost = value; }
  }
  
  public class ItemCostIndexer {
   private CreditCardCredit obj;
    
   internal ItemCostIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public int this[int index] {
    get {
     try { 
      return obj.ac(index);
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      ((ibq41e5) obj).g(index, value);
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemCost
  
  /// <summary>
  /// Read through obj.am() and written through obj.m(int), and hidden from the designer like
  /// ExpenseCount.
  /// </summary>
  [DescriptionAttribute("Number of line items.")]
  [Category("CCCredit")]
  [DefaultValue(0)]
  [Browsable(false)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  public int ItemCount {
   get {
    int value = obj.am();
    return value;
   }
   set {
    try {
     obj.m(value);
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  #region ItemCustomerName
  
  private ItemCustomerNameIndexer _ItemCustomerName;
  
  public ItemCustomerNameIndexer ItemCustomerName {
   get { return _ItemCustomerName; }
   set { _ItemCustomerName = value; }
  }
  
  public class ItemCustomerNameIndexer {
   private CreditCardCredit obj;
    
   internal ItemCustomerNameIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.ah(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.m(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemCustomerName
  #region ItemCustomerId
  
  private ItemCustomerIdIndexer _ItemCustomerId;
  
  public ItemCustomerIdIndexer ItemCustomerId {
   get { return _ItemCustomerId; }
   set { _ItemCustomerId = value; }
  }
  
  public class ItemCustomerIdIndexer {
   private CreditCardCredit obj;
    
   internal ItemCustomerIdIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.y(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.u(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemCustomerId
  #region ItemDescription
  
  private ItemDescriptionIndexer _ItemDescription;
  
  public ItemDescriptionIndexer ItemDescription {
   get { return _ItemDescription; }
   set { _ItemDescription = value; }
  }
  
  public class ItemDescriptionIndexer {
   private CreditCardCredit obj;
    
   internal ItemDescriptionIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   /// <summary>
   /// obj.am has three overloads in use: no arguments for ItemCount, int here, and string for
   /// AXMImport, so the argument type decides which member runs.
   /// </summary>
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.am(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.j(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemDescription
  #region ItemGroupName
  
  private ItemGroupNameIndexer _ItemGroupName;
  
  public ItemGroupNameIndexer ItemGroupName {
   get { return _ItemGroupName; }
   set { _ItemGroupName = value; }
  }
  
  public class ItemGroupNameIndexer {
   private CreditCardCredit obj;
    
   internal ItemGroupNameIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   /// <summary>
   /// The getter goes through ibq41e5 for k(int), while the setter calls w(int, string) directly;
   /// w(int) alone is the ItemClassName getter.
   /// </summary>
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(((ibq41e5) obj).k(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.w(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemGroupName
  #region ItemGroupId
  
  private ItemGroupIdIndexer _ItemGroupId;
  
  public ItemGroupIdIndexer ItemGroupId {
   get { return _ItemGroupId; }
   set { _ItemGroupId = value; }
  }
  
  public class ItemGroupIdIndexer {
   private CreditCardCredit obj;
    
   internal ItemGroupIdIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.r(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.o(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemGroupId
  #region ItemQuantity
  
  private ItemQuantityIndexer _ItemQuantity;
  
  public ItemQuantityIndexer ItemQuantity {
   get { return _ItemQuantity; }
   set { _ItemQuantity = value; }
  }
  
  public class ItemQuantityIndexer {
   private CreditCardCredit obj;
    
   internal ItemQuantityIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public int this[int index] {
    get {
     try { 
      return obj.al(index);
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      ((ibq41e5) obj).b(index, value);
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemQuantity
  #region ItemBillableStatus
  
  private ItemBillableStatusIndexer _ItemBillableStatus;
  
  public ItemBillableStatusIndexer ItemBillableStatus {
   get { return _ItemBillableStatus; }
   set { _ItemBillableStatus = value; }
  }
  
  public class ItemBillableStatusIndexer {
   private CreditCardCredit obj;
    
   internal ItemBillableStatusIndexer(object obj) {
    this.obj = (CreditCardCredit) obj;
   }
   
   public String this[int index] {
    get {
     try { 
      return ibq41n.a(obj.ab(index));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
    set {
     try { 
      obj.r(index, ibq41n.a(value));
     }
     catch (ibq41ea ex) {
      throw new IBizQBCccreditException(ex);
     }
    }
   }
  }
  #endregion ItemBillableStatus
  #endregion Item
  #region Payment
  
  /// <summary>
  /// Read-only; the getter only converts obj.m() and offers no way to assign a value.
  /// </summary>
  [DescriptionAttribute("An alphanumerical identifier generated by the server.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(false)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  public string RefId {
   get {
    string value = ibq41n.a(obj.m());
    return value;
   }
  }
  #endregion Payment
  #region Transaction
  
  [DescriptionAttribute("Memo to appear on internal reports only.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  public string Memo {
   get {
    string value = ibq41n.a(obj.i());
    return value;
   }
   set {
    try {
     obj.k(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  [DescriptionAttribute("Reference to entity from whom merchandise was purchased.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  public string PayeeName {
   get {
    string value = ibq41n.a(obj.d());
    return value;
   }
   set {
    try {
     obj.f(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  [DescriptionAttribute("Reference to entity from whom merchandise was purchased.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  public string PayeeId {
   get {
    string value = ibq41n.a(obj.c());
    return value;
   }
   set {
    try {
     obj.a(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  /// <summary>
  /// Read-write; the constructor also resets it through the same db call.
  /// </summary>
  [DescriptionAttribute("The last XML response aggregate received from QuickBooks.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  public string QBResponseAggregate {
   get {
    string value = ibq41n.a(obj.a6());
    return value;
   }
   set {
    try {
     obj.db(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  [DescriptionAttribute("An aggregate consisting of various QuickBooks connection properties.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  public string QBConnectionString {
   get {
    string value = ibq41n.a(obj.b2());
    return value;
   }
   set {
    try {
     obj.au(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  /// <summary>
  /// Read-only and hidden; the value comes from obj.bn() on each read.
  /// </summary>
  [DescriptionAttribute("The file currently open in QuickBooks.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(false)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  public string QBOpenCompanyFile {
   get {
    string value = ibq41n.a(obj.bn());
    return value;
   }
  }
  
  /// <summary>
  /// The getter casts obj.bp()'s int straight to the enum, so an int without a named member comes
  /// back as an unnamed enum value; the setter sends the enum's int through ibq41ep.an, the call
  /// the constructor makes with 0.
  /// </summary>
  [DescriptionAttribute("The mode of connection to QuickBooks.")]
  [Category("CCCredit")]
  [DefaultValue(0)]
  [Browsable(true)]
  public CccreditQBConnectionModes QBConnectionMode {
   get {
    CccreditQBConnectionModes value = (CccreditQBConnectionModes) obj.bp();
    return value;
   }
   set {
    try {
     ((ibq41ep) obj).an((int) value);
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  [DescriptionAttribute("The Id of the next message to be sent to QuickBooks.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(false)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  public string QBRequestId {
   get {
    string value = ibq41n.a(obj.bi());
    return value;
   }
   set {
    try {
     obj.at(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  /// <summary>
  /// DefaultValue("3.0") only tells the designer which value counts as default; the constructor
  /// never calls the ak(string) setter.
  /// </summary>
  [DescriptionAttribute("The version of QBXML used in the outgoing message.")]
  [Category("CCCredit")]
  [DefaultValue("3.0")]
  [Browsable(false)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  public string QBXMLVersion {
   get {
    string value = ibq41n.a(obj.bz());
    return value;
   }
   set {
    try {
     obj.ak(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  /// <summary>
  /// Getter and setter use the j() and j(string) overloads of obj respectively.
  /// </summary>
  [DescriptionAttribute("Reference number for the transaction.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  public string RefNumber {
   get {
    string value = ibq41n.a(obj.j());
    return value;
   }
   set {
    try {
     obj.j(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  /// <summary>
  /// The date is passed through as a string; no parsing or format check happens in this class.
  /// </summary>
  [DescriptionAttribute("Date of transaction.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  public string TransactionDate {
   get {
    string value = ibq41n.a(obj.n());
    return value;
   }
   set {
    try {
     obj.l(ibq41n.a(value));
    }
    catch (ibq41ea ex) {
     throw new IBizQBCccreditException(ex);
    }
   }
  }
  
  /// <summary>
  /// Read-only; each read converts obj.a0() afresh.
  /// </summary>
  [DescriptionAttribute("Request aggregate for an Add.")]
  [Category("CCCredit")]
  [DefaultValue("")]
  [Browsable(true)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  public string QBAddRequestAggregate {
   get {
    string value = ibq41n.a(obj.a0());
    return value;
   }
  }
  #endregion Transaction
  #endregion QBRecordProperties
  #region Methods
  
  /// <summary>
  /// Converts the configuration string in and obj.bj's result out; an ibq41ea becomes
  /// IBizQBCccreditException.
  /// </summary>
  public string Config(string configurationString) {
   try {
    return ibq41n.a(obj.bj(ibq41n.a(configurationString)));
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// The methods from here on each forward to a single obj member, converting strings both ways,
  /// and catch only ibq41ea.
  /// </summary>
  public void Add() {
   try {
    obj.ai();
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  public void Delete() {
   try {
    obj.a7();
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// The id goes to the b(string) overload, distinct from b() used by AccountName and b(string,
  /// string) used by SetCustomField.
  /// </summary>
  public void Get(string id) {
   try {
    obj.b(ibq41n.a(id));
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  public void Reset() {
   try {
    obj.da();
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// Calls obj.b1(); CloseQBConnection below calls obj.b4(), and each maps an ibq41ea the same way.
  /// </summary>
  public void OpenQBConnection() {
   try {
    obj.b1();
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  public void CloseQBConnection() {
   try {
    obj.b4();
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// Uses the string overload of obj.am.
  /// </summary>
  public void AXMImport(string XMLData) {
   try {
    obj.am(ibq41n.a(XMLData));
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// Returns obj.ae()'s result converted through ibq41n.a.
  /// </summary>
  public string AXMExport() {
   try {
    return ibq41n.a(obj.ae());
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// Takes no input and returns nothing; only an ibq41ea from obj.a4() reaches the caller, as
  /// IBizQBCccreditException.
  /// </summary>
  public void WebExport() {
   try {
    obj.a4();
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// The request id is converted in and the status string converted out.
  /// </summary>
  public string CheckRequestStatus(string requestId) {
   try {
    return ibq41n.a(obj.ar(ibq41n.a(requestId)));
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// Field name converted in; the value from obj.al(string) converted out, not the al(int) that
  /// ItemQuantity reads.
  /// </summary>
  public string GetCustomField(string fieldName) {
   try {
    return ibq41n.a(obj.al(ibq41n.a(fieldName)));
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// Both name and value are converted and passed to the b(string, string) overload.
  /// </summary>
  public void SetCustomField(string fieldName, string fieldValue) {
   try {
    obj.b(ibq41n.a(fieldName), ibq41n.a(fieldValue));
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  /// <summary>
  /// Calls obj.ao() directly; like the other methods it does no state checks of its own.
  /// </summary>
  public void Cancel() {
   try {
    obj.ao();
   }
   catch (ibq41ea ex) {
    throw new IBizQBCccreditException(ex);
   }
  }
  
  #endregion Methods
  
  // Event delegates
  
  public delegate void OnErrorHandler(object sender, CccreditErrorEventArgs e);
  
  /// <summary>
  /// In the sink methods the sender passed to these delegates is always this component, and each
  /// delegate receives its own argument type.
  /// </summary>
  public delegate void OnStatusHandler(object sender, CccreditStatusEventArgs e);
  
  public delegate void OnWarningHandler(object sender, CccreditWarningEventArgs e);
 }
}
