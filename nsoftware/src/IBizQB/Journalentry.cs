/*
 * Journalentry is a Component that forwards all of its journal-entry state and operations to one
 * ibq41ef instance, obj. Properties, methods and the 18 credit/debit line indexers all call into
 * that same obj, passing strings through j2cs.ibq41n.a both ways. They rethrow any ibq41ea as
 * IBizQBJournalentryException. The constructor builds obj and the indexers, seeds four string
 * settings and the connection mode, then validates the license unless an init string is given or
 * the web request comes from the local machine. The explicit EventSink members raise OnError,
 * OnStatus and OnWarning, marshalling onto InvokeThrough's thread when one is set. Dispose
 * releases the stored License and then obj.
 */
using System;
using System.ComponentModel;
using System.Threading;
using nsoftware.core;

#pragma warning disable CS1591

namespace nsoftware.IBizQB {
  [DefaultEvent("OnWarning")]
  [LicenseProvider(typeof(JournalentryExtraValues))]
  public class Journalentry : Component, ibq41co {
    /// <summary>
    /// The one backing object shared with every indexer. Each indexer captures this reference in
    /// the constructor, so all of them keep acting on whatever instance was assigned there.
    /// </summary>
    internal ibq41ef obj;

    public Journalentry() : this(null, null) { }

    public Journalentry(IContainer container) : this(container, null) { }

    public Journalentry(String initstr)  : this(null, initstr) { }

    /// <summary>
    /// All other constructors chain here with null for the missing arguments. A non-null container
    /// gets this component added, so disposing the container also disposes it.
    /// </summary>
    public Journalentry(IContainer container, String initstr) {
      String initstrTemp = initstr;

      if (container != null)
        container.Add(this);

      // Any ibq41ea thrown inside this block is caught and dropped, so construction goes on to the
      // licensing step even if setup stopped partway.
      try {
        this.obj = new ibq41ef(this, this);
        // Each indexer is handed the same obj, so for example CreditLineMemo[2] and
        // DebitLineMemo[2] both act on the state held by that single instance.
        CreditLineAccountId = new CreditLineAccountIdIndexer(obj);
        CreditLineAccountName = new CreditLineAccountNameIndexer(obj);
        CreditLineAmount = new CreditLineAmountIndexer(obj);
        CreditLineBillableStatus = new CreditLineBillableStatusIndexer(obj);
        CreditLineClassName = new CreditLineClassNameIndexer(obj);
        CreditLineClassId = new CreditLineClassIdIndexer(obj);
        CreditLineEntityName = new CreditLineEntityNameIndexer(obj);
        CreditLineEntityId = new CreditLineEntityIdIndexer(obj);
        CreditLineMemo = new CreditLineMemoIndexer(obj);
        DebitLineAccountId = new DebitLineAccountIdIndexer(obj);
        DebitLineAccountName = new DebitLineAccountNameIndexer(obj);
        DebitLineAmount = new DebitLineAmountIndexer(obj);
        DebitLineBillableStatus = new DebitLineBillableStatusIndexer(obj);
        DebitLineClassName = new DebitLineClassNameIndexer(obj);
        DebitLineClassId = new DebitLineClassIdIndexer(obj);
        DebitLineEntityName = new DebitLineEntityNameIndexer(obj);
        DebitLineEntityId = new DebitLineEntityIdIndexer(obj);
        DebitLineMemo = new DebitLineMemoIndexer(obj);
        // These are the same obj calls the TransactionDate, RefNumber, QBResponseAggregate and
        // QBConnectionString setters make, here fed a converted empty string. The cast call that
        // follows is the QBConnectionMode setter's call with 0.
        this.obj.d(j2cs.ibq41n.a(""));
        this.obj.a(j2cs.ibq41n.a(""));
        this.obj.db(j2cs.ibq41n.a(""));
        this.obj.au(j2cs.ibq41n.a(""));
        ((ibq41ep)this.obj).an(0);
      }
      catch(ibq41ea ex) {}

      // Given an init string, the check is handed to ibq41dh.a with the number 73 and this type,
      // and the constructor returns. Neither LicenseManager path below runs, and lob stays null.
      if (initstrTemp != null) {
        ibq41dh.a(73, typeof(Journalentry), initstrTemp);
        return;
      }

      // When FromLocalHost reports a request from this machine, no validation is done at all.
      if (!FromLocalHost()) {
        // This branch applies only inside a web request at runtime; design time and non-web use
        // take the else branch.
        if (GetHttpContext() != null && LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime) {
          // Locking typeof(LicenseManager) and calling LockContext keeps other threads from seeing
          // or replacing the temporary ibq41cp context while Validate runs.
          lock(typeof(LicenseManager)) {
            LicenseContext savedLicenseContext = LicenseManager.CurrentContext;
            try {
              LicenseManager.CurrentContext = new ibq41cp();
              LicenseManager.LockContext(licenseManagerLock);
              LicenseManager.Validate(typeof(Journalentry), this);
            }
            catch (Exception ex) {
              // Any validation exception is caught here and handed to ibq41dh.a along with an
              // error code that starts at 0. It does not propagate out of the constructor.
              int errorCode = 0;
              ibq41dh.a(73, typeof(Journalentry), ref errorCode);
            }
            finally {
              // The finally block always unlocks with the same key object and puts back the saved
              // context, even when Validate throws.
              LicenseManager.UnlockContext(licenseManagerLock);
              LicenseManager.CurrentContext = savedLicenseContext;
            }
          }
        }
        else {
          // LicenseManager.Validate throws LicenseException when no valid license is granted, and
          // that exception leaves the constructor. On success, the returned License is kept in lob
          // for MyDispose.
          this.lob = LicenseManager.Validate(typeof(Journalentry), this);
        }
      }
    }

    /// <summary>
    /// Setting lob to null after disposing it stops a repeat call from disposing the License twice.
    /// obj.Dispose is called on every pass.
    /// </summary>
    private void MyDispose() {
      if (this.lob != null) {
        this.lob.Dispose();
        this.lob = null;
      }
      this.obj.Dispose();
    }

    /// <summary>
    /// The finally block ensures the Component base cleanup runs even if releasing the License or
    /// obj throws.
    /// </summary>
    protected override void Dispose(bool disposing) {
      try {
        MyDispose();
      }
      finally {
        base.Dispose(disposing);
      }
    }

    /// <summary>
    /// About always reads as "" and ignores writes. It exists so the property grid lists an entry
    /// whose editor is AboutJournalentryTypeEditor, and ParenthesizePropertyName shows its name in
    /// parentheses.
    /// </summary>
    [Editor(typeof(AboutJournalentryTypeEditor), typeof(System.Drawing.Design.UITypeEditor)), ParenthesizePropertyName(true)] 
    public String About { get { String ret = ""; return ret; } set { } }

    /// <summary>
    /// Holds the License from the non-web Validate path; it stays null on the init-string,
    /// localhost and web paths.
    /// </summary>
    private License lob;

    /// <summary>
    /// System.Web.HttpContext is referenced only inside this method. A failure to load that type
    /// therefore surfaces when this method is called, and GetHttpContext's catch can absorb it.
    /// </summary>
    private static Object GetHttpContextBase() {
      System.Web.HttpContext http = System.Web.HttpContext.Current;
      return (Object)http;
    }

    /// <summary>
    /// Returns null outside a web request, where HttpContext.Current is null, and on any exception,
    /// so callers only need a null check.
    /// </summary>
    private static Object GetHttpContext() { 
      try {
        return GetHttpContextBase();
      }
      catch { 
        return null; 
      }
    }

    private static Boolean FromLocalHostBase() {
      Object objHttp = GetHttpContext();
      if (objHttp != null) {
        try {
          System.Web.HttpContext http = (System.Web.HttpContext)objHttp;
          String sHostIP = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();    
          if ((http.Request.UserHostAddress.Equals(sHostIP))) {
            return true;
          }
          if( (http.Request.UserHostAddress.StartsWith("127.0.0.")) ) {
            return true;
          }
        }
        catch (Exception) {}
      }
      return false;
    }

    /// <summary>
    /// A second catch layer, so an exception thrown while entering FromLocalHostBase also becomes
    /// false rather than escaping the constructor.
    /// </summary>
    private static Boolean FromLocalHost() {
     try
     {
       return FromLocalHostBase();
     }
     catch
     {
       return false;
     }
    }

    /// <summary>
    /// The same key object has to be passed to both LockContext and UnlockContext. A static
    /// instance keeps it identical across every component.
    /// </summary>
    private static readonly object licenseManagerLock = new Object();

    public delegate void OnErrorHandler(object sender, JournalentryErrorEventArgs e);
    public delegate void OnStatusHandler(object sender, JournalentryStatusEventArgs e);
    public delegate void OnWarningHandler(object sender, JournalentryWarningEventArgs e);

    /// <summary>
    /// These hold the backing delegate lists for OnError, OnStatus and OnWarning. Their add and
    /// remove accessors are MethodImplOptions.Synchronized, which locks on this instance, so
    /// concurrent subscriptions are not lost.
    /// </summary>
    private OnErrorHandler agu;
    private OnStatusHandler agv;
    private OnWarningHandler agw;
    /// <summary>
    /// When this is non-null and InvokeRequired is true, the EventSink members run handlers on this
    /// control's thread instead of the calling thread.
    /// </summary>
    private System.Windows.Forms.Control invoker = null;
    [Description("Information about errors during data delivery.")]
    public event OnErrorHandler OnError { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] add { agu = (OnErrorHandler)Delegate.Combine(agu, value); } [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] remove { agu = (OnErrorHandler)Delegate.Remove(agu, value); } }

    [Description("Shows the progress of the QuickBooks connection.")]
    public event OnStatusHandler OnStatus { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] add { agv = (OnStatusHandler)Delegate.Combine(agv, value); } [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] remove { agv = (OnStatusHandler)Delegate.Remove(agv, value); } }

    [Description("Fired when a warning occurs.")]
    public event OnWarningHandler OnWarning { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] add { agw = (OnWarningHandler)Delegate.Combine(agw, value); } [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] remove { agw = (OnWarningHandler)Delegate.Remove(agw, value); } }

    [Description("If set to a valid Control, all event calls are synchronized through it.")]
    [Browsable(true)]
    public System.Windows.Forms.Control InvokeThrough {
      get { System.Windows.Forms.Control ret = invoker; return ret; }
      set { invoker = value; }
    }
    /// <summary>
    /// Raises OnError only when there is a subscriber. For a marshalled call, BeginInvoke queues
    /// the handler, and the loop then waits on this object's monitor in 10 ms slices until
    /// IsCompleted. Monitor.Wait releases the lock during each slice. EndInvoke then surfaces any
    /// exception from the handler. A handler exception is wrapped in ibq41ea and rethrown only when
    /// obj.c9() returns false; otherwise it is swallowed.
    /// </summary>
    void EventSink.b(int errorCode, j2cs.ibq41n description) {
      if (agu != null) {
        JournalentryErrorEventArgs e = new JournalentryErrorEventArgs();
        e._ErrorCode = errorCode;
        e._Description = j2cs.ibq41n.a(description);
        try {
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult ar;
            lock (this) {
              ar = invoker.BeginInvoke(agu, new object[] {this, e});
              while (!ar.IsCompleted) {
                Monitor.Wait(this, 10);
              }
            }
            invoker.EndInvoke(ar);
          } else {
            agu(this, e);
          }
        }   
        catch (Exception ie) {
          ibq41ea ibe = new ibq41ea(ie);
          if (!obj.c9()) {
            throw ibe;
          }
        }  
      }
    }

    /// <summary>
    /// Raises OnStatus with the converted message and follows exactly the marshalling and exception
    /// rules of the error member above.
    /// </summary>
    void EventSink.a(j2cs.ibq41n message) {
      if (agv != null) {
        JournalentryStatusEventArgs e = new JournalentryStatusEventArgs();
        e._Message = j2cs.ibq41n.a(message);
        try {
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult ar;
            lock (this) {
              ar = invoker.BeginInvoke(agv, new object[] {this, e});
              while (!ar.IsCompleted) {
                Monitor.Wait(this, 10);
              }
            }
            invoker.EndInvoke(ar);
          } else {
            agv(this, e);
          }
        }   
        catch (Exception ie) {
          ibq41ea ibe = new ibq41ea(ie);
          if (!obj.c9()) {
            throw ibe;
          }
        }  
      }
    }

    /// <summary>
    /// Raises OnWarning carrying code and description, with the same marshalling through invoker
    /// and the same rethrow rule based on obj.c9().
    /// </summary>
    void EventSink.a(int code, j2cs.ibq41n description) {
      if (agw != null) {
        JournalentryWarningEventArgs e = new JournalentryWarningEventArgs();
        e._Code = code;
        e._Description = j2cs.ibq41n.a(description);
        try {
          if (invoker != null && invoker.InvokeRequired) {
            IAsyncResult ar;
            lock (this) {
              ar = invoker.BeginInvoke(agw, new object[] {this, e});
              while (!ar.IsCompleted) {
                Monitor.Wait(this, 10);
              }
            }
            invoker.EndInvoke(ar);
          } else {
            agw(this, e);
          }
        }   
        catch (Exception ie) {
          ibq41ea ibe = new ibq41ea(ie);
          if (!obj.c9()) {
            throw ibe;
          }
        }  
      }
    }

    // Index properties
    private CreditLineAccountIdIndexer _CreditLineAccountId;
    /// <summary>
    /// The setter lets a caller swap in a different indexer object. The constructor assigns the
    /// instance built over obj, which is the one a fresh component exposes.
    /// </summary>
    public CreditLineAccountIdIndexer CreditLineAccountId {
      get { CreditLineAccountIdIndexer ret = _CreditLineAccountId; return ret; }
      set { _CreditLineAccountId = value; }
    }

    private CreditLineAccountNameIndexer _CreditLineAccountName;
    public CreditLineAccountNameIndexer CreditLineAccountName {
      get { CreditLineAccountNameIndexer ret = _CreditLineAccountName; return ret; }
      set { _CreditLineAccountName = value; }
    }

    private CreditLineAmountIndexer _CreditLineAmount;
    public CreditLineAmountIndexer CreditLineAmount {
      get { CreditLineAmountIndexer ret = _CreditLineAmount; return ret; }
      set { _CreditLineAmount = value; }
    }

    private CreditLineBillableStatusIndexer _CreditLineBillableStatus;
    public CreditLineBillableStatusIndexer CreditLineBillableStatus {
      get { CreditLineBillableStatusIndexer ret = _CreditLineBillableStatus; return ret; }
      set { _CreditLineBillableStatus = value; }
    }

    private CreditLineClassNameIndexer _CreditLineClassName;
    public CreditLineClassNameIndexer CreditLineClassName {
      get { CreditLineClassNameIndexer ret = _CreditLineClassName; return ret; }
      set { _CreditLineClassName = value; }
    }

    private CreditLineClassIdIndexer _CreditLineClassId;
    public CreditLineClassIdIndexer CreditLineClassId {
      get { CreditLineClassIdIndexer ret = _CreditLineClassId; return ret; }
      set { _CreditLineClassId = value; }
    }

    /// <summary>
    /// Every line indexer uses this pattern: it stores the shared obj and passes the index straight
    /// to obj with no range check of its own. Each converts ibq41ea into
    /// IBizQBJournalentryException. Getter and setter call different obj members, here m to read
    /// and o to write.
    /// </summary>
    public class CreditLineAccountIdIndexer {
      private ibq41ef obj;

      internal CreditLineAccountIdIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.m(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.o(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    public class CreditLineAccountNameIndexer {
      private ibq41ef obj;

      internal CreditLineAccountNameIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.h(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.c(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    /// <summary>
    /// Unlike the string indexers, amounts are ints passed to and from obj without conversion: a
    /// reads and b writes.
    /// </summary>
    public class CreditLineAmountIndexer {
      private ibq41ef obj;

      internal CreditLineAmountIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public int this[int index] {
        get {
          try {
            int ret = obj.a(index);
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.b(index, value);
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    /// <summary>
    /// Reads through g and writes through the string overload of b. The int-valued b belongs to
    /// CreditLineAmount, so overload resolution keeps the two apart.
    /// </summary>
    public class CreditLineBillableStatusIndexer {
      private ibq41ef obj;

      internal CreditLineBillableStatusIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.g(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.b(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    public class CreditLineClassNameIndexer {
      private ibq41ef obj;

      internal CreditLineClassNameIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.n(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.d(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    public class CreditLineClassIdIndexer {
      private ibq41ef obj;

      internal CreditLineClassIdIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.r(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.e(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    private CreditLineEntityNameIndexer _CreditLineEntityName;
    public CreditLineEntityNameIndexer CreditLineEntityName {
      get { CreditLineEntityNameIndexer ret = _CreditLineEntityName; return ret; }
      set { _CreditLineEntityName = value; }
    }

    private CreditLineEntityIdIndexer _CreditLineEntityId;
    public CreditLineEntityIdIndexer CreditLineEntityId {
      get { CreditLineEntityIdIndexer ret = _CreditLineEntityId; return ret; }
      set { _CreditLineEntityId = value; }
    }

    private CreditLineMemoIndexer _CreditLineMemo;
    public CreditLineMemoIndexer CreditLineMemo {
      get { CreditLineMemoIndexer ret = _CreditLineMemo; return ret; }
      set { _CreditLineMemo = value; }
    }

    /// <summary>
    /// Here the same member name, p, serves both directions: the one-argument form reads and the
    /// two-argument form writes.
    /// </summary>
    public class CreditLineEntityNameIndexer {
      private ibq41ef obj;

      internal CreditLineEntityNameIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.p(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.p(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    /// <summary>
    /// Also shares one member name, l, for reading and writing, told apart by argument count.
    /// </summary>
    public class CreditLineEntityIdIndexer {
      private ibq41ef obj;

      internal CreditLineEntityIdIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.l(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.l(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    /// <summary>
    /// Reads through e(index) but writes through n; the parameterless e is the CreditLineCount
    /// getter.
    /// </summary>
    public class CreditLineMemoIndexer {
      private ibq41ef obj;

      internal CreditLineMemoIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.e(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.n(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    private DebitLineAccountIdIndexer _DebitLineAccountId;
    public DebitLineAccountIdIndexer DebitLineAccountId {
      get { DebitLineAccountIdIndexer ret = _DebitLineAccountId; return ret; }
      set { _DebitLineAccountId = value; }
    }

    private DebitLineAccountNameIndexer _DebitLineAccountName;
    public DebitLineAccountNameIndexer DebitLineAccountName {
      get { DebitLineAccountNameIndexer ret = _DebitLineAccountName; return ret; }
      set { _DebitLineAccountName = value; }
    }

    private DebitLineAmountIndexer _DebitLineAmount;
    public DebitLineAmountIndexer DebitLineAmount {
      get { DebitLineAmountIndexer ret = _DebitLineAmount; return ret; }
      set { _DebitLineAmount = value; }
    }

    private DebitLineBillableStatusIndexer _DebitLineBillableStatus;
    public DebitLineBillableStatusIndexer DebitLineBillableStatus {
      get { DebitLineBillableStatusIndexer ret = _DebitLineBillableStatus; return ret; }
      set { _DebitLineBillableStatus = value; }
    }

    /// <summary>
    /// The debit indexers mirror the credit ones on separate obj members, so debit line i and
    /// credit line i are addressed independently.
    /// </summary>
    public class DebitLineAccountIdIndexer {
      private ibq41ef obj;

      internal DebitLineAccountIdIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.q(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.f(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    public class DebitLineAccountNameIndexer {
      private ibq41ef obj;

      internal DebitLineAccountNameIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.t(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.j(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    /// <summary>
    /// Debit amounts are ints too: i reads and the int overload of a writes, distinct from the
    /// string overload of a used by DebitLineEntityName.
    /// </summary>
    public class DebitLineAmountIndexer {
      private ibq41ef obj;

      internal DebitLineAmountIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public int this[int index] {
        get {
          try {
            int ret = obj.i(index);
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.a(index, value);
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    public class DebitLineBillableStatusIndexer {
      private ibq41ef obj;

      internal DebitLineBillableStatusIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.b(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.k(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    private DebitLineClassNameIndexer _DebitLineClassName;
    public DebitLineClassNameIndexer DebitLineClassName {
      get { DebitLineClassNameIndexer ret = _DebitLineClassName; return ret; }
      set { _DebitLineClassName = value; }
    }

    private DebitLineClassIdIndexer _DebitLineClassId;
    public DebitLineClassIdIndexer DebitLineClassId {
      get { DebitLineClassIdIndexer ret = _DebitLineClassId; return ret; }
      set { _DebitLineClassId = value; }
    }

    public class DebitLineClassNameIndexer {
      private ibq41ef obj;

      internal DebitLineClassNameIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.s(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.g(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    public class DebitLineClassIdIndexer {
      private ibq41ef obj;

      internal DebitLineClassIdIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.j(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.i(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    private DebitLineEntityNameIndexer _DebitLineEntityName;
    public DebitLineEntityNameIndexer DebitLineEntityName {
      get { DebitLineEntityNameIndexer ret = _DebitLineEntityName; return ret; }
      set { _DebitLineEntityName = value; }
    }

    private DebitLineEntityIdIndexer _DebitLineEntityId;
    public DebitLineEntityIdIndexer DebitLineEntityId {
      get { DebitLineEntityIdIndexer ret = _DebitLineEntityId; return ret; }
      set { _DebitLineEntityId = value; }
    }

    private DebitLineMemoIndexer _DebitLineMemo;
    public DebitLineMemoIndexer DebitLineMemo {
      get { DebitLineMemoIndexer ret = _DebitLineMemo; return ret; }
      set { _DebitLineMemo = value; }
    }

    public class DebitLineEntityNameIndexer {
      private ibq41ef obj;

      internal DebitLineEntityNameIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.k(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.a(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    public class DebitLineEntityIdIndexer {
      private ibq41ef obj;

      internal DebitLineEntityIdIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.o(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.h(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    public class DebitLineMemoIndexer {
      private ibq41ef obj;

      internal DebitLineMemoIndexer(Object obj) {
        this.obj = (ibq41ef) obj;
      }

      public String this[int index] {
        get {
          try {
            String ret = j2cs.ibq41n.a(obj.d(index));
            return ret;
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
        set {
          try {
            obj.m(index, j2cs.ibq41n.a(value));
          }
          catch(ibq41ea ex) {
            throw new IBizQBJournalentryException(ex);
          }
        }
      }
    }

    /// <summary>
    /// Only the setter translates ibq41ea into IBizQBJournalentryException; the getter calls
    /// obj.e() directly. It is hidden from the property grid and from designer serialization, so it
    /// can only be set in code.
    /// </summary>
    [Description("Credit line property: number of credit lines.")]
    [Category("JournalEntry")]
    [DefaultValue(0)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public int CreditLineCount {
      get { int ret = obj.e(); return ret; }
      set {
        try {
          obj.f(value);
        }
        catch(ibq41ea ex) {
          throw new IBizQBJournalentryException(ex);
        }
      }
    }
    [Description("Debit line property: number of debit lines.")]
    [Category("JournalEntry")]
    [DefaultValue(0)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public int DebitLineCount {
      // Same shape as CreditLineCount: the getter reads obj.b() directly, and the setter passes
      // the new count to obj.c inside the usual translation.
      get { int ret = obj.b(); return ret; }
      set {
        try {
          obj.c(value);
        }
        catch(ibq41ea ex) {
          throw new IBizQBJournalentryException(ex);
        }
      }
    }
    
    /// <summary>
    /// Read-only, so there is no exception translation; the value comes straight from obj.d().
    /// </summary>
    [Description("An alphanumerical identifier generated by the server.")]
    [Category("JournalEntry")]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public String RefId {
      get { String ret = j2cs.ibq41n.a(obj.d()); return ret; }
    }

    /// <summary>
    /// The constructor's first seeding call is this setter's obj.d, so a new component starts from
    /// the converted empty string.
    /// </summary>
    [Description("Date of transaction.")]
    [Category("JournalEntry")]
    [DefaultValue("")]
    [Browsable(true)]
    public String TransactionDate {
      get { String ret = j2cs.ibq41n.a(obj.a()); return ret; }
      set {
        try {
          obj.d(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea ex) {
          throw new IBizQBJournalentryException(ex);
        }
      }
    }
    [Description("Reference number for the transaction.")]
    [Category("JournalEntry")]
    [DefaultValue("")]
    [Browsable(true)]
    public String RefNumber {
      get { String ret = j2cs.ibq41n.a(obj.c()); return ret; }
      set {
        try {
          obj.a(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea ex) {
          throw new IBizQBJournalentryException(ex);
        }
      }
    }
    /// <summary>
    /// Read-only and browsable, but hidden from designer serialization, so a form never persists
    /// it.
    /// </summary>
    [Description("Request aggregate for an Add.")]
    [Category("JournalEntry")]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(true)]
    public String QBAddRequestAggregate {
      get { String ret = j2cs.ibq41n.a(obj.a0()); return ret; }
    }
    [Description("The last XML response aggregate received from QuickBooks.")]
    [Category("JournalEntry")]
    [DefaultValue("")]
    [Browsable(true)]
    public String QBResponseAggregate {
      // Settable as well as readable. The constructor seeds it through obj.db with a converted
      // empty string.
      get { String ret = j2cs.ibq41n.a(obj.a6()); return ret; }
      set {
        try {
          obj.db(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea ex) {
          throw new IBizQBJournalentryException(ex);
        }
      }
    }
    [Description("An aggregate consisting of various QuickBooks connection properties.")]
    [Category("JournalEntry")]
    [DefaultValue("")]
    [Browsable(true)]
    public String QBConnectionString {
      // Reads through b2 and writes through au, which the constructor also calls while seeding.
      get { String ret = j2cs.ibq41n.a(obj.b2()); return ret; }
      set {
        try {
          obj.au(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea ex) {
          throw new IBizQBJournalentryException(ex);
        }
      }
    }
    [Description("The file currently open in QuickBooks.")]
    [Category("JournalEntry")]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public String QBOpenCompanyFile {
      get { String ret = j2cs.ibq41n.a(obj.bn()); return ret; }
    }
    /// <summary>
    /// The getter reads through bp(), while the setter casts obj to ibq41ep and calls an(); the
    /// constructor uses the same call with 0, which is cmDontCare.
    /// </summary>
    [Description("The mode of connection to QuickBooks.")]
    [Category("JournalEntry")]
    [DefaultValue(JournalentryQBConnectionModes.cmDontCare)]
    [Browsable(true)]
    public JournalentryQBConnectionModes QBConnectionMode {
      // The int from obj.bp() is cast to the enum unchecked, so an undefined number comes back as
      // an unnamed enum value.
      get { JournalentryQBConnectionModes ret = (JournalentryQBConnectionModes)obj.bp(); return ret; }
      set {
        try {
          ((ibq41ep)obj).an((int)value);
        }
        catch(ibq41ea ex) {
          throw new IBizQBJournalentryException(ex);
        }
      }
    }
    [Description("The Id of the next message to be sent to QuickBooks.")]
    [Category("JournalEntry")]
    [DefaultValue("")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public String QBRequestId {
      get { String ret = j2cs.ibq41n.a(obj.bi()); return ret; }
      set {
        try {
          obj.at(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea ex) {
          throw new IBizQBJournalentryException(ex);
        }
      }
    }
    /// <summary>
    /// The DefaultValue attribute only guides designer reset and serialization. The live value
    /// always comes from obj.bz(), since the constructor never sets this property.
    /// </summary>
    [Description("The version of QBXML used in the outgoing message.")]
    [Category("JournalEntry")]
    [DefaultValue("3.0")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public String QBXMLVersion {
      get { String ret = j2cs.ibq41n.a(obj.bz()); return ret; }
      set {
        try {
          obj.ak(j2cs.ibq41n.a(value));
        }
        catch(ibq41ea ex) {
          throw new IBizQBJournalentryException(ex);
        }
      }
    }

    /// <summary>
    /// Passes the configuration string to obj.bj and returns obj's reply, converted back to String.
    /// </summary>
    public String Config(String configurationString) { 
      try {
        return j2cs.ibq41n.a(obj.bj(j2cs.ibq41n.a(configurationString)));
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    /// <summary>
    /// Add and each method below call one obj member, and only ibq41ea is translated into
    /// IBizQBJournalentryException; any other exception passes through unchanged.
    /// </summary>
    public void Add() { 
      try {
        obj.ai();
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    public void Delete() { 
      try {
        obj.a7();
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    /// <summary>
    /// The id is converted and handed to the one-argument string overload of obj.b.
    /// </summary>
    public void Get(String id) { 
      try {
        obj.b(j2cs.ibq41n.a(id));
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    /// <summary>
    /// Calls obj.da. The constructor's seeding of properties is not repeated here.
    /// </summary>
    public void Reset() { 
      try {
        obj.da();
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    /// <summary>
    /// OpenQBConnection and CloseQBConnection forward to obj.b1 and obj.b4 respectively, with the
    /// same translation.
    /// </summary>
    public void OpenQBConnection() { 
      try {
        obj.b1();
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    public void CloseQBConnection() { 
      try {
        obj.b4();
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    /// <summary>
    /// The XML text goes to obj.am, while AXMExport returns obj.ae's result as a String.
    /// </summary>
    public void AXMImport(String XMLData) { 
      try {
        obj.am(j2cs.ibq41n.a(XMLData));
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    public String AXMExport() { 
      try {
        return j2cs.ibq41n.a(obj.ae());
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    public void WebExport() { 
      try {
        obj.a4();
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    /// <summary>
    /// Converts the request id in, forwards to obj.ar, and returns its reply as a String.
    /// </summary>
    public String CheckRequestStatus(String requestId) { 
      try {
        return j2cs.ibq41n.a(obj.ar(j2cs.ibq41n.a(requestId)));
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    /// <summary>
    /// GetCustomField and SetCustomField forward the field name, plus the value for a set, to
    /// obj.al and the two-string overload of obj.b.
    /// </summary>
    public String GetCustomField(String fieldName) { 
      try {
        return j2cs.ibq41n.a(obj.al(j2cs.ibq41n.a(fieldName)));
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    public void SetCustomField(String fieldName, String fieldValue) { 
      try {
        obj.b(j2cs.ibq41n.a(fieldName), j2cs.ibq41n.a(fieldValue));
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

    /// <summary>
    /// Calls obj.ao with the usual ibq41ea translation.
    /// </summary>
    public void Cancel() { 
      try {
        obj.ao();
      }
      catch(ibq41ea ex) {
        throw new IBizQBJournalentryException(ex);
      }
    }

  }
}

#pragma warning restore CS1591
