/*
 * Wraps an ibq41fk instance as a designer component: the data properties and methods forward to
 * one shared obj, converting strings through ibq41n.a, and setters and methods rewrap ibq41ea
 * failures as IBizQBQbobjectException. The constructor builds obj and both result indexers over
 * it, sets starting values, then settles licensing in one of three ways. It uses an init string,
 * skips licensing for local web requests, or goes through LicenseManager with QbobjectExtraValues
 * as provider. Error, status and warning callbacks arrive through the EventSink members, which
 * raise the public events directly or on InvokeThrough's thread. Dispose releases any held license
 * before obj.
 */
#pragma warning disable 1591
namespace nsoftware.IBizQB {
	using System;
	using nsoftware.core;
	using nsoftware.core.j2cs;


/// <summary>
/// Filled in by the error callback before handlers run; the internal fields let the component set
/// values that handlers can only read.
/// </summary>
public class QbobjectErrorEventArgs : System.EventArgs {
	internal int _ErrorCode;
	public int ErrorCode { get { return _ErrorCode; } }
	internal string _Description;
	public string Description { get { return _Description; } }
}
public class QbobjectStatusEventArgs : System.EventArgs {
	internal string _Message;
	public string Message { get { return _Message; } }
}
public class QbobjectWarningEventArgs : System.EventArgs {
	internal int _Code;
	public int Code { get { return _Code; } }
	internal string _Description;
	public string Description { get { return _Description; } }
}

/// <summary>
/// DefaultEvent makes OnWarning the event a designer opens on double-click, and
/// LicenseProviderAttribute names QbobjectExtraValues as the provider that LicenseManager.Validate
/// uses for this type.
/// </summary>
[System.ComponentModel.DefaultEvent("OnWarning")]
[System.ComponentModel.LicenseProviderAttribute(typeof(QbobjectExtraValues))]
public class Qbobject : System.ComponentModel.Component, ibq41v {

	/// <summary>
	/// Shared by every data member and both result indexers; created once in the constructor and
	/// disposed in MyDispose.
	/// </summary>
	internal ibq41fk obj;
  /// <summary>
  /// Set only on the plain LicenseManager.Validate path; the init-string, local-host and web
  /// design-time paths leave it null.
  /// </summary>
  private System.ComponentModel.License lob;

  /// <summary>
  /// Touching System.Web in its own method means a load failure surfaces when this method is first
  /// compiled, which happens inside GetHttpContext's try, so callers get null instead.
  /// </summary>
  private static object GetHttpContextBase() {
    return System.Web.HttpContext.Current;
  }

	private static object GetHttpContext() {
		try {
		  return GetHttpContextBase();
    }
		catch {
			return null;
		}
	}

	private static bool FromLocalHostBase() {
		object hc = GetHttpContext();
		if (hc != null) {
			try {
				System.Web.HttpContext cHC = (System.Web.HttpContext) hc;
				string localIP = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
				if (cHC.Request.UserHostAddress.Equals(localIP)) { return true; }
				else if (cHC.Request.UserHostAddress.StartsWith("127.0.0.")) { return true; }
			}
			catch (Exception) {	}
		}
		return false;
	}

	private static bool FromLocalHost() {
		try {
		  return FromLocalHostBase();
		}		catch {
			return false;
		}
	}

	/// <summary>
	/// All constructors lead into the (container, initstr) one, so licensing runs once per instance
	/// whichever is used.
	/// </summary>
	public Qbobject() : this((System.ComponentModel.IContainer)null) {}

  public Qbobject(System.ComponentModel.IContainer container) : this(container, null) {}

  public Qbobject(string initstr) : this((System.ComponentModel.IContainer)null, initstr) { }

  public Qbobject(System.ComponentModel.IContainer container, string initstr) {
    string iS = initstr;
    if (container != null) {
      // Once added, the container disposes this component when it is itself disposed.
      container.Add(this);
    }
    try{
      // Both indexers wrap this same obj, so they read its current state. The following calls back
      // the ObjectName, ObjectType, QBResponseAggregate, QBConnectionString, QBConnectionMode and
      // XPath setters, giving values that match those properties' DefaultValue attributes.
      obj = new ibq41fk(this, this);       ResultAggregate = new ResultAggregateIndexer(obj);       ResultObjName = new ResultObjNameIndexer(obj);         obj.h(ibq41n.a(""));
      obj.e(ibq41n.a(""));
      obj.db(ibq41n.a(""));
      obj.au(ibq41n.a(""));
      obj.an(0); 
      obj.ai(ibq41n.a(""));
    } catch (ibq41ea) {}
    // A non-null init string goes to ibq41dh.a with code 88, and LicenseManager is not consulted
    // at all.
    if(iS != null) {
        ibq41dh.a(88, typeof(Qbobject), iS);
    } else if(!FromLocalHost())
    {
      // A web request in design-time mode validates under a swapped ibq41cp context; non-web or
      // run-time use takes the plain Validate path below.
      if(GetHttpContext() != null && System.ComponentModel.LicenseManager.CurrentContext.UsageMode ==
        System.ComponentModel.LicenseUsageMode.Designtime)
      {
        // Locking on the LicenseManager type serializes this swap with any other code that locks
        // the same object.
        lock (typeof(System.ComponentModel.LicenseManager)) {
            System.ComponentModel.LicenseContext oldContext = System.ComponentModel.LicenseManager.CurrentContext;
            try {
              // The context is swapped and then locked with licenseManagerLock, so it can't be
              // changed while Validate runs.
              System.ComponentModel.LicenseManager.CurrentContext = new ibq41cp();
              System.ComponentModel.LicenseManager.LockContext(licenseManagerLock);
              // A failed validation is not rethrown: the catch calls ibq41dh.a with code 88 and
              // discards the result, so the object is still constructed.
              System.ComponentModel.LicenseManager.Validate(typeof(Qbobject), this);
            } catch(Exception)
            {
              {int tmpVar=0; ibq41dh.a(88, typeof(Qbobject), ref tmpVar);}
            } finally {
              // Unlocking must precede restoring CurrentContext, since LicenseManager rejects
              // context changes while locked; reversing these lines would make the finally throw.
              System.ComponentModel.LicenseManager.UnlockContext(licenseManagerLock);
              System.ComponentModel.LicenseManager.CurrentContext = oldContext;
            }
          }
      } else {
          // Validate throws LicenseException when no valid license is granted, failing
          // construction; a granted license is kept for disposal.
          this.lob = System.ComponentModel.LicenseManager.Validate(typeof(Qbobject), this);
        }
    }
  }  

  /// <summary>
  /// Static, so it is initialized before any constructor body runs; the same object must be given
  /// to LockContext and UnlockContext.
  /// </summary>
  private static readonly object licenseManagerLock = new object();

  /// <summary>
  /// lob is nulled after disposal, so a second call skips it; obj.Dispose runs on each call.
  /// </summary>
  private void MyDispose() {
      if(this.lob != null) {
          this.lob.Dispose();
          this.lob = null;
        }
    obj.Dispose();
  }

  /// <summary>
  /// MyDispose runs whatever disposing is, and the finally keeps Component's own cleanup running if
  /// it throws.
  /// </summary>
  protected override void Dispose(bool disposing) {
    try {
      this.MyDispose();
    } finally {
      base.Dispose(disposing);
    }
  }



    /// <summary>
    /// ParenthesizePropertyName puts the name in parentheses so it sorts to the top of a property
    /// grid; Editor routes edits to AboutQbobjectTypeEditor.
    /// </summary>
    [System.ComponentModel.ParenthesizePropertyNameAttribute(true), System.ComponentModel.Editor(typeof(AboutQbobjectTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
    public string About {
      // Always empty and writes are ignored, so the property carries no data and only hosts the
      // editor.
      get {  return ""; }
      set { }
    }

  #region Delegates

  public delegate void OnErrorHandler(object sender, QbobjectErrorEventArgs e);

  public delegate void OnStatusHandler(object sender, QbobjectStatusEventArgs e);

  public delegate void OnWarningHandler(object sender, QbobjectWarningEventArgs e);
  #endregion
  #region Events

  /// <summary>
  /// Synchronized accessors lock on this instance, so concurrent subscribe and unsubscribe calls
  /// can't lose a handler from the combined delegate.
  /// </summary>
  OnErrorHandler errorHandlers;
  [System.ComponentModel.Description("Information about errors during data delivery.")]
  public event OnErrorHandler OnError {
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
    add { errorHandlers += value; }
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
    remove { errorHandlers -= value;}
  } //OnError

  OnStatusHandler statusHandlers;
  [System.ComponentModel.Description("Shows the progress of the QuickBooks connection.")]
  public event OnStatusHandler OnStatus {
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
    add { statusHandlers += value; }
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
    remove { statusHandlers -= value;}
  } //OnStatus

  OnWarningHandler warningHandlers;
  [System.ComponentModel.Description("Fired when a warning occurs.")]
  public event OnWarningHandler OnWarning {
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
    add { warningHandlers += value; }
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
    remove { warningHandlers -= value;}
  } //OnWarning

  System.Windows.Forms.Control invoker; //The Control that the events are raised through.
  /// <summary>
  /// Null, the default, runs each event on whatever thread raised it.
  /// </summary>
  [System.ComponentModel.Description("If set to a valid Control, all event calls are synchronized through it.")]
  [System.ComponentModel.Browsable(true)]
  public System.Windows.Forms.Control InvokeThrough { get { return invoker; } set { invoker = value; } }

  /// <summary>
  /// Does nothing with no subscribers; otherwise handlers run on the invoker's thread when it
  /// requires marshalling, or directly on this thread.
  /// </summary>
  void EventSink.b(int errorCode, ibq41n description) {
    if(errorHandlers != null) {
      QbobjectErrorEventArgs e = new QbobjectErrorEventArgs();
      e._ErrorCode = errorCode;
      e._Description = ibq41n.a(description);
        try {
            if(invoker != null && invoker.InvokeRequired) {
                // BeginInvoke queues the whole multicast delegate on the control's thread, and
                // this thread then blocks until it completes.
                IAsyncResult ar = invoker.BeginInvoke(errorHandlers, (new object[] {this, e})  );
                // This local hides the obj field only inside this block; the catch below still
                // reaches the ibq41fk field.
                Object obj = this;
                while(!ar.IsCompleted) {
                    // Each Wait releases the lock and returns after at most 10 ms, so completion
                    // is polled about every 10 ms.
                    lock(obj) { System.Threading.Monitor.Wait(obj, 10); }
                }
        // EndInvoke rethrows a handler's exception, sending it to the same catch as a direct call.
        invoker.EndInvoke(ar);
            } else {
                errorHandlers(this, e);
            }
        } catch(Exception ext) {
            // Handler exceptions are wrapped in ibq41ea and rethrown only when obj.c9() returns
            // false; otherwise they are dropped.
            ibq41ea ex = new ibq41ea(ext);
        if(!obj.c9())
          throw ex;
        }
    }
  }

  /// <summary>
  /// Same dispatch and exception rules as the error callback, carrying only a message.
  /// </summary>
  void EventSink.a(ibq41n message) {
    if(statusHandlers != null) {
      QbobjectStatusEventArgs e = new QbobjectStatusEventArgs();
      e._Message = ibq41n.a(message);
        try {
            if(invoker != null && invoker.InvokeRequired) {
                IAsyncResult ar = invoker.BeginInvoke(statusHandlers, (new object[] {this, e})  );
                Object obj = this;
                while(!ar.IsCompleted) {
                    lock(obj) { System.Threading.Monitor.Wait(obj, 10); }
                }
        invoker.EndInvoke(ar);
            } else {
                statusHandlers(this, e);
            }
        } catch(Exception ext) {
            ibq41ea ex = new ibq41ea(ext);
        if(!obj.c9())
          throw ex;
        }
    }
  }

  /// <summary>
  /// Same dispatch and exception rules as the error callback, carrying a code and description.
  /// </summary>
  void EventSink.a(int code, ibq41n description) {
    if(warningHandlers != null) {
      QbobjectWarningEventArgs e = new QbobjectWarningEventArgs();
      e._Code = code;
      e._Description = ibq41n.a(description);
        try {
            if(invoker != null && invoker.InvokeRequired) {
                IAsyncResult ar = invoker.BeginInvoke(warningHandlers, (new object[] {this, e})  );
                Object obj = this;
                while(!ar.IsCompleted) {
                    lock(obj) { System.Threading.Monitor.Wait(obj, 10); }
                }
        invoker.EndInvoke(ar);
            } else {
                warningHandlers(this, e);
            }
        } catch(Exception ext) {
            ibq41ea ex = new ibq41ea(ext);
        if(!obj.c9())
          throw ex;
        }
    }
  }

  #endregion


  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("The name of the object."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DefaultValue("")]
  public string ObjectName {
    // Getters convert obj's value without a catch, so an ibq41ea from them is not rewrapped;
    // setters rewrap it.
    get { return ibq41n.a(obj.d()); }
    set { try { obj.h(ibq41n.a(value)); } catch (ibq41ea e) { throw new IBizQBQbobjectException(e); }}
  }



  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("The type of the object - generally List or Txn."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DefaultValue("")]
  public string ObjectType {
    get { return ibq41n.a(obj.a()); }
    set { try { obj.e(ibq41n.a(value)); } catch (ibq41ea e) { throw new IBizQBQbobjectException(e); }}
  }



  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("Request aggregate for an Add."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.DefaultValue("")]
  public string QBAddRequestAggregate {
    // Read-only, as are QBUpdateRequestAggregate and QBOpenCompanyFile; the value comes only from
    // obj.
    get { return ibq41n.a(obj.a0()); }
  }


  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("The last XML response aggregate received from QuickBooks."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DefaultValue("")]
  public string QBResponseAggregate {
    get { return ibq41n.a(obj.a6()); }
    set { try { obj.db(ibq41n.a(value)); } catch (ibq41ea e) { throw new IBizQBQbobjectException(e); }}
  }


  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("An aggregate consisting of various QuickBooks connection properties."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DefaultValue("")]
  public string QBConnectionString {
    get { return ibq41n.a(obj.b2()); }
    set { try { obj.au(ibq41n.a(value)); } catch (ibq41ea e) { throw new IBizQBQbobjectException(e); }}
  }


  [System.ComponentModel.Browsable(false), System.ComponentModel.Description("The file currently open in QuickBooks."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.DefaultValue("")]
  public string QBOpenCompanyFile {
    get { return ibq41n.a(obj.bn()); }
  }


  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("The mode of connection to QuickBooks."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DefaultValue(0)]
  public QbobjectQBConnectionModes QBConnectionMode {
    // Plain casts in both directions, so obj stores the enum's numeric value; the default 0
    // matches the constructor's an(0).
    get { return (QbobjectQBConnectionModes) obj.bp(); }
    set { try { obj.an((int) value); } catch (ibq41ea e) { throw new IBizQBQbobjectException(e); }}
  }


  [System.ComponentModel.Browsable(false), System.ComponentModel.Description("The Id of the next message to be sent to QuickBooks."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.DefaultValue("")]
  public string QBRequestId {
    get { return ibq41n.a(obj.bi()); }
    set { try { obj.at(ibq41n.a(value)); } catch (ibq41ea e) { throw new IBizQBQbobjectException(e); }}
  }


  [System.ComponentModel.Browsable(false), System.ComponentModel.Description("The version of QBXML used in the outgoing message."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.DefaultValue("3.0")]
  public string QBXMLVersion {
    get { return ibq41n.a(obj.bz()); }
    set { try { obj.ak(ibq41n.a(value)); } catch (ibq41ea e) { throw new IBizQBQbobjectException(e); }}
  }


  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("Request aggregate for an Update."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.DefaultValue("")]
  public string QBUpdateRequestAggregate {
    get { return ibq41n.a(obj.a3()); }
  }



    private ResultAggregateIndexer _ResultAggregate;
  /// <summary>
  /// The setter can replace the indexer; the constructor's instance reads from obj.
  /// </summary>
  public ResultAggregateIndexer ResultAggregate { get { return _ResultAggregate; } set { _ResultAggregate = value; } }

  [System.ComponentModel.Browsable(false), System.ComponentModel.Description("Number of results returned from Quickbooks after calling ProcessQueue ."), System.ComponentModel.Category("QBObject"), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.DefaultValue(0)]
  public int ResultCount {
    get { return obj.c(); }
  }



    private ResultObjNameIndexer _ResultObjName;
  public ResultObjNameIndexer ResultObjName { get { return _ResultObjName; } set { _ResultObjName = value; } }

  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("Number of children for the current element."), System.ComponentModel.Category("XPath"), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.DefaultValue(0)]
  public int XChildren {
    get { return obj.av(); }
  }


  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("The name of the current element."), System.ComponentModel.Category("XPath"), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.DefaultValue("")]
  public string XElement {
    get { return ibq41n.a(obj.ba()); }
  }


  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("Provides a way to point to a specific element in the document."), System.ComponentModel.Category("XPath"), System.ComponentModel.DefaultValue("")]
  public string XPath {
    get { return ibq41n.a(obj.ay()); }
    // obj.ai with a string sets the path, while obj.ai() with no arguments backs Add; the argument
    // list picks the operation.
    set { try { obj.ai(ibq41n.a(value)); } catch (ibq41ea e) { throw new IBizQBQbobjectException(e); }}
  }


  [System.ComponentModel.Browsable(true), System.ComponentModel.Description("The text of the current element."), System.ComponentModel.Category("XPath"), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.DefaultValue("")]
  public string XText {
    get { return ibq41n.a(obj.az()); }
  }




  /// <summary>
  /// Each method converts string arguments with ibq41n.a, calls obj, converts any string result
  /// back and turns ibq41ea into IBizQBQbobjectException; other exception types pass through
  /// unchanged.
  /// </summary>
  public string Config(string configurationString) {
    try{   return ibq41n.a(obj.bj(ibq41n.a(configurationString)));
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void Add() {
    try{   obj.ai();
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void AddProperty(string propertyName, string propertyValue) {
    try{   obj.a(ibq41n.a(propertyName), ibq41n.a(propertyValue));
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public string CheckRequestStatus(string requestId) {
    try{   return ibq41n.a(obj.ar(ibq41n.a(requestId)));
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void Delete() {
    try{   obj.a7();
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void Get(string id) {
    // obj.b with a string backs Get, obj.b() backs ResetQueue and obj.b(int) backs the
    // ResultObjName indexer.
    try{   obj.b(ibq41n.a(id));
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void GetByName(string fullName) {
    try{   obj.i(ibq41n.a(fullName));
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public string GetProperty(string propertyName) {
    // obj.g with a string backs GetProperty, while obj.g() backs ProcessQueue.
    try{   return ibq41n.a(obj.g(ibq41n.a(propertyName)));
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void ProcessQueue() {
    try{   obj.g();
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void OpenQBConnection() {
    try{   obj.b1();
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void CloseQBConnection() {
    try{   obj.b4();
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void Queue(string aggregate) {
    try{   obj.f(ibq41n.a(aggregate));
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void Reset() {
    try{   obj.da();
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void ResetQueue() {
    try{   obj.b();
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public string SendRawXML(string XMLString) {
    // obj.d with a string backs SendRawXML; obj.d() with no arguments is the ObjectName getter.
    try{   return ibq41n.a(obj.d(ibq41n.a(XMLString)));
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


  public void Update() {
    try{   obj.aj();
    }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
  }


    /// <summary>
    /// Bound to the component's obj; the index is passed through unchecked, so range handling is up
    /// to obj.a(int).
    /// </summary>
    public class ResultAggregateIndexer {
    private ibq41fk obj;
    internal ResultAggregateIndexer(object obj) { this.obj = (ibq41fk)obj; }

    public string this[int index] {
      get {
        try{   return ibq41n.a(obj.a(index));
        }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
      }
    }
  }

    /// <summary>
    /// Same pattern as ResultAggregateIndexer, reading through obj.b(int).
    /// </summary>
    public class ResultObjNameIndexer {
    private ibq41fk obj;
    internal ResultObjNameIndexer(object obj) { this.obj = (ibq41fk)obj; }

    public string this[int index] {
      get {
        try{   return ibq41n.a(obj.b(index));
        }catch(ibq41ea e){ throw new IBizQBQbobjectException(e); }
      }
    }
  }

}

/// <summary>
/// Run time: use the saved key, or when there is no entry assembly, one fetched with code 88. If
/// neither exists, a fetched key is saved and an empty license is returned. A null context returns
/// null.
/// </summary>
internal class QbobjectExtraValues : System.ComponentModel.LicenseProvider {
  public override System.ComponentModel.License GetLicense(
    System.ComponentModel.LicenseContext context, 
    Type type, object instance, bool allowExceptions) {
      int licErr = 0; nsoftware.core.ibq41c1 lic = null; string dlic;
      if(context != null) {
      if(context.UsageMode == System.ComponentModel.LicenseUsageMode.Runtime) {
        string key =  context.GetSavedLicenseKey(type, null);
        // GetEntryAssembly returns null when managed code is entered from an unmanaged host, and
        // only then is a key fetched directly with code 88.
        if(key == null && System.Reflection.Assembly.GetEntryAssembly() == null)
          key = ibq41dh.a(88, type, ref licErr);
        if(key != null)
            lic = new ibq41c1(ibq41c8.b(ibq41n.a(key + "\x0000")));
        // Called whether or not lic was built, so ibq41dh.a sees a null lic when no key was found.
        ibq41dh.a(88, type, lic);
        if(lic != null)
            return lic;
      }

      if(lic == null) {
        dlic = null;
        // A throwing fetch leaves dlic null, so nothing is saved and the empty license is still
        // returned.
        try {
          dlic = ibq41dh.a(88, type,  ref licErr);
        } catch(Exception) { }
        if(dlic != null)
          context.SetSavedLicenseKey(type, dlic);
      }
      // Reached whenever no run-time license was returned, including at design time.
      return new ibq41c1(null);
      }
      return lic;
  }
}
}

#pragma warning restore 1591
