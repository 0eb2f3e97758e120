namespace nsoftware.IBizQB {
  using System;
  using System.ComponentModel;
  using System.Runtime.CompilerServices;
  using System.Windows.Forms;
  using System.Web;
  using nsoftware.core;
  using nsoftware.core.j2cs;

  /// <summary>
  ///   The Purchaseorder component is used for managing PurchaseOrders in your QuickBooks account.
  /// </summary>
  /// <remarks>
  /// The Purchaseorder component allows developers to query and update PurchaseOrders in their QuickBooks account. All of the basic operations for PurchaseOrders are supported (Add, Update, Delete, Get, and GetAll). 
  /// <para/><b>Note</b>: As the IBizQB PurchaseOrder component is an Online Component, it can only be used on platforms that support Online Compontents. This includes .NET, Windows Forms, Java, &amp; Android.
  /// </remarks>
  /// <include file="IBQKeyList.xml" path="int/IBQKeyListSeo06/*" />
  [DefaultEvent("OnWarning")]
  [LicenseProvider(typeof(PurchaseorderExtraValues))]
  public class Purchaseorder : Component, IIBQComp {
    private static readonly object licenseManagerLock = new object();
    internal PurchaseorderCore obj;
    #region "License"
    private System.ComponentModel.License lob;
    #endregion

    #region "Platform detection routines"
    /// <summary>
    /// Touches System.Web only inside this method. A load or access failure therefore surfaces in
    /// the caller's try block instead of elsewhere.
    /// </summary>
    private static object GetHttpContextBase() {
      System.Web.HttpContext hc = System.Web.HttpContext.Current;
      return hc;
    }

    /// <summary>
    /// Returns null outside ASP.NET, and also when System.Web cannot be used at all. Callers treat
    /// null as "not a web request".
    /// </summary>
    private static object GetHttpContext() {
      try {
        return GetHttpContextBase();
      } catch {
        return null;
      }
    }

    /// <summary>
    /// True only during a web request whose client address equals the first address resolved for
    /// this machine's host name, or starts with 127.0.0. Every other case, including any exception
    /// here, gives false.
    /// </summary>
    private static bool FromLocalHostBase() {
      object ohc = GetHttpContext();
      if (ohc != null) {
        try {
          HttpContext hc = (HttpContext) ohc;
          // Only the first resolved address is compared. A client arriving on another address of
          // this same host is not treated as local.
          string serverip = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
          if (hc.Request.UserHostAddress.Equals(serverip)) {
            return true;
          }
          if (hc.Request.UserHostAddress.StartsWith("127.0.0.")) {
            return true;
          }
        } catch (System.Exception) {
          //Just in case exceptions happen in certain platforms that don't fully support IIS
        }
      }
      return false;
    }

    /// <summary>
    /// Second guard, so that even a failure outside the inner try can never let an exception escape
    /// from the constructor's licence check.
    /// </summary>
    private static bool FromLocalHost() {
      try {
        return FromLocalHostBase();
      } catch {
      }
      return false;
    }
    #endregion

    #region "Constructors"
    /// <summary>
    /// Available Constructors
    /// </summary>
    public Purchaseorder() : this(null, null) { }

    /// <summary>
    /// Available Constructors
    /// </summary>
    public Purchaseorder(IContainer container) : this(container, null) { }

    /// <summary>
    /// Available Constructors
    /// </summary>
    public Purchaseorder(string initstr) : this(null, initstr) { }

    /// <summary>
    /// Available Constructors
    /// </summary>
    public Purchaseorder(IContainer container, string initstr) : base() {
      // Kept separately because initstr is only read again for the licence start below.
      string sTemp = initstr;
      // Registering with a container lets the container dispose this component together with its
      // other members.
      if (container != null) {
        container.Add(this);
      }
      // Creates the core object and binds every indexer to that same instance. The indexers are
      // live views of its line and linked-transaction lists and hold no data of their own.
      try {
        obj = new PurchaseorderCore(this, this);
        this.LinkedTxnAmount = new LinkedTxnAmountIndexer(obj);
        this.LinkedTxnDate = new LinkedTxnDateIndexer(obj);
        this.LinkedTxnId = new LinkedTxnIdIndexer(obj);
        this.LinkedTxnLinkType = new LinkedTxnLinkTypeIndexer(obj);
        this.LinkedTxnRefNumber = new LinkedTxnRefNumberIndexer(obj);
        this.LinkedTxnType = new LinkedTxnTypeIndexer(obj);
        this.ItemName = new ItemNameIndexer(obj);
        this.ItemId = new ItemIdIndexer(obj);
        this.ItemAmount = new ItemAmountIndexer(obj);
        this.ItemClassName = new ItemClassNameIndexer(obj);
        this.ItemClassId = new ItemClassIdIndexer(obj);
        this.ItemCustomerName = new ItemCustomerNameIndexer(obj);
        this.ItemCustomerId = new ItemCustomerIdIndexer(obj);
        this.ItemDescription = new ItemDescriptionIndexer(obj);
        this.ItemGroupName = new ItemGroupNameIndexer(obj);
        this.ItemGroupId = new ItemGroupIdIndexer(obj);
        this.ItemQuantity = new ItemQuantityIndexer(obj);
        this.ItemRate = new ItemRateIndexer(obj);
        this.ItemRatePercent = new ItemRatePercentIndexer(obj);
        this.ItemServiceDate = new ItemServiceDateIndexer(obj);
        // Puts each header field into its documented default: empty strings, printing on, linked
        // transactions off, and connection mode 0. These match the DefaultValue attributes on the
        // properties.
        obj.SetDueDate(StringUtils.ToUTF16(""));
        obj.SetExpectedDate(StringUtils.ToUTF16(""));
        obj.SetIsToBePrinted(true);
        obj.SetIncludeLinkedTxns(false);
        obj.SetMemo(StringUtils.ToUTF16(""));
        obj.SetQBResponseAggregate(StringUtils.ToUTF16(""));
        obj.SetQBConnectionString(StringUtils.ToUTF16(""));
        obj.SetQBConnectionMode(0);
        obj.SetRefNumber(StringUtils.ToUTF16(""));
        obj.SetShipMethodName(StringUtils.ToUTF16(""));
        obj.SetShipMethodId(StringUtils.ToUTF16(""));
        obj.SetShippingAddress(StringUtils.ToUTF16(""));
        obj.SetShipToId(StringUtils.ToUTF16(""));
        obj.SetShipToName(StringUtils.ToUTF16(""));
        obj.SetTermsName(StringUtils.ToUTF16(""));
        obj.SetTermsId(StringUtils.ToUTF16(""));
        obj.SetTransactionDate(StringUtils.ToUTF16(""));
        obj.SetVendorName(StringUtils.ToUTF16(""));
        obj.SetVendorId(StringUtils.ToUTF16(""));
        obj.SetVendorAddress(StringUtils.ToUTF16(""));
        obj.SetVendorMessage(StringUtils.ToUTF16(""));
      } catch (IBQException) {}
      // A non-null init string, even an empty one, takes the explicit licence path. The
      // LicenseManager branches below are then skipped entirely.
      if (initstr != null) {
        LicenseHelper.StartLicense(39, typeof(Purchaseorder), sTemp);
      } else if (!FromLocalHost()) {
        // Inside ASP.NET at run time the licence is checked against a temporary licence context
        // instead of the one already installed.
        if (GetHttpContext() != null && LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime) {
          // LicenseManager.CurrentContext is process-wide. Locking on its type keeps two
          // components built at once from swapping contexts over each other.
          lock(typeof(LicenseManager)) {
            // Saved so the finally block can put the process-wide context back exactly as it was.
            LicenseContext oldCtx = LicenseManager.CurrentContext;
            try {
              LicenseManager.CurrentContext = new ClientLicenseContextLite();
              // LockContext stops other code from replacing the context while Validate runs.
              // UnlockContext must receive the same object, licenseManagerLock.
              LicenseManager.LockContext(licenseManagerLock);
              // The licence returned here is discarded, so lob stays null on this path and Dispose
              // has no licence to release.
              LicenseManager.Validate(typeof(Purchaseorder), this);
            } catch (System.Exception) {
              // A failed validation is not rethrown. It falls back to the explicit licence start
              // with a zero argument passed by reference.
              int num = 0;
              LicenseHelper.StartLicense(39, typeof(Purchaseorder), ref num);
            } finally {
              LicenseManager.UnlockContext(licenseManagerLock);
              LicenseManager.CurrentContext = oldCtx;
            }
          }
        } else {
          // Outside the web run-time case the licence is kept in lob, so MyDispose can release it
          // with the component.
          lob = LicenseManager.Validate(typeof(Purchaseorder), this);
        }
      }
    }
    #endregion

    #region "Dispose"
    /// <summary>
    /// Releases the licence once and nulls it, so a repeated call does not dispose it twice. The
    /// core object is disposed on every call.
    /// </summary>
    private void MyDispose() {
      if (lob != null) {
        lob.Dispose();
        lob = null;
      }
      // Throws NullReferenceException if the constructor left obj unset. The finally block in
      // Dispose still runs base.Dispose.
      obj.Dispose();
    }

    /// <summary>
    /// This method is called by the .NET framework to cleanup the resource.  
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      // The finally block ensures Component's own cleanup, container removal and the Disposed
      // event, happens even if releasing the licence or the core object throws.
      try {
        MyDispose();
      } finally {
        base.Dispose(disposing);
      }
    }
    #endregion

    #region "Event dispatch"
    /// <summary>
    /// This property reveals useful information about the product and version.
    /// </summary>
    [ParenthesizePropertyName(true)]
    [Editor(typeof(AboutPurchaseorderTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
    public string About {
      // Always returns an empty string, and the setter ignores its value. The property exists only
      // so the designer shows the About editor.
      get { 
        string k = "";
        return k;
      }
      set { }
    }

    /// <summary>
    /// Handler for the OnError event.
    /// </summary>
    public delegate void OnErrorHandler(object sender, PurchaseorderErrorEventArgs e);

    /// <summary>
    /// Handler for the OnStatus event.
    /// </summary>
    public delegate void OnStatusHandler(object sender, PurchaseorderStatusEventArgs e);

    /// <summary>
    /// Handler for the OnWarning event.
    /// </summary>
    public delegate void OnWarningHandler(object sender, PurchaseorderWarningEventArgs e);

    /// <summary>
    /// Event delegates are excluded from serialization, so a serialized component carries no
    /// subscribers.
    /// </summary>
    [NonSerialized]
    private OnErrorHandler ahd;

    /// <summary>
    /// Information about errors during data delivery.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyListSeo10/*" />
    [Description("Information about errors during data delivery.")]
    public event OnErrorHandler OnError {
      // Synchronized accessors lock on this instance. Concurrent subscribe and unsubscribe calls
      // cannot lose a handler.
      [MethodImpl(MethodImplOptions.Synchronized)]
      add { ahd += value; }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove { ahd -= value; }
    }

    [NonSerialized]
    private OnStatusHandler ahe;

    /// <summary>
    /// Shows the progress of the QuickBooks connection.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyListSeo14/*" />
    [Description("Shows the progress of the QuickBooks connection.")]
    public event OnStatusHandler OnStatus {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add { ahe += value; }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove { ahe -= value; }
    }

    [NonSerialized]
    private OnWarningHandler ahf;

    /// <summary>
    /// Fired when a warning occurs.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyListSeo18/*" />
    [Description("Fired when a warning occurs.")]
    public event OnWarningHandler OnWarning {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add { ahf += value; }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove { ahf -= value; }
    }

    /// <summary>
    /// Not serialized, and not cleared on Dispose. The component keeps a reference to the control
    /// until it is reassigned.
    /// </summary>
    [NonSerialized]
    private Control invoker;

    /// <summary>
    /// If set to a valid Control, all event calls are synchronized through it.
    /// </summary>
    [Description("If set to a valid Control, all event calls are synchronized through it.")]
    [Browsable(true)]
    public Control InvokeThrough {
      get { return invoker; }
      // Setting null returns to direct, same-thread event calls.
      set { invoker = value; }
    }

    // The engine fires its events through EventSink; they reach the handlers below.
    void EventSink.b(int errorCode, ibq41n description) { ((IIBQEventSink)this).FireError(errorCode, description); }
    void EventSink.a(ibq41n message) { ((IIBQEventSink)this).FireStatus(message); }
    void EventSink.a(int code, ibq41n description) { ((IIBQEventSink)this).FireWarning(code, description); }

    /// <summary>
    /// Raises OnError on the thread that owns InvokeThrough when one is set and a cross-thread call
    /// is needed. Otherwise it calls the handlers directly on the calling thread. When no handler
    /// is attached, nothing is built or raised.
    /// </summary>
    void IIBQEventSink.FireError(int errorCode, StringUtils description)  {
      if (ahd != null) {
        PurchaseorderErrorEventArgs e =
          new PurchaseorderErrorEventArgs();
        e._ErrorCode = errorCode;
        e._Description = StringUtils.FromUTF16(description);
        IAsyncResult ar;
        object sync;
        try {
          // With no invoker, or when already on the control's thread, the handlers run
          // synchronously here. The caller does not continue until every handler returns.
          if ((invoker != null) && (invoker.InvokeRequired)) {
            // BeginInvoke queues the delegate on the control's message loop and returns at once.
            // The loop below then blocks this thread until the UI thread has run the handlers.
            // Handlers that change properties therefore finish before the caller goes on.
            ar = invoker.BeginInvoke(ahd, new object[] {this, e});
            sync = this;
            // Polls completion in 10 ms slices rather than waiting on the async handle. The caller
            // stays blocked for the whole time the handler runs on the UI thread.
            lock (sync) {
              while (!(ar.IsCompleted)) {
                System.Threading.Monitor.Wait(sync, 10);
              }
            }
            // EndInvoke completes the call and rethrows any exception the handler threw. That
            // exception lands in the catch below like one from a direct call.
            invoker.EndInvoke(ar);
          } else {
            ahd(this, e);
          }
        } catch (System.Exception ex) {
          IBQException ie = new IBQException(ex);
          if (!obj.GetBypassEventThrow()) {
            throw(ie);
          }
        }
      }
    }
    /// <summary>
    /// Same dispatch rules as FireError: marshal through InvokeThrough only when needed, block
    /// until the handlers finish, and rethrow handler exceptions unless bypassed.
    /// </summary>
    void IIBQEventSink.FireStatus(StringUtils message)  {
      if (ahe != null) {
        PurchaseorderStatusEventArgs e =
          new PurchaseorderStatusEventArgs();
        e._Message = StringUtils.FromUTF16(message);
        IAsyncResult ar;
        object sync;
        try {
          if ((invoker != null) && (invoker.InvokeRequired)) {
            ar = invoker.BeginInvoke(ahe, new object[] {this, e});
            sync = this;
            lock (sync) {
              while (!(ar.IsCompleted)) {
                System.Threading.Monitor.Wait(sync, 10);
              }
            }
            invoker.EndInvoke(ar);
          } else {
            ahe(this, e);
          }
        } catch (System.Exception ex) {
          IBQException ie = new IBQException(ex);
          if (!obj.GetBypassEventThrow()) {
            throw(ie);
          }
        }
      }
    }
    /// <summary>
    /// Same dispatch rules as FireError: marshal through InvokeThrough only when needed, block
    /// until the handlers finish, and rethrow handler exceptions unless bypassed.
    /// </summary>
    void IIBQEventSink.FireWarning(int code, StringUtils description)  {
      if (ahf != null) {
        PurchaseorderWarningEventArgs e =
          new PurchaseorderWarningEventArgs();
        e._Code = code;
        e._Description = StringUtils.FromUTF16(description);
        IAsyncResult ar;
        object sync;
        try {
          if ((invoker != null) && (invoker.InvokeRequired)) {
            ar = invoker.BeginInvoke(ahf, new object[] {this, e});
            sync = this;
            lock (sync) {
              while (!(ar.IsCompleted)) {
                System.Threading.Monitor.Wait(sync, 10);
              }
            }
            invoker.EndInvoke(ar);
          } else {
            ahf(this, e);
          }
        } catch (System.Exception ex) {
          IBQException ie = new IBQException(ex);
          if (!obj.GetBypassEventThrow()) {
            throw(ie);
          }
        }
      }
    }
    #endregion

    #region "Property accessors"
    /// <summary>
    /// Date when payment is due.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList239/*" />
    [Description("Date when payment is due.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string DueDate {
      // Getters call the core object without a try block. An IBQException raised while reading
      // escapes unwrapped, unlike setter errors, which become IBizQBPurchaseorderException.
      get { 
        string k = StringUtils.FromUTF16(obj.GetDueDate());
        return k;
      }
      set {
        try {
          // Setter failures from the core object are rethrown as the component-specific exception
          // type, so callers catch a single type.
          obj.SetDueDate(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Date shipment is expected.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList240/*" />
    [Description("Date shipment is expected.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string ExpectedDate {
      get { 
        string k = StringUtils.FromUTF16(obj.GetExpectedDate());
        return k;
      }
      set {
        try {
          obj.SetExpectedDate(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Whether this transaction is to be printed.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList241/*" />
    [Description("Whether this transaction is to be printed.")]
    [DefaultValue(true)]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public bool IsToBePrinted {
      get { 
        bool k = obj.GetIsToBePrinted();
        return k;
      }
      set {
        try {
          obj.SetIsToBePrinted(value);
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Linked Transaction property: Number of linked transactions.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList242/*" />
    [Description("Linked Transaction property: Number of linked transactions.")]
    [DefaultValue(0)]
    [Category("PurchaseOrder")]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public int LinkedTxnCount {
      // Read-only. The count is filled in by the core object when a response that includes linked
      // transactions is processed.
      get { 
        int k = obj.GetLinkedTxnCount();
        return k;
      }
    }
    /// <summary>
    /// Linked Transaction property: QuickBooks-published code indicating a monetary amount (used generically for Initial Balance, Balance, ReceivingtAmount, or PaymentAmount, depending on the type of linked transaction).
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList243/*" />
    public LinkedTxnAmountIndexer LinkedTxnAmount {
      // The setter can swap the indexer for another one. Only indexers created inside this
      // assembly can be passed in, since their constructor is internal.
      get { return _LinkedTxnAmount; }
      set { _LinkedTxnAmount = value; }
    }
    private LinkedTxnAmountIndexer _LinkedTxnAmount;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList243/*" />
    public class LinkedTxnAmountIndexer {
      private PurchaseorderCore obj;

      /// <summary>
      /// The argument is cast to PurchaseorderCore. Anything else throws InvalidCastException at
      /// construction.
      /// </summary>
      internal LinkedTxnAmountIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList243/*" />
      public string this[int index] {
        // The index goes to the core object unchanged. A range error reported there comes back as
        // IBizQBPurchaseorderException.
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetLinkedTxnAmount(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Linked Transaction property: Date of a linked transaction.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList244/*" />
    public LinkedTxnDateIndexer LinkedTxnDate {
      get { return _LinkedTxnDate; }
      set { _LinkedTxnDate = value; }
    }
    private LinkedTxnDateIndexer _LinkedTxnDate;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList244/*" />
    public class LinkedTxnDateIndexer {
      private PurchaseorderCore obj;

      internal LinkedTxnDateIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList244/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetLinkedTxnDate(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Linked Transaction property: Unique identifier of a transaction as assigned by the server.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList245/*" />
    public LinkedTxnIdIndexer LinkedTxnId {
      get { return _LinkedTxnId; }
      set { _LinkedTxnId = value; }
    }
    private LinkedTxnIdIndexer _LinkedTxnId;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList245/*" />
    public class LinkedTxnIdIndexer {
      private PurchaseorderCore obj;

      internal LinkedTxnIdIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList245/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetLinkedTxnId(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Linked Transaction property: QuickBooks-published code indicating the nature of the link between this transaction and the transaction indicated by LinkedTxnId.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList246/*" />
    public LinkedTxnLinkTypeIndexer LinkedTxnLinkType {
      get { return _LinkedTxnLinkType; }
      set { _LinkedTxnLinkType = value; }
    }
    private LinkedTxnLinkTypeIndexer _LinkedTxnLinkType;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList246/*" />
    public class LinkedTxnLinkTypeIndexer {
      private PurchaseorderCore obj;

      internal LinkedTxnLinkTypeIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList246/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetLinkedTxnLinkType(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Linked Transaction property: Reference number of a linked transaction.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList247/*" />
    public LinkedTxnRefNumberIndexer LinkedTxnRefNumber {
      get { return _LinkedTxnRefNumber; }
      set { _LinkedTxnRefNumber = value; }
    }
    private LinkedTxnRefNumberIndexer _LinkedTxnRefNumber;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList247/*" />
    public class LinkedTxnRefNumberIndexer {
      private PurchaseorderCore obj;

      internal LinkedTxnRefNumberIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList247/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetLinkedTxnRefNumber(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Linked Transaction property: QuickBooks-published code indicating a transaction type.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList248/*" />
    public LinkedTxnTypeIndexer LinkedTxnType {
      get { return _LinkedTxnType; }
      set { _LinkedTxnType = value; }
    }
    private LinkedTxnTypeIndexer _LinkedTxnType;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList248/*" />
    public class LinkedTxnTypeIndexer {
      private PurchaseorderCore obj;

      internal LinkedTxnTypeIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList248/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetLinkedTxnType(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Indicates whether to include linked transactions in the response.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList249/*" />
    [Description("Indicates whether to include linked transactions in the response.")]
    [DefaultValue(false)]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public bool IncludeLinkedTxns {
      get { 
        bool k = obj.GetIncludeLinkedTxns();
        return k;
      }
      set {
        try {
          obj.SetIncludeLinkedTxns(value);
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Memo to appear on internal reports only.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList250/*" />
    [Description("Memo to appear on internal reports only.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string Memo {
      get { 
        string k = StringUtils.FromUTF16(obj.GetMemo());
        return k;
      }
      set {
        try {
          obj.SetMemo(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Line Item property: Name of the item on this line.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList251/*" />
    public ItemNameIndexer ItemName {
      get { return _ItemName; }
      set { _ItemName = value; }
    }
    private ItemNameIndexer _ItemName;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList251/*" />
    public class ItemNameIndexer {
      private PurchaseorderCore obj;

      internal ItemNameIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList251/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemName(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        // Line-item indexers are writable, unlike linked-transaction ones. Each write changes the
        // line at that index in the shared core object.
        set {
          try {
            obj.SetItemName(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: QuickBooks-generated identifier for an inventory item that appears on this transaction.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList252/*" />
    public ItemIdIndexer ItemId {
      get { return _ItemId; }
      set { _ItemId = value; }
    }
    private ItemIdIndexer _ItemId;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList252/*" />
    public class ItemIdIndexer {
      private PurchaseorderCore obj;

      internal ItemIdIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList252/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemId(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemId(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Amount of the line item.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList253/*" />
    public ItemAmountIndexer ItemAmount {
      get { return _ItemAmount; }
      set { _ItemAmount = value; }
    }
    private ItemAmountIndexer _ItemAmount;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList253/*" />
    public class ItemAmountIndexer {
      private PurchaseorderCore obj;

      internal ItemAmountIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList253/*" />
      public int this[int index] {
        get { 
          try {
            int k = obj.GetItemAmount(index);
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemAmount(index, value);
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Reference to class as defined in a list.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList254/*" />
    public ItemClassNameIndexer ItemClassName {
      get { return _ItemClassName; }
      set { _ItemClassName = value; }
    }
    private ItemClassNameIndexer _ItemClassName;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList254/*" />
    public class ItemClassNameIndexer {
      private PurchaseorderCore obj;

      internal ItemClassNameIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList254/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemClassName(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemClassName(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Reference to class as defined in a list.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList255/*" />
    public ItemClassIdIndexer ItemClassId {
      get { return _ItemClassId; }
      set { _ItemClassId = value; }
    }
    private ItemClassIdIndexer _ItemClassId;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList255/*" />
    public class ItemClassIdIndexer {
      private PurchaseorderCore obj;

      internal ItemClassIdIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList255/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemClassId(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemClassId(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Reference to a customer or job as defined in a list.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList256/*" />
    public ItemCustomerNameIndexer ItemCustomerName {
      get { return _ItemCustomerName; }
      set { _ItemCustomerName = value; }
    }
    private ItemCustomerNameIndexer _ItemCustomerName;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList256/*" />
    public class ItemCustomerNameIndexer {
      private PurchaseorderCore obj;

      internal ItemCustomerNameIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList256/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemCustomerName(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemCustomerName(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Reference to a customer or job as defined in a list.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList257/*" />
    public ItemCustomerIdIndexer ItemCustomerId {
      get { return _ItemCustomerId; }
      set { _ItemCustomerId = value; }
    }
    private ItemCustomerIdIndexer _ItemCustomerId;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList257/*" />
    public class ItemCustomerIdIndexer {
      private PurchaseorderCore obj;

      internal ItemCustomerIdIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList257/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemCustomerId(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemCustomerId(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Free-form description of this line item (for example, in a sales form).
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList259/*" />
    public ItemDescriptionIndexer ItemDescription {
      get { return _ItemDescription; }
      set { _ItemDescription = value; }
    }
    private ItemDescriptionIndexer _ItemDescription;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList259/*" />
    public class ItemDescriptionIndexer {
      private PurchaseorderCore obj;

      internal ItemDescriptionIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList259/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemDescription(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemDescription(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Reference to an item group.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList260/*" />
    public ItemGroupNameIndexer ItemGroupName {
      get { return _ItemGroupName; }
      set { _ItemGroupName = value; }
    }
    private ItemGroupNameIndexer _ItemGroupName;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList260/*" />
    public class ItemGroupNameIndexer {
      private PurchaseorderCore obj;

      internal ItemGroupNameIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList260/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemGroupName(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemGroupName(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Reference to an item group.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList261/*" />
    public ItemGroupIdIndexer ItemGroupId {
      get { return _ItemGroupId; }
      set { _ItemGroupId = value; }
    }
    private ItemGroupIdIndexer _ItemGroupId;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList261/*" />
    public class ItemGroupIdIndexer {
      private PurchaseorderCore obj;

      internal ItemGroupIdIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList261/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemGroupId(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemGroupId(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Number of line items.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList262/*" />
    [Description("Number of line items.")]
    [DefaultValue(0)]
    [Category("PurchaseOrder")]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public int ItemCount {
      get { 
        int k = obj.GetItemCount();
        return k;
      }
      // Line-item slots are driven by this count. Set it before writing through the item indexers,
      // so the target index is inside the list.
      set {
        try {
          obj.SetItemCount(value);
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Line Item property: Quantity of the item this line describes.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList263/*" />
    public ItemQuantityIndexer ItemQuantity {
      get { return _ItemQuantity; }
      set { _ItemQuantity = value; }
    }
    private ItemQuantityIndexer _ItemQuantity;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList263/*" />
    public class ItemQuantityIndexer {
      private PurchaseorderCore obj;

      internal ItemQuantityIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList263/*" />
      public int this[int index] {
        get { 
          try {
            int k = obj.GetItemQuantity(index);
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemQuantity(index, value);
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Rate of the item on this line, in decimal presentation (10000 = 1 cent).
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList264/*" />
    public ItemRateIndexer ItemRate {
      get { return _ItemRate; }
      set { _ItemRate = value; }
    }
    private ItemRateIndexer _ItemRate;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList264/*" />
    public class ItemRateIndexer {
      private PurchaseorderCore obj;

      internal ItemRateIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList264/*" />
      public int this[int index] {
        get { 
          try {
            int k = obj.GetItemRate(index);
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemRate(index, value);
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Rate of the item on this line, in in percent (10% = 1000).
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList265/*" />
    public ItemRatePercentIndexer ItemRatePercent {
      get { return _ItemRatePercent; }
      set { _ItemRatePercent = value; }
    }
    private ItemRatePercentIndexer _ItemRatePercent;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList265/*" />
    public class ItemRatePercentIndexer {
      private PurchaseorderCore obj;

      internal ItemRatePercentIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList265/*" />
      public int this[int index] {
        get { 
          try {
            int k = obj.GetItemRatePercent(index);
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemRatePercent(index, value);
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line Item property: Service-delivery date for the item represented on this sales transaction line.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList266/*" />
    public ItemServiceDateIndexer ItemServiceDate {
      get { return _ItemServiceDate; }
      set { _ItemServiceDate = value; }
    }
    private ItemServiceDateIndexer _ItemServiceDate;

    /// <include file="IBQKeyList.xml" path="int/IBQKeyList266/*" />
    public class ItemServiceDateIndexer {
      private PurchaseorderCore obj;

      internal ItemServiceDateIndexer(object obj) {
        this.obj = (PurchaseorderCore) obj;
      }

      /// <include file="IBQKeyList.xml" path="int/IBQKeyList266/*" />
      public string this[int index] {
        get { 
          try {
            string k = StringUtils.FromUTF16(obj.GetItemServiceDate(index));
            return k;
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
        set {
          try {
            obj.SetItemServiceDate(index, StringUtils.ToUTF16(value));
          } catch (IBQException ex) {
            throw new IBizQBPurchaseorderException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Request aggregate for an Add.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList267/*" />
    [Description("Request aggregate for an Add.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string QBAddRequestAggregate {
      // Read-only view of what the core object builds for an Add from the current property values.
      get { 
        string k = StringUtils.FromUTF16(obj.GetQBAddRequestAggregate());
        return k;
      }
    }
    /// <summary>
    /// The last XML response aggregate received from QuickBooks.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList268/*" />
    [Description("The last XML response aggregate received from QuickBooks.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string QBResponseAggregate {
      get { 
        string k = StringUtils.FromUTF16(obj.GetQBResponseAggregate());
        return k;
      }
      // Writable, so a stored response can be loaded back into the component's properties.
      set {
        try {
          obj.SetQBResponseAggregate(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// An aggregate consisting of various QuickBooks connection properties.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList269/*" />
    [Description("An aggregate consisting of various QuickBooks connection properties.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string QBConnectionString {
      get { 
        string k = StringUtils.FromUTF16(obj.GetQBConnectionString());
        return k;
      }
      set {
        try {
          obj.SetQBConnectionString(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// The file currently open in QuickBooks.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList270/*" />
    [Description("The file currently open in QuickBooks.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string QBOpenCompanyFile {
      get { 
        string k = StringUtils.FromUTF16(obj.GetQBOpenCompanyFile());
        return k;
      }
    }
    /// <summary>
    /// The mode of connection to QuickBooks.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList271/*" />
    [Description("The mode of connection to QuickBooks.")]
    [DefaultValue(0)]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public PurchaseorderQBConnectionModes QBConnectionMode {
      get { 
        // Unchecked cast. An int from the core object with no matching enum member still comes
        // back as that numeric value.
        PurchaseorderQBConnectionModes k = (PurchaseorderQBConnectionModes) obj.GetQBConnectionMode();
        return k;
      }
      set {
        try {
          // Any enum value, including an undefined one, is sent as its int. Rejecting it is left
          // to the core object.
          obj.SetQBConnectionMode((int) value);
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// The Id of the next message to be sent to QuickBooks.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList272/*" />
    [Description("The Id of the next message to be sent to QuickBooks.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string QBRequestId {
      get { 
        string k = StringUtils.FromUTF16(obj.GetQBRequestId());
        return k;
      }
      set {
        try {
          obj.SetQBRequestId(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// The version of QBXML used in the outgoing message.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList273/*" />
    [Description("The version of QBXML used in the outgoing message.")]
    [DefaultValue("3.0")]
    [Category("PurchaseOrder")]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string QBXMLVersion {
      get { 
        string k = StringUtils.FromUTF16(obj.GetQBXMLVersion());
        return k;
      }
      set {
        try {
          obj.SetQBXMLVersion(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Request aggregate for an Update.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList274/*" />
    [Description("Request aggregate for an Update.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string QBUpdateRequestAggregate {
      // Read-only view of the request the core object builds for an Update.
      get { 
        string k = StringUtils.FromUTF16(obj.GetQBUpdateRequestAggregate());
        return k;
      }
    }
    /// <summary>
    /// An alphanumerical identifier generated by the server.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList275/*" />
    [Description("An alphanumerical identifier generated by the server.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string RefId {
      get { 
        string k = StringUtils.FromUTF16(obj.GetRefId());
        return k;
      }
    }
    /// <summary>
    /// Reference number for the transaction.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList276/*" />
    [Description("Reference number for the transaction.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string RefNumber {
      get { 
        string k = StringUtils.FromUTF16(obj.GetRefNumber());
        return k;
      }
      set {
        try {
          obj.SetRefNumber(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Reference to preferred method of shipping.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList277/*" />
    [Description("Reference to preferred method of shipping.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string ShipMethodName {
      get { 
        string k = StringUtils.FromUTF16(obj.GetShipMethodName());
        return k;
      }
      set {
        try {
          obj.SetShipMethodName(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Reference to preferred method of shipping.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList278/*" />
    [Description("Reference to preferred method of shipping.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string ShipMethodId {
      get { 
        string k = StringUtils.FromUTF16(obj.GetShipMethodId());
        return k;
      }
      set {
        try {
          obj.SetShipMethodId(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Address to ship to.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList279/*" />
    [Description("Address to ship to.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string ShippingAddress {
      get { 
        string k = StringUtils.FromUTF16(obj.GetShippingAddress());
        return k;
      }
      set {
        try {
          obj.SetShippingAddress(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Reference to entity to whom shipment is to be made.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList280/*" />
    [Description("Reference to entity to whom shipment is to be made.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string ShipToId {
      get { 
        string k = StringUtils.FromUTF16(obj.GetShipToId());
        return k;
      }
      set {
        try {
          obj.SetShipToId(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Reference to entity to whom shipment is to be made.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList281/*" />
    [Description("Reference to entity to whom shipment is to be made.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string ShipToName {
      get { 
        string k = StringUtils.FromUTF16(obj.GetShipToName());
        return k;
      }
      set {
        try {
          obj.SetShipToName(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Reference to terms of payment.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList282/*" />
    [Description("Reference to terms of payment.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string TermsName {
      get { 
        string k = StringUtils.FromUTF16(obj.GetTermsName());
        return k;
      }
      set {
        try {
          obj.SetTermsName(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Reference to terms of payment.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList283/*" />
    [Description("Reference to terms of payment.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string TermsId {
      get { 
        string k = StringUtils.FromUTF16(obj.GetTermsId());
        return k;
      }
      set {
        try {
          obj.SetTermsId(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// The total amount.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList284/*" />
    [Description("The total amount.")]
    [DefaultValue(0)]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public int TotalAmount {
      // Read-only and an int, like the line amounts. It is filled in by the core object, not
      // computed here.
      get { 
        int k = obj.GetTotalAmount();
        return k;
      }
    }
    /// <summary>
    /// Date of transaction.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList285/*" />
    [Description("Date of transaction.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string TransactionDate {
      get { 
        string k = StringUtils.FromUTF16(obj.GetTransactionDate());
        return k;
      }
      set {
        try {
          obj.SetTransactionDate(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Reference to the vendor for this transaction.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList286/*" />
    [Description("Reference to the vendor for this transaction.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string VendorName {
      get { 
        string k = StringUtils.FromUTF16(obj.GetVendorName());
        return k;
      }
      set {
        try {
          obj.SetVendorName(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Reference to the vendor for this transaction.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList287/*" />
    [Description("Reference to the vendor for this transaction.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string VendorId {
      get { 
        string k = StringUtils.FromUTF16(obj.GetVendorId());
        return k;
      }
      set {
        try {
          obj.SetVendorId(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Address of vendor.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList288/*" />
    [Description("Address of vendor.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string VendorAddress {
      get { 
        string k = StringUtils.FromUTF16(obj.GetVendorAddress());
        return k;
      }
      set {
        try {
          obj.SetVendorAddress(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    /// <summary>
    /// Message to appear to vendor.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList289/*" />
    [Description("Message to appear to vendor.")]
    [DefaultValue("")]
    [Category("PurchaseOrder")]
    [Browsable(true)]
    public string VendorMessage {
      get { 
        string k = StringUtils.FromUTF16(obj.GetVendorMessage());
        return k;
      }
      set {
        try {
          obj.SetVendorMessage(StringUtils.ToUTF16(value));
        } catch (IBQException ex) {
          throw new IBizQBPurchaseorderException(ex);
        }
      }
    }
    #endregion

    #region "Methods"
    /// <summary>
    /// Configure component properties.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList290/*" />
    public string Config(string configurationString) {
      // Passes the raw setting string through and returns the core object's reply as a string.
      try {
        string k = StringUtils.FromUTF16(obj.Do_Config(StringUtils.ToUTF16(configurationString)));
        return k;
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Performs an Add operation on an IBizQB PurchaseOrder.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList291/*" />
    public void Add() {
      try {
        obj.Do_Add();
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Performs a Delete operation on an IBizQB PurchaseOrder.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList292/*" />
    public void Delete() {
      try {
        obj.Do_Delete();
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Performs a Get operation on an existing IBizQB PurchaseOrder.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList293/*" />
    public void Get(string id) {
      // The id is converted and passed as given. Checking an empty or unknown id is left to the
      // core object.
      try {
        obj.Do_Get(StringUtils.ToUTF16(id));
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Reset the component.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList294/*" />
    public void Reset() {
      // Delegates to the core object. Whether the indexers' views become empty afterwards depends
      // on what it clears.
      try {
        obj.Do_Reset();
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Open the connection to QuickBooks.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList295/*" />
    public void OpenQBConnection() {
      try {
        obj.Do_OpenQBConnection();
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Close the connection to QuickBooks.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList296/*" />
    public void CloseQBConnection() {
      try {
        obj.Do_CloseQBConnection();
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Performs an AXMImport operation.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList297/*" />
    public void AXMImport(string XMLData) {
      try {
        // Loads XML into the component's state through the core object. Malformed input surfaces
        // as IBizQBPurchaseorderException.
        obj.Do_AXMImport(StringUtils.ToUTF16(XMLData));
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Performs an AXMExport operation.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList298/*" />
    public string AXMExport() {
      try {
        string k = StringUtils.FromUTF16(obj.Do_AXMExport());
        return k;
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Performs a WebExport operation for an IBizQB PurchaseOrder.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList299/*" />
    public void WebExport() {
      try {
        obj.Do_WebExport();
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Returns the status of the specified request.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList300/*" />
    public string CheckRequestStatus(string requestId) {
      try {
        string k = StringUtils.FromUTF16(obj.Do_CheckRequestStatus(StringUtils.ToUTF16(requestId)));
        return k;
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Returns the value of the given custom field.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList301/*" />
    public string GetCustomField(string fieldName) {
      try {
        string k = StringUtils.FromUTF16(obj.Do_GetCustomField(StringUtils.ToUTF16(fieldName)));
        return k;
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Sets the value of a custom field on an IBizQB PurchaseOrder.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList302/*" />
    public void SetCustomField(string fieldName, string fieldValue) {
      try {
        obj.Do_SetCustomField(StringUtils.ToUTF16(fieldName), StringUtils.ToUTF16(fieldValue));
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    /// <summary>
    /// Performs an Update operation on an existing IBizQB PurchaseOrder.
    /// </summary>
    /// <include file="IBQKeyList.xml" path="int/IBQKeyList303/*" />
    public void Update() {
      try {
        obj.Do_Update();
      } catch (IBQException ex) {
        throw new IBizQBPurchaseorderException(ex);
      }
    }
    #endregion

  }
}
