using nsoftware.core;
using nsoftware.core.j2cs;
using System.ComponentModel;
using System.Windows.Forms;
using System;
using System.Drawing.Design;
using System.Reflection;
using System.Threading;
using System.Net;
using System.Runtime.InteropServices;
using System.Web;
namespace nsoftware.IBizQB {
/// <summary>
/// The licence provider below is what LicenseManager.Validate calls for this type, so every
/// validation in the constructor goes through its GetLicense.
/// </summary>
[System.ComponentModel.LicenseProvider(typeof(AccountExtraValues))]
[System.ComponentModel.DefaultEvent("OnWarning")]
public class Account : System.ComponentModel.Component, IAccountHost {
  /// <summary>
  /// Reading HttpContext sits in its own method so that a failure to load System.Web is caught by
  /// the caller's try block, outside this frame.
  /// </summary>
  private static object GetHttpContextBase() {
    object tmpBase = HttpContext.Current;
    return tmpBase;
  }
  /// <summary>
  /// Returns null both outside a web request and when the web context cannot be read at all.
  /// </summary>
  private static object GetHttpContext() {
    try {
      return GetHttpContextBase();
    } catch {
      return null;
    }
  }
  private static bool FromLocalHostBase() {
    object tmpCtx = GetHttpContext();
    // Any failure while reading the request or resolving the host name counts as not local.
    if (tmpCtx != null) {
      try {
        HttpContext ctx = (HttpContext) tmpCtx;
        // Only the first address resolved for this host name is compared. A request arriving on
        // another local interface is matched only by the loopback prefix test below.
        string IPAddress =  Dns.Resolve(Dns.GetHostName()).AddressList[0].ToString();
        if (ctx.Request.UserHostAddress.Equals(IPAddress)) {
          return true;
        }
        if (ctx.Request.UserHostAddress.StartsWith("127.0.0.")) {
          return true;
        }
      } catch (Exception ex) {
      }
    }
    return false;
  }
  /// <summary>
  /// Every failure is turned into false, so a host-lookup problem falls through to normal licence
  /// validation.
  /// </summary>
  private static bool FromLocalHost() {
    try {
      return FromLocalHostBase();
    } catch {}
    return false;
  }
  internal AccountEngine obj;
  /// <summary>
  /// MyDispose runs in try so that the base Component disposal, including removal from its
  /// container, happens even if the engine throws.
  /// </summary>
  protected override void Dispose(bool disposing) {
    try {
      MyDispose();
    } finally {
      base.Dispose(disposing);
    }
  }
  public Account() : this((IContainer)null,null) { }
  public Account(IContainer container) : this(container,null) { }
  public Account(string initstr) : this((IContainer)null,initstr) { }
  public Account(IContainer container, string initstr) :base() {
    String initstring = initstr;
    if (container != null) {
      container.Add(this);
    }
    
    // The engine gets this instance twice, as owner and as event sink. The defaults set here match
    // the DefaultValue attributes on the properties, so designer serialization skips unchanged
    // values.
    try {
      obj = new AccountEngine(this,this);
      obj.AccountName = J2CSInterop.fromJ2CString("");
      obj.AccountNumber = J2CSInterop.fromJ2CString("");
      obj.AccountType = 0;
      obj.BankNumber = J2CSInterop.fromJ2CString("");
      obj.Description = J2CSInterop.fromJ2CString("");
      obj.IsActive = true;
      obj.OpeningBalance = 0;
      obj.OpeningBalanceDate = J2CSInterop.fromJ2CString("");
      obj.ParentId = J2CSInterop.fromJ2CString("");
      obj.ParentName = J2CSInterop.fromJ2CString("");
      obj.QBResponseAggregate = J2CSInterop.fromJ2CString("");
      obj.QBConnectionString = J2CSInterop.fromJ2CString("");
      obj.setQBConnectionMode(0);
      
    } catch (EngineException )  { }
    // A caller-supplied init string is handed straight to the licence store, and no LicenseManager
    // validation is done for this instance.
    if (initstring != null)
      LicenseUtil.setInitString(74,typeof(Account),initstring);
    else {
      // Requests whose client address matches this host, or falls in 127.0.0.x, skip licence
      // validation entirely.
      if (!FromLocalHost()) {
        // In a web request at runtime, validation runs inside a temporarily swapped
        // RuntimeLicenseContext. The lock on the LicenseManager type and the LockContext call stop
        // other threads from changing or using the shared context while it is swapped.
        if ((GetHttpContext() != null) && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)) {
          lock (typeof(LicenseManager)) {
            LicenseContext tmp1Ctx = LicenseManager.CurrentContext;
            try {
              LicenseManager.CurrentContext = new RuntimeLicenseContext();
              LicenseManager.LockContext(licenseManagerLock);
              // The license returned here is not kept in lob. Only the desktop branch below stores
              // one for MyDispose to release.
              LicenseManager.Validate(typeof(Account), this);
            } catch (Exception ex) {
              // If validation throws in the web branch, the error is not passed to the caller.
              // Instead the init-string store is updated through the ref overload, and the
              // constructor still completes.
              int tmplic = 0;
              LicenseUtil.setInitString(74,typeof(Account),ref tmplic);
            } finally {
              // Unlock and restore run in finally, so the process-wide CurrentContext is put back
              // even when Validate throws. Otherwise later validations in other components would
              // run against this temporary context.
              LicenseManager.UnlockContext(licenseManagerLock);
              LicenseManager.CurrentContext = tmp1Ctx;
            }
          }
        }
        else {
          // Outside a web request, and when the runtime check above does not apply, the license is
          // kept so that Dispose can release it. An exception here is not caught and ends the
          // constructor.
          lob = LicenseManager.Validate(typeof(Account),this);
        }
      }
    }
  }
private static readonly object licenseManagerLock = new Object();
private System.ComponentModel.License lob;
    /// <summary>
    /// The license is released before the engine. lob is cleared, so a repeated Dispose does not
    /// release it twice.
    /// </summary>
    private void MyDispose() {
      if (lob != null) {
        lob.Dispose();
        lob = null;
      }
      obj.Dispose(); }
[System.ComponentModel.ParenthesizePropertyName(true)]
[System.ComponentModel.Editor(typeof(nsoftware.IBizQB.AboutAccountTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
[System.ComponentModel.Browsable(true)]
 public string About {  get {
 String tmpAbout = "";
 return tmpAbout;
}
set {
}
}
#region Events and Delegates

  public delegate void OnErrorHandler(object sender, AccountErrorEventArgs e);
  [Description("Information about errors during data delivery.")]
  
  public event OnErrorHandler OnError;
  
  public delegate void OnStatusHandler(object sender, AccountStatusEventArgs e);
  [Description("Shows the progress of the QuickBooks connection.")]
  
  public event OnStatusHandler OnStatus;
  
  public delegate void OnWarningHandler(object sender, AccountWarningEventArgs e);
  [Description("Fired when a warning occurs.")]
  
  public event OnWarningHandler OnWarning;
  #endregion
  private System.Windows.Forms.Control invoker;
[System.ComponentModel.Browsable(true), Description("If set to a valid Control, all event calls are synchronized through it.")]
  public System.Windows.Forms.Control InvokeThrough {
   get {
     Control tmpInvokeThrough = invoker;
     return tmpInvokeThrough;
   }
   set {
     invoker = value;
   }
  }
#region Events firing methods
  
  // The engine fires its events through EventSink; they reach the handlers below.
  void EventSink.b(int errorCode, ibq41n description) { ((IComponentEvents)this).fireError(errorCode, description); }
  void EventSink.a(ibq41n message) { ((IComponentEvents)this).fireStatus(message); }
  void EventSink.a(int code, ibq41n description) { ((IComponentEvents)this).fireWarning(code, description); }

  void IComponentEvents.fireError(int errorCode, J2CSInterop desc) {
    if (OnError != null) {
      AccountErrorEventArgs e = new AccountErrorEventArgs();
      e._ErrorCode = errorCode;
      e._Description = J2CSInterop.fromJ2CString(desc);
      try {
        // When a control is given and the call comes from another thread, the handler is
        // marshalled to the control's UI thread. This thread then polls every 10 ms until the
        // handler finishes, so the event stays synchronous for the engine. EndInvoke rethrows any
        // exception from the handler into the catch below.
        if (invoker != null && invoker.InvokeRequired) {
          IAsyncResult ia = invoker.BeginInvoke(OnError, this,e);
          while (!ia.IsCompleted) {
            lock (this) { System.Threading.Monitor.Wait(this,10); }
          }
          invoker.EndInvoke(ia);
        }
        else {
          OnError(this,e);
        }
      } catch(Exception ex) {
        // A handler exception is wrapped and rethrown only when fireThrow returns false. Otherwise
        // it is swallowed, and the engine goes on as if the event had returned.
        EngineException wrapped = new EngineException(ex);
        if(!obj.fireThrow())
          throw(wrapped);
        return;
      }
  }
}
  
  
  void IComponentEvents.fireStatus(J2CSInterop message) {
    if (OnStatus != null) {
      AccountStatusEventArgs e = new AccountStatusEventArgs();
      e._Message = J2CSInterop.fromJ2CString(message);
      try {
        // Marshalling and exception handling are the same as in fireError.
        if (invoker != null && invoker.InvokeRequired) {
          IAsyncResult ia = invoker.BeginInvoke(OnStatus, this,e);
          while (!ia.IsCompleted) {
            lock (this) { System.Threading.Monitor.Wait(this,10); }
          }
          invoker.EndInvoke(ia);
        }
        else {
          OnStatus(this,e);
        }
      } catch(Exception ex) {
        EngineException wrapped = new EngineException(ex);
        if(!obj.fireThrow())
          throw(wrapped);
        return;
      }
  }
}
  
  
  void IComponentEvents.fireWarning(int code, J2CSInterop description) {
    if (OnWarning != null) {
      AccountWarningEventArgs e = new AccountWarningEventArgs();
      e._Code = code;
      e._Description = J2CSInterop.fromJ2CString(description);
      try {
        // Marshalling and exception handling are the same as in fireError.
        if (invoker != null && invoker.InvokeRequired) {
          IAsyncResult ia = invoker.BeginInvoke(OnWarning, this,e);
          while (!ia.IsCompleted) {
            lock (this) { System.Threading.Monitor.Wait(this,10); }
          }
          invoker.EndInvoke(ia);
        }
        else {
          OnWarning(this,e);
        }
      } catch(Exception ex) {
        EngineException wrapped = new EngineException(ex);
        if(!obj.fireThrow())
          throw(wrapped);
        return;
      }
  }
}

#endregion

#region Properties
  
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("Account's name.")]
  
 public string  AccountName   {  get {

     String tmpAccountName = J2CSInterop.fromJ2CString(obj.AccountName);
return tmpAccountName;
}
set {
try {
obj.AccountName = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("Account number for this account.")]
  
 public string  AccountNumber   {  get {

     String tmpAccountNumber = J2CSInterop.fromJ2CString(obj.AccountNumber);
return tmpAccountNumber;
}
set {
try {
obj.AccountNumber = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
/// <summary>
/// The default enum member is value 0, which matches the AccountType = 0 set in the constructor.
/// </summary>
[System.ComponentModel.DefaultValue(AccountAccountTypes.atUnspecified)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("The type of account.")]
  
 public AccountAccountTypes  AccountType   {  get {

     // The engine's integer is cast without a range check, so an unknown code comes back as an
     // unnamed enum value.
     AccountAccountTypes tmpAccountType = (AccountAccountTypes) obj.AccountType;
return tmpAccountType;
}
set {
try {
obj.AccountType = (int) value;
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
/// <summary>
/// Balance is read-only and hidden from serialization, because its value comes back from the
/// accounting package.
/// </summary>
[System.ComponentModel.DefaultValue(0)]
[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("The balance of this account, including sub-accounts.")]
  
 public int  Balance   {  get {

     int tmpBalance = obj.Balance;
return tmpBalance; }
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("Bank account number for this account.")]
  
 public string  BankNumber   {  get {

     String tmpBankNumber = J2CSInterop.fromJ2CString(obj.BankNumber);
return tmpBankNumber;
}
set {
try {
obj.BankNumber = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("Description for this account.")]
  
 public string  Description   {  get {

     String tmpDescription = J2CSInterop.fromJ2CString(obj.Description);
return tmpDescription;
}
set {
try {
obj.Description = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue(true)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("Whether or not entity is active.")]
  
 public bool  IsActive   {  get {

     bool tmpIsActive = obj.IsActive;
return tmpIsActive;
} 
set {
try {
obj.IsActive = (bool) value;
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue(0)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("The opening balance of this account.")]
  
 public int  OpeningBalance   {  get {

     int tmpOpeningBalance = obj.OpeningBalance;
return tmpOpeningBalance;
} 
set {
try {
obj.OpeningBalance = (int) value;
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("The opening balance date of this account.")]
  
 public string  OpeningBalanceDate   {  get {

     String tmpOpeningBalanceDate = J2CSInterop.fromJ2CString(obj.OpeningBalanceDate);
return tmpOpeningBalanceDate;
}
set {
try {
obj.OpeningBalanceDate = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("Reference to parent Account .")]
  
 public string  ParentId   {  get {

     String tmpParentId = J2CSInterop.fromJ2CString(obj.ParentId);
return tmpParentId;
}
set {
try {
obj.ParentId = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("Reference to parent Account .")]
  
 public string  ParentName   {  get {

     String tmpParentName = J2CSInterop.fromJ2CString(obj.ParentName);
return tmpParentName;
}
set {
try {
obj.ParentName = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
/// <summary>
/// This value is produced by the engine and is not persisted by the designer.
/// </summary>
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("Request aggregate for an Add.")]
  
 public string  QBAddRequestAggregate   {  get {

     String tmpQBAddRequestAggregate = J2CSInterop.fromJ2CString(obj.QBAddRequestAggregate);
return tmpQBAddRequestAggregate; }
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("The last XML response aggregate received from QuickBooks.")]
  
 public string  QBResponseAggregate   {  get {

     String tmpQBResponseAggregate = J2CSInterop.fromJ2CString(obj.QBResponseAggregate);
return tmpQBResponseAggregate;
}
set {
try {
obj.QBResponseAggregate = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("An aggregate consisting of various QuickBooks connection properties.")]
  
 public string  QBConnectionString   {  get {

     String tmpQBConnectionString = J2CSInterop.fromJ2CString(obj.QBConnectionString);
return tmpQBConnectionString;
}
set {
try {
obj.QBConnectionString = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(false)]
[System.ComponentModel.Description("The file currently open in QuickBooks.")]
  
 public string  QBOpenCompanyFile   {  get {

     String tmpQBOpenCompanyFile = J2CSInterop.fromJ2CString(obj.QBOpenCompanyFile);
return tmpQBOpenCompanyFile; }
}
/// <summary>
/// cmDontCare is value 0, which matches setQBConnectionMode(0) in the constructor.
/// </summary>
[System.ComponentModel.DefaultValue(AccountQBConnectionModes.cmDontCare)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Description("The mode of connection to QuickBooks.")]
  
 public AccountQBConnectionModes  QBConnectionMode   {  get {

     AccountQBConnectionModes tmpQBConnectionMode = (AccountQBConnectionModes) obj.getQBConnectionMode();
return tmpQBConnectionMode;
}
set {
try {
obj.setQBConnectionMode((int) value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(false)]
[System.ComponentModel.Description("The Id of the next message to be sent to QuickBooks.")]
  
 public string  QBRequestId   {  get {

     String tmpQBRequestId = J2CSInterop.fromJ2CString(obj.QBRequestId);
return tmpQBRequestId;
}
set {
try {
obj.QBRequestId = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
/// <summary>
/// The default of "3.0" must match what the engine sets, or the designer will serialize a value
/// that was never changed.
/// </summary>
[System.ComponentModel.DefaultValue("3.0")]
[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(false)]
[System.ComponentModel.Description("The version of QBXML used in the outgoing message.")]
  
 public string  QBXMLVersion   {  get {

     String tmpQBXMLVersion = J2CSInterop.fromJ2CString(obj.QBXMLVersion);
return tmpQBXMLVersion;
}
set {
try {
obj.QBXMLVersion = J2CSInterop.fromJ2CString(value);
} catch (EngineException e) { throw new IBizQBAccountException(e); }
}
}
[System.ComponentModel.DefaultValue("")]
[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
[System.ComponentModel.Category("Account")]
[System.ComponentModel.Browsable(false)]
[System.ComponentModel.Description("An alphanumerical identifier generated by the server.")]
  
 public string  RefId   {  get {

     String tmpRefId = J2CSInterop.fromJ2CString(obj.RefId);
return tmpRefId; }
}

#endregion
#region Methods
  
/// <summary>
/// Passes a configuration string to the engine and returns the engine's reply as a string.
/// </summary>
public string  Config  (string  configurationString) {
try {
return J2CSInterop.fromJ2CString(obj.Config(J2CSInterop.fromJ2CString(configurationString)));
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
/// <summary>
/// The members below convert the engine's EngineException into IBizQBAccountException, so callers
/// only see the component's own exception type.
/// </summary>
public void  Add () {
try {
obj.Add();
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public void  Delete () {
try {
obj.Delete();
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public void  Get (string  id) {
try {
obj.Get(J2CSInterop.fromJ2CString(id));
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public void  Reset () {
try {
obj.Reset();
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public void  OpenQBConnection () {
try {
obj.OpenQBConnection();
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public void  CloseQBConnection () {
try {
obj.CloseQBConnection();
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public void  AXMImport (string  XMLData) {
try {
obj.AXMImport(J2CSInterop.fromJ2CString(XMLData));
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public string  AXMExport () {
try {
return J2CSInterop.fromJ2CString(obj.AXMExport());
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public void  WebExport () {
try {
obj.WebExport();
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public string  CheckRequestStatus (string  requestId) {
try {
return J2CSInterop.fromJ2CString(obj.CheckRequestStatus(J2CSInterop.fromJ2CString(requestId)));
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public string  GetCustomField (string  fieldName) {
try {
return J2CSInterop.fromJ2CString(obj.GetCustomField(J2CSInterop.fromJ2CString(fieldName)));
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public void  SetCustomField (string  fieldName, string  fieldValue) {
try {
obj.SetCustomField(J2CSInterop.fromJ2CString(fieldName), J2CSInterop.fromJ2CString(fieldValue));
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

  
public void  GetByName (string  fullName) {
try {
obj.GetByName(J2CSInterop.fromJ2CString(fullName));
} catch (EngineException e) { throw new IBizQBAccountException(e); } }

#endregion
}
/// <summary>
/// The numeric values are what the engine stores, so they must not be renumbered. qcmNone is 2 even
/// though it is listed first.
/// </summary>
#if NSOFTWARE_ENUM_REPEATS // repeated in Enums.cs, whose values the engines use
public enum  AccountQBConnectionModes {
  /// <summary>
  /// Don't connect. Useful when running offline.
  /// </summary>
  qcmNone = 2,


  /// <summary>
  /// If QuickBooks is not running, start it, otherwise just connect.
  /// </summary>
  qcmAuto = 0,


  /// <summary>
  /// QuickBooks must already be running and logged in.
  /// </summary>
  qcmOpen = 1,


}
#endif
/// <summary>
/// The numbers are the integer codes passed to and from the engine, so changing them changes the
/// meaning of stored or sent values.
/// </summary>
#if NSOFTWARE_ENUM_REPEATS // repeated in Enums.cs, whose values the engines use
public enum  AccountAccountTypes {
  /// <summary>
  /// Account holds or represents money owed to the company -- what its customers owe it.
  /// </summary>
  actAccountsReceivable = 0,


  /// <summary>
  /// Account holds or represents money the company owes -- what it owes suppliers, for example.
  /// </summary>
  actAccountsPayable = 1,


  /// <summary>
  /// A credit card account.
  /// </summary>
  actCreditCard = 2,


  /// <summary>
  /// A fixed asset such as land and buildings.  It is not consumed or converted into cash in the normal course of business.
  /// </summary>
  actFixedAsset = 3,


  /// <summary>
  /// Account holds or represents cash or cash equivalents, such as a chequing account.
  /// </summary>
  actBank = 4,


  /// <summary>
  /// One-sided entry that lets you record transactions that don't fit any other account type.
  /// </summary>
  actNone = 5,


  /// <summary>
  /// Income category account.  This is the money the company earns on its sales and on any other activity done for profit.
  /// </summary>
  actIncome = 6,


  /// <summary>
  /// Cost of Goods Sold (cogs) account.  Another type of expense account.  Use it to track purchases of items that will be resold.
  /// </summary>
  actCostOfGoodsSold = 7,


  /// <summary>
  /// Expense account.  How the company pays for anything that's a business expense and isnt purchased to be resold (like items, above).
  /// </summary>
  actExpense = 8,


  /// <summary>
  /// A long term liability.
  /// </summary>
  actLongTermLiability = 9,


  /// <summary>
  /// Equity holds the capital invested in the company.
  /// </summary>
  actEquity = 10,


  /// <summary>
  /// Other income or loss.
  /// </summary>
  actOther = 11,


}
#endif
/// <summary>
/// The name does not say so, but this class is the LicenseProvider that the Account type declares.
/// </summary>
class AccountExtraValues : LicenseProvider {
  public override License GetLicense(LicenseContext context, Type type, Object instance, bool allowExceptions) {
    int initError = 0;
    ComponentLicense lic = null;
    // With no context there is nothing to check, so null is returned, which LicenseManager treats
    // as no license.
    if (context == null) {
      return lic;
    }

    if (context.UsageMode == LicenseUsageMode.Runtime) {
      string key = context.GetSavedLicenseKey(type,null);
      // The init-string store is used as a fallback only when no key was saved in the context and
      // there is no entry assembly, for example when hosted under ASP.NET.
      if ((key == null) && (Assembly.GetEntryAssembly() == null)) {
      key = LicenseUtil.setInitString(74,type,ref initError);
      }
      if (key != null) {
        // A terminating NUL is appended before the key is decoded.
        lic = new ComponentLicense(LicenseKeyDecoder.Decode(J2CSInterop.fromJ2CString(key + "\0")));
      }
      // The outcome, which may be null, is always recorded in the store before the decision to
      // return.
      LicenseUtil.setInitString(74,type,lic);
      if (lic != null)
        return lic;
    }

    if (lic == null) {
      string sLic = null;
      try {
        sLic = LicenseUtil.setInitString(74,type,ref initError);
      }
      catch (Exception) {}
      if (sLic != null) {
        context.SetSavedLicenseKey(type,sLic);
      }
    }
    // The design-time path, or a failed runtime path, saves any key it found into the context and
    // then returns a license that holds no decoded key rather than null.
    return new ComponentLicense(null);
  }
}
//a type editor for this component's About property

[System.Runtime.InteropServices.ComVisibleAttribute(false)]
public class AboutAccountTypeEditor : System.Drawing.Design.UITypeEditor {
	public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
    int initError = 0;
    string sLic = null;
    try {
      sLic = LicenseUtil.setInitString(74,null,ref initError,ref sLic,false);
    } catch (Exception ) {}
      // A non-zero error code replaces the licence text with its message, so the dialog always
      // shows something.
      if (initError != 0) {
      sLic = LicenseUtil.getInitErrorMessage(initError);
      }
		nsoftware.core.AboutDialog aboutWin = new nsoftware.core.AboutDialog(sLic);
		aboutWin.ShowDialog();
    // An empty string is returned, so editing never changes About.
    return "";
  }

  public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
    // The modal About button appears only when a component instance is selected.
    if (context != null && context.Instance != null) {
			return UITypeEditorEditStyle.Modal;
		}
    return base.GetEditStyle(context);
  }

}

}
