/*
 * Wraps one ibq41ce instance, held in obj, as a designer-visible Component. Each scalar property
 * getter converts obj's value to a .NET string or int. Each setter and method forwards its
 * converted arguments to obj and rethrows an ibq41ea as IBizQBItemException. Five nested indexer
 * classes give per-index access to the same obj. The constructor creates obj, wraps it in the
 * indexers, resets most settable values and then runs a license check; which check runs depends on
 * an init string, an HTTP context and whether the request comes from this machine. Callbacks reach
 * three explicit EventSink methods, which raise OnError, OnStatus and OnWarning, optionally
 * marshalled through the InvokeThrough control.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Design;
using nsoftware.core.j2cs;
using nsoftware.core;

namespace nsoftware.IBizQB {
  [DefaultEvent("OnWarning")]
  [LicenseProvider(typeof(ItemExtraValues))]
  public class Item : System.ComponentModel.Component, nsoftware.core.ibq41cv {
    /// <summary>
    /// The single core instance behind the component. Every scalar property, every method and every
    /// indexer reads or writes through it, and the indexers hold this same reference.
    /// </summary>
    internal nsoftware.core.ibq41ce obj;
    /// <summary>
    /// Key passed to both LicenseManager.LockContext and UnlockContext. Unlocking succeeds only
    /// when it is given the same object that locked the context, so both calls must use this
    /// instance.
    /// </summary>
    static readonly object licenseManagerLock = new object();

    /// <summary>
    /// Set only by the plain LicenseManager.Validate call in the constructor. It stays null when an
    /// init string is given, for local-host requests, and on the HTTP-context path, whose returned
    /// license is not kept.
    /// </summary>
    private System.ComponentModel.License license;
    /// <summary>
    /// Combined delegate behind OnError. While it is null, the error sink returns without building
    /// event args or calling anything.
    /// </summary>
    private OnErrorHandler errorHandlers;
    private OnStatusHandler statusHandlers;
    private OnWarningHandler warningHandlers;
    /// <summary>
    /// Control used to marshal event calls onto its thread. Null means handlers run on the thread
    /// that entered the sink method.
    /// </summary>
    private Control invoker;

    /// <summary>
    /// Created once in the constructor over obj. The public properties below return these fields
    /// and can replace them.
    /// </summary>
    private LineItemIdIndexer _LineItemId;
    private LineItemNameIndexer _LineItemName;
    private LineItemQuantityIndexer _LineItemQuantity;
    private SalesTaxItemIdIndexer _SalesTaxItemId;
    private SalesTaxItemNameIndexer _SalesTaxItemName;

    /// <summary>
    /// HttpContext.Current is null outside an ASP.NET request, so callers treat null as meaning
    /// there is no web request.
    /// </summary>
    static private object GetHttpContextBase() {
      object curContext;
      curContext = System.Web.HttpContext.Current;
      return curContext;
    }

    /// <summary>
    /// The System.Web reference lives in GetHttpContextBase. Any failure in it, including one
    /// resolving that type, surfaces as an exception at this call and yields null, so non-web
    /// callers see no context rather than an error.
    /// </summary>
    static private object GetHttpContext() {
      try{
        return GetHttpContextBase();
      } catch (System.Exception ex) {
        return null;
      }
    }

    static private bool FromLocalHostBase() {
      bool fromLocalhost = false;
      object httpContext = GetHttpContext();
      if (httpContext != null) {
        try {
          System.Web.HttpContext curContext =
                 (System.Web.HttpContext) httpContext;
          // Only the first entry of the resolved address list is compared. Any exception here or
          // while reading the request falls into the empty catch and leaves the result false.
          string localIP = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
          if (curContext.Request.UserHostAddress.Equals(localIP)) {
             fromLocalhost = true;
          } else if (curContext.Request.UserHostAddress.StartsWith("127.0.0.")) {
             fromLocalhost = true;
          } // end if
        } catch (System.Exception e) {
        }
      }
      return fromLocalhost;
    }

    /// <summary>
    /// Uses the same wrapping as GetHttpContext: any exception, including one raised while
    /// resolving the types FromLocalHostBase references, becomes false. With false, the constructor
    /// goes on to check the license.
    /// </summary>
    static private bool FromLocalHost() {
      try{
        return FromLocalHostBase();
      } catch (System.Exception ex) {
        return false;
      }
    }

    
    /// <summary>
    /// Disposes the license and then clears it, so a repeated call does not dispose it a second
    /// time. obj.Dispose, by contrast, runs on every call.
    /// </summary>
    private void MyDispose() {
      if (license != null) {
        license.Dispose();
        license = null;
      }
      obj.Dispose();
    }

    /// <summary>
    /// The three shorter constructors all chain to the two-argument constructor, passing null for
    /// the container or init string they lack.
    /// </summary>
    public Item() : this((System.ComponentModel.IContainer)null, null) 
    {
    }

    public Item(System.ComponentModel.IContainer container) : this(container, null) 
    {
    }

    public Item(string initstr) : this((System.ComponentModel.IContainer)null, initstr) 
    {
    }

    /// <summary>
    /// Joining the container first means the container's disposal later disposes this component
    /// too. obj must exist before the indexers wrap it, and the license check runs last, after obj
    /// and the property reset are done.
    /// </summary>
    public Item(System.ComponentModel.IContainer container, string initstr) 
    {
      string initstrPar = initstr;
      if (container != null) {
        container.Add(this);
      }

      try {
      // obj receives this instance twice. Each indexer below is handed the same obj, so indexer
      // reads and writes share state with this component's properties.
      obj = new nsoftware.core.ibq41ce(this, this);
      this.LineItemId = new LineItemIdIndexer(obj);
      this.LineItemName = new LineItemNameIndexer(obj);
      this.LineItemQuantity = new LineItemQuantityIndexer(obj);
      this.SalesTaxItemId = new SalesTaxItemIdIndexer(obj);
      this.SalesTaxItemName = new SalesTaxItemNameIndexer(obj);
      // Each call in this block is the same obj call that one public setter makes. For example,
      // obj.f is AccountName's setter call, obj.t is AccountId's, and so on through obj.q for
      // SalesTaxCodeId. Together the 27 calls set those values to empty or zero. LineItemCount,
      // SalesTaxItemCount, QBRequestId and QBXMLVersion are not touched here, so they keep
      // whatever obj starts with.
      obj.f(nsoftware.core.j2cs.ibq41n.a(""));
      obj.t(nsoftware.core.j2cs.ibq41n.a(""));
      obj.j(nsoftware.core.j2cs.ibq41n.a(""));
      // One letter can serve two properties through its int and string overloads. obj.g(0) matches
      // InventoryQuantityOnHand's setter, while obj.g with a string matches
      // PurchasePreferredVendorName's; k, l, i and e split the same way.
      obj.g(0);
      obj.l(0);
      obj.a(0);
      obj.k(nsoftware.core.j2cs.ibq41n.a(""));
      obj.e(0);
      obj.m(nsoftware.core.j2cs.ibq41n.a(""));
      obj.h(nsoftware.core.j2cs.ibq41n.a(""));
      obj.i(0);
      obj.k(0);
      obj.u(nsoftware.core.j2cs.ibq41n.a(""));
      obj.s(nsoftware.core.j2cs.ibq41n.a(""));
      obj.d(nsoftware.core.j2cs.ibq41n.a(""));
      obj.l(nsoftware.core.j2cs.ibq41n.a(""));
      obj.c(0);
      obj.i(nsoftware.core.j2cs.ibq41n.a(""));
      obj.o(nsoftware.core.j2cs.ibq41n.a(""));
      obj.r(nsoftware.core.j2cs.ibq41n.a(""));
      obj.g(nsoftware.core.j2cs.ibq41n.a(""));
      obj.n(nsoftware.core.j2cs.ibq41n.a(""));
      obj.db(nsoftware.core.j2cs.ibq41n.a(""));
      obj.au(nsoftware.core.j2cs.ibq41n.a(""));
      obj.an(0);
      obj.e(nsoftware.core.j2cs.ibq41n.a(""));
      obj.q(nsoftware.core.j2cs.ibq41n.a(""));
      } catch (ibq41ea exc) {}


      // With an init string, LicenseManager is not consulted at all. The string goes to ibq41dh.a
      // together with this type.
      if (initstrPar != null) {
        nsoftware.core.ibq41dh.a(65, typeof(nsoftware.IBizQB.Item), initstrPar);
      } else if (!FromLocalHost()) {
        object httpContext = GetHttpContext();
        // The swapped-context path runs only at run time inside an HTTP request. At design time,
        // or when there is no HTTP context, the plain Validate in the else branch runs instead.
        if (httpContext != null && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)) {
          System.Type licenseManagerLockType;
          // Locking on typeof(LicenseManager) stops two threads in this code from interleaving
          // their swap and restore of the process-wide CurrentContext. Other code that assigns
          // CurrentContext without this lock is not held back.
          lock(licenseManagerLockType = typeof(LicenseManager)) {
            LicenseContext currentContext = LicenseManager.CurrentContext;
            try {
              // The context must be replaced before LockContext is called, because assigning
              // CurrentContext while it is locked throws.
              LicenseManager.CurrentContext = new nsoftware.core.ibq41cp();
              LicenseManager.LockContext(licenseManagerLock);
              LicenseManager.Validate(typeof(nsoftware.IBizQB.Item), this);
            } catch (System.Exception licenseManagerException) {
              int retval = 0;
              nsoftware.core.ibq41dh.a(65, typeof(nsoftware.IBizQB.Item), ref retval);
            } finally {
              // Unlocking has to come before restoring the saved context; otherwise the assignment
              // on the next line would throw while the context is still locked.
              LicenseManager.UnlockContext(licenseManagerLock);
              LicenseManager.CurrentContext = currentContext;
            }
          }
        } else {
          // LicenseManager.Validate throws LicenseException when no valid license is granted, so
          // construction fails at this point. On success, the returned License is kept so that
          // MyDispose can dispose it.
          license = LicenseManager.Validate(typeof(nsoftware.IBizQB.Item), this);
        }
      }
    }

    /// <summary>
    /// MyDispose runs whether disposing is true or false, so the license and obj are also released
    /// when Component's finalizer calls Dispose(false). The finally makes base.Dispose run even if
    /// MyDispose throws.
    /// </summary>
    protected override void Dispose(bool disposing) {
      try {
        MyDispose();
      }
      finally {
        base.Dispose(disposing);
      }
    }

    
    [ParenthesizePropertyName(true)]
    [EditorAttribute(typeof(nsoftware.IBizQB.AboutItemTypeEditor), typeof(UITypeEditor))]
    public string About {
      // Reading always yields an empty string and assignments are discarded. The property carries
      // only designer metadata: a type editor and a parenthesized name.
      get {
      String Stringout = "";
      return Stringout;
      }
      set {
      }
    }


    [Description("Information about errors during data delivery.")]    
    public event OnErrorHandler OnError {
      // MethodImplOptions.Synchronized locks this instance around each add and remove. Two threads
      // subscribing at once therefore cannot lose one another's delegate in the += or -=.
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
      add {errorHandlers += value;}
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
      remove {errorHandlers -= value;}
    }

    [Description("Shows the progress of the QuickBooks connection.")]    
    public event OnStatusHandler OnStatus {
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
      add {statusHandlers += value;}
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
      remove {statusHandlers -= value;}
    }

    [Description("Fired when a warning occurs.")]    
    public event OnWarningHandler OnWarning {
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
      add {warningHandlers += value;}
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
      remove {warningHandlers -= value;}
    }


    /// <summary>
    /// Leave this null to run handlers on the raising thread. When it is set, a handler call is
    /// marshalled only if the control reports InvokeRequired.
    /// </summary>
    [Description("If set to a valid Control, all event calls are synchronized through it.")]
    [Browsable(true)]
    public Control InvokeThrough {get {return invoker;} set {invoker = value;} }

    /// <summary>
    /// Explicit interface implementation, reachable only through EventSink. It fills
    /// ItemErrorEventArgs with the code and the converted description, and does so only when at
    /// least one OnError handler is attached.
    /// </summary>
    void nsoftware.core.EventSink.b(int errorCode, nsoftware.core.j2cs.ibq41n description) {
      if (errorHandlers != null) {
        ItemErrorEventArgs e = new ItemErrorEventArgs();
        e.@_ErrorCode = errorCode;
        e.@_Description = nsoftware.core.j2cs.ibq41n.a(description);
        try {
          // When the control's thread differs from the current thread, the call is queued with
          // BeginInvoke and the raising thread waits for it. The event therefore finishes before
          // this method returns, just as a direct call would.
          if ((invoker!=null) && invoker.InvokeRequired) {
            IAsyncResult ar = invoker.BeginInvoke(errorHandlers, new object[]{this, e});
            Object lockobj = this;
            // Polls every 10 ms. Monitor.Wait releases the lock on this during each wait, so a
            // handler on the control's thread can still add or remove a handler, which also locks
            // this, without deadlocking against the waiting thread.
            while (!ar.IsCompleted) {
              lock (lockobj) {
                System.Threading.Monitor.Wait(lockobj, 10);
              }
            }
            // EndInvoke rethrows an exception thrown by the handler on the control's thread, so it
            // reaches the catch below the same way a direct call's exception would.
            invoker.EndInvoke(ar);
          }
          else errorHandlers(this, e);
        } catch (System.Exception cbe) {
          ibq41ea e1 = new ibq41ea(cbe);
          if (!obj.c9()) throw e1;
        }
      } // end if
    } // end FireError

    /// <summary>
    /// Same marshalling, waiting and exception handling as the error sink, but it raises OnStatus
    /// with the converted message.
    /// </summary>
    void nsoftware.core.EventSink.a(nsoftware.core.j2cs.ibq41n message) {
      if (statusHandlers != null) {
        ItemStatusEventArgs e = new ItemStatusEventArgs();
        e.@_Message = nsoftware.core.j2cs.ibq41n.a(message);
        try {
          if ((invoker!=null) && invoker.InvokeRequired) {
            IAsyncResult ar = invoker.BeginInvoke(statusHandlers, new object[]{this, e});
            Object lockobj = this;
            while (!ar.IsCompleted) {
              lock (lockobj) {
                System.Threading.Monitor.Wait(lockobj, 10);
              }
            }
            invoker.EndInvoke(ar);
          }
          else statusHandlers(this, e);
        } catch (System.Exception cbe) {
          ibq41ea e1 = new ibq41ea(cbe);
          if (!obj.c9()) throw e1;
        }
      } // end if
    } // end FireStatus

    /// <summary>
    /// The same pattern again, raising OnWarning with the code and the converted description.
    /// </summary>
    void nsoftware.core.EventSink.a(int code, nsoftware.core.j2cs.ibq41n description) {
      if (warningHandlers != null) {
        ItemWarningEventArgs e = new ItemWarningEventArgs();
        e.@_Code = code;
        e.@_Description = nsoftware.core.j2cs.ibq41n.a(description);
        try {
          if ((invoker!=null) && invoker.InvokeRequired) {
            IAsyncResult ar = invoker.BeginInvoke(warningHandlers, new object[]{this, e});
            Object lockobj = this;
            while (!ar.IsCompleted) {
              lock (lockobj) {
                System.Threading.Monitor.Wait(lockobj, 10);
              }
            }
            invoker.EndInvoke(ar);
          }
          else warningHandlers(this, e);
        } catch (System.Exception cbe) {
          ibq41ea e1 = new ibq41ea(cbe);
          if (!obj.c9()) throw e1;
        }
      } // end if
    } // end FireWarning

    /// <summary>
    /// Every scalar property below has the same shape. The getter converts obj's value with
    /// ibq41n.a or an int cast. The setter sends the converted value to obj and turns an ibq41ea
    /// into IBizQBItemException, leaving any other exception unchanged.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("An account for this item.")]
    public string AccountName {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.ab());
          return val;
      }
      set {
    	 try {
          obj.f(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    /// <summary>
    /// Paired with AccountName, but it uses different obj members: the getter reads obj.m and the
    /// setter calls obj.t, the second call in the constructor's reset block.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("An account for this item.")]
    public string AccountId {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.m());
          return val;
      }
      set {
    	 try {
          obj.t(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("A description for the item.")]
    public string Description {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.v());
          return val;
      }
      set {
    	 try {
          obj.j(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    /// <summary>
    /// The getter casts obj.o() to int. A value assigned here goes to obj.g, the int overload that
    /// the constructor calls with 0.
    /// </summary>
    [Browsable(true)]
    [DefaultValue(0)]
    [Category("Item")]
    [Description("The quantity in stock for this inventory item.")]
    public int InventoryQuantityOnHand {
      get {
          int val = (int) obj.o();
          return val;
      }
      set {
    	 try {
          obj.g((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue(0)]
    [Category("Item")]
    [Description("The reorder point for this inventory item.")]
    public int InventoryReorderPoint {
      get {
          int val = (int) obj.c();
          return val;
      }
      set {
    	 try {
          obj.l((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [Category("Item")]
    [DefaultValue(0)]
    [Description("The total value of this inventory item.")]
    public int InventoryTotalValue {
      get {
          int val = (int) obj.g();
          return val;
      }
      set {
    	 try {
          obj.a((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("Name of the item.")]
    public string ItemName {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.h());
          return val;
      }
      set {
    	 try {
          obj.k(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    /// <summary>
    /// The getter casts obj's int to ItemItemTypes without any check. C# permits casting any int to
    /// an enum, so a number with no matching member comes back as that raw value instead of
    /// failing. The setter sends the enum's underlying int to obj.e.
    /// </summary>
    [Browsable(true)]
    [DefaultValue(0)]
    [Category("Item")]
    [Description("The type of item.")]
    public ItemItemTypes ItemType {
      get {
          ItemItemTypes val = (ItemItemTypes) obj.e();
          return val;
      }
      set {
    	 try {
          obj.e((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    /// <summary>
    /// Hidden from the property grid and never serialized into form code. The setter calls
    /// obj.b(int), and nothing in this class compares line item indexes against this count.
    /// </summary>
    [Browsable(false)]
    [DefaultValue(0)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("Item")]
    [Description("Number of line items returned.")]
    public int LineItemCount {
      get {
          int val = (int) obj.t();
          return val;
      }
      set {
    	 try {
          obj.b((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

   /// <summary>
   /// Returns the indexer the constructor built over obj. Assigning a different indexer replaces it
   /// for every later access through this property.
   /// </summary>
   public LineItemIdIndexer LineItemId {
     get { return _LineItemId; }
     set {  _LineItemId = value; }
   }

   /// <summary>
   /// Same arrangement as LineItemId, backed by LineItemNameIndexer over the same obj.
   /// </summary>
   public LineItemNameIndexer LineItemName {
     get { return _LineItemName; }
     set {  _LineItemName = value; }
   }

   /// <summary>
   /// Same arrangement again, but the indexer's values are ints rather than strings.
   /// </summary>
   public LineItemQuantityIndexer LineItemQuantity {
     get { return _LineItemQuantity; }
     set {  _LineItemQuantity = value; }
   }

    /// <summary>
    /// The getter reads obj.z and the setter calls obj.m(string). ParentId below uses a separate
    /// pair of calls, obj.ad and obj.h.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("Reference to parent Item .")]
    public string ParentName {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.z());
          return val;
      }
      set {
    	 try {
          obj.m(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("Reference to parent Item .")]
    public string ParentId {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.ad());
          return val;
      }
      set {
    	 try {
          obj.h(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    /// <summary>
    /// The int setter obj.i shares its letter with PurchaseDescription's string setter; overload
    /// resolution picks the right call.
    /// </summary>
    [Browsable(true)]
    [DefaultValue(0)]
    [Category("Item")]
    [Description("The price for this item.")]
    public int Price {
      get {
          int val = (int) obj.w();
          return val;
      }
      set {
    	 try {
          obj.i((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue(0)]
    [Category("Item")]
    [Description("A price percent for this item.")]
    public int PricePercent {
      get {
          int val = (int) obj.q();
          return val;
      }
      set {
    	 try {
          obj.k((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The inventory asset account for this item.")]
    public string PurchaseAssetAccountName {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.y());
          return val;
      }
      set {
    	 try {
          obj.u(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The inventory asset account for this item.")]
    public string PurchaseAssetAccountId {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.x());
          return val;
      }
      set {
    	 try {
          obj.s(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The Cost Of Goods Sold account for this item.")]
    public string PurchaseCOGSAccountName {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.d());
          return val;
      }
      set {
    	 try {
          obj.d(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The Cost Of Goods Sold account for this item.")]
    public string PurchaseCOGSAccountId {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.k());
          return val;
      }
      set {
    	 try {
          obj.l(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue(0)]
    [Category("Item")]
    [Description("The purchase cost for this item.")]
    public int PurchaseCost {
      get {
          int val = (int) obj.l();
          return val;
      }
      set {
    	 try {
          obj.c((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The purchase description for this item.")]
    public string PurchaseDescription {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.j());
          return val;
      }
      set {
    	 try {
          obj.i(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The expense account for this item.")]
    public string PurchaseExpenseAccountName {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.n());
          return val;
      }
      set {
    	 try {
          obj.o(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The expense account for this item.")]
    public string PurchaseExpenseAccountId {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.p());
          return val;
      }
      set {
    	 try {
          obj.r(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The preferred vendor for this item.")]
    public string PurchasePreferredVendorName {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.r());
          return val;
      }
      set {
    	 try {
          obj.g(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The preferred vendor for this item.")]
    public string PurchasePreferredVendorId {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.u());
          return val;
      }
      set {
    	 try {
          obj.n(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    /// <summary>
    /// There is no setter, so the value comes only from obj.a0(). Hidden serialization keeps it out
    /// of generated form code.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("Item")]
    [Description("Request aggregate for an Add.")]
    public string QBAddRequestAggregate {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.a0());
          return val;
      }
    }

    /// <summary>
    /// The setter writes through obj.db, the same call the constructor uses to clear this value.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("The last XML response aggregate received from QuickBooks.")]
    public string QBResponseAggregate {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.a6());
          return val;
      }
      set {
    	 try {
          obj.db(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("An aggregate consisting of various QuickBooks connection properties.")]
    public string QBConnectionString {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.b2());
          return val;
      }
      set {
    	 try {
          obj.au(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(false)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("Item")]
    [Description("The file currently open in QuickBooks.")]
    public string QBOpenCompanyFile {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.bn());
          return val;
      }
    }

    /// <summary>
    /// As with ItemType, the cast from obj.bp() is unchecked. The setter sends the enum's int to
    /// obj.an, which the constructor calls with 0.
    /// </summary>
    [Browsable(true)]
    [DefaultValue(0)]
    [Category("Item")]
    [Description("The mode of connection to QuickBooks.")]
    public ItemQBConnectionModes QBConnectionMode {
      get {
          ItemQBConnectionModes val = (ItemQBConnectionModes) obj.bp();
          return val;
      }
      set {
    	 try {
          obj.an((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(false)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("Item")]
    [Description("The Id of the next message to be sent to QuickBooks.")]
    public string QBRequestId {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.bi());
          return val;
      }
      set {
    	 try {
          obj.at(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    /// <summary>
    /// DefaultValue("3.0") only tells the designer which value needs no serialization. The
    /// constructor never sets this property, so its starting value is whatever obj.bz() returns.
    /// </summary>
    [Browsable(false)]
    [DefaultValue("3.0")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("Item")]
    [Description("The version of QBXML used in the outgoing message.")]
    public string QBXMLVersion {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.bz());
          return val;
      }
      set {
    	 try {
          obj.ak(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    /// <summary>
    /// Read-only like QBAddRequestAggregate. The value comes only from obj.a3().
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("Item")]
    [Description("Request aggregate for an Update.")]
    public string QBUpdateRequestAggregate {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.a3());
          return val;
      }
    }

    /// <summary>
    /// Read-only and hidden. The value comes only from obj.aa().
    /// </summary>
    [Browsable(false)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("Item")]
    [Description("An alphanumerical identifier generated by the server.")]
    public string RefId {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.aa());
          return val;
      }
    }

    /// <summary>
    /// Written through obj.e(string). ItemType uses the int overload obj.e(int), so the two
    /// properties do not collide.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("Whether or not this item is taxable.")]
    public string SalesTaxCodeName {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.f());
          return val;
      }
      set {
    	 try {
          obj.e(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    [Browsable(true)]
    [DefaultValue("")]
    [Category("Item")]
    [Description("Whether or not this item is taxable.")]
    public string SalesTaxCodeId {
      get {
          string val = nsoftware.core.j2cs.ibq41n.a(obj.s());
          return val;
      }
      set {
    	 try {
          obj.q(nsoftware.core.j2cs.ibq41n.a((string)value));
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

    /// <summary>
    /// Hidden and never serialized, like LineItemCount. The setter calls obj.m(int), while
    /// ParentName uses obj.m(string).
    /// </summary>
    [Browsable(false)]
    [DefaultValue(0)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("Item")]
    [Description("Number of sales tax items returned.")]
    public int SalesTaxItemCount {
      get {
          int val = (int) obj.i();
          return val;
      }
      set {
    	 try {
          obj.m((int) value);
 	 	 }
         catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
         }
      }
    }

   /// <summary>
   /// Indexer built in the constructor over obj. Assigning replaces it, just as with the line item
   /// indexers.
   /// </summary>
   public SalesTaxItemIdIndexer SalesTaxItemId {
     get { return _SalesTaxItemId; }
     set {  _SalesTaxItemId = value; }
   }

   public SalesTaxItemNameIndexer SalesTaxItemName {
     get { return _SalesTaxItemName; }
     set {  _SalesTaxItemName = value; }
   }


    /// <summary>
    /// Sends the configuration string to obj.bj and returns its converted result. Every method
    /// below wraps an ibq41ea in IBizQBItemException the same way.
    /// </summary>
    public string Config(string configurationString) {
      try {
        return nsoftware.core.j2cs.ibq41n.a(obj.bj(nsoftware.core.j2cs.ibq41n.a(configurationString)));
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }


    /// <summary>
    /// Add, Delete, Reset, Update, OpenQBConnection, CloseQBConnection and WebExport take no
    /// arguments. Each makes a single obj call that relies only on obj's current state, such as the
    /// values assigned through the properties above.
    /// </summary>
    public void Add() {
      try {
        obj.ai();
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    public void Delete() {
      try {
        obj.a7();
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    /// <summary>
    /// The id is passed unchanged to obj.b(string). GetByName below uses obj.c(string) instead, the
    /// string overload of the letter behind PurchaseCost's int setter.
    /// </summary>
    public void Get(string id) {
      try {
        obj.b(nsoftware.core.j2cs.ibq41n.a(id));
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    public void Reset() {
      try {
        obj.da();
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    public void OpenQBConnection() {
      try {
        obj.b1();
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    public void CloseQBConnection() {
      try {
        obj.b4();
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    /// <summary>
    /// The XML text goes to obj.am. AXMExport below returns the converted result of obj.ae.
    /// </summary>
    public void AXMImport(string XMLData) {
      try {
        obj.am(nsoftware.core.j2cs.ibq41n.a(XMLData));
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    public string AXMExport() {
      try {
        return nsoftware.core.j2cs.ibq41n.a(obj.ae());
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    public void WebExport() {
      try {
        obj.a4();
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    /// <summary>
    /// Returns the converted result of obj.ar for the given request id. An id that fails inside obj
    /// surfaces as IBizQBItemException.
    /// </summary>
    public string CheckRequestStatus(string requestId) {
      try {
        return nsoftware.core.j2cs.ibq41n.a(obj.ar(nsoftware.core.j2cs.ibq41n.a(requestId)));
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    public string GetCustomField(string fieldName) {
      try {
        return nsoftware.core.j2cs.ibq41n.a(obj.al(nsoftware.core.j2cs.ibq41n.a(fieldName)));
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    /// <summary>
    /// Calls the two-string overload obj.b, which is separate from Get's one-string obj.b.
    /// GetCustomField reads back through obj.al.
    /// </summary>
    public void SetCustomField(string fieldName, string fieldValue) {
      try {
        obj.b(nsoftware.core.j2cs.ibq41n.a(fieldName), nsoftware.core.j2cs.ibq41n.a(fieldValue));
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    public void GetByName(string fullName) {
      try {
        obj.c(nsoftware.core.j2cs.ibq41n.a(fullName));
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }

    public void Update() {
      try {
        obj.aj();
      } catch (ibq41ea e) {
          throw new nsoftware.IBizQB.IBizQBItemException(e);
      }
    }
    /// <summary>
    /// Gives index access to line item ids: the getter reads obj.d(index) and the setter calls
    /// obj.b(index, value). This class passes the index through without any range check; only an
    /// ibq41ea is converted to IBizQBItemException.
    /// </summary>
    public class LineItemIdIndexer {
      private ibq41ce obj;
      /// <summary>
      /// Accepts object and casts it to ibq41ce. Passing any other type throws InvalidCastException
      /// at construction.
      /// </summary>
      internal LineItemIdIndexer(object obj) {
        this.obj = (ibq41ce)obj;
      }
      public string this[int index] {
        get {
          try {
          return nsoftware.core.j2cs.ibq41n.a(obj.d(index));
          } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
        set {
          try {
            obj.b(index, nsoftware.core.j2cs.ibq41n.a(value));
            } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
      }
    }

    /// <summary>
    /// Works like LineItemIdIndexer, but reads with obj.h(index) and writes with obj.a(index,
    /// string).
    /// </summary>
    public class LineItemNameIndexer {
      private ibq41ce obj;
      internal LineItemNameIndexer(object obj) {
        this.obj = (ibq41ce)obj;
      }
      public string this[int index] {
        get {
          try {
          return nsoftware.core.j2cs.ibq41n.a(obj.h(index));
          } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
        set {
          try {
            obj.a(index, nsoftware.core.j2cs.ibq41n.a(value));
            } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
      }
    }

    /// <summary>
    /// Values are ints here. The getter casts obj.j(index), and the setter uses the int overload
    /// obj.a(index, int), so it does not collide with the name indexer's string overload.
    /// </summary>
    public class LineItemQuantityIndexer {
      private ibq41ce obj;
      internal LineItemQuantityIndexer(object obj) {
        this.obj = (ibq41ce)obj;
      }
      public int this[int index] {
        get {
          try {
          return (int) obj.j(index);
          } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
        set {
          try {
            obj.a(index, (int) value);
            } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
      }
    }

    /// <summary>
    /// Reads with obj.n(index) and writes with obj.c(index, string), using the same unchecked
    /// pass-through of the index.
    /// </summary>
    public class SalesTaxItemIdIndexer {
      private ibq41ce obj;
      internal SalesTaxItemIdIndexer(object obj) {
        this.obj = (ibq41ce)obj;
      }
      public string this[int index] {
        get {
          try {
          return nsoftware.core.j2cs.ibq41n.a(obj.n(index));
          } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
        set {
          try {
            obj.c(index, nsoftware.core.j2cs.ibq41n.a(value));
            } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
      }
    }

    /// <summary>
    /// Reads with obj.f(index) and writes with obj.d(index, string), so the name and id of the same
    /// sales tax item index are set separately.
    /// </summary>
    public class SalesTaxItemNameIndexer {
      private ibq41ce obj;
      internal SalesTaxItemNameIndexer(object obj) {
        this.obj = (ibq41ce)obj;
      }
      public string this[int index] {
        get {
          try {
          return nsoftware.core.j2cs.ibq41n.a(obj.f(index));
          } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
        set {
          try {
            obj.d(index, nsoftware.core.j2cs.ibq41n.a(value));
            } catch (ibq41ea exc) {
            throw new nsoftware.IBizQB.IBizQBItemException(exc);
          }
        }
      }
    }
    /// <summary>
    /// Handler signatures for the three events. Both the direct and the marshalled paths pass this
    /// Item as sender.
    /// </summary>
    public delegate void OnErrorHandler(object sender, ItemErrorEventArgs e);
    public delegate void OnStatusHandler(object sender, ItemStatusEventArgs e);
    public delegate void OnWarningHandler(object sender, ItemWarningEventArgs e);

  }
}
