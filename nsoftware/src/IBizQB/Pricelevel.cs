using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using nsoftware.core;
using nsoftware.core.j2cs;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Reflection;
using System.Web;
using System.Net;
using System.Drawing.Design;

namespace nsoftware.IBizQB {
  /// <summary>
  ///   The Pricelevel component will create PriceLevel records, modify them, or retrieve information on one or more PriceLevel records currently defined.
  /// </summary>
  /// <remarks>
  ///   <para>The Pricelevel component will allow you to create new PriceLevel records, retrieve information about existing
  /// PriceLevel records, or modify existing PriceLevel records.  The Add, Update, Get, and Delete methods are the primary
  /// means for accomplishing the above.</para>
  /// <para><b>QuickBooks Description:</b></para>
  /// <para>A &lt;PriceLevel&gt; describes a price-level ("A-level", "B-level", "Wholesale", "Retail"). Price levels with FixedPercentage values greater than zero ("Retail" prices marked up from the invoice amount) are disabled in accounting editions.</para>
  /// </remarks>
  [DefaultEvent(nameof(OnWarning))]
  [LicenseProvider(typeof(PricelevelExtraValues))]
  public class Pricelevel : Component, ibq41bq {
   
      private static readonly object licenseManagerLock = new object();

      internal ibq41dd obj;
      private License lob;


    #region Event Declarations


    /// <summary>
    ///   Information about errors during data delivery.
    /// </summary>
    public delegate void OnErrorHandler(object sender, PricelevelErrorEventArgs e);
    private OnErrorHandler onError;
    /// <summary>
    ///   Information about errors during data delivery.
    /// </summary>
    [Description("Information about errors during data delivery.")]
    public event OnErrorHandler OnError {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add { onError += value; }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove { onError -= value; }
    }

    /// <summary>
    ///   Shows the progress of the QuickBooks connection.
    /// </summary>
    public delegate void OnStatusHandler(object sender, PricelevelStatusEventArgs e);
    private OnStatusHandler onStatus;
    /// <summary>
    ///   Shows the progress of the QuickBooks connection.
    /// </summary>
    [Description("Shows the progress of the QuickBooks connection.")]
    public event OnStatusHandler OnStatus {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add { onStatus += value; }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove { onStatus -= value; }
    }

    /// <summary>
    ///   Fired when a warning occurs.
    /// </summary>
    public delegate void OnWarningHandler(object sender, PricelevelWarningEventArgs e);
    private OnWarningHandler onWarning;
    /// <summary>
    ///   Fired when a warning occurs.
    /// </summary>
    [Description("Fired when a warning occurs.")]
    public event OnWarningHandler OnWarning {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add { onWarning += value; }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove { onWarning -= value; }
    }


    #endregion

    #region Constructors/Destructors

    public Pricelevel() : this(null, null) {

    }

    public Pricelevel(IContainer container) : this(container, null) {

    }

    public Pricelevel(string initstr) : this(null, initstr) {
        
    }

    public Pricelevel(IContainer container, string initstr) {
      string sInitString = initstr;
      if (container != null) {
        container.Add(this);
      }

      try {
        
		// The core object is built first, because every indexer below wraps this same instance;
		// creating an indexer before this line would give it a null core.
		obj = new ibq41dd(this, this);
        ItemAdjustPercentage = new ItemAdjustPercentageIndexer(this.obj);
        ItemAdjustRelativeTo = new ItemAdjustRelativeToIndexer(this.obj);
        ItemCustomPrice = new ItemCustomPriceIndexer(this.obj);
        ItemCustomPricePercent = new ItemCustomPricePercentIndexer(this.obj);
        ItemId = new ItemIdIndexer(this.obj);
        ItemName = new ItemNameIndexer(this.obj);
        
        // These initial values are pushed through the same setters the public properties use, so
        // the core starts from the documented defaults: empty FixedPercentage, IsActive true,
        // empty PriceLevelName, QBResponseAggregate and QBConnectionString, and connection mode 0
        // (cmWebExport).
        this.obj.a(j2cs.ibq41n.a(""));
        this.obj.a(true);
        this.obj.d(j2cs.ibq41n.a(""));
        this.obj.db(j2cs.ibq41n.a(""));
        this.obj.au(j2cs.ibq41n.a(""));
        ((ibq41ep)this.obj).an(0);

      } catch(ibq41ea) {
        
      }

      // When an init string is supplied, it is handed to ibq41dh.a and the constructor returns at
      // once. LicenseManager.Validate is not run and lob stays null.
      if (sInitString != null) {
          ibq41dh.a(92, typeof(Pricelevel), sInitString);
          return;
      }
      // Requests whose client address matches this machine skip every LicenseManager check.
      // FromLocalHost returns false on any failure, so an unresolvable address falls through to
      // validation.
      if (FromLocalHost()) {
          // from localhost
          return;
      }
      // Inside a web request at run time, validation runs under a temporary licence context.
      // Outside a web request, or at design time, the else branch validates against whatever
      // context is current.
      if ((GetHttpContext() != null) && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)) {
          // Locking on typeof(LicenseManager) serialises the context swap across all instances.
          // Two requests could otherwise overwrite each other's saved context and restore the
          // wrong one.
          lock (typeof(LicenseManager)) {
              // The caller's context is captured so that the finally block can always put it back,
              // whether validation succeeds or throws.
              LicenseContext oldContext = LicenseManager.CurrentContext;
              try {
                  LicenseManager.CurrentContext = new ibq41cp();
                  // LockContext stops other code from replacing CurrentContext while Validate
                  // runs. The matching UnlockContext must pass this same static object or it
                  // throws.
                  LicenseManager.LockContext(licenseManagerLock);
                  LicenseManager.Validate(typeof(Pricelevel), this);
              } catch (Exception) {
                  // try without context
                  int initKey = 0;
                  // If validation under the temporary context throws, ibq41dh.a is called instead
                  // with a zero initKey. Its result is not stored, so lob stays null on this path.
                  ibq41dh.a(92, typeof(Pricelevel), ref initKey);
              } finally {
                  // Unlock runs before the old context is restored. Assigning CurrentContext while
                  // it is still locked would throw.
                  LicenseManager.UnlockContext(licenseManagerLock);
                  LicenseManager.CurrentContext = oldContext;
              }
          }
      }
      else {
          // try without context
          this.lob = LicenseManager.Validate(typeof(Pricelevel), this);
      }
    }

    /// <summary>
    /// The licence is released and nulled before the core is disposed, so a second Dispose call
    /// does not dispose the licence twice.
    /// </summary>
    private void MyDispose() {
      if (lob != null) {
        lob.Dispose();
        lob = null;
      }
      obj.Dispose();
    }

    protected override void Dispose(bool disposing) {
      // base.Dispose runs even if MyDispose throws, so the component is still removed from its
      // container.
      try { MyDispose(); } finally { base.Dispose(disposing); }
    }

    /// <summary>
    /// Kept in its own method so that reading HttpContext.Current is isolated behind the try/catch
    /// in GetHttpContext.
    /// </summary>
    private static object GetHttpContextBase() {
      return System.Web.HttpContext.Current;
    }

    /// <summary>
    /// Any exception from reading the current HTTP context is treated as "not in a web request" and
    /// yields null.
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
      object ctx = GetHttpContext();
      if (ctx != null) {
        try {
          HttpContext hctx = (HttpContext) ctx;
          // Only AddressList[0] is compared, so on a host with several addresses a request from a
          // second local address is not treated as local. The comparison is exact and
          // case-sensitive, on strings.
          String localip = Dns.Resolve(Dns.GetHostName()).AddressList[0].ToString();
          if ((hctx.Request.UserHostAddress.Equals(localip)) ||
            (hctx.Request.UserHostAddress.StartsWith("127.0.0."))) {
            return true;
          }
        }
        catch(Exception) {
        }
      }
      // could not get the IP.. failing safe.
      return false;
    }

    /// <summary>
    /// Any exception from the check collapses to false, so callers never see an exception from
    /// FromLocalHost.
    /// </summary>
    private static bool FromLocalHost() {
      try {
        return FromLocalHostBase();
      }
      catch { }
      return false;
    }


    #endregion

      /// <summary>
      /// About exists only to show the about dialog in the designer. Its value is always empty and
      /// assignments are ignored.
      /// </summary>
      [Editor(typeof(AboutPricelevelTypeEditor), typeof(UITypeEditor))]
      [ParenthesizePropertyName(true)]
      public string About {
      get { return ""; }
      set { }
      }

      /// <summary>
      ///   If set to a valid Control, all event calls are synchronized through it.
      /// </summary>
      [Description("If set to a valid Control, all event calls are synchronized through it.")]
      [Browsable(true)]
      public Control InvokeThrough {
      // When this is null, events run on whatever thread raised them.
      get { return invoker; }
      set { invoker = value; }
      }
      private Control invoker;

      /// <summary>
      /// Raises OnError. With no subscribers it does nothing, so an error with no handler is not
      /// reported through this path.
      /// </summary>
      void EventSink.b(int errorCode, j2cs.ibq41n description) {
          if (onError != null) {
            PricelevelErrorEventArgs e = new PricelevelErrorEventArgs();
            e._ErrorCode = errorCode;
            e._Description = j2cs.ibq41n.a(description);
            try {
              // A handler is marshalled through the control only when the call comes from a thread
              // other than the control's own; otherwise it runs inline.
              if ((invoker != null) && (invoker.InvokeRequired)) {
                  IAsyncResult iar = invoker.BeginInvoke(onError, new object[] { this, e });
                  // This waits for the marshalled handler by polling every 10 ms, instead of
                  // blocking on the handle. If the control's thread is itself blocked waiting on
                  // this thread, this loop never ends.
                  while (!iar.IsCompleted) {
                  lock (this) {
                  System.Threading.Monitor.Wait(this, 10);
                  }
                  }
                  // EndInvoke rethrows any exception the handler threw on the UI thread, so it
                  // reaches the catch below just like an inline handler's exception.
                  invoker.EndInvoke(iar);
              }
              else {
                  onError(this, e);
              }
            }
            catch (Exception ex) {
              // A handler exception is wrapped in the core exception type. It is rethrown only
              // when obj.c9() is false; otherwise it is dropped.
              ibq41ea error = new ibq41ea(ex);
              if (!obj.c9()) {
                throw error;
              }
            }
          }
      }
      

      /// <summary>
      /// Raises OnStatus. It uses the same marshalling, polling and exception rules as the error
      /// event above.
      /// </summary>
      void EventSink.a(j2cs.ibq41n message) {
          if (onStatus != null) {
            PricelevelStatusEventArgs e = new PricelevelStatusEventArgs();
            e._Message = j2cs.ibq41n.a(message);
            try {
              if ((invoker != null) && (invoker.InvokeRequired)) {
                  IAsyncResult iar = invoker.BeginInvoke(onStatus, new object[] { this, e });
                  while (!iar.IsCompleted) {
                  lock (this) {
                  System.Threading.Monitor.Wait(this, 10);
                  }
                  }
                  invoker.EndInvoke(iar);
              }
              else {
                  onStatus(this, e);
              }
            }
            catch (Exception ex) {
              ibq41ea error = new ibq41ea(ex);
              if (!obj.c9()) {
                throw error;
              }
            }
          }
      }
      

      /// <summary>
      /// Raises OnWarning. It uses the same marshalling, polling and exception rules as the error
      /// event above.
      /// </summary>
      void EventSink.a(int code, j2cs.ibq41n description) {
          if (onWarning != null) {
            PricelevelWarningEventArgs e = new PricelevelWarningEventArgs();
            e._Code = code;
            e._Description = j2cs.ibq41n.a(description);
            try {
              if ((invoker != null) && (invoker.InvokeRequired)) {
                  IAsyncResult iar = invoker.BeginInvoke(onWarning, new object[] { this, e });
                  while (!iar.IsCompleted) {
                  lock (this) {
                  System.Threading.Monitor.Wait(this, 10);
                  }
                  }
                  invoker.EndInvoke(iar);
              }
              else {
                  onWarning(this, e);
              }
            }
            catch (Exception ex) {
              ibq41ea error = new ibq41ea(ex);
              if (!obj.c9()) {
                throw error;
              }
            }
          }
      }
      

    /// <summary>
    ///   Fixed price level.
    /// </summary>
    /// <remarks>
    ///   This percentage typically ranges from -100 to +Infinity, but
    /// in the current version of QuickBooks Enterprise, it can range
    /// from 1 to 999, representing a decimal percentage.
    /// </remarks>
    [Browsable(true)]
    [DefaultValue("")]
    [Description("Fixed price level.")]
    [Category("PriceLevel")]
    public string FixedPercentage {
      // This is a string, not a number, so values such as "" and decimal percentages pass through
      // unchanged. Range checking, if any, happens in the core setter.
      get {
        return j2cs.ibq41n.a(obj.a());
      }
      set {
        try {
          // Every property setter follows this pattern: core exceptions are rethrown as
          // IBizQBPricelevelException, keeping the core message and code.
          obj.a(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea e) {
          throw new IBizQBPricelevelException(e);
        }
      }
    }
    
    /// <summary>
    ///   Whether or not entity is active.
    /// </summary>
    [Browsable(true)]
    [DefaultValue(true)]
    [Description("Whether or not entity is active.")]
    [Category("PriceLevel")]
    public bool IsActive {
      // This getter reads obj.d(). The setter writes through obj.a(bool), the same overload the
      // constructor uses to default this to true.
      get {
        return obj.d();
      }
      set {
        try {
          obj.a(value);
        }
        catch(ibq41ea e) {
          throw new IBizQBPricelevelException(e);
        }
      }
    }
    
    /// <remarks>
    ///   The ItemAdjustPercentage property should be set before calling Add, Update, or Get on the PriceLevel
    /// record.  The index of this property must correspond with the indexes of the ItemAdjustRelativeTo and ItemAdjustCustomPrice properties.
    /// ItemAdjustPercentage is the percentage of cost or retail price that the PriceLevel should be set to for the specified item.
    /// </remarks>
    public ItemAdjustPercentageIndexer ItemAdjustPercentage {get; set;}
    ///<summary>This is the indexer class for the ItemAdjustPercentage property.</summary>
    public class ItemAdjustPercentageIndexer {
      /// <summary>
      /// All indexer classes hold the component's single core instance. An index here addresses the
      /// same row as that index in every other Item* indexer.
      /// </summary>
      private ibq41dd obj;
      
      ///<summary>This method is the indexer for the ItemAdjustPercentage property.</summary>
      public string this[int index] {
        // An out-of-range index is reported by the core as its own exception and surfaces as
        // IBizQBPricelevelException, not IndexOutOfRangeException.
        get {
          try {
            return j2cs.ibq41n.a(obj.h(index));
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
        set {
          try {
            obj.b(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
      }
      /// <summary>
      /// Takes object and casts it, so passing anything other than the core type fails with
      /// InvalidCastException at construction.
      /// </summary>
      internal ItemAdjustPercentageIndexer(object obj) {
        this.obj = (ibq41dd)obj;
      }
    }

    
    /// <remarks>
    ///   The ItemAdjustRelativeTo property should be set before calling Add, Update, or Get on the PriceLevel
    /// record.  The index of this property must correspond with the indexes of the ItemAdjustPercentage and ItemAdjustCustomPrice properties.
    /// </remarks>
    public ItemAdjustRelativeToIndexer ItemAdjustRelativeTo {get; set;}
    ///<summary>This is the indexer class for the ItemAdjustRelativeTo property.</summary>
    public class ItemAdjustRelativeToIndexer {
      private ibq41dd obj;
      
      ///<summary>This method is the indexer for the ItemAdjustRelativeTo property.</summary>
      public PricelevelItemAdjustRelativeTos this[int index] {
        get {
          try {
            // The core returns an int, which is cast straight to the enum. A value outside 0 to 4
            // comes back as an undefined enum value rather than failing.
            return (PricelevelItemAdjustRelativeTos)obj.e(index);
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
        set {
          try {
            // The enum is stored as its underlying int. For example, rtRetailPrice is stored as 3.
            obj.b(index, (int)value);
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
      }
      internal ItemAdjustRelativeToIndexer(object obj) {
        this.obj = (ibq41dd)obj;
      }
    }

    /// <summary>
    ///   Number of line items.
    /// </summary>
    /// <remarks>
    ///   This property controls the size of the ItemAdjustPercentage,
    /// ItemAdjustRelativeTo, ItemCustomPrice, ItemCustomPricePercent, ItemId, and ItemName arrays. The indices for these arrays range
    /// from 0 to ItemCount - 1.
    /// <para> </para>
    /// <para>This property may be set before or after the values for the corresponding arrays have been set.
    /// When Count is increased, the arrays will be expanded to accommodate the new indices. When Count is decreased,
    /// the arrays will be truncated, possibly losing data.</para>
    /// </remarks>
    [Browsable(false)]
    [DefaultValue(0)]
    [Description("Number of line items.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("PriceLevel")]
    public int ItemCount {
      // Setting this resizes all six Item* arrays together, so it is the only length they share.
      // Shrinking it drops the trailing rows in every array.
      get {
        return obj.c();
      }
      set {
        try {
          // This is the int overload of obj.a. FixedPercentage uses the string overload and
          // IsActive the bool overload, so the argument type alone selects the field.
          obj.a(value);
        }
        catch(ibq41ea e) {
          throw new IBizQBPricelevelException(e);
        }
      }
    }
    
    /// <remarks>
    ///   The ItemCustomPrice property should be set before calling Add, Update, or Get on the PriceLevel
    /// record.  The index of this property must correspond with the indexes of the ItemAdjustRelativeTo and ItemAdjustPercentage properties.
    /// 
    /// ItemCustomPrice is the custom price that the PriceLevel should be set to for the specified item.
    /// </remarks>
    public ItemCustomPriceIndexer ItemCustomPrice {get; set;}
    ///<summary>This is the indexer class for the ItemCustomPrice property.</summary>
    public class ItemCustomPriceIndexer {
      private ibq41dd obj;
      
      ///<summary>This method is the indexer for the ItemCustomPrice property.</summary>
      public int this[int index] {
        get {
          try {
            // The ItemCustomPrice getter and setter use obj.c(int) and obj.a(int, int); ItemId and
            // ItemName use string overloads of the same names.
            return obj.c(index);
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
        set {
          try {
            obj.a(index, value);
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
      }
      internal ItemCustomPriceIndexer(object obj) {
        this.obj = (ibq41dd)obj;
      }
    }

    
    /// <remarks>
    ///   The ItemCustomPricePercent property should be set before calling Add, Update, or Get on the PriceLevel
    /// record.  The index of this property must correspond with the indexes of the ItemAdjustRelativeTo and ItemAdjustPercentage properties.
    /// 
    /// ItemCustomPricePercent is the custom price percentage that the PriceLevel should be set to for the specified item.
    /// </remarks>
    public ItemCustomPricePercentIndexer ItemCustomPricePercent {get; set;}
    ///<summary>This is the indexer class for the ItemCustomPricePercent property.</summary>
    public class ItemCustomPricePercentIndexer {
      private ibq41dd obj;
      
      ///<summary>This method is the indexer for the ItemCustomPricePercent property.</summary>
      public string this[int index] {
        get {
          try {
            return j2cs.ibq41n.a(obj.f(index));
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
        set {
          try {
            obj.d(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
      }
      internal ItemCustomPricePercentIndexer(object obj) {
        this.obj = (ibq41dd)obj;
      }
    }

    /// <remarks>
    ///   The ItemId property should be set before calling Add, Update, or Get on the PriceLevel
    /// record.  The index of this property must correspond with the indexes of the various price level properties.
    /// 
    /// ItemId is the item Id set in the PriceLevel record returned from QuickBooks.
    /// </remarks>
    public ItemIdIndexer ItemId {get; set;}
    ///<summary>This is the indexer class for the ItemId property.</summary>
    public class ItemIdIndexer {
      private ibq41dd obj;
      
      ///<summary>This method is the indexer for the ItemId property.</summary>
      public string this[int index] {
        get {
          try {
            return j2cs.ibq41n.a(obj.d(index));
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
        set {
          try {
            obj.a(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
      }
      internal ItemIdIndexer(object obj) {
        this.obj = (ibq41dd)obj;
      }
    }

    
    /// <remarks>
    ///   The ItemName property should be set before calling Add, Update, or Get on the PriceLevel
    /// record.  The index of this property must correspond with the indexes of the ItemAdjustRelativeTo and ItemAdjustPercentage properties.
    /// ItemName is the item name set in the PriceLevel record returned from QuickBooks.
    /// </remarks>
    public ItemNameIndexer ItemName {get; set;}
    ///<summary>This is the indexer class for the ItemName property.</summary>
    public class ItemNameIndexer {
      private ibq41dd obj;
      
      ///<summary>This method is the indexer for the ItemName property.</summary>
      public string this[int index] {
        get {
          try {
            return j2cs.ibq41n.a(obj.g(index));
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
        set {
          try {
            obj.c(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea e) {
            throw new IBizQBPricelevelException(e);
          }
        }
      }
      internal ItemNameIndexer(object obj) {
        this.obj = (ibq41dd)obj;
      }
    }

    /// <summary>
    ///   The name of this price level.
    /// </summary>
    [Browsable(true)]
    [DefaultValue("")]
    [Description("The name of this price level.")]
    [Category("PriceLevel")]
    public string PriceLevelName {
      get {
        return j2cs.ibq41n.a(obj.b());
      }
      set {
        try {
          obj.d(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea e) {
          throw new IBizQBPricelevelException(e);
        }
      }
    }
    
    /// <summary>
    ///   Indicates the type of PriceLevel returned.
    /// </summary>
    /// <remarks>
    ///   PriceLevelType indicates if this PriceLevel represents a fixed or per item price level.  Fixed refers to a price level that changes the price associated with all items at an equal percentage.  Per Item refers to a price level that changes the percentage of price differently based on the item.
    /// </remarks>
    [Browsable(true)]
    [DefaultValue(0)]
    [Description("Indicates the type of PriceLevel returned.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Category("PriceLevel")]
    public PricelevelPriceLevelTypes PriceLevelType {
      // This property is read-only. The type is populated by the core from a returned record, and
      // there is no setter here.
      get {
        // The core int is cast unchecked to the enum type.
        return (PricelevelPriceLevelTypes)obj.e();
      }
    }
    
    
    /// <summary>
    ///   Request aggregate for an Add.
    /// </summary>
    /// <remarks>
    ///   An Add request aggregate to be sent to QuickBooks as an OSR request is accessed after a call to Add with the connection mode configured to cmWebExport. This returns what would be the request if an OSR call was made, but is not actually returned from QuickBooks. The outgoing request returned in the QBAddRequestAggregate property corresponds to an entire qbXML document which would be inserted into the qbXML element of a QBWebConnector request element. A qbXML document conforming to the qbXML.dtd includes a QBXML element, which in turn must include a single QBXMLMsgsRq element.
    /// <para> </para>
    /// <para>This response consists of a stub of empty elements delineating the type of request and the version number.  If the message is to be submitted outside of QBWebConnector, it must include both opening and closing qbXML tags, as it is does not return them. If the Add method has not been called prior to a call to get this property, then a QBAddRequestAggregate.Error exception will be thrown.</para>
    /// </remarks>
    [Browsable(true)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("Request aggregate for an Add.")]
    [Category("PriceLevel")]
    public string QBAddRequestAggregate {
      // This only reads the core's stored request text. Per the remarks, reading it before Add has
      // built a request is an error.
      get {
        return j2cs.ibq41n.a(obj.a0());
      }
    }
    
    /// <summary>
    ///   The last XML response aggregate received from QuickBooks.
    /// </summary>
    /// <remarks>
    ///   This property is useful mainly for debugging purposes.  Consult the QuickBooks documentation for the formatting of the response received back from QuickBooks.
    /// </remarks>
    [Browsable(true)]
    [DefaultValue("")]
    [Description("The last XML response aggregate received from QuickBooks.")]
    [Category("PriceLevel")]
    public string QBResponseAggregate {
      get {
        return j2cs.ibq41n.a(obj.a6());
      }
      set {
        try {
          // This setter accepts a response aggregate supplied by the caller, not only one received
          // from QuickBooks.
          obj.db(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea e) {
          throw new IBizQBPricelevelException(e);
        }
      }
    }
    
    /// <summary>
    ///   An aggregate consisting of various QuickBooks connection properties.
    /// </summary>
    /// <remarks>
    ///   This aggregated string contains the same information as accessing the QBOpenCompanyFile, QBConnectionMode,
    /// QBmajorVersion, and QBminorVersion properties separately.  Any properties not specified will retain their
    /// previous values (or default values).
    /// <para> </para>
    /// <para>The aggregated string is structured as follows:</para>
    /// <para> </para>
    /// <para><b>[Company file name];[Connection mode];QBMajorVersion=[0|1|2|3]; QBMinorVersion=[0|1...];QBXMLVersion.Out=[2.0|3.0...]</b></para>
    /// </remarks>
    [Browsable(true)]
    [DefaultValue("")]
    [Description("An aggregate consisting of various QuickBooks connection properties.")]
    [Category("PriceLevel")]
    public string QBConnectionString {
      get {
        return j2cs.ibq41n.a(obj.b2());
      }
      set {
        try {
          // Parsing of the semicolon-separated string happens in the core. Parts left out keep
          // their previous values.
          obj.au(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea e) {
          throw new IBizQBPricelevelException(e);
        }
      }
    }
    
    /// <summary>
    ///   The file currently open in QuickBooks.
    /// </summary>
    /// <remarks>
    ///   This is the file currently open in QuickBooks through which the component is communicating data to and from the PriceLevel. This property is read only and is populated by the component. Should you need to open a different data file, please use the QBConnectionString property to specify which file to use.
    /// </remarks>
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("The file currently open in QuickBooks.")]
    [DefaultValue("")]
    [Category("PriceLevel")]
    public string QBOpenCompanyFile {
      get {
        return j2cs.ibq41n.a(obj.bn());
      }
    }
    
    /// <summary>
    ///   The mode of connection to QuickBooks.
    /// </summary>
    /// <remarks>
    ///   <ul><li><b>cmWebExport</b> - (0, default) QuickBooks Web Connector Mode. Connection through a request file to the QuickBooks Web Connector. This mode can be used to connect to the file from the same machine or to a remote machine.</li><li><b>cmOLE</b> - (1) OLE Automation Mode. This mode is used for connecting to the data file and accessing its information from the same machine.</li><li><b>cmQBFC</b> - (2) QBFC Mode. This mode is used for connecting to the data file and accessing its information from the same machine.</li></ul><br />
    /// <p><b>cmWebExport:</b> This mode connects using the QuickBooks Web Connector, and can be used both locally and on a remote machine. Accepts all qbXML requests and ignores other QuickBooks protocols or XMLs. This mode writes session information and request to the XML format supported by the QuickBooks Web Connector. This mode is supported in both CLIENT and SERVER mode. In SERVER mode specify a request file to connect to when calling Add, Delete, etc.</p>
    /// <p><b>cmQBFC:</b> This mode creates connections using the QuickBooks Foundation Classes directly. The use of QBConnectionString is REQUIRED with this option to specify the major version of the file.</p>
    /// <p><b>cmOLE:</b> This mode connects through OLE directly to QuickBooks using its automation interface. The use of QBConnectionString is REQUIRED with this option to specify the major and minor version of the file.</p>
    /// </remarks>
    [Browsable(true)]
    [Description("The mode of connection to QuickBooks.")]
    [DefaultValue(0)]
    [Category("PriceLevel")]
    public PricelevelQBConnectionModes QBConnectionMode {
      get {
        // The getter reads through obj.bp(), but the setter goes through the ibq41ep view of the
        // same object. Both address the same mode value.
        return (PricelevelQBConnectionModes)obj.bp();
      }
      set {
        // An enum value outside 0 to 2 is passed through as its int, and it is the core that
        // accepts or rejects it.
        try {
          ((ibq41ep)obj).an((int)value);
        }
        catch(ibq41ea e) {
          throw new IBizQBPricelevelException(e);
        }
      }
    }
    
    
    /// <summary>
    ///   The Id of the next message to be sent to QuickBooks.
    /// </summary>
    /// <remarks>
    ///   In cmWebExport mode, sets (or returns) the Id message of the next request. This can aid in debugging, by tracking the total number of messages sent since the Id was last set.
    /// </remarks>
    [Browsable(false)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("The Id of the next message to be sent to QuickBooks.")]
    [Category("PriceLevel")]
    public string QBRequestId {
      get {
        return j2cs.ibq41n.a(obj.bi());
      }
      set {
        try {
          obj.at(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea e) {
          throw new IBizQBPricelevelException(e);
        }
      }
    }
    
    /// <summary>
    ///   The version of QBXML used in the outgoing message.
    /// </summary>
    /// <remarks>
    ///   This property allows for targeting a request to a higher version of QuickBooks' qbXML specification. The numbers specified relate to the QuickBooks Foundation Classes supported by the product plus 1.0 and 2.0.
    /// <ul><li><b>qbxmlVersion1</b> (1.0) - QuickBooks 2003/QBFC1.0 (default).</li><li><b>qbxmlVersion2</b> (2.0) - QuickBooks 2004/QBFC2.0.</li><li><b>qbxmlVersion3_0</b> (3.0) - QuickBooks 2005/QBFC3.0.</li><li><b>qbxmlVersion3_1</b> (3.1) - QuickBooks 2006/QBFC4.0.</li><li><b>qbxmlVersion4_0</b> (4.0) - QuickBooks 2007/QBFC6.0.</li><li><b>qbxmlVersion4_1</b> (4.1) - QuickBooks 2008/QBFC7.0.</li><li><b>qbxmlVersion5_0</b> (5.0) - QuickBooks 2009/QBFC8.0.</li><li><b>qbxmlVersion6_0</b> (6.0) - QuickBooks 2010/QBFC9.0.</li><li><b>qbxmlVersion7_0</b> (7.0) - QuickBooks 2011/QBFC10.0.</li><li><b>qbxmlVersion8_0</b> (8.0) - QuickBooks 2012/QBFC11.0.</li><li><b>qbxmlVersion9_0</b> (9.0) - QuickBooks 2013/QBFC12.0.</li><li><b>qbxmlVersion10_0</b> (10.0) - QuickBooks 2014/QBFC13.0.</li><li><b>qbxmlVersion11_0</b> (11.0) - QuickBooks 2015/QBFC14.0.</li><li><b>qbxmlVersion12_0</b> (12.0) - QuickBooks 2016/QBFC15.0.</li><li><b>qbxmlVersion13_0</b> (13.0) - QuickBooks 2017/QBFC16.0.</li></ul>
    /// </remarks>
    [Browsable(false)]
    [DefaultValue("3.0")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("The version of QBXML used in the outgoing message.")]
    [Category("PriceLevel")]
    public string QBXMLVersion {
      get {
        return j2cs.ibq41n.a(obj.bz());
      }
      set {
        try {
          // The version is kept as a string such as "3.0" and is not parsed here.
          obj.ak(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea e) {
          throw new IBizQBPricelevelException(e);
        }
      }
    }
    
    /// <summary>
    ///   Request aggregate for an Update.
    /// </summary>
    /// <remarks>
    ///   A Update request aggregate to be sent to QuickBooks as an OSR request is accessed after a call to Update with the connection mode configured to cmWebExport. This returns what would be the request if an OSR call was made, but is not actually returned from QuickBooks. The outgoing request returned in the QBUpdateRequestAggregate property corresponds to an entire qbXML document which would be inserted into the qbXML element of a QBWebConnector request element. A qbXML document conforming to the qbXML.dtd includes a QBXML element, which in turn must include a single QBXMLMsgsRq element.
    /// <para> </para>
    /// <para>This response consists of a stub of empty elements delineating the type of request and the version number. If the message is to be submitted outside of QBWebConnector, it must include both opening and closing qbXML tags, as it is does not return them. If the Update method has not been called prior to a call to get this property, then a QBUpdateRequestAggregate.Error exception will be thrown.</para>
    /// </remarks>
    [Browsable(true)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("Request aggregate for an Update.")]
    [Category("PriceLevel")]
    public string QBUpdateRequestAggregate {
      get {
        return j2cs.ibq41n.a(obj.a3());
      }
    }
    
    
    /// <summary>
    ///   An alphanumerical identifier generated by the server.
    /// </summary>
    /// <remarks>
    ///   Contains alphanumerical identification of user that is currently authenticating.
    /// </remarks>
    [Browsable(false)]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("An alphanumerical identifier generated by the server.")]
    [Category("PriceLevel")]
    public string RefId {
      get {
        // This is read-only, and filled by the core from server data.
        return j2cs.ibq41n.a(obj.f());
      }
    }
    
    
    /// <summary>
    ///   This method sets configuration settings for the component.
    /// </summary>
    /// <remarks>
    ///   <para>Config specifies methods that may be used to tweak the behavior of the Pricelevel class. Config takes the text after the - as an argument.</para>
    /// </remarks>
    public string Config(string configurationString) {
      try {
        // The return value comes from the core, so the meaning of what is returned depends on the
        // setting passed.
        return j2cs.ibq41n.a(obj.bj(j2cs.ibq41n.a(configurationString)));
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method will add a new record using the specified settings.
    /// </summary>
    /// <remarks>
    ///   Calling the Add method will create a new record using the values in the appropriate class properties.
    /// </remarks>
    public void Add() {
      try {
        // Add, Update, Delete and the Get methods all act on the current property values in the
        // core. Calls made from different threads share that state.
        obj.ai();
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    
    /// <summary>
    ///   This method will delete an existing record.
    /// </summary>
    /// <remarks>
    ///   This method may be used to remove a record from QuickBooks. The Id property should be set to the Id of a previously retrieved item.
    /// </remarks>
    public void Delete() {
      try {
        obj.a7();
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method retrieves and populates a record via the Id property setting.
    /// </summary>
    /// <remarks>
    ///   This method will retrieve an individual record based on the value of the <strong>Id</strong> property. For improved performance when requesting large recordsets use the <strong>CriteriaXML</strong> property instead to refine your search.
    /// <para> </para>
    /// <strong>Note:</strong> CriteriaXML is considered a power user interface and should only be deployed in a system capable of validating the xml to be appended to the QBXML message.
    /// </remarks>
    public void Get(string id) {
      try {
        // A null id is passed to the core conversion as is, so any null check happens in the core.
        obj.b(j2cs.ibq41n.a(id));
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method resets the state of the component to its default value.
    /// </summary>
    /// <remarks>
    ///   Reset will immediately reinitialize all the properties of the component to their default values.
    /// </remarks>
    public void Reset() {
      try {
        // Reset goes through the core and does not touch InvokeThrough or event subscriptions,
        // which live on this component.
        obj.da();
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method will establish a connection to QuickBooks.
    /// </summary>
    /// <remarks>
    ///   This method will establish a connection to QuickBooks via the method specified in the QBConnectionMode property. To connect to a QuickBooks File on a remote machine in LOCAL mode, use the QBConnectionString when calling this method to designate the full UNC path to the file (such as: \\remotemachine\c:\quickbooks\company.qbw).
    /// </remarks>
    public void OpenQBConnection() {
      try {
        // The connection method used is taken from QBConnectionMode and QBConnectionString at the
        // time of this call, so set both before calling.
        obj.b1();
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method will close the QuickBooks connection and close the QuickBooks file.
    /// </summary>
    /// <remarks>
    ///   This method will close the connection to QuickBooks and close the underlying QuickBooks file as necessary.
    /// </remarks>
    public void CloseQBConnection() {
      try {
        // Closing goes through the core. Any failure surfaces as IBizQBPricelevelException like
        // every other call.
        obj.b4();
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method imports PriceLevel properties from an aggregate.
    /// </summary>
    /// <remarks>
    ///   This method imports PriceLevel properties from an aggregate.
    /// </remarks>
    public void AXMImport(string XMLData) {
      try {
        obj.am(j2cs.ibq41n.a(XMLData));
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method exports the PriceLevel properties to an aggregate.
    /// </summary>
    /// <remarks>
    ///   This method exports the PriceLevel properties to an aggregate.
    /// </remarks>
    public string AXMExport() {
      try {
        return j2cs.ibq41n.a(obj.ae());
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method will place the outgoing qbXML string into the QBWebRequest property. If ResponseData is specified, the hResult and QBWebResult properties will be filed.
    /// </summary>
    /// <remarks>
    ///   In cmWebExport mode, the request packet to be sent to the QuickBooks Web Connector in OSR mode is serialized and identified by the QBRequestId property. The QBRequestId property can be used to track outgoing requests in OSR mode. After adding a request with a critical error, check the QBRequestId property to locate which request contains the error.
    /// </remarks>
    public void WebExport() {
      try {
        // This serialises the pending request for the web connector and identifies it with
        // QBRequestId.
        obj.a4();
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method will check the status of the request with the passed request Id in the RequestList of a QuickBooks Web Connector message.
    /// </summary>
    /// <remarks>
    ///   Checks the status of an individual request identified by a QuickBooks Web Connector outgoing request Id. This method returns the raw XML response that is sent back by the QuickBooks Web Connector for that individual request.
    /// </remarks>
    public string CheckRequestStatus(string requestId) {
      try {
        return j2cs.ibq41n.a(obj.ar(j2cs.ibq41n.a(requestId)));
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method will retrieve values from ExtendedProperty.
    /// </summary>
    /// <remarks>
    ///   This method may be used to retrieve values that are not currently exposed by the IBizQB components. Set the fieldName to the name of a node in the QB SDK qbXML specification. The specified value will be returned, if it exists. The component must be able to identify the value as part of PriceLevel. For sub properties higher up in the QB specification, use a dot notation, for instance the E-mail can be fetched from non-empty Pricelevel object with GetCustomField(\"BillAddress.Addr5\").
    /// </remarks>
    public string GetCustomField(string fieldName) {
      try {
        return j2cs.ibq41n.a(obj.al(j2cs.ibq41n.a(fieldName)));
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method will update values in ExtendedProperty.
    /// </summary>
    /// <remarks>
    ///   This method may be used to set values that are not currently exposed as properties by the IBizQB components. This method VALIDATES the data being set. To avoid the automatic validation simply set the QBXMLExtra property to the desired aggregate to insert into the qbXML. Set the fieldName to the name of a node in the QB SDK qbXML specification. If the specified value exists, it will be updated. The component must be able to identify the value as part of PriceLevel. The value must be in second QBXML format(for instance, type only valid node values).
    /// </remarks>
    public void SetCustomField(string fieldName, string fieldValue) {
      try {
        // This is a two-string overload of obj.b. The single-string overload is used by Get and
        // the int-and-string overloads by the indexers.
        obj.b(j2cs.ibq41n.a(fieldName), j2cs.ibq41n.a(fieldValue));
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method retrieves and populates a PriceLevel record via the FullName property setting.
    /// </summary>
    /// <remarks>
    ///   This method will retrieve an individual PriceLevel record based on the value of the <strong>FullName</strong> property. For improved performance when requesting large recordsets use the <strong>CriteriaXML</strong> property instead to refine your search.
    /// <para> </para>
    /// <strong>Note:</strong> CriteriaXML is considered a power user interface and should only be deployed in a system capable of validating the xml to be appended to the QBXML message.
    /// </remarks>
    public void GetByName(string fullName) {
      try {
        // This looks a record up by full name through obj.c(string), as opposed to Get, which
        // looks it up by id.
        obj.c(j2cs.ibq41n.a(fullName));
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    
    /// <summary>
    ///   This method will update an existing record with new data.
    /// </summary>
    /// <remarks>
    ///   This method is used to update a record that currently exists in QuickBooks based on the Id set for the record.
    /// </remarks>
    public void Update() {
      try {
        obj.aj();
      }
      catch(ibq41ea e) {
        throw new IBizQBPricelevelException(e);
      }
    }
    

  }

  /// <summary>
  /// This is the licence provider named by the LicenseProvider attribute on Pricelevel.
  /// LicenseManager.Validate calls GetLicense for every validation.
  /// </summary>
  internal class PricelevelExtraValues : LicenseProvider {
    public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
      int initKey = 0;
      // do not assume that the context is always nonNull.
      ibq41c1 result = null;
      // A null context returns null, which Validate treats as no licence.
      if (context == null) {
        return result;
      }
      if (context.UsageMode == LicenseUsageMode.Runtime) {
        // At run time the key saved in the context, usually from the compiled licence resources,
        // is tried first.
        string sKey = context.GetSavedLicenseKey(type, null);
        // The fallback lookup runs only when no saved key exists and there is no entry assembly,
        // as happens when hosted from unmanaged code or under ASP.NET.
        if ((sKey == null) && (Assembly.GetEntryAssembly() == null)) {
          sKey = ibq41dh.a(92, type, ref initKey);
        }
        if (sKey != null) {
          result = new ibq41c1(ibq41c8.b(j2cs.ibq41n.a(sKey + '\u0000')));
        }
        // This is called even when result is null, so the core sees every run-time attempt.
        ibq41dh.a(92, type, result);
        if (result != null) {
          return result;
        }
      }
      // Reached at design time, or at run time when no key produced a licence. Any key found is
      // saved into the context so that it is embedded in the build.
      if (result == null) {
        // From environment?
        string sDesign = null;
        try {
          sDesign = ibq41dh.a(92, type, ref initKey);
        }
        catch (Exception) {
        }
        // The context null check repeats the one at the top and is always true here.
        if (context != null && (sDesign != null)) {
          context.SetSavedLicenseKey(type, sDesign);
        }
      }
      // This path always returns a non-null licence object with no key, so Validate does not throw
      // from this provider here.
      return new ibq41c1(null);
    }
  }


  #region PricelevelQBConnectionModes enum

  /// <summary>
  ///   The mode of connection to QuickBooks.
  /// </summary>
#if NSOFTWARE_ENUM_REPEATS // repeated in Enums.cs, whose values the engines use
  public enum PricelevelQBConnectionModes {
    /// <summary>
    ///   QuickBooks Web Connector Mode.
    /// </summary>
    cmWebExport = 0,     //QuickBooks Web Connector Mode
    /// <summary>
    ///   OLE Automation Mode.  PricelevelqbVersion0 must be specified in QBConnectionString.
    /// </summary>
    cmOLE = 1,     //OLE Automation Mode.  PricelevelqbVersion0 must be specified in QBConnectionString.
    /// <summary>
    ///   QBFC Mode.  PricelevelqbMajorVersion must be specified in QBConnectionString.
    /// </summary>
    cmQBFC = 2     //QBFC Mode.  PricelevelqbMajorVersion must be specified in QBConnectionString.
  }
#endif

  #endregion

  #region PricelevelItemAdjustRelativeTos enum

  /// <summary>
  ///   List of PriceLevelItemAdjustments.
  /// </summary>
#if NSOFTWARE_ENUM_REPEATS // repeated in Enums.cs, whose values the engines use
  public enum PricelevelItemAdjustRelativeTos {
    /// <summary>
    ///   Standard Cost of item
    /// </summary>
    rtStdCost = 0,     //Standard Cost of item
    /// <summary>
    ///   Average cost of item(inventory only)
    /// </summary>
    rtInvAvgCost = 1,     //Average cost of item(inventory only)
    /// <summary>
    ///   Cost of last purchase of item(inventory only)
    /// </summary>
    rtInvLastPurchCost = 2,     //Cost of last purchase of item(inventory only)
    /// <summary>
    ///   Retail price of item
    /// </summary>
    rtRetailPrice = 3,     //Retail price of item
    /// <summary>
    ///   Item Custom Price
    /// </summary>
    rtItemCustomPrice = 4     //Item Custom Price
  }
#endif

  #endregion

  /// <summary>
  /// Provides data for the OnError event of the Pricelevel class.
  /// </summary>
  public class PricelevelErrorEventArgs : EventArgs {
  
  
    /// <summary>
    ///   An errorcode sent by IBizQB in the case of an exception.
    /// </summary>
    public int ErrorCode { get { return _ErrorCode; } }
    /// <summary>
    /// Internal fields are set by the component before raising the event, so handlers see read-only
    /// values.
    /// </summary>
    internal int _ErrorCode;
  
    /// <summary>
    ///   A description of the error in the case of an exception.
    /// </summary>
    public string Description { get { return _Description; } }
    internal string _Description;
  
  
  
  }
  
  /// <summary>
  /// Provides data for the OnStatus event of the Pricelevel class.
  /// </summary>
  public class PricelevelStatusEventArgs : EventArgs {
  
    /// <summary>
    ///   A message describing the current stage in the QuickBooks connection.
    /// </summary>
    public string Message { get { return _Message; } }
    internal string _Message;
  
  }
  
  /// <summary>
  /// Provides data for the OnWarning event of the Pricelevel class.
  /// </summary>
  public class PricelevelWarningEventArgs : EventArgs {
  
  
    /// <summary>
    ///   A code indicating the type of warning that occurred.
    /// </summary>
    public int Code { get { return _Code; } }
    internal int _Code;
  
    /// <summary>
    ///   A description of the warning that occurred.
    /// </summary>
    public string Description { get { return _Description; } }
    internal string _Description;
  
  
  
  }
}
