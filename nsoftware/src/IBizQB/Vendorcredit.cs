/*
 * Exposes a vendor-credit record as a designer-friendly Component that delegates all state and
 * work to one VendorcreditCore engine held in obj. The constructor builds that engine, creates the
 * per-line indexer objects that share it, writes starting values, and then validates a license by
 * whichever path the host and arguments select. Properties, indexers and methods convert strings
 * with StringUtilities and rewrap CoreException as IBizQBVendorcreditException. Engine callbacks
 * arrive through the IVendorcreditEvents interface and are raised as OnError, OnStatus or
 * OnWarning, optionally marshaled onto the InvokeThrough control's thread. Dispose releases the
 * license object and the engine.
 */
using System;
using System.Runtime.CompilerServices;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;

using nsoftware.core;
using nsoftware.core.j2cs;
using IEventSink = nsoftware.core.IVendorcreditEvents; // this file's event interface

namespace nsoftware.IBizQB {
  #region Vendorcredit Class
  
  /// <summary>
  /// OnWarning is the event a designer opens by default, and the license provider attribute is what
  /// LicenseManager.Validate consults when the constructor takes that path. The class implements
  /// the engine's event interface itself, so the core can call back into this instance directly.
  /// </summary>
  [System.ComponentModel.DefaultEvent("OnWarning")]
  [System.ComponentModel.LicenseProvider(typeof(VendorcreditExtraValues))]
  public class Vendorcredit : System.ComponentModel.Component, IVendorcreditEvents {
    /// <summary>
    /// Created once in the constructor and shared with every indexer object, so a value written
    /// through an indexer and one read through a property both come from the same engine state.
    /// </summary>
    internal VendorcreditCore obj; //the native wrapper

    /// <summary>
    /// Holds the License returned by LicenseManager.Validate on the non-web path only; it stays
    /// null on the other paths, and MyDispose disposes it only when it is set.
    /// </summary>
    private System.ComponentModel.License lob;
    /// <summary>
    /// Token passed to LicenseManager.LockContext and UnlockContext so that only the code holding
    /// this object can unlock the temporarily swapped license context.
    /// </summary>
    private static readonly object licenseManagerLock = new object();

    #region Host Detection
  
    /// <summary>
    /// Reads HttpContext.Current and returns it typed as object, so callers can test for a web
    /// request without handling the System.Web type themselves.
    /// </summary>
    private static object GetHttpContextBase() {
      object HttpContextClass;
      
      HttpContextClass = System.Web.HttpContext.Current;
      
      return HttpContextClass;
    }
    
    /// <summary>
    /// Any exception raised while reading the current HttpContext is turned into null, so every
    /// caller treats a failure the same as running outside a web request.
    /// </summary>
    private static object GetHttpContext() {
      try {
        return GetHttpContextBase();
      } catch {
        return null;
      }
    }
    
    /// <summary>
    /// Returns true only inside a web request whose client address either equals the server's first
    /// resolved address or starts with the loopback prefix. Outside a web request, or if resolving
    /// or reading the request throws, the result is false.
    /// </summary>
    private static bool FromLocalHostBase() {
    
      object oHttpContext = GetHttpContext();
      if (oHttpContext != null) {
        try {
          System.Web.HttpContext HttpContextClass = (System.Web.HttpContext)oHttpContext;
          // Resolves the machine's own host name and keeps only the first address in the list, so
          // a client that uses any other address of the same server does not match here.
          string serverIp = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
          if (HttpContextClass.Request.UserHostAddress.Equals(serverIp)) {
            return true;
          } else if (HttpContextClass.Request.UserHostAddress.StartsWith("127.0.0.")) {
            return true;
          }
        } catch (System.Exception) {
        }
      }
      // Reached when there is no HttpContext, when neither address test matched, or after the
      // inner catch swallowed an exception.
      return false;
    }
    
    /// <summary>
    /// Second guard around FromLocalHostBase, so the constructor's license branch never sees an
    /// exception from host detection and gets false instead.
    /// </summary>
    private static bool FromLocalHost() {
      try {
        return FromLocalHostBase();
      } catch {
        // Do nothing
      }
      return false;
    }
    
    #endregion

    #region Construction and Disposal
    /// <summary>
    /// The three shorter constructors all chain into the four-argument one, passing null for the
    /// container and/or the initialization string.
    /// </summary>
    public Vendorcredit() : this(null, null) {}
    public Vendorcredit(System.ComponentModel.IContainer container) : this(container, null) {}
    public Vendorcredit(string initstr) : this(null, initstr) { }
    /// <summary>
    /// Order matters: the engine and its defaults are set up first, and license validation runs
    /// last, so a validation failure throws only after obj already exists.
    /// </summary>
    public Vendorcredit(System.ComponentModel.IContainer container, string initstr) {
      string param = initstr;
      // Registering with a container lets the container dispose this component, which runs
      // MyDispose through Dispose(bool).
      if (container != null)
        container.Add(this);
      
        try {
          // The instance is passed twice, and because the class implements the event interface,
          // the core can raise events back into this object. A CoreException anywhere in this try
          // block is caught below, and construction continues to the license check.
          obj = new VendorcreditCore(this, this);
    
          // Every indexer wraps the same obj, so each is just a view onto one list inside the
          // engine; none of them stores line data itself.
          this.ExpenseAccountName = new ExpenseAccountNameIndexer(this.obj);
          this.ExpenseAccountId = new ExpenseAccountIdIndexer(this.obj);
          this.ExpenseAmount = new ExpenseAmountIndexer(this.obj);
          this.ExpenseClassName = new ExpenseClassNameIndexer(this.obj);
          this.ExpenseClassId = new ExpenseClassIdIndexer(this.obj);
          this.ExpenseCustomerName = new ExpenseCustomerNameIndexer(this.obj);
          this.ExpenseCustomerId = new ExpenseCustomerIdIndexer(this.obj);
          this.ExpenseMemo = new ExpenseMemoIndexer(this.obj);
          this.ExpenseBillableStatus = new ExpenseBillableStatusIndexer(this.obj);
          this.LinkedTxnAmount = new LinkedTxnAmountIndexer(this.obj);
          this.LinkedTxnDate = new LinkedTxnDateIndexer(this.obj);
          this.LinkedTxnId = new LinkedTxnIdIndexer(this.obj);
          this.LinkedTxnLinkType = new LinkedTxnLinkTypeIndexer(this.obj);
          this.LinkedTxnRefNumber = new LinkedTxnRefNumberIndexer(this.obj);
          this.LinkedTxnType = new LinkedTxnTypeIndexer(this.obj);
          this.ItemName = new ItemNameIndexer(this.obj);
          this.ItemId = new ItemIdIndexer(this.obj);
          this.ItemAmount = new ItemAmountIndexer(this.obj);
          this.ItemClassName = new ItemClassNameIndexer(this.obj);
          this.ItemClassId = new ItemClassIdIndexer(this.obj);
          this.ItemCost = new ItemCostIndexer(this.obj);
          this.ItemCustomerName = new ItemCustomerNameIndexer(this.obj);
          this.ItemCustomerId = new ItemCustomerIdIndexer(this.obj);
          this.ItemDescription = new ItemDescriptionIndexer(this.obj);
          this.ItemGroupName = new ItemGroupNameIndexer(this.obj);
          this.ItemGroupId = new ItemGroupIdIndexer(this.obj);
          this.ItemQuantity = new ItemQuantityIndexer(this.obj);
          this.ItemBillableStatus = new ItemBillableStatusIndexer(this.obj);
        // The scalar settings are written to blank, false or zero values that match the
        // DefaultValue attributes on the APAccountId through VendorId properties. QBRequestId and
        // QBXMLVersion are not written here.
        obj.setAPAccountId(StringUtilities.toNativeString(""));
        obj.setAPAccountName(StringUtilities.toNativeString(""));
        obj.setIncludeLinkedTxns(false);
        obj.setMemo(StringUtilities.toNativeString(""));
        obj.setQBResponseAggregate(StringUtilities.toNativeString(""));
        obj.setQBConnectionString(StringUtilities.toNativeString(""));
        obj.setQBConnectionMode(0);
        obj.setRefNumber(StringUtilities.toNativeString(""));
        obj.setTransactionDate(StringUtilities.toNativeString(""));
        obj.setVendorName(StringUtilities.toNativeString(""));
        obj.setVendorId(StringUtilities.toNativeString(""));

        }
        catch (CoreException) {
        }

        // Validate license
        if (param != null) {
          // When an initialization string is supplied, it alone is checked through LicenseCheck,
          // and the host-detection branches below are skipped.
          LicenseCheck.validate(41, typeof(Vendorcredit), param);
        } else if (!FromLocalHost()) {
          // The hosted-context path runs only inside a web request at runtime; design-time use or
          // non-web hosts fall to the plain LicenseManager.Validate call in the else branch. When
          // FromLocalHost is true, neither branch runs.
          if (GetHttpContext() != null && LicenseManager.CurrentContext.UsageMode ==LicenseUsageMode.Runtime)
             {

            // LicenseManager.CurrentContext is process-wide, so the swap, validation and restore
            // are serialized by locking the LicenseManager type, which stops two constructors from
            // overwriting each other's saved context.
            lock(typeof(LicenseManager)) {
              LicenseContext prevContext = LicenseManager.CurrentContext;
              try {
                // The hosted context replaces the current one only for this validation, and
                // LockContext stops other code from changing it until the finally block unlocks
                // it.
                LicenseManager.CurrentContext = new HostedLicenseContext();
                LicenseManager.LockContext(licenseManagerLock);
                LicenseManager.Validate(typeof(Vendorcredit), this);
              } catch(System.Exception) {
                // If validation under the hosted context throws for any reason, LicenseCheck is
                // tried with a zeroed key passed by reference; its result is not kept in lob.
                int userKey = 0;
                LicenseCheck.validate(41, typeof(Vendorcredit), ref userKey);
              } finally {
                // The unlock has to come before the context is restored, because a locked context
                // cannot be replaced by code that does not hold licenseManagerLock.
                LicenseManager.UnlockContext(licenseManagerLock);
                LicenseManager.CurrentContext = prevContext;
              }
            }
          
          } else {
            // The License returned here is kept so that MyDispose can release it with the
            // component.
            lob = LicenseManager.Validate(typeof(Vendorcredit), this);
          }
        }


    }

    /// <summary>
    /// The license is released and the field cleared before obj is disposed, so a second call does
    /// not dispose the same License twice.
    /// </summary>
    private void MyDispose() {
      if (lob != null) {
        lob.Dispose();
        lob = null;
      }
      obj.Dispose();
    }
    
		/// <summary>
		/// base.Dispose sits in finally, so container removal and the Disposed event still happen
		/// even if disposing the license or the engine throws.
		/// </summary>
		protected override void Dispose(bool disposing) {
      try {
        //cleanup
        MyDispose();
      }
      finally {
        base.Dispose(disposing);
      }
		}
    #endregion

    /// <summary>
    /// The getter always returns an empty string and the setter discards its value; the property
    /// exists so the designer can show the editor named in the Editor attribute.
    /// </summary>
    [System.ComponentModel.ParenthesizePropertyName(true)]
    [System.ComponentModel.Editor(typeof(nsoftware.IBizQB.AboutVendorcreditTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
    public string About {
      get {
        string retval = "";
        return retval;
      }
      
      set { }
    }

    #region Event Handling for OnError

    /// <summary>
    /// The accessors store handlers in vendorcredit_OnError; fireError reads that field when the
    /// engine reports an error.
    /// </summary>
    [System.ComponentModel.Description("Information about errors during data delivery.")]
    public event OnErrorHandler OnError {
      // Synchronized on an instance accessor locks this object, the same object the fire methods
      // wait on while polling; Monitor.Wait releases it between polls, so handlers can still be
      // added or removed during a marshaled call.
      [MethodImpl(MethodImplOptions.Synchronized)]
      add {
        // Delegate.Combine with a null field simply returns the new handler, so the first
        // subscription needs no special case.
        this.vendorcredit_OnError = (OnErrorHandler)Delegate.Combine(this.vendorcredit_OnError, value);
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove {
        // Removing the last handler leaves the field null, which is what makes the fire method
        // skip building event arguments.
        this.vendorcredit_OnError = (OnErrorHandler)Delegate.Remove(this.vendorcredit_OnError, value);
      }
    }
    
    /// <summary>
    /// Backing multicast delegate for OnError; null means no subscribers.
    /// </summary>
    private OnErrorHandler vendorcredit_OnError;
    
    /// <summary>
    /// Backed by vendorcredit_OnStatus and raised from fireStatus with the engine's message text.
    /// </summary>
    [System.ComponentModel.Description("Shows the progress of the QuickBooks connection.")]
    public event OnStatusHandler OnStatus {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add {
        this.vendorcredit_OnStatus = (OnStatusHandler)Delegate.Combine(this.vendorcredit_OnStatus, value);
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove {
        this.vendorcredit_OnStatus = (OnStatusHandler)Delegate.Remove(this.vendorcredit_OnStatus, value);
      }
    }
    
    private OnStatusHandler vendorcredit_OnStatus;
    
    /// <summary>
    /// Backed by vendorcredit_OnWarning and raised from fireWarning. This is also the class's
    /// DefaultEvent, so a designer double-click wires it.
    /// </summary>
    [System.ComponentModel.Description("Fired when a warning occurs.")]
    public event OnWarningHandler OnWarning {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add {
        this.vendorcredit_OnWarning = (OnWarningHandler)Delegate.Combine(this.vendorcredit_OnWarning, value);
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove {
        this.vendorcredit_OnWarning = (OnWarningHandler)Delegate.Remove(this.vendorcredit_OnWarning, value);
      }
    }
    
    private OnWarningHandler vendorcredit_OnWarning;
    
    /// <summary>
    /// Null unless a caller sets InvokeThrough; when null, every event runs on whatever thread the
    /// engine fires it from.
    /// </summary>
    private Control invoker;
    
    /// <summary>
    /// Marshaling happens only when the control reports InvokeRequired; if the event already
    /// arrives on the control's thread, the handler is called directly.
    /// </summary>
    [System.ComponentModel.Description("If set to a valid Control, all event calls are synchronized through it.")]
    [System.ComponentModel.Browsable(true)]
    
    public Control InvokeThrough {
      get {
        return invoker;
      }
      set {
        invoker = value;
      }
    }
    
    // The engine fires its events through EventSink; they reach the handlers below.
    void EventSink.b(int errorCode, ibq41n description) { ((IEventSink)this).fireError(errorCode, description); }
    /// <summary>
    /// These two overloads of a forward status and warning callbacks into fireStatus and
    /// fireWarning, matching the b overload for errors above.
    /// </summary>
    void EventSink.a(ibq41n message) { ((IEventSink)this).fireStatus(message); }
    void EventSink.a(int code, ibq41n description) { ((IEventSink)this).fireWarning(code, description); }

    /// <summary>
    /// Builds the event arguments only when someone is subscribed, converting the description to a
    /// managed string once, before either the marshaled or the direct call.
    /// </summary>
    void IEventSink.fireError(int errorCode, StringUtilities description) {
      // A null delegate means no subscribers, so the callback returns without doing any work.
      if (vendorcredit_OnError != null) {
        
        VendorcreditErrorEventArgs vendorcredit_errorEventArgs = new VendorcreditErrorEventArgs();
        vendorcredit_errorEventArgs._ErrorCode = errorCode;
        vendorcredit_errorEventArgs._Description = StringUtilities.fromNativeString(description);
        try {
          // With a control that needs marshaling, BeginInvoke posts the handler to the control's
          // thread while this thread blocks until that call completes, which keeps the event
          // synchronous from the engine's side.
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult ar = invoker.BeginInvoke(vendorcredit_OnError, new object[] { this, vendorcredit_errorEventArgs });
            Object syncObject = this;
            // Polls completion with 10 ms waits on this object instead of blocking on the async
            // handle; for example, a handler that takes 25 ms on the UI thread is seen as complete
            // after about three waits.
            while (!ar.IsCompleted)
              lock (syncObject) System.Threading.Monitor.Wait(syncObject, 10);
            // EndInvoke rethrows any exception the handler threw on the control's thread, so it
            // reaches the same catch as a direct call would.
            invoker.EndInvoke(ar);
          } else {
            // Direct path: every handler in the multicast delegate runs on the engine's calling
            // thread.
            vendorcredit_OnError(this, vendorcredit_errorEventArgs); }
        } catch (System.Exception e) {
          // A handler exception is wrapped in CoreException and rethrown to the engine only when
          // obj.isRequireDefined() is false; otherwise it is dropped here.
          CoreException coreException = new CoreException(e);
          if (!obj.isRequireDefined()) {
            throw coreException;
          }
        }

      }
      
    }


    #endregion
    
    #region Event Handling for OnStatus

    /// <summary>
    /// Same pattern as fireError: arguments are built only for subscribers and carry just the
    /// converted message.
    /// </summary>
    void IEventSink.fireStatus(StringUtilities message) {
      if (vendorcredit_OnStatus != null) {
        
        VendorcreditStatusEventArgs vendorcredit_statusEventArgs = new VendorcreditStatusEventArgs();
        vendorcredit_statusEventArgs._Message = StringUtilities.fromNativeString(message);
        try {
          // Uses the same BeginInvoke and polling scheme as fireError, so status updates also
          // block the engine until the handler finishes.
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult ar = invoker.BeginInvoke(vendorcredit_OnStatus, new object[] { this, vendorcredit_statusEventArgs });
            Object syncObject = this;
            while (!ar.IsCompleted)
              lock (syncObject) System.Threading.Monitor.Wait(syncObject, 10);
            invoker.EndInvoke(ar);
          } else {
            vendorcredit_OnStatus(this, vendorcredit_statusEventArgs); }
        } catch (System.Exception e) {
          CoreException coreException = new CoreException(e);
          if (!obj.isRequireDefined()) {
            throw coreException;
          }
        }

      }
      
    }


    #endregion
    
    #region Event Handling for OnWarning

    /// <summary>
    /// Copies the numeric code unchanged and converts the description, then runs the same
    /// marshal-or-call and exception policy as the other fire methods.
    /// </summary>
    void IEventSink.fireWarning(int code, StringUtilities description) {
      if (vendorcredit_OnWarning != null) {
        
        VendorcreditWarningEventArgs vendorcredit_warningEventArgs = new VendorcreditWarningEventArgs();
        vendorcredit_warningEventArgs._Code = code;
        vendorcredit_warningEventArgs._Description = StringUtilities.fromNativeString(description);
        try {
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult ar = invoker.BeginInvoke(vendorcredit_OnWarning, new object[] { this, vendorcredit_warningEventArgs });
            Object syncObject = this;
            while (!ar.IsCompleted)
              lock (syncObject) System.Threading.Monitor.Wait(syncObject, 10);
            invoker.EndInvoke(ar);
          } else {
            vendorcredit_OnWarning(this, vendorcredit_warningEventArgs); }
        } catch (System.Exception e) {
          // As with errors, whether the wrapped handler exception propagates back to the engine
          // depends only on obj.isRequireDefined().
          CoreException coreException = new CoreException(e);
          if (!obj.isRequireDefined()) {
            throw coreException;
          }
        }

      }
      
    }


    #endregion
    
    #region delegate definitions

    /// <summary>
    /// All three handler signatures follow the sender plus event-args convention, with this
    /// component passed as sender.
    /// </summary>
    public delegate void OnErrorHandler(object sender, VendorcreditErrorEventArgs e);
    public delegate void OnStatusHandler(object sender, VendorcreditStatusEventArgs e);
    public delegate void OnWarningHandler(object sender, VendorcreditWarningEventArgs e);

    #endregion

    #region Properties and Methods

    /// <summary>
    /// Backing fields for the indexer properties below; the constructor fills each one, and the
    /// public setters can replace them.
    /// </summary>
    private ExpenseAccountNameIndexer _ExpenseAccountName;
    private ExpenseAccountIdIndexer _ExpenseAccountId;
    private ExpenseAmountIndexer _ExpenseAmount;
    private ExpenseClassNameIndexer _ExpenseClassName;
    private ExpenseClassIdIndexer _ExpenseClassId;
    private ExpenseCustomerNameIndexer _ExpenseCustomerName;
    private ExpenseCustomerIdIndexer _ExpenseCustomerId;
    private ExpenseMemoIndexer _ExpenseMemo;
    private ExpenseBillableStatusIndexer _ExpenseBillableStatus;
    private LinkedTxnAmountIndexer _LinkedTxnAmount;
    private LinkedTxnDateIndexer _LinkedTxnDate;
    private LinkedTxnIdIndexer _LinkedTxnId;
    private LinkedTxnLinkTypeIndexer _LinkedTxnLinkType;
    private LinkedTxnRefNumberIndexer _LinkedTxnRefNumber;
    private LinkedTxnTypeIndexer _LinkedTxnType;
    private ItemNameIndexer _ItemName;
    private ItemIdIndexer _ItemId;
    private ItemAmountIndexer _ItemAmount;
    private ItemClassNameIndexer _ItemClassName;
    private ItemClassIdIndexer _ItemClassId;
    private ItemCostIndexer _ItemCost;
    private ItemCustomerNameIndexer _ItemCustomerName;
    private ItemCustomerIdIndexer _ItemCustomerId;
    private ItemDescriptionIndexer _ItemDescription;
    private ItemGroupNameIndexer _ItemGroupName;
    private ItemGroupIdIndexer _ItemGroupId;
    private ItemQuantityIndexer _ItemQuantity;
    private ItemBillableStatusIndexer _ItemBillableStatus;

    /// <summary>
    /// Each nested indexer class is a thin view over the shared engine: it keeps only a reference
    /// to obj and turns an integer index into a get or set call on the matching engine list.
    /// </summary>
    public class ExpenseAccountNameIndexer {
      private VendorcreditCore obj;

      internal ExpenseAccountNameIndexer(object obj) {
        // The constructor takes object and casts it, so passing anything other than a
        // VendorcreditCore fails here with an InvalidCastException.
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      /// <summary>
      /// The index is passed through to the engine unchanged; this class adds no bounds check of
      /// its own, so range handling is whatever the engine does.
      /// </summary>
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getExpenseAccountName(index));
          }
          catch (CoreException e) {
            // Rewrapping makes callers see only the component's own exception type for engine
            // failures.
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setExpenseAccountName(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    /// <summary>
    /// Callers write ExpenseAccountName[i]; the getter returns the indexer object that the
    /// constructor created, and the setter swaps in a different one.
    /// </summary>
    public ExpenseAccountNameIndexer ExpenseAccountName {
      get { return this._ExpenseAccountName; }
      set { this._ExpenseAccountName = value; }
    }    
    /// <summary>
    /// Same shape as the account-name indexer, but reading and writing the account id of expense
    /// line index.
    /// </summary>
    public class ExpenseAccountIdIndexer {
      private VendorcreditCore obj;

      internal ExpenseAccountIdIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getExpenseAccountId(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setExpenseAccountId(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ExpenseAccountIdIndexer ExpenseAccountId {
      get { return this._ExpenseAccountId; }
      set { this._ExpenseAccountId = value; }
    }    
    /// <summary>
    /// Unlike most line values, the expense amount is an int, so no string conversion happens in
    /// either direction.
    /// </summary>
    public class ExpenseAmountIndexer {
      private VendorcreditCore obj;

      internal ExpenseAmountIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public int this[int index] {
        get {
          try {
            // The getter goes through the IExpenseLines interface, while the setter calls the
            // engine method directly on obj.
            return ((nsoftware.core.IExpenseLines)this.obj).getExpenseAmount(index);
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setExpenseAmount(index, value);
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ExpenseAmountIndexer ExpenseAmount {
      get { return this._ExpenseAmount; }
      set { this._ExpenseAmount = value; }
    }    
    /// <summary>
    /// String view over the class name of each expense line, converted through StringUtilities in
    /// both directions.
    /// </summary>
    public class ExpenseClassNameIndexer {
      private VendorcreditCore obj;

      internal ExpenseClassNameIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getExpenseClassName(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setExpenseClassName(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ExpenseClassNameIndexer ExpenseClassName {
      get { return this._ExpenseClassName; }
      set { this._ExpenseClassName = value; }
    }    
    /// <summary>
    /// String view over the class id of each expense line.
    /// </summary>
    public class ExpenseClassIdIndexer {
      private VendorcreditCore obj;

      internal ExpenseClassIdIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getExpenseClassId(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setExpenseClassId(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ExpenseClassIdIndexer ExpenseClassId {
      get { return this._ExpenseClassId; }
      set { this._ExpenseClassId = value; }
    }    
    /// <summary>
    /// Hidden from the property grid and from designer serialization, so the line count is set only
    /// in code. The getter has no try block, so an engine exception from it propagates unwrapped.
    /// </summary>
    [DefaultValue(0)]
    [Category("VendorCredit")]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("Expense line property: Number of expenses.")]
    public int ExpenseCount {
      get {
        return obj.getExpenseCount();
      }
      set {
        try {
          // Setting the count goes to the engine, which owns the size of the expense list that the
          // Expense indexers address.
          this.obj.setExpenseCount(value);
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Customer name per expense line; its getter also reads through the IExpenseLines interface.
    /// </summary>
    public class ExpenseCustomerNameIndexer {
      private VendorcreditCore obj;

      internal ExpenseCustomerNameIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(((nsoftware.core.IExpenseLines)obj).getExpenseCustomerName(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setExpenseCustomerName(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ExpenseCustomerNameIndexer ExpenseCustomerName {
      get { return this._ExpenseCustomerName; }
      set { this._ExpenseCustomerName = value; }
    }    
    /// <summary>
    /// Customer id per expense line, read and written directly on obj.
    /// </summary>
    public class ExpenseCustomerIdIndexer {
      private VendorcreditCore obj;

      internal ExpenseCustomerIdIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getExpenseCustomerId(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setExpenseCustomerId(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ExpenseCustomerIdIndexer ExpenseCustomerId {
      get { return this._ExpenseCustomerId; }
      set { this._ExpenseCustomerId = value; }
    }    
    /// <summary>
    /// Memo text per expense line, separate from the transaction-level Memo property.
    /// </summary>
    public class ExpenseMemoIndexer {
      private VendorcreditCore obj;

      internal ExpenseMemoIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getExpenseMemo(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setExpenseMemo(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ExpenseMemoIndexer ExpenseMemo {
      get { return this._ExpenseMemo; }
      set { this._ExpenseMemo = value; }
    }    
    /// <summary>
    /// Billable status per expense line as a string; the getter uses the IExpenseLines interface
    /// like the amount and customer-name getters.
    /// </summary>
    public class ExpenseBillableStatusIndexer {
      private VendorcreditCore obj;

      internal ExpenseBillableStatusIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(((nsoftware.core.IExpenseLines)this.obj).getExpenseBillableStatus(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setExpenseBillableStatus(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ExpenseBillableStatusIndexer ExpenseBillableStatus {
      get { return this._ExpenseBillableStatus; }
      set { this._ExpenseBillableStatus = value; }
    }    
    /// <summary>
    /// A flag stored in the engine; this property only forwards it, and its reader has no try
    /// block.
    /// </summary>
    [DefaultValue(false)]
    [Category("VendorCredit")]
    [Browsable(true)]
    [Description("Indicates whether to include linked transactions in the response.")]
    public bool IncludeLinkedTxns {
      get {
        return obj.getIncludeLinkedTxns();
      }
      set {
        try {
          this.obj.setIncludeLinkedTxns(value);
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Read-only: unlike ExpenseCount and ItemCount there is no setter, so the size of the
    /// linked-transaction list comes only from the engine.
    /// </summary>
    [DefaultValue(0)]
    [Category("VendorCredit")]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("Linked Transaction property: Number of linked transactions.")]
    public int LinkedTxnCount {
      get {
        return obj.getLinkedTxnCount();
      }
    }
    /// <summary>
    /// The linked-transaction indexers have getters only, and the amount here is returned as a
    /// string rather than an int.
    /// </summary>
    public class LinkedTxnAmountIndexer {
      private VendorcreditCore obj;

      internal LinkedTxnAmountIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getLinkedTxnAmount(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public LinkedTxnAmountIndexer LinkedTxnAmount {
      get { return this._LinkedTxnAmount; }
      set { this._LinkedTxnAmount = value; }
    }    
    /// <summary>
    /// Read-only string view over the date of each linked transaction.
    /// </summary>
    public class LinkedTxnDateIndexer {
      private VendorcreditCore obj;

      internal LinkedTxnDateIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getLinkedTxnDate(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public LinkedTxnDateIndexer LinkedTxnDate {
      get { return this._LinkedTxnDate; }
      set { this._LinkedTxnDate = value; }
    }    
    /// <summary>
    /// Read-only string view over the id of each linked transaction.
    /// </summary>
    public class LinkedTxnIdIndexer {
      private VendorcreditCore obj;

      internal LinkedTxnIdIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getLinkedTxnId(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public LinkedTxnIdIndexer LinkedTxnId {
      get { return this._LinkedTxnId; }
      set { this._LinkedTxnId = value; }
    }    
    /// <summary>
    /// Read-only string view over the link type of each linked transaction.
    /// </summary>
    public class LinkedTxnLinkTypeIndexer {
      private VendorcreditCore obj;

      internal LinkedTxnLinkTypeIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getLinkedTxnLinkType(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public LinkedTxnLinkTypeIndexer LinkedTxnLinkType {
      get { return this._LinkedTxnLinkType; }
      set { this._LinkedTxnLinkType = value; }
    }    
    /// <summary>
    /// Read-only string view over the reference number of each linked transaction.
    /// </summary>
    public class LinkedTxnRefNumberIndexer {
      private VendorcreditCore obj;

      internal LinkedTxnRefNumberIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getLinkedTxnRefNumber(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public LinkedTxnRefNumberIndexer LinkedTxnRefNumber {
      get { return this._LinkedTxnRefNumber; }
      set { this._LinkedTxnRefNumber = value; }
    }    
    /// <summary>
    /// Read-only string view over the type of each linked transaction.
    /// </summary>
    public class LinkedTxnTypeIndexer {
      private VendorcreditCore obj;

      internal LinkedTxnTypeIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getLinkedTxnType(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public LinkedTxnTypeIndexer LinkedTxnType {
      get { return this._LinkedTxnType; }
      set { this._LinkedTxnType = value; }
    }    
    /// <summary>
    /// Transaction-level memo; the setter converts and forwards the value, and only the setter
    /// wraps CoreException.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("Memo to appear on internal reports only.")]
    public string Memo {
      get {
        return StringUtilities.fromNativeString(obj.getMemo());
      }
      set {
        try {
          obj.setMemo(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Both readable and writable, so a caller can overwrite the stored response text held by the
    /// engine.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("The last XML response aggregate received from QuickBooks.")]
    public string QBResponseAggregate {
      get {
        return StringUtilities.fromNativeString(obj.getQBResponseAggregate());
      }
      set {
        try {
          obj.setQBResponseAggregate(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Stored in the engine as one string; this property does not parse it.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("An aggregate consisting of various QuickBooks connection properties.")]
    public string QBConnectionString {
      get {
        return StringUtilities.fromNativeString(obj.getQBConnectionString());
      }
      set {
        try {
          obj.setQBConnectionString(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Read-only and hidden from both the grid and serialization, because its value comes from the
    /// engine.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Browsable(false)]
    [Description("The file currently open in QuickBooks.")]
    public string QBOpenCompanyFile {
      get {
        return StringUtilities.fromNativeString(obj.getQBOpenCompanyFile());
      }
    }
    /// <summary>
    /// The enum and the engine's int are cast directly into each other, so any int the engine
    /// returns becomes an enum value, even one with no named member.
    /// </summary>
    [DefaultValue(0)]
    [Category("VendorCredit")]
    [Browsable(true)]
    [Description("The mode of connection to QuickBooks.")]
    public VendorcreditQBConnectionModes QBConnectionMode {
      get {
        return (VendorcreditQBConnectionModes)obj.getQBConnectionMode();
      }
      set {
        try {
          this.obj.setQBConnectionMode((int)value);
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Hidden from the designer; a value written here is passed to the engine unchanged.
    /// </summary>
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("The Id of the next message to be sent to QuickBooks.")]
    public string QBRequestId {
      get {
        return StringUtilities.fromNativeString(obj.getQBRequestId());
      }
      set {
        try {
          obj.setQBRequestId(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Its DefaultValue attribute declares a string version, but the constructor does not write
    /// this property, so the starting value is whatever the engine holds.
    /// </summary>
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DefaultValue("3.0")]
    [Category("VendorCredit")]
    [Description("The version of QBXML used in the outgoing message.")]
    public string QBXMLVersion {
      get {
        return StringUtilities.fromNativeString(obj.getQBXMLVersion());
      }
      set {
        try {
          obj.setQBXMLVersion(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Read-only; the value is produced by the engine.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Browsable(false)]
    [Description("An alphanumerical identifier generated by the server.")]
    public string RefId {
      get {
        return StringUtilities.fromNativeString(obj.getRefId());
      }
    }
    /// <summary>
    /// Transaction reference number, forwarded as a converted string in both directions.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("Reference number for the transaction.")]
    public string RefNumber {
      get {
        return StringUtilities.fromNativeString(obj.getRefNumber());
      }
      set {
        try {
          obj.setRefNumber(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Name per item line; all Item indexers address the same list whose length ItemCount reports.
    /// </summary>
    public class ItemNameIndexer {
      private VendorcreditCore obj;

      internal ItemNameIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getItemName(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemName(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemNameIndexer ItemName {
      get { return this._ItemName; }
      set { this._ItemName = value; }
    }    
    /// <summary>
    /// Id per item line.
    /// </summary>
    public class ItemIdIndexer {
      private VendorcreditCore obj;

      internal ItemIdIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getItemId(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemId(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemIdIndexer ItemId {
      get { return this._ItemId; }
      set { this._ItemId = value; }
    }    
    /// <summary>
    /// Item amount is an int; the setter goes through the IItemLines interface while the getter
    /// calls obj directly.
    /// </summary>
    public class ItemAmountIndexer {
      private VendorcreditCore obj;

      internal ItemAmountIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public int this[int index] {
        get {
          try {
            return obj.getItemAmount(index);
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            ((nsoftware.core.IItemLines)this.obj).setItemAmount(index, value);
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemAmountIndexer ItemAmount {
      get { return this._ItemAmount; }
      set { this._ItemAmount = value; }
    }    
    /// <summary>
    /// Class name per item line.
    /// </summary>
    public class ItemClassNameIndexer {
      private VendorcreditCore obj;

      internal ItemClassNameIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getItemClassName(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemClassName(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemClassNameIndexer ItemClassName {
      get { return this._ItemClassName; }
      set { this._ItemClassName = value; }
    }    
    /// <summary>
    /// Class id per item line.
    /// </summary>
    public class ItemClassIdIndexer {
      private VendorcreditCore obj;

      internal ItemClassIdIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getItemClassId(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemClassId(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemClassIdIndexer ItemClassId {
      get { return this._ItemClassId; }
      set { this._ItemClassId = value; }
    }    
    /// <summary>
    /// Item cost is an int and follows the same split as ItemAmount: direct getter, IItemLines
    /// setter.
    /// </summary>
    public class ItemCostIndexer {
      private VendorcreditCore obj;

      internal ItemCostIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public int this[int index] {
        get {
          try {
            return obj.getItemCost(index);
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            ((nsoftware.core.IItemLines)this.obj).setItemCost(index, value);
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemCostIndexer ItemCost {
      get { return this._ItemCost; }
      set { this._ItemCost = value; }
    }    
    /// <summary>
    /// Same hidden, code-only pattern as ExpenseCount, and the Item indexers address this list.
    /// </summary>
    [DefaultValue(0)]
    [Category("VendorCredit")]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("Number of line items.")]
    public int ItemCount {
      get {
        return obj.getItemCount();
      }
      set {
        try {
          this.obj.setItemCount(value);
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Customer name per item line.
    /// </summary>
    public class ItemCustomerNameIndexer {
      private VendorcreditCore obj;

      internal ItemCustomerNameIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getItemCustomerName(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemCustomerName(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemCustomerNameIndexer ItemCustomerName {
      get { return this._ItemCustomerName; }
      set { this._ItemCustomerName = value; }
    }    
    /// <summary>
    /// Customer id per item line.
    /// </summary>
    public class ItemCustomerIdIndexer {
      private VendorcreditCore obj;

      internal ItemCustomerIdIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getItemCustomerId(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemCustomerId(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemCustomerIdIndexer ItemCustomerId {
      get { return this._ItemCustomerId; }
      set { this._ItemCustomerId = value; }
    }    
    /// <summary>
    /// Description text per item line.
    /// </summary>
    public class ItemDescriptionIndexer {
      private VendorcreditCore obj;

      internal ItemDescriptionIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getItemDescription(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemDescription(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemDescriptionIndexer ItemDescription {
      get { return this._ItemDescription; }
      set { this._ItemDescription = value; }
    }    
    /// <summary>
    /// Group name per item line; here it is the getter that goes through IItemLines and the setter
    /// that calls obj directly.
    /// </summary>
    public class ItemGroupNameIndexer {
      private VendorcreditCore obj;

      internal ItemGroupNameIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(((nsoftware.core.IItemLines)obj).getItemGroupName(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemGroupName(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemGroupNameIndexer ItemGroupName {
      get { return this._ItemGroupName; }
      set { this._ItemGroupName = value; }
    }    
    /// <summary>
    /// Group id per item line, read and written directly on obj.
    /// </summary>
    public class ItemGroupIdIndexer {
      private VendorcreditCore obj;

      internal ItemGroupIdIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getItemGroupId(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemGroupId(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemGroupIdIndexer ItemGroupId {
      get { return this._ItemGroupId; }
      set { this._ItemGroupId = value; }
    }    
    /// <summary>
    /// Quantity per item line as an int, with the setter routed through IItemLines.
    /// </summary>
    public class ItemQuantityIndexer {
      private VendorcreditCore obj;

      internal ItemQuantityIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public int this[int index] {
        get {
          try {
            return obj.getItemQuantity(index);
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            ((nsoftware.core.IItemLines)this.obj).setItemQuantity(index, value);
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemQuantityIndexer ItemQuantity {
      get { return this._ItemQuantity; }
      set { this._ItemQuantity = value; }
    }    
    /// <summary>
    /// Billable status per item line as a string.
    /// </summary>
    public class ItemBillableStatusIndexer {
      private VendorcreditCore obj;

      internal ItemBillableStatusIndexer(object obj) {
        this.obj = (nsoftware.core.VendorcreditCore)obj;
      }
      
      public string this[int index] {
        get {
          try {
            return StringUtilities.fromNativeString(obj.getItemBillableStatus(index));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
        set {
          try {
            this.obj.setItemBillableStatus(index, StringUtilities.toNativeString(value));
          }
          catch (CoreException e) {
            throw new IBizQBVendorcreditException(e);
          }
        }
      }
    }
    public ItemBillableStatusIndexer ItemBillableStatus {
      get { return this._ItemBillableStatus; }
      set { this._ItemBillableStatus = value; }
    }    
    /// <summary>
    /// Kept as a string; no date parsing or formatting happens in this wrapper.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("Date of transaction.")]
    public string TransactionDate {
      get {
        return StringUtilities.fromNativeString(obj.getTransactionDate());
      }
      set {
        try {
          obj.setTransactionDate(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Vendor name for the transaction, forwarded to the engine.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("Reference to the vendor for this transaction.")]
    public string VendorName {
      get {
        return StringUtilities.fromNativeString(obj.getVendorName());
      }
      set {
        try {
          obj.setVendorName(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Vendor id for the transaction; both it and VendorName are written blank by the constructor.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("Reference to the vendor for this transaction.")]
    public string VendorId {
      get {
        return StringUtilities.fromNativeString(obj.getVendorId());
      }
      set {
        try {
          obj.setVendorId(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Accounts payable id, forwarded to the engine unchanged apart from string conversion.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("Reference to the Accounts Payable account where money goes.")]
    public string APAccountId {
      get {
        return StringUtilities.fromNativeString(obj.getAPAccountId());
      }
      set {
        try {
          obj.setAPAccountId(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Accounts payable name, paired with APAccountId in the constructor's setup.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Description("Reference to the Accounts Payable account.")]
    public string APAccountName {
      get {
        return StringUtilities.fromNativeString(obj.getAPAccountName());
      }
      set {
        try {
          obj.setAPAccountName(StringUtilities.toNativeString(value));
        }
        catch (CoreException e) {
          throw new IBizQBVendorcreditException(e);
        }
      }
    }
    /// <summary>
    /// Read-only string produced by the engine on request; it is shown in the grid but not
    /// serialized.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DefaultValue("")]
    [Category("VendorCredit")]
    [Browsable(true)]
    [Description("Request aggregate for an Add.")]
    public string QBAddRequestAggregate {
      get {
        return StringUtilities.fromNativeString(obj.getQBAddRequestAggregate());
      }
    }
    /// <summary>
    /// Read-only int from the engine, separate from the per-line ExpenseAmount and ItemAmount
    /// values.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DefaultValue(0)]
    [Category("VendorCredit")]
    [Browsable(true)]
    [Description("Amount of transaction.")]
    public int Amount {
      get {
        return obj.getAmount();
      }
    }

    /*
     * Methods
    */
    
    public string Config(string configurationString) {
      // Sends the whole configuration string to the engine and returns its reply converted back to
      // a managed string.
      try {
        return StringUtilities.fromNativeString(obj.config(StringUtilities.toNativeString(configurationString)));
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Forwards to the engine's add; any engine failure surfaces as IBizQBVendorcreditException.
    /// </summary>
    public void Add() {
      try {
        obj.add();
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Forwards to the engine's delete with no arguments, so whatever record the engine currently
    /// holds is the target.
    /// </summary>
    public void Delete() {
      try {
        obj.delete();
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// The id is converted and handed to the engine's get; nothing is cached in this class.
    /// </summary>
    public void Get(string id) {
      try {
        obj.get(StringUtilities.toNativeString(id));
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Forwards to the engine's reset; the indexer objects keep referencing the same obj
    /// afterwards.
    /// </summary>
    public void Reset() {
      try {
        obj.reset();
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Opening and closing the connection are separate calls, each forwarded to the engine without
    /// extra state kept here.
    /// </summary>
    public void OpenQBConnection() {
      try {
        obj.openQBConnection();
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Forwards to the engine's closeQBConnection and rewraps a CoreException like every other
    /// method.
    /// </summary>
    public void CloseQBConnection() {
      try {
        obj.closeQBConnection();
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// The XML text is converted to the engine's string form and passed through whole.
    /// </summary>
    public void AXMImport(string XMLData) {
      try {
        obj.AXMImport(StringUtilities.toNativeString(XMLData));
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Returns the engine's export output converted back to a managed string.
    /// </summary>
    public string AXMExport() {
      try {
        return StringUtilities.fromNativeString(obj.AXMExport());
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Takes no arguments and returns nothing; its work and any output stay inside the engine.
    /// </summary>
    public void WebExport() {
      try {
        obj.webExport();
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Converts the request id in and the engine's reply out; null handling is left to
    /// StringUtilities and the engine.
    /// </summary>
    public string CheckRequestStatus(string requestId) {
      try {
        return StringUtilities.fromNativeString(obj.checkRequestStatus(StringUtilities.toNativeString(requestId)));
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Looks up a named field through the engine and returns its converted value.
    /// </summary>
    public string GetCustomField(string fieldName) {
      try {
        return StringUtilities.fromNativeString(obj.getCustomField(StringUtilities.toNativeString(fieldName)));
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    /// <summary>
    /// Both name and value are converted before the engine call, and the name is passed unchanged.
    /// </summary>
    public void SetCustomField(string fieldName, string fieldValue) {
      try {
        obj.setCustomField(StringUtilities.toNativeString(fieldName), StringUtilities.toNativeString(fieldValue));
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }

    public void Cancel() {
      // Forwards to the engine's cancel, rewrapping CoreException like every other method here.
      try {
        obj.cancel();
      }
      catch (CoreException e) {
        throw new IBizQBVendorcreditException(e);
      }
    }


    #endregion

  }
  
  #endregion
  
}
