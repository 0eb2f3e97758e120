/*
 * Wraps a deposit engine (DepositCore) in a designer-friendly component that a WinForms or web
 * application can drop onto a form, set properties on and call. Each property, method and per-line
 * indexer converts .NET strings to and from the engine's JavaString type and rethrows engine
 * CoreExceptions as IBizQBDepositException. Engine events come back through the EventSink and
 * ICoreEvents implementations, which raise OnError, OnStatus and OnWarning, marshalling them to a
 * UI thread when InvokeThrough is set. Construction creates the engine and indexers, seeds default
 * values, and then runs license validation, choosing a path by init string, web context and
 * request origin.
 */
using nsoftware.core;
using nsoftware.core.j2cs;

using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Threading;



namespace nsoftware.IBizQB
{
    /// <summary>
    /// DefaultEvent makes OnWarning the event the designer wires up by default, and LicenseProvider
    /// names the provider that LicenseManager.Validate consults in the constructor.
    /// </summary>
    [DefaultEvent("OnWarning")]
	[LicenseProvider(typeof(DepositExtraValues))]
    public class Deposit : System.ComponentModel.Component, IDepositEvents
    {

    /// <summary>
    /// The single engine instance behind every property, method and indexer of this component; the
    /// constructor creates it and hands the same reference to each indexer object.
    /// </summary>
    internal DepositCore obj;
    /// <summary>
    /// Holds the license returned by LicenseManager.Validate on the non-web path so MyDispose can
    /// release it; it stays null on the init-string, web-runtime and local-host paths.
    /// </summary>
    private System.ComponentModel.License lob = null;
    /// <summary>
    /// Backing field for InvokeThrough; while null, event handlers run directly on whatever thread
    /// the engine fires from.
    /// </summary>
    private Control invoker;

    /// <summary>
    /// Kept apart from the try in GetHttpContext, so an exception raised while this method is
    /// prepared or run (for example when System.Web cannot be loaded) surfaces in the caller's try
    /// and is caught there.
    /// </summary>
    static object GetHttpContextBase() 
	{ 
	    object context = System.Web.HttpContext.Current;
		return context;
	}

	/// <summary>
	/// Returns the current HttpContext as a plain object, or null when there is no web request on
	/// this thread or the lookup throws, so callers can test for a web host without depending on
	/// System.Web themselves.
	/// </summary>
	static object GetHttpContext()
	{
		try {
			return GetHttpContextBase();
		} 
		catch {
			return null;
		}
	}

    static bool FromLocalHostBase()
    {
        object context = GetHttpContext();

        if(context == null)
            return false;
        else {
			try {
				System.Web.HttpContext ctx = (System.Web.HttpContext)context;
                // Only the first entry of the resolved address list is compared, so a request that
                // arrives on any of the machine's other addresses does not count as local.
                string myHost = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
				if(ctx.Request.UserHostAddress.Equals(myHost))
                    return true;
				if(ctx.Request.UserHostAddress.StartsWith("127.0.0."))
					return true;
			} catch (Exception) {
				return false;
			}
		}
        return false;
    }

 
    /// <summary>
    /// A second catch-all around FromLocalHostBase, so nothing it throws can escape into the
    /// constructor's licensing logic.
    /// </summary>
    static bool FromLocalHost()
    {
		try {
			return FromLocalHostBase();
		} 
		catch {}
		return false;
    }

    /// <summary>
    /// All four constructors funnel into the (container, initstr) overload, with null standing for
    /// "no container" and "no init string".
    /// </summary>
    public Deposit() : this(null, null) {}

    public Deposit(System.ComponentModel.IContainer container) : this(container, null) {}

    public Deposit(string initstr) : this(null, initstr) {}

    /// <summary>
    /// Registers with the container, builds the engine and indexers, seeds defaults, then validates
    /// the license; the indexers need obj, so they must be created after it.
    /// </summary>
    public Deposit(System.ComponentModel.IContainer container, string initstr)
    {
        string initialString = initstr;
        
        // Adding to the container means the container's own disposal will later call Dispose on
        // this component.
        if (container != null)
            container.Add(this);

		// Every property starts from a known value, matching the DefaultValue attributes below. A
		// CoreException from any step is swallowed, which skips the remaining steps but still lets
		// construction and licensing go on.
		try {
            obj = new DepositCore(this, this);
            DepositLineAccountId = new DepositLineAccountIdIndexer(obj);
            DepositLineAccountName = new DepositLineAccountNameIndexer(obj);
            DepositLineAmount = new DepositLineAmountIndexer(obj);
            DepositLineCheckNumber = new DepositLineCheckNumberIndexer(obj);
            DepositLineClassId = new DepositLineClassIdIndexer(obj);
            DepositLineClassName = new DepositLineClassNameIndexer(obj);
            DepositLineEntityId = new DepositLineEntityIdIndexer(obj);
            DepositLineEntityName = new DepositLineEntityNameIndexer(obj);
            DepositLineId = new DepositLineIdIndexer(obj);
            DepositLineMemo = new DepositLineMemoIndexer(obj);
            DepositLinePaymentId = new DepositLinePaymentIdIndexer(obj);
            DepositLinePaymentMethodId = new DepositLinePaymentMethodIdIndexer(obj);
            DepositLinePaymentMethodName = new DepositLinePaymentMethodNameIndexer(obj);

            
            obj.SetCashBackAccountId(JavaString.Convert(""));
            
            obj.SetCashBackAccountName(JavaString.Convert(""));
            
            obj.SetCashBackAmount(0);
            
            obj.SetCashBackMemo(JavaString.Convert(""));
            
            obj.SetDepositToAccountId(JavaString.Convert(""));
            
            obj.SetDepositToAccountName(JavaString.Convert(""));
            
            obj.SetMemo(JavaString.Convert(""));
            
            obj.SetQBResponseAggregate(JavaString.Convert(""));
            
            obj.SetQBConnectionString(JavaString.Convert(""));
            
            ((IQBConnection)this.obj).SetQBConnectionMode(0);
            
            obj.SetTransactionDate(JavaString.Convert(""));
}
        catch(CoreException) {}

		
		// With an init string, LicenseSupport.Check validates against it and the LicenseManager is
		// skipped; without one, a request judged local by FromLocalHost skips licensing
		// altogether.
		if(initialString != null) {
			LicenseSupport.Check(90, typeof(Deposit), initialString);
		} else if(!FromLocalHost()) {
			// Only a web runtime takes the HttpLicenseContext path; design time, or any process
			// without an HttpContext, falls through to the plain Validate at the else branch.
			if(GetHttpContext() != null &&
				LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)
			{
				Type licenseManagerType = typeof(LicenseManager);
				// Locking the LicenseManager type object serialises the context swap among all
				// callers that take the same lock, so two components built at once cannot
				// interleave their set-and-restore steps.
				lock (licenseManagerType) {
					LicenseContext oldLicenseContext = LicenseManager.CurrentContext;
					try {
						// The HTTP license context is installed, then locked with
						// licenseManagerLock so other code cannot replace CurrentContext while
						// Validate runs.
						LicenseManager.CurrentContext = new HttpLicenseContext();
						LicenseManager.LockContext(licenseManagerLock);
						LicenseManager.Validate(typeof(Deposit), this);
					} catch (System.Exception) {
						// If web validation throws for any reason, the component falls back to
						// LicenseSupport.Check, passing a code by reference.
						int code = 0;
						LicenseSupport.Check(90, typeof(Deposit), ref code);
					} finally {
						LicenseManager.UnlockContext(licenseManagerLock);
						LicenseManager.CurrentContext = oldLicenseContext;
					}
				}
			} else {
				// The license returned here is kept in lob and released by MyDispose.
				lob = LicenseManager.Validate(typeof(Deposit), this);
			}
		}
    }

	/// <summary>
	/// Static key shared by all instances for LockContext and UnlockContext; both calls must pass
	/// this same object.
	/// </summary>
	private static readonly object licenseManagerLock = new object();	
    /// <summary>
    /// Releases the license first, if one was kept, and clears lob so a second call does not
    /// dispose it again; then disposes the engine.
    /// </summary>
    private void MyDispose()
    {
		if(lob != null) {
			lob.Dispose();
			lob = null;
		}
        obj.Dispose();
    }

    /// <summary>
    /// base.Dispose runs in finally, so the Component's own cleanup, including removal from its
    /// container, still happens if MyDispose throws.
    /// </summary>
    protected override void Dispose(bool disposing) 
    {  
        try {
                MyDispose();
        } finally {
                base.Dispose(disposing);
        }
    }


    /// <summary>
    /// Exists only to give the designer an About entry through the attached type editor; the getter
    /// always returns an empty string and the setter ignores its value.
    /// </summary>
    [ParenthesizePropertyName(true)][Editor(typeof(nsoftware.IBizQB.AboutDepositTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]public string About
    {
      get {
        string value = "";
      return value;
}
      set {}
    }
    

    /// <summary>
    /// Each event has its own delegate and EventArgs type; the Fire methods below fill in the
    /// EventArgs fields before raising the event.
    /// </summary>
    public delegate void OnErrorHandler(object sender, DepositErrorEventArgs e);
    [Description("Information about errors during data delivery.")]
    public event OnErrorHandler OnError;
    public delegate void OnStatusHandler(object sender, DepositStatusEventArgs e);
    [Description("Shows the progress of the QuickBooks connection.")]
    public event OnStatusHandler OnStatus;
    public delegate void OnWarningHandler(object sender, DepositWarningEventArgs e);
    [Description("Fired when a warning occurs.")]
    public event OnWarningHandler OnWarning;
    
    /// <summary>
    /// When set to a control whose InvokeRequired is true, every event is marshalled to that
    /// control's thread and the engine's thread waits until the handler finishes.
    /// </summary>
    [Description("If set to a valid Control, all event calls are synchronized through it.")]
    [Browsable(true)]
    public Control InvokeThrough
    {
      get {
        Control value = this.invoker;
        return value;
      }
      set { this.invoker = value; }
    }
    

    
    // The engine fires its events through EventSink; they reach the handlers below.
    void EventSink.b(int errorCode, ibq41n description) { ((ICoreEvents)this).FireError(errorCode, description); }
    /// <summary>
    /// Forwards engine status messages to FireStatus, which raises OnStatus.
    /// </summary>
    void EventSink.a(ibq41n message) { ((ICoreEvents)this).FireStatus(message); }
    /// <summary>
    /// Forwards engine warnings, with code and description, to FireWarning, which raises OnWarning.
    /// </summary>
    void EventSink.a(int code, ibq41n description) { ((ICoreEvents)this).FireWarning(code, description); }

    /// <summary>
    /// Does nothing when OnError has no subscribers; otherwise it builds the EventArgs, converting
    /// the description to a .NET string, and calls the handlers directly or through the invoker.
    /// </summary>
    void ICoreEvents.FireError(int errorCode, JavaString description)
    {
      if (OnError != null) {
        DepositErrorEventArgs e = new DepositErrorEventArgs();
        e._ErrorCode = errorCode;
        e._Description = JavaString.Convert(description);
        try {
          // BeginInvoke queues the handler on the control's thread; the loop below then makes the
          // call behave as synchronous for the engine.
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult ar = invoker.BeginInvoke(OnError,
              new object[2] {this, e});
            // use a busy loop rather than calling a blocking WaitHandle
            // that will require allocating a group (see kb168599)
            object lck = this;
            // Monitor.Wait releases the lock and, because nothing pulses it, returns after at most
            // 10 ms, so the loop polls IsCompleted about every 10 ms until the UI thread has run
            // the handler.
            lock (lck) {
              while (!ar.IsCompleted)
                Monitor.Wait(lck, 10);
            }
            // EndInvoke rethrows any exception the handler raised on the UI thread, so it reaches
            // the same catch as a direct call.
            invoker.EndInvoke(ar);
          } else {
            OnError(this, e);
          }
        } catch (Exception ex) {
          // A handler's exception is wrapped as a CoreException and rethrown into the engine
          // unless the engine's SuppressEventErrors reports true, in which case it is dropped.
          CoreException exx = new CoreException(ex);
          if (!obj.SuppressEventErrors()) {
            throw exx;
          }
        }
      }
    }

    /// <summary>
    /// Same flow as FireError: skipped when OnStatus has no subscribers, marshalled through the
    /// invoker when needed, and handler errors wrapped unless suppressed.
    /// </summary>
    void ICoreEvents.FireStatus(JavaString message)
    {
      if (OnStatus != null) {
        DepositStatusEventArgs e = new DepositStatusEventArgs();
        e._Message = JavaString.Convert(message);
        try {
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult ar = invoker.BeginInvoke(OnStatus,
              new object[2] {this, e});
            // use a busy loop rather than calling a blocking WaitHandle
            // that will require allocating a group (see kb168599)
            object lck = this;
            lock (lck) {
              while (!ar.IsCompleted)
                Monitor.Wait(lck, 10);
            }
            invoker.EndInvoke(ar);
          } else {
            OnStatus(this, e);
          }
        } catch (Exception ex) {
          CoreException exx = new CoreException(ex);
          if (!obj.SuppressEventErrors()) {
            throw exx;
          }
        }
      }
    }

    /// <summary>
    /// Same flow as FireError, carrying a warning code and description instead of an error code.
    /// </summary>
    void ICoreEvents.FireWarning(int code, JavaString description)
    {
      if (OnWarning != null) {
        DepositWarningEventArgs e = new DepositWarningEventArgs();
        e._Code = code;
        e._Description = JavaString.Convert(description);
        try {
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult ar = invoker.BeginInvoke(OnWarning,
              new object[2] {this, e});
            // use a busy loop rather than calling a blocking WaitHandle
            // that will require allocating a group (see kb168599)
            object lck = this;
            lock (lck) {
              while (!ar.IsCompleted)
                Monitor.Wait(lck, 10);
            }
            invoker.EndInvoke(ar);
          } else {
            OnWarning(this, e);
          }
        } catch (Exception ex) {
          CoreException exx = new CoreException(ex);
          if (!obj.SuppressEventErrors()) {
            throw exx;
          }
        }
      }
    }
  

    /// <summary>
    /// Like the other string properties, the getter converts the engine's JavaString value and the
    /// setter converts back, turning an engine rejection into IBizQBDepositException.
    /// </summary>
    [Description("Reference to the bank or credit card company.")]
    [DefaultValue("")]
    [Category("Deposit")]
    [Browsable(true)]
    public string CashBackAccountId {
        get {
            string value = JavaString.Convert(obj.GetCashBackAccountId());
            
            return value;
	    }
        set {
            try {
                obj.SetCashBackAccountId(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	[DefaultValue("")]
    [Browsable(true)]
    [Category("Deposit")]
    [Description("Reference to the bank or credit card company.")]
    public string CashBackAccountName {
        get {
            string value = JavaString.Convert(obj.GetCashBackAccountName());
            
            return value;
	    }
        set {
            try {
                obj.SetCashBackAccountName(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	/// <summary>
	/// Read and written as an int with no conversion; the constructor seeds it with 0 to match the
	/// DefaultValue.
	/// </summary>
	[DefaultValue(0)]
    [Description("Cash Back Amount")]
    [Browsable(true)]
    [Category("Deposit")]
    public int CashBackAmount {
        get {
            int value = obj.GetCashBackAmount();
            
            return value;
	    }
        set {
            try {
                obj.SetCashBackAmount(value);
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	/// <summary>
	/// Read-only view of an engine value; Hidden serialization keeps the designer from writing it
	/// into generated code.
	/// </summary>
	[Browsable(true)]
    [DefaultValue("")]
    [Category("Deposit")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("Id of the cash back transaction.")]
    public string CashBackId {
        get {
            string value = JavaString.Convert(obj.GetCashBackId());
            
            return value;
	    }
      }
    	
	[Browsable(true)]
    [DefaultValue("")]
    [Description("Additional info for the cash back transaction.")]
    [Category("Deposit")]
    public string CashBackMemo {
        get {
            string value = JavaString.Convert(obj.GetCashBackMemo());
            
            return value;
	    }
        set {
            try {
                obj.SetCashBackMemo(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	/// <summary>
	/// Each indexer field holds an object bound to obj and reads or writes one field of a deposit
	/// line by index, as in DepositLineAccountId[0]; the public setter can swap in a different
	/// indexer instance.
	/// </summary>
	DepositLineAccountIdIndexer _DepositLineAccountId;
    public DepositLineAccountIdIndexer DepositLineAccountId {
            get { return _DepositLineAccountId; }
            set { _DepositLineAccountId = value; }
    }
    
    DepositLineAccountNameIndexer _DepositLineAccountName;
    public DepositLineAccountNameIndexer DepositLineAccountName {
            get { return _DepositLineAccountName; }
            set { _DepositLineAccountName = value; }
    }
    
    DepositLineAmountIndexer _DepositLineAmount;
    public DepositLineAmountIndexer DepositLineAmount {
            get { return _DepositLineAmount; }
            set { _DepositLineAmount = value; }
    }
    
    DepositLineCheckNumberIndexer _DepositLineCheckNumber;
    public DepositLineCheckNumberIndexer DepositLineCheckNumber {
            get { return _DepositLineCheckNumber; }
            set { _DepositLineCheckNumber = value; }
    }
    
    DepositLineClassIdIndexer _DepositLineClassId;
    public DepositLineClassIdIndexer DepositLineClassId {
            get { return _DepositLineClassId; }
            set { _DepositLineClassId = value; }
    }
    
    DepositLineClassNameIndexer _DepositLineClassName;
    public DepositLineClassNameIndexer DepositLineClassName {
            get { return _DepositLineClassName; }
            set { _DepositLineClassName = value; }
    }
    
    /// <summary>
    /// Gets and sets the engine's count of deposit lines, which the per-line indexers address by
    /// index; the engine decides which indexes are accepted.
    /// </summary>
    [Browsable(false)]
    [Category("Deposit")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("Deposit line property: number of deposit lines.")]
    [DefaultValue(0)]
    public int DepositLineCount {
        get {
            int value = obj.GetDepositLineCount();
            
            return value;
	    }
        set {
            try {
                obj.SetDepositLineCount(value);
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	DepositLineEntityIdIndexer _DepositLineEntityId;
    public DepositLineEntityIdIndexer DepositLineEntityId {
            get { return _DepositLineEntityId; }
            set { _DepositLineEntityId = value; }
    }
    
    DepositLineEntityNameIndexer _DepositLineEntityName;
    public DepositLineEntityNameIndexer DepositLineEntityName {
            get { return _DepositLineEntityName; }
            set { _DepositLineEntityName = value; }
    }
    
    DepositLineIdIndexer _DepositLineId;
    public DepositLineIdIndexer DepositLineId {
            get { return _DepositLineId; }
            set { _DepositLineId = value; }
    }
    
    DepositLineMemoIndexer _DepositLineMemo;
    public DepositLineMemoIndexer DepositLineMemo {
            get { return _DepositLineMemo; }
            set { _DepositLineMemo = value; }
    }
    
    DepositLinePaymentIdIndexer _DepositLinePaymentId;
    public DepositLinePaymentIdIndexer DepositLinePaymentId {
            get { return _DepositLinePaymentId; }
            set { _DepositLinePaymentId = value; }
    }
    
    DepositLinePaymentMethodIdIndexer _DepositLinePaymentMethodId;
    public DepositLinePaymentMethodIdIndexer DepositLinePaymentMethodId {
            get { return _DepositLinePaymentMethodId; }
            set { _DepositLinePaymentMethodId = value; }
    }
    
    DepositLinePaymentMethodNameIndexer _DepositLinePaymentMethodName;
    public DepositLinePaymentMethodNameIndexer DepositLinePaymentMethodName {
            get { return _DepositLinePaymentMethodName; }
            set { _DepositLinePaymentMethodName = value; }
    }
    
    /// <summary>
    /// Same string pass-through pattern, seeded with an empty string by the constructor.
    /// </summary>
    [Description("Account to deposit funds to.")]
    [DefaultValue("")]
    [Category("Deposit")]
    [Browsable(true)]
    public string DepositToAccountId {
        get {
            string value = JavaString.Convert(obj.GetDepositToAccountId());
            
            return value;
	    }
        set {
            try {
                obj.SetDepositToAccountId(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	[Browsable(true)]
    [DefaultValue("")]
    [Description("Account to deposit funds to.")]
    [Category("Deposit")]
    public string DepositToAccountName {
        get {
            string value = JavaString.Convert(obj.GetDepositToAccountName());
            
            return value;
	    }
        set {
            try {
                obj.SetDepositToAccountName(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	[DefaultValue("")]
    [Category("Deposit")]
    [Description("Memo to appear on internal reports only.")]
    [Browsable(true)]
    public string Memo {
        get {
            string value = JavaString.Convert(obj.GetMemo());
            
            return value;
	    }
        set {
            try {
                obj.SetMemo(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	/// <summary>
	/// Read-only and hidden from serialization; the value is produced by the engine and nothing
	/// here sets it.
	/// </summary>
	[Browsable(true)]
    [Category("Deposit")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("Request aggregate for an Add.")]
    [DefaultValue("")]
    public string QBAddRequestAggregate {
        get {
            string value = JavaString.Convert(obj.GetQBAddRequestAggregate());
            
            return value;
	    }
      }
    	
	/// <summary>
	/// Writable as well as readable, and cleared to an empty string by the constructor.
	/// </summary>
	[Category("Deposit")]
    [Browsable(true)]
    [Description("The last XML response aggregate received from QuickBooks.")]
    [DefaultValue("")]
    public string QBResponseAggregate {
        get {
            string value = JavaString.Convert(obj.GetQBResponseAggregate());
            
            return value;
	    }
        set {
            try {
                obj.SetQBResponseAggregate(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	/// <summary>
	/// Seeded with an empty string by the constructor; set values go to the engine unchanged apart
	/// from string conversion.
	/// </summary>
	[Browsable(true)]
    [Description("An aggregate consisting of various QuickBooks connection properties.")]
    [DefaultValue("")]
    [Category("Deposit")]
    public string QBConnectionString {
        get {
            string value = JavaString.Convert(obj.GetQBConnectionString());
            
            return value;
	    }
        set {
            try {
                obj.SetQBConnectionString(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	/// <summary>
	/// Read-only and hidden; only the engine supplies this value.
	/// </summary>
	[Browsable(false)]
    [Category("Deposit")]
    [Description("The file currently open in QuickBooks.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DefaultValue("")]
    public string QBOpenCompanyFile {
        get {
            string value = JavaString.Convert(obj.GetQBOpenCompanyFile());
            
            return value;
	    }
      }
    	
	/// <summary>
	/// The engine stores the mode as an int, which the getter casts to DepositQBConnectionModes.
	/// The setter goes through the IQBConnection interface, as the constructor does when it seeds
	/// mode 0.
	/// </summary>
	[Description("The mode of connection to QuickBooks.")]
    [Browsable(true)]
    [DefaultValue(0)]
    [Category("Deposit")]
    public DepositQBConnectionModes QBConnectionMode {
        get {
            DepositQBConnectionModes value = (DepositQBConnectionModes)obj.GetQBConnectionMode();
            
            return value;
	    }
        set {
            try {
                ((IQBConnection)obj).SetQBConnectionMode((int)value);
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	/// <summary>
	/// Hidden from the designer and from serialization, but still writable through the engine.
	/// </summary>
	[Description("The Id of the next message to be sent to QuickBooks.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DefaultValue("")]
    [Browsable(false)]
    [Category("Deposit")]
    public string QBRequestId {
        get {
            string value = JavaString.Convert(obj.GetQBRequestId());
            
            return value;
	    }
        set {
            try {
                obj.SetQBRequestId(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	/// <summary>
	/// DefaultValue "3.0" only informs the designer; the constructor does not set this property, so
	/// its starting value comes from the engine.
	/// </summary>
	[Category("Deposit")]
    [Browsable(false)]
    [DefaultValue("3.0")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Description("The version of QBXML used in the outgoing message.")]
    public string QBXMLVersion {
        get {
            string value = JavaString.Convert(obj.GetQBXMLVersion());
            
            return value;
	    }
        set {
            try {
                obj.SetQBXMLVersion(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	/// <summary>
	/// Read-only and supplied by the engine.
	/// </summary>
	[DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    [Description("An alphanumerical identifier generated by the server.")]
    [Category("Deposit")]
    public string RefId {
        get {
            string value = JavaString.Convert(obj.GetRefId());
            
            return value;
	    }
      }
    	
	/// <summary>
	/// Read-only int computed or held by the engine; it has no setter here.
	/// </summary>
	[Description("The total of the deposit.")]
    [Category("Deposit")]
    [DefaultValue(0)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(true)]
    public int TotalDeposit {
        get {
            int value = obj.GetTotalDeposit();
            
            return value;
	    }
      }
    	
	/// <summary>
	/// Stored as a string; any format rules are enforced by the engine, whose rejections surface as
	/// IBizQBDepositException.
	/// </summary>
	[Description("Date of transaction.")]
    [Category("Deposit")]
    [Browsable(true)]
    [DefaultValue("")]
    public string TransactionDate {
        get {
            string value = JavaString.Convert(obj.GetTransactionDate());
            
            return value;
	    }
        set {
            try {
                obj.SetTransactionDate(JavaString.Convert(value));
            } catch (CoreException ex) {
                throw new IBizQBDepositException(ex);
            }
        }
      }
    	
	
/// <summary>
/// Passes a configuration string to the engine and returns the engine's reply converted to a .NET
/// string.
/// </summary>
public string  Config(string configurationString)
      {
        try {
          return JavaString.Convert(obj.Config(JavaString.Convert(configurationString)));
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
/// <summary>
/// This and each of the following methods forward to the same-named engine call. Events fired
/// during the call run on the caller's thread unless InvokeThrough marshals them, and a
/// CoreException comes back as IBizQBDepositException.
/// </summary>
public void  Add()
      {
        try {
          obj.Add();
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
public void  Delete()
      {
        try {
          obj.Delete();
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
/// <summary>
/// Converts the id to JavaString before handing it to the engine's Get.
/// </summary>
public void  Get(string id)
      {
        try {
          obj.Get(JavaString.Convert(id));
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
public void  Reset()
      {
        try {
          obj.Reset();
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
public void  OpenQBConnection()
      {
        try {
          obj.OpenQBConnection();
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
public void  CloseQBConnection()
      {
        try {
          obj.CloseQBConnection();
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
/// <summary>
/// Hands the XML text to the engine as a JavaString; AXMExport is the matching call that returns
/// engine data as a string.
/// </summary>
public void  AXMImport(string XMLData)
      {
        try {
          obj.AXMImport(JavaString.Convert(XMLData));
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
public string  AXMExport()
      {
        try {
          return JavaString.Convert(obj.AXMExport());
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
public void  WebExport()
      {
        try {
          obj.WebExport();
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
/// <summary>
/// Sends a request id to the engine and returns its status reply as a .NET string.
/// </summary>
public string  CheckRequestStatus(string requestId)
      {
        try {
          return JavaString.Convert(obj.CheckRequestStatus(JavaString.Convert(requestId)));
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
/// <summary>
/// Reads a named custom field through the engine; SetCustomField below writes one, converting both
/// the name and the value.
/// </summary>
public string  GetCustomField(string fieldName)
      {
        try {
          return JavaString.Convert(obj.GetCustomField(JavaString.Convert(fieldName)));
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
public void  SetCustomField(string fieldName,  string fieldValue)
      {
        try {
          obj.SetCustomField(JavaString.Convert(fieldName), JavaString.Convert(fieldValue));
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
/// <summary>
/// Forwards to the engine's Cancel, with any CoreException surfacing as IBizQBDepositException.
/// </summary>
public void  Cancel()
      {
        try {
          obj.Cancel();
        } catch (CoreException ex) {
          throw new IBizQBDepositException(ex);
        }
      }
    
/// <summary>
/// Indexer over one per-line field. The internal constructor casts the object passed in to
/// DepositCore, so only code in this assembly can create one; each get or set calls the engine's
/// indexed accessor with the index unchanged.
/// </summary>
public class DepositLineAccountIdIndexer{
			private DepositCore obj;
			internal DepositLineAccountIdIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLineAccountId(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLineAccountId(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    public class DepositLineAccountNameIndexer{
			private DepositCore obj;
			internal DepositLineAccountNameIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLineAccountName(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLineAccountName(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Line amounts pass through as ints, so unlike the string indexers no JavaString conversion is
    /// done.
    /// </summary>
    public class DepositLineAmountIndexer{
			private DepositCore obj;
			internal DepositLineAmountIndexer(object obj) { this.obj = (DepositCore)obj; }
      public int this[int index] {
        get {
          try {
            return obj.GetDepositLineAmount(index);
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLineAmount(index, value);
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    public class DepositLineCheckNumberIndexer{
			private DepositCore obj;
			internal DepositLineCheckNumberIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLineCheckNumber(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLineCheckNumber(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    public class DepositLineClassIdIndexer{
			private DepositCore obj;
			internal DepositLineClassIdIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLineClassId(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLineClassId(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    public class DepositLineClassNameIndexer{
			private DepositCore obj;
			internal DepositLineClassNameIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLineClassName(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLineClassName(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    public class DepositLineEntityIdIndexer{
			private DepositCore obj;
			internal DepositLineEntityIdIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLineEntityId(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLineEntityId(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    public class DepositLineEntityNameIndexer{
			private DepositCore obj;
			internal DepositLineEntityNameIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLineEntityName(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLineEntityName(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Has only a getter, so line ids can be read but not assigned through this component.
    /// </summary>
    public class DepositLineIdIndexer{
			private DepositCore obj;
			internal DepositLineIdIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLineId(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    public class DepositLineMemoIndexer{
			private DepositCore obj;
			internal DepositLineMemoIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLineMemo(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLineMemo(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    public class DepositLinePaymentIdIndexer{
			private DepositCore obj;
			internal DepositLinePaymentIdIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLinePaymentId(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLinePaymentId(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    public class DepositLinePaymentMethodIdIndexer{
			private DepositCore obj;
			internal DepositLinePaymentMethodIdIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLinePaymentMethodId(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLinePaymentMethodId(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    /// <summary>
    /// Follows the same string get-and-set pattern as the other line indexers, with both directions
    /// going through the engine.
    /// </summary>
    public class DepositLinePaymentMethodNameIndexer{
			private DepositCore obj;
			internal DepositLinePaymentMethodNameIndexer(object obj) { this.obj = (DepositCore)obj; }
      public string this[int index] {
        get {
          try {
            return JavaString.Convert(obj.GetDepositLinePaymentMethodName(index));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
        set {
          try {
            obj.SetDepositLinePaymentMethodName(index, JavaString.Convert(value));
          }
          catch (CoreException ex) {
            throw new IBizQBDepositException(ex);
          }
        }
      }
    }
    }
}
