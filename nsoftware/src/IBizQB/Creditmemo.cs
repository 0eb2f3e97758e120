using nsoftware.core;
using nsoftware.core.j2cs;
using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Threading;
using System.Windows.Forms;
using System.Web;

namespace nsoftware.IBizQB
{
  /// <summary>
  /// The numeric values are what gets stored in the core. QBConnectionMode casts in both
  /// directions, so these numbers must not change.
  /// </summary>
#if NSOFTWARE_ENUM_REPEATS // repeated in Enums.cs, whose values the engines use
  public enum CreditmemoQBConnectionModes
  {
    qbmUserList = 0, qbmSingleUser = 1, qbmMultiUser = 2, qbmWebConnection = 3, qbmQBA = 4
  }
#endif

  /// <summary>
  /// Fields are internal so only this assembly fills them. Handlers see read-only values.
  /// </summary>
  public class CreditmemoErrorEventArgs : System.EventArgs
  {
    internal int _ErrorCode;
    public int ErrorCode { get { return _ErrorCode; } }
    internal string _Description;
    public string Description { get { return _Description; } }
  }

  public class CreditmemoStatusEventArgs : System.EventArgs
  {
    internal string _Message;
    public string Message { get { return _Message; } }
  }

  public class CreditmemoWarningEventArgs : System.EventArgs
  {
    internal int _Code;
    public int Code { get { return _Code; } }
    internal string _Description;
    public string Description { get { return _Description; } }
  }

  /// <summary>
  /// The licence provider type is what LicenseManager.Validate uses for this component.
  /// </summary>
  [LicenseProvider(typeof(CreditmemoExtraValues))]
  [DefaultEvent("OnWarning")]
  public class Creditmemo : System.ComponentModel.Component, iCreditmemo
  {
    internal CreditmemoImpl obj;
    [EditorAttribute(typeof(AboutCreditmemoTypeEditor), typeof(UITypeEditor))]
    [ParenthesizePropertyName(true)]
    public string About
    {
      // Always returns an empty string. The setter ignores input and exists only so the designer
      // can show the editor.
      get
      {
        string retval = "";
        return retval;
      }
      set { }
    }

    private License lob = null;

    public delegate void OnErrorHandler(object sender, CreditmemoErrorEventArgs e);
    public delegate void OnStatusHandler(object sender, CreditmemoStatusEventArgs e);
    public delegate void OnWarningHandler(object sender, CreditmemoWarningEventArgs e);
    [DescriptionAttribute("Information about errors during data delivery.")]
    public event OnErrorHandler OnError;
    [DescriptionAttribute("Shows the progress of the QuickBooks connection.")]
    public event OnStatusHandler OnStatus;
    [DescriptionAttribute("Fired when a warning occurs.")]
    public event OnWarningHandler OnWarning;
    /// <summary>
    /// Kept separate so that a failure to read HttpContext.Current, for example when System.Web
    /// cannot be used in the host, is caught in GetHttpContext.
    /// </summary>
    private static object GetHttpContextBase()
    {
      object ctx = HttpContext.Current;
      return ctx;
    }

    /// <summary>
    /// Returns null outside ASP.NET or when reading the context throws.
    /// </summary>
    private static object GetHttpContext()
    {
      try
      {
        return GetHttpContextBase();
      }
      catch
      {
        return null;
      }
    }

    /// <summary>
    /// True only under an HTTP request whose client address equals this host's first DNS address or
    /// lies in 127.0.0.x. Any failure during the lookup gives false.
    /// </summary>
    private static bool FromLocalHostBase()
    {
      object ctx = GetHttpContext();
      if (ctx != null)
      {
        try
        {
          HttpContext httpCtx = (HttpContext)ctx;
          // Only the first address in the list is compared. A client arriving on another address
          // of the same host falls through to the 127.0.0. test.
          string localAddress = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
          if (httpCtx.Request.UserHostAddress.Equals(localAddress))
            return true;
          if (httpCtx.Request.UserHostAddress.StartsWith("127.0.0."))
            return true;
        }
        catch (Exception) { }
      }
      return false;
    }

    /// <summary>
    /// Wraps the lookup so that a failure outside the inner try, such as loading the web types,
    /// also yields false.
    /// </summary>
    private static bool FromLocalHost()
    {
      try
      {
        return FromLocalHostBase();
      }
      catch
      {
      }
      return false;
    }

    /// <summary>
    /// All constructors chain to the two-argument one, so licensing and defaults run exactly once
    /// for each.
    /// </summary>
    public Creditmemo()
          : this(null, null)
    {
    }

    public Creditmemo(IContainer container)
          : this(container, null)
    {
    }

    public Creditmemo(String initstr)
          : this(null, initstr)
    {
    }

    /// <summary>
    /// Adding to the container first means the container disposes this component even if validation
    /// below throws.
    /// </summary>
    public Creditmemo(IContainer container, String initstr)
    {
      if (container != null)
        container.Add(this);
      String occasioninit = initstr;
      // The indexers must exist before the defaults are written. All of them share this one obj,
      // so they always see the current state of this component.
      try
      {
        obj = new CreditmemoImpl(this, this);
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
        LinkedTxnAmount = new LinkedTxnAmountIndexer(obj);
        LinkedTxnDate = new LinkedTxnDateIndexer(obj);
        LinkedTxnId = new LinkedTxnIdIndexer(obj);
        LinkedTxnLinkType = new LinkedTxnLinkTypeIndexer(obj);
        LinkedTxnRefNumber = new LinkedTxnRefNumberIndexer(obj);
        LinkedTxnType = new LinkedTxnTypeIndexer(obj);
        // Each scalar starts empty, false or mode 0, matching the DefaultValueAttribute on its
        // property, so the designer does not serialize untouched values.
        obj.setARAccountName(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setARAccountId(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setBillingAddress(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setCustomerName(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setCustomerId(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setCustomerMessageName(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setCustomerMessageId(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setDueDate(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setIsPending(false);
        obj.setIsToBePrinted(false);
        obj.setIncludeLinkedTxns(false);
        obj.setMemo(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setPONumber(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setQBResponseAggregate(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setQBConnectionString(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setQBConnectionMode(0);
        obj.setRefNumber(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setSalesRepName(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setSalesRepId(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setShipDate(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setShipMethodName(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setShipMethodId(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setShippingAddress(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setTaxItemName(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setTaxItemId(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setTermsName(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setTermsId(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
        obj.setTransactionDate(nsoftware.core.j2cs.StringUtil.bytesFromString(""));
      }
      catch (CoreException ex)
      {
      }
      // A non-null init string takes a separate validation route. In that route neither the
      // localhost check nor the HTTP-context branch is reached.
      if (occasioninit != null)
        nsoftware.core.ComponentFactory.createValidation(0x23, typeof(Creditmemo), occasioninit);
      else
      {
        // A request whose client address matches this host's first resolved address, or starts
        // with 127.0.0., returns here before any licence validation runs, so local requests in a
        // web host never reach the LicenseManager calls below.
        if (FromLocalHost())
          return;
        // Under an HTTP context at runtime, validation runs inside a temporarily swapped licence
        // context. Everywhere else, including design time and desktop hosts, the plain Validate
        // call in the else branch is used.
        if ((GetHttpContext() != null) && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime))
        {
          // LicenseManager.CurrentContext is process-wide, so the swap, lock and restore below are
          // serialized across all threads that use this type as the lock object.
          lock (typeof(LicenseManager))
          {
            LicenseContext prevctx = LicenseManager.CurrentContext;
            try
            {
              // The replacement context is only in force between this line and the finally block.
              // Code that reads CurrentContext on another thread in that window sees it only if it
              // skips the same lock.
              LicenseManager.CurrentContext = new nsoftware.core.RuntimeLicenseContext();
              // LockContext with this private static key stops other callers from changing
              // CurrentContext until UnlockContext is called with the same key in the finally
              // block.
              LicenseManager.LockContext(licenseManagerLock);
              LicenseManager.Validate(typeof(Creditmemo), this);
            }
            catch (Exception)
            {
              // If Validate throws in this path, the exception is swallowed and validation falls
              // back to the factory with a zero result slot. No exception leaves the constructor
              // from here.
              int res = 0;
              nsoftware.core.ComponentFactory.createValidation(0x23, typeof(Creditmemo), ref res);
            }
            finally
            {
              // Unlock must come before the context is restored. While the lock is held, setting
              // CurrentContext from a caller without the key is refused.
              LicenseManager.UnlockContext(licenseManagerLock);
              // The previous context is restored on success and on failure, so one web request
              // never leaves the replaced context behind for others.
              LicenseManager.CurrentContext = prevctx;
            }
          }
        }
        else
          lob = LicenseManager.Validate(typeof(Creditmemo), this);
      }
    }

    /// <summary>
    /// This key is shared by every instance, because the licence context it guards is global rather
    /// than per-component.
    /// </summary>
    private static readonly Object licenseManagerLock = new Object();
    /// <summary>
    /// Releases the licence before the core object. After this call, lob is null, so a second
    /// dispose skips the licence release but still calls obj.Dispose.
    /// </summary>
    private void MyDispose()
    {
      if (lob != null)
      {
        lob.Dispose();
        lob = null;
      }
      obj.Dispose();
    }

    protected override void Dispose(bool disposing)
    {
      try
      {
        // The finally block ensures base.Dispose runs, and the component is removed from its
        // container, even when releasing the licence or core object throws.
        MyDispose();
      }
      finally
      {
        base.Dispose(disposing);
      }
    }

    // The engine fires its events through EventSink; they reach the handlers below.
    void EventSink.b(int errorCode, ibq41n description) { ((iCreditmemoEvents)this).fireError(errorCode, (description == null ? null : description.d())); }
    void EventSink.a(ibq41n message) { ((iCreditmemoEvents)this).fireStatus((message == null ? null : message.d())); }
    void EventSink.a(int code, ibq41n description) { ((iCreditmemoEvents)this).fireWarning(code, (description == null ? null : description.d())); }

    void nsoftware.core.iCreditmemoEvents.fireError(int errorCode, byte[] description)
    {
      // With no subscriber, nothing is converted or raised, and the error is left to the core
      // alone.
      if (OnError != null)
      {
        CreditmemoErrorEventArgs e = new CreditmemoErrorEventArgs();
        e._ErrorCode = errorCode;
        e._Description = nsoftware.core.j2cs.StringUtil.stringFromBytes(description);
        try
        {
          // When a control is set and the caller is not on its UI thread, the handler is
          // marshalled to that thread, and this thread blocks until the handler returns.
          if (invoker != null && invoker.InvokeRequired)
          {
            IAsyncResult ar;
            ar = invoker.BeginInvoke(OnError, new object[] { this, e });
            object locker = this;
            // This loop polls every 10 ms instead of blocking on the wait handle. The Monitor.Wait
            // call is made on this instance as the lock object.
            while (!ar.IsCompleted)
            {
              lock (locker) Monitor.Wait(locker, 10);
            }
            // EndInvoke rethrows any exception from the handler on this thread, so the catch block
            // below treats marshalled and direct handlers the same way.
            invoker.EndInvoke(ar);
          }
          else
            OnError(this, e);
        }
        catch (Exception pEx)
        {
          // A handler exception is wrapped and rethrown to the core unless fireDefault returns
          // true, in which case it is dropped and processing continues.
          CoreException ex = new CoreException(pEx);
          if (!obj.fireDefault())
            throw ex;
        }
      }
    }

    void nsoftware.core.iCreditmemoEvents.fireStatus(byte[] message)
    {
      if (OnStatus != null)
      {
        CreditmemoStatusEventArgs e = new CreditmemoStatusEventArgs();
        e._Message = nsoftware.core.j2cs.StringUtil.stringFromBytes(message);
        try
        {
          // Same marshalling rule as fireError: the event is raised on the InvokeThrough control's
          // thread when one is required, and the worker waits for it.
          if (invoker != null && invoker.InvokeRequired)
          {
            IAsyncResult ar;
            ar = invoker.BeginInvoke(OnStatus, new object[] { this, e });
            object locker = this;
            while (!ar.IsCompleted)
            {
              lock (locker) Monitor.Wait(locker, 10);
            }
            invoker.EndInvoke(ar);
          }
          else
            OnStatus(this, e);
        }
        catch (Exception pEx)
        {
          CoreException ex = new CoreException(pEx);
          // Same rule as the other events: fireDefault decides whether a handler exception goes
          // back to the core.
          if (!obj.fireDefault())
            throw ex;
        }
      }
    }

    void nsoftware.core.iCreditmemoEvents.fireWarning(int code, byte[] description)
    {
      if (OnWarning != null)
      {
        CreditmemoWarningEventArgs e = new CreditmemoWarningEventArgs();
        e._Code = code;
        e._Description = nsoftware.core.j2cs.StringUtil.stringFromBytes(description);
        try
        {
          // Same marshalling as the other events. If the UI thread is itself blocked waiting on
          // this component, this wait does not finish.
          if (invoker != null && invoker.InvokeRequired)
          {
            IAsyncResult ar;
            ar = invoker.BeginInvoke(OnWarning, new object[] { this, e });
            object locker = this;
            while (!ar.IsCompleted)
            {
              lock (locker) Monitor.Wait(locker, 10);
            }
            invoker.EndInvoke(ar);
          }
          else
            OnWarning(this, e);
        }
        catch (Exception pEx)
        {
          CoreException ex = new CoreException(pEx);
          // A handler exception is swallowed only when fireDefault returns true.
          if (!obj.fireDefault())
            throw ex;
        }
      }
    }

    /// <summary>
    /// Null, the default, raises every event directly on the thread that triggered it.
    /// </summary>
    [DescriptionAttribute("If set to a valid Control, all event calls are synchronized through it.")]
    [BrowsableAttribute(true)]
    public Control InvokeThrough
    {
      get
      {
        Control retval = invoker;
        return retval;
      }
      set { invoker = value; }
    }

    private Control invoker = null;


    [DescriptionAttribute("Address to bill to.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string BillingAddress
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getBillingAddress());
        return retval;
      }
      set
      {
        try
        {
          obj.setBillingAddress(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to (initials of) sales rep.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string SalesRepName
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getSalesRepName());
        return retval;
      }
      set
      {
        try
        {
          obj.setSalesRepName(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Date when payment is due.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string DueDate
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getDueDate());
        return retval;
      }
      set
      {
        try
        {
          obj.setDueDate(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to the Accounts Receivable account where money goes.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string ARAccountName
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getARAccountName());
        return retval;
      }
      set
      {
        try
        {
          obj.setARAccountName(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to the Accounts Receivable account where money goes.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string ARAccountId
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getARAccountId());
        return retval;
      }
      set
      {
        try
        {
          obj.setARAccountId(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("A reference to the customer or customer job.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string CustomerName
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getCustomerName());
        return retval;
      }
      set
      {
        try
        {
          obj.setCustomerName(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("A reference to the customer or customer job.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string CustomerId
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getCustomerId());
        return retval;
      }
      set
      {
        try
        {
          obj.setCustomerId(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to message to appear to customer.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string CustomerMessageName
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getCustomerMessageName());
        return retval;
      }
      set
      {
        try
        {
          obj.setCustomerMessageName(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to message to appear to customer.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string CustomerMessageId
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getCustomerMessageId());
        return retval;
      }
      set
      {
        try
        {
          obj.setCustomerMessageId(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("If true, this transaction has not been completed.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute(false)]
    [BrowsableAttribute(true)]
    public Boolean IsPending
    {
      get
      {
        Boolean retval = obj.getIsPending();
        return retval;
      }
      set
      {
        try
        {
          obj.setIsPending(value);
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Whether this transaction is to be printed.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute(false)]
    [BrowsableAttribute(true)]
    public Boolean IsToBePrinted
    {
      get
      {
        Boolean retval = obj.getIsToBePrinted();
        return retval;
      }
      set
      {
        try
        {
          obj.setIsToBePrinted(value);
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    /// <summary>
    /// Hidden from the designer and not serialized. It is set at runtime to size the line-item
    /// lists that the Item indexers address.
    /// </summary>
    [DescriptionAttribute("Number of line items.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute(0)]
    [BrowsableAttribute(false)]
    public int ItemCount
    {
      get
      {
        int retval = obj.getItemCount();
        return retval;
      }
      set
      {
        try
        {
          obj.setItemCount(value);
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }


    /// <summary>
    /// The indexers are settable, but all of them are created in the constructor around the shared
    /// obj. A replacement created elsewhere could point at a different core.
    /// </summary>
    public ItemNameIndexer ItemName
    {
      get
      {
        ItemNameIndexer retval = _ItemName;
        return retval;
      }
      set { _ItemName = value; }
    }

    private ItemNameIndexer _ItemName;

    public ItemIdIndexer ItemId
    {
      get
      {
        ItemIdIndexer retval = _ItemId;
        return retval;
      }
      set { _ItemId = value; }
    }

    private ItemIdIndexer _ItemId;

    public ItemAmountIndexer ItemAmount
    {
      get
      {
        ItemAmountIndexer retval = _ItemAmount;
        return retval;
      }
      set { _ItemAmount = value; }
    }

    private ItemAmountIndexer _ItemAmount;

    public ItemClassNameIndexer ItemClassName
    {
      get
      {
        ItemClassNameIndexer retval = _ItemClassName;
        return retval;
      }
      set { _ItemClassName = value; }
    }

    private ItemClassNameIndexer _ItemClassName;

    public ItemClassIdIndexer ItemClassId
    {
      get
      {
        ItemClassIdIndexer retval = _ItemClassId;
        return retval;
      }
      set { _ItemClassId = value; }
    }

    private ItemClassIdIndexer _ItemClassId;

    public ItemDescriptionIndexer ItemDescription
    {
      get
      {
        ItemDescriptionIndexer retval = _ItemDescription;
        return retval;
      }
      set { _ItemDescription = value; }
    }

    private ItemDescriptionIndexer _ItemDescription;

    public ItemGroupNameIndexer ItemGroupName
    {
      get
      {
        ItemGroupNameIndexer retval = _ItemGroupName;
        return retval;
      }
      set { _ItemGroupName = value; }
    }

    private ItemGroupNameIndexer _ItemGroupName;

    public ItemGroupIdIndexer ItemGroupId
    {
      get
      {
        ItemGroupIdIndexer retval = _ItemGroupId;
        return retval;
      }
      set { _ItemGroupId = value; }
    }

    private ItemGroupIdIndexer _ItemGroupId;

    public ItemQuantityIndexer ItemQuantity
    {
      get
      {
        ItemQuantityIndexer retval = _ItemQuantity;
        return retval;
      }
      set { _ItemQuantity = value; }
    }

    private ItemQuantityIndexer _ItemQuantity;

    public ItemRateIndexer ItemRate
    {
      get
      {
        ItemRateIndexer retval = _ItemRate;
        return retval;
      }
      set { _ItemRate = value; }
    }

    private ItemRateIndexer _ItemRate;

    public ItemRatePercentIndexer ItemRatePercent
    {
      get
      {
        ItemRatePercentIndexer retval = _ItemRatePercent;
        return retval;
      }
      set { _ItemRatePercent = value; }
    }

    private ItemRatePercentIndexer _ItemRatePercent;

    public ItemPriceLevelIdIndexer ItemPriceLevelId
    {
      get
      {
        ItemPriceLevelIdIndexer retval = _ItemPriceLevelId;
        return retval;
      }
      set { _ItemPriceLevelId = value; }
    }

    private ItemPriceLevelIdIndexer _ItemPriceLevelId;

    public ItemPriceLevelNameIndexer ItemPriceLevelName
    {
      get
      {
        ItemPriceLevelNameIndexer retval = _ItemPriceLevelName;
        return retval;
      }
      set { _ItemPriceLevelName = value; }
    }

    private ItemPriceLevelNameIndexer _ItemPriceLevelName;

    public ItemTaxCodeIdIndexer ItemTaxCodeId
    {
      get
      {
        ItemTaxCodeIdIndexer retval = _ItemTaxCodeId;
        return retval;
      }
      set { _ItemTaxCodeId = value; }
    }

    private ItemTaxCodeIdIndexer _ItemTaxCodeId;

    public ItemTaxCodeNameIndexer ItemTaxCodeName
    {
      get
      {
        ItemTaxCodeNameIndexer retval = _ItemTaxCodeName;
        return retval;
      }
      set { _ItemTaxCodeName = value; }
    }

    private ItemTaxCodeNameIndexer _ItemTaxCodeName;

    public ItemServiceDateIndexer ItemServiceDate
    {
      get
      {
        ItemServiceDateIndexer retval = _ItemServiceDate;
        return retval;
      }
      set { _ItemServiceDate = value; }
    }

    private ItemServiceDateIndexer _ItemServiceDate;

    [DescriptionAttribute("Indicates whether to include linked transactions in the response.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute(false)]
    [BrowsableAttribute(true)]
    public Boolean IncludeLinkedTxns
    {
      get
      {
        Boolean retval = obj.getIncludeLinkedTxns();
        return retval;
      }
      set
      {
        try
        {
          obj.setIncludeLinkedTxns(value);
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    /// <summary>
    /// Read-only. It reflects linked transactions in the last response, which are filled only when
    /// IncludeLinkedTxns asks for them.
    /// </summary>
    [DescriptionAttribute("Linked Transaction property: Number of linked transactions.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute(0)]
    [BrowsableAttribute(false)]
    public int LinkedTxnCount
    {
      get
      {
        int retval = obj.getLinkedTxnCount();
        return retval;
      }
    }

    /// <summary>
    /// The linked-transaction indexers have getters only, because these values come from responses
    /// and are never sent.
    /// </summary>
    public LinkedTxnAmountIndexer LinkedTxnAmount
    {
      get
      {
        LinkedTxnAmountIndexer retval = _LinkedTxnAmount;
        return retval;
      }
      set { _LinkedTxnAmount = value; }
    }

    private LinkedTxnAmountIndexer _LinkedTxnAmount;

    public LinkedTxnDateIndexer LinkedTxnDate
    {
      get
      {
        LinkedTxnDateIndexer retval = _LinkedTxnDate;
        return retval;
      }
      set { _LinkedTxnDate = value; }
    }

    private LinkedTxnDateIndexer _LinkedTxnDate;

    public LinkedTxnIdIndexer LinkedTxnId
    {
      get
      {
        LinkedTxnIdIndexer retval = _LinkedTxnId;
        return retval;
      }
      set { _LinkedTxnId = value; }
    }

    private LinkedTxnIdIndexer _LinkedTxnId;

    public LinkedTxnLinkTypeIndexer LinkedTxnLinkType
    {
      get
      {
        LinkedTxnLinkTypeIndexer retval = _LinkedTxnLinkType;
        return retval;
      }
      set { _LinkedTxnLinkType = value; }
    }

    private LinkedTxnLinkTypeIndexer _LinkedTxnLinkType;

    public LinkedTxnRefNumberIndexer LinkedTxnRefNumber
    {
      get
      {
        LinkedTxnRefNumberIndexer retval = _LinkedTxnRefNumber;
        return retval;
      }
      set { _LinkedTxnRefNumber = value; }
    }

    private LinkedTxnRefNumberIndexer _LinkedTxnRefNumber;

    public LinkedTxnTypeIndexer LinkedTxnType
    {
      get
      {
        LinkedTxnTypeIndexer retval = _LinkedTxnType;
        return retval;
      }
      set { _LinkedTxnType = value; }
    }

    private LinkedTxnTypeIndexer _LinkedTxnType;

    [DescriptionAttribute("Memo to appear on internal reports only.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string Memo
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getMemo());
        return retval;
      }
      set
      {
        try
        {
          obj.setMemo(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("P.O. number.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string PONumber
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getPONumber());
        return retval;
      }
      set
      {
        try
        {
          obj.setPONumber(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    /// <summary>
    /// Read-only and not serialized. It is produced by the core from the current property values.
    /// </summary>
    [DescriptionAttribute("Request aggregate for an Add.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string QBAddRequestAggregate
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getQBAddRequestAggregate());
        return retval;
      }
    }

    /// <summary>
    /// Writable, so a stored response can be assigned back to load property values without a new
    /// request.
    /// </summary>
    [DescriptionAttribute("The last XML response aggregate received from QuickBooks.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string QBResponseAggregate
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getQBResponseAggregate());
        return retval;
      }
      set
      {
        try
        {
          obj.setQBResponseAggregate(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("An aggregate consisting of various QuickBooks connection properties.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string QBConnectionString
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getQBConnectionString());
        return retval;
      }
      set
      {
        try
        {
          obj.setQBConnectionString(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("The file currently open in QuickBooks.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string QBOpenCompanyFile
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getQBOpenCompanyFile());
        return retval;
      }
    }

    [DescriptionAttribute("The mode of connection to QuickBooks.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute(0)]
    [BrowsableAttribute(true)]
    public CreditmemoQBConnectionModes QBConnectionMode
    {
      get
      {
        // The stored int is cast without a range check. A core value outside 0 to 4 comes back as
        // an unnamed enum value.
        CreditmemoQBConnectionModes retval = (CreditmemoQBConnectionModes)obj.getQBConnectionMode();
        return retval;
      }
      set
      {
        try
        {
          obj.setQBConnectionMode((int)value);
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("The Id of the next message to be sent to QuickBooks.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string QBRequestId
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getQBRequestId());
        return retval;
      }
      set
      {
        try
        {
          obj.setQBRequestId(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("The version of QBXML used in the outgoing message.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("3.0")]
    [BrowsableAttribute(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string QBXMLVersion
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getQBXMLVersion());
        return retval;
      }
      set
      {
        try
        {
          obj.setQBXMLVersion(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("An alphanumerical identifier generated by the server.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string RefId
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getRefId());
        return retval;
      }
    }

    [DescriptionAttribute("Reference number for the transaction.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string RefNumber
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getRefNumber());
        return retval;
      }
      set
      {
        try
        {
          obj.setRefNumber(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to (initials of) sales rep.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string SalesRepId
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getSalesRepId());
        return retval;
      }
      set
      {
        try
        {
          obj.setSalesRepId(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    /// <summary>
    /// Amounts here and in Subtotal and TotalAmount are ints taken as-is from the core. The
    /// designer hides them because they are response-only values.
    /// </summary>
    [DescriptionAttribute("Total amount of sales tax.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute(0)]
    [BrowsableAttribute(true)]
    public int SalesTaxTotal
    {
      get
      {
        int retval = obj.getSalesTaxTotal();
        return retval;
      }
    }

    [DescriptionAttribute("Date of shipping.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string ShipDate
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getShipDate());
        return retval;
      }
      set
      {
        try
        {
          obj.setShipDate(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to preferred method of shipping.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string ShipMethodName
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getShipMethodName());
        return retval;
      }
      set
      {
        try
        {
          obj.setShipMethodName(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to preferred method of shipping.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string ShipMethodId
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getShipMethodId());
        return retval;
      }
      set
      {
        try
        {
          obj.setShipMethodId(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Address to ship to.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string ShippingAddress
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getShippingAddress());
        return retval;
      }
      set
      {
        try
        {
          obj.setShippingAddress(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Gross subtotal; doesn't count taxes/amount already paid.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute(0)]
    [BrowsableAttribute(true)]
    public int Subtotal
    {
      get
      {
        int retval = obj.getSubtotal();
        return retval;
      }
    }

    [DescriptionAttribute("Reference to detailed taxation information.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string TaxItemName
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getTaxItemName());
        return retval;
      }
      set
      {
        try
        {
          obj.setTaxItemName(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to detailed taxation information.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string TaxItemId
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getTaxItemId());
        return retval;
      }
      set
      {
        try
        {
          obj.setTaxItemId(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to terms of payment.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string TermsName
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getTermsName());
        return retval;
      }
      set
      {
        try
        {
          obj.setTermsName(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    [DescriptionAttribute("Reference to terms of payment.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string TermsId
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getTermsId());
        return retval;
      }
      set
      {
        try
        {
          obj.setTermsId(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    /// <summary>
    /// Read-only and derived by the core. Per its description, a subtotal of 100 with tax of 8
    /// gives 108.
    /// </summary>
    [DescriptionAttribute("Subtotal + SalesTaxTotal.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute(0)]
    [BrowsableAttribute(true)]
    public int TotalAmount
    {
      get
      {
        int retval = obj.getTotalAmount();
        return retval;
      }
    }

    [DescriptionAttribute("Date of transaction.")]
    [CategoryAttribute("CreditMemo")]
    [DefaultValueAttribute("")]
    [BrowsableAttribute(true)]
    public string TransactionDate
    {
      get
      {
        String retval = nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getTransactionDate());
        return retval;
      }
      set
      {
        try
        {
          obj.setTransactionDate(nsoftware.core.j2cs.StringUtil.bytesFromString(value));
        }
        catch (CoreException ex)
        {
          throw new IBizQBCreditmemoException(ex);
        }
      }
    }

    /// <summary>
    /// Strings go in and out as bytes through StringUtil, and the core's CoreException is rethrown
    /// as the component's own exception type, like every other member.
    /// </summary>
    public string Config(String configurationString)
    {
      try
      {
        return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.config(StringUtil.bytesFromString(configurationString)));
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    /// <summary>
    /// Add, Delete and Get raise Status, Warning and Error through the handlers above, on the
    /// InvokeThrough thread when one is set.
    /// </summary>
    public void Add()
    {
      try
      {
        obj.Add();
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    public void Delete()
    {
      try
      {
        obj.Delete();
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    /// <summary>
    /// The id is passed through as bytes without being checked here, so an empty or null id is
    /// handled only by the core.
    /// </summary>
    public void Get(String id)
    {
      try
      {
        obj.Get(nsoftware.core.j2cs.StringUtil.bytesFromString(id));
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    /// <summary>
    /// Reset acts on the core object. The Item and LinkedTxn indexers keep pointing at it, so they
    /// stay valid afterwards.
    /// </summary>
    public void Reset()
    {
      try
      {
        obj.Reset();
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    public void OpenQBConnection()
    {
      try
      {
        obj.OpenQBConnection();
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    public void CloseQBConnection()
    {
      try
      {
        obj.CloseQBConnection();
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    /// <summary>
    /// Import and export exchange the component's state as an XML string. The shape of the data is
    /// decided only by the core.
    /// </summary>
    public void AXMImport(String XMLData)
    {
      try
      {
        obj.AXMImport(nsoftware.core.j2cs.StringUtil.bytesFromString(XMLData));
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    public string AXMExport()
    {
      try
      {
        return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.AXMExport());
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    public void WebExport()
    {
      try
      {
        obj.WebExport();
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    public string CheckRequestStatus(String requestId)
    {
      try
      {
        return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.CheckRequestStatus(nsoftware.core.j2cs.StringUtil.bytesFromString(requestId)));
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    public string GetCustomField(String fieldName)
    {
      try
      {
        return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.GetCustomField(nsoftware.core.j2cs.StringUtil.bytesFromString(fieldName)));
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    public void SetCustomField(String fieldName, String fieldValue)
    {
      try
      {
        obj.SetCustomField(nsoftware.core.j2cs.StringUtil.bytesFromString(fieldName), nsoftware.core.j2cs.StringUtil.bytesFromString(fieldValue));
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    /// <summary>
    /// Cancel is a separate call into the core, which can be made while another operation is in
    /// progress, for example from an event handler.
    /// </summary>
    public void Cancel()
    {
      try
      {
        obj.Cancel();
      }
      catch (CoreException ex)
      {
        throw new IBizQBCreditmemoException(ex);
      }
    }

    /// <summary>
    /// Each indexer keeps only a reference to the shared core object. Index validity, such as being
    /// under ItemCount, is checked by the core and surfaces as IBizQBCreditmemoException.
    /// </summary>
    public class ItemNameIndexer
    {
      private CreditmemoImpl obj;

      /// <summary>
      /// The argument is cast on entry, so passing anything other than a CreditmemoImpl fails here
      /// with InvalidCastException.
      /// </summary>
      internal ItemNameIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemName(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemName(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemIdIndexer
    {
      private CreditmemoImpl obj;

      internal ItemIdIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemId(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemId(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemAmountIndexer
    {
      private CreditmemoImpl obj;

      internal ItemAmountIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      /// <summary>
      /// Amount, Quantity, Rate and RatePercent are plain ints passed straight to the core with no
      /// scaling on this side.
      /// </summary>
      public int this[int index]
      {
        get
        {
          try
          {
            return obj.getItemAmount(index);
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemAmount(index, value);
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemClassNameIndexer
    {
      private CreditmemoImpl obj;

      internal ItemClassNameIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemClassName(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemClassName(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemClassIdIndexer
    {
      private CreditmemoImpl obj;

      internal ItemClassIdIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemClassId(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemClassId(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemDescriptionIndexer
    {
      private CreditmemoImpl obj;

      internal ItemDescriptionIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemDescription(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemDescription(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemGroupNameIndexer
    {
      private CreditmemoImpl obj;

      internal ItemGroupNameIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemGroupName(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemGroupName(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemGroupIdIndexer
    {
      private CreditmemoImpl obj;

      internal ItemGroupIdIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemGroupId(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemGroupId(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemQuantityIndexer
    {
      private CreditmemoImpl obj;

      internal ItemQuantityIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public int this[int index]
      {
        get
        {
          try
          {
            return obj.getItemQuantity(index);
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemQuantity(index, value);
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemRateIndexer
    {
      private CreditmemoImpl obj;

      internal ItemRateIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public int this[int index]
      {
        get
        {
          try
          {
            return obj.getItemRate(index);
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemRate(index, value);
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemRatePercentIndexer
    {
      private CreditmemoImpl obj;

      internal ItemRatePercentIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public int this[int index]
      {
        get
        {
          try
          {
            return obj.getItemRatePercent(index);
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemRatePercent(index, value);
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemPriceLevelIdIndexer
    {
      private CreditmemoImpl obj;

      internal ItemPriceLevelIdIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemPriceLevelId(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemPriceLevelId(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemPriceLevelNameIndexer
    {
      private CreditmemoImpl obj;

      internal ItemPriceLevelNameIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemPriceLevelName(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemPriceLevelName(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemTaxCodeIdIndexer
    {
      private CreditmemoImpl obj;

      internal ItemTaxCodeIdIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemTaxCodeId(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemTaxCodeId(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemTaxCodeNameIndexer
    {
      private CreditmemoImpl obj;

      internal ItemTaxCodeNameIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemTaxCodeName(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemTaxCodeName(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class ItemServiceDateIndexer
    {
      private CreditmemoImpl obj;

      internal ItemServiceDateIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getItemServiceDate(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
        set
        {
          try
          {
            obj.setItemServiceDate(index, nsoftware.core.j2cs.StringUtil.bytesFromString(value));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    /// <summary>
    /// The amount is returned as a string, unlike the int item amounts.
    /// </summary>
    public class LinkedTxnAmountIndexer
    {
      private CreditmemoImpl obj;

      internal LinkedTxnAmountIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getLinkedTxnAmount(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class LinkedTxnDateIndexer
    {
      private CreditmemoImpl obj;

      internal LinkedTxnDateIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getLinkedTxnDate(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class LinkedTxnIdIndexer
    {
      private CreditmemoImpl obj;

      internal LinkedTxnIdIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getLinkedTxnId(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class LinkedTxnLinkTypeIndexer
    {
      private CreditmemoImpl obj;

      internal LinkedTxnLinkTypeIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getLinkedTxnLinkType(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class LinkedTxnRefNumberIndexer
    {
      private CreditmemoImpl obj;

      internal LinkedTxnRefNumberIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getLinkedTxnRefNumber(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }

    public class LinkedTxnTypeIndexer
    {
      private CreditmemoImpl obj;

      internal LinkedTxnTypeIndexer(Object obj)
      {
        this.obj = (CreditmemoImpl)obj;
      }

      public string this[int index]
      {
        get
        {
          try
          {
            return nsoftware.core.j2cs.StringUtil.stringFromBytes(obj.getLinkedTxnType(index));
          }
          catch (CoreException ex)
          {
            throw new IBizQBCreditmemoException(ex);
          }
        }
      }
    }
  }

}
