using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Threading;
using System.Windows.Forms;
using nsoftware.core;
using nsoftware.core.j2cs;
using nsoftware.IBizQB;
namespace nsoftware.IBizQB{
    [LicenseProvider(typeof(nsoftware.IBizQB.VendorExtraValues))]
    [DefaultEvent("OnWarning")]
public class Vendor : System.ComponentModel.Component, ibq41cx {
  public Vendor(System.ComponentModel.IContainer container, String initstr) {
    if (container != null)
      container.Add(this);
    try {
      // The inner object takes this component twice, once for each of two roles it calls back
      // through. Every property below forwards to it, so it must exist before any default is
      // applied.
      obj = new ibq41e3(this,this);
      // Put the inner object into the same state as each property's DefaultValueAttribute: empty
      // strings, zero amounts, IsActive true and EligibleFor1099 false. The designer leaves out of
      // generated code any value that equals its default attribute, so the two must agree.
      obj.e(ibq41n.a(""));
      obj.f(ibq41n.a(""));
      obj.h(ibq41n.a(""));
      obj.t(ibq41n.a(""));
      obj.l(ibq41n.a(""));
      obj.m(ibq41n.a(""));
      // CreditLimit starts at 0. This is the int overload, which the CreditLimit setter also uses.
      obj.a(0);
      // EligibleFor1099 starts at false. This is the bool overload, unlike the int call just
      // above.
      obj.a(false);
      obj.q(ibq41n.a(""));
      obj.s(ibq41n.a(""));
      // IsActive starts at true, matching its DefaultValueAttribute(true).
      obj.b(true);
      obj.i(ibq41n.a(""));
      obj.d(ibq41n.a(""));
      obj.o(ibq41n.a(""));
      obj.db(ibq41n.a(""));
      obj.au(ibq41n.a(""));
      ((ibq41ep)obj).an(0);
      obj.g(ibq41n.a(""));
      obj.r(ibq41n.a(""));
      obj.k(ibq41n.a(""));
      obj.a(ibq41n.a(""));
      obj.n(ibq41n.a(""));
      obj.j(ibq41n.a(""));
    }
    catch (ibq41ea) {
    }

    // A non-null init string takes the string path, and LicenseManager is skipped entirely.
    if (initstr != null) {
      ibq41dh.a(40,typeof(nsoftware.IBizQB.Vendor),initstr);
    } else {
      // A request from the hosting server's own address or from a loopback address returns here,
      // before any license check.
      if (FromLocalHost())
          return;
      // Web requests at runtime are checked under a temporary license context. The lock on the
      // LicenseManager type serializes the swap against other instances of this class doing the
      // same thing at the same time.
      if (GetHttpContext() != null && LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime) {
        lock(typeof(LicenseManager)) {
          // Save the caller's context so it can be restored in the finally block, even if Validate
          // throws.
          LicenseContext ctx = LicenseManager.CurrentContext;
          try {
            LicenseManager.CurrentContext = new ibq41cp();
            // LockContext stops other code from replacing CurrentContext while this component
            // validates. UnlockContext must be given the same static lock object, or it throws.
            LicenseManager.LockContext(licenseManagerLock);
            LicenseManager.Validate(typeof(nsoftware.IBizQB.Vendor),this);
          }
          catch (Exception) {
            // A failed validation is not raised to the caller. It is handed to ibq41dh with a
            // state of 0.
            int licenseState = 0;
            ibq41dh.a(40,typeof(nsoftware.IBizQB.Vendor),ref licenseState);
          }
          finally {
            LicenseManager.UnlockContext(licenseManagerLock);
            LicenseManager.CurrentContext = ctx;
          }
        }
        // The web path stores no License object, so MyDispose has nothing to release for it.
        return;
      }
      // Desktop and design-time use: Validate throws LicenseException when no license is granted,
      // so construction fails.
      license = LicenseManager.Validate(typeof(nsoftware.IBizQB.Vendor),this);
    }
  }

  // EventSink implementation
  void EventSink.b(int errorCode, ibq41n description){
    // With no subscriber the event args are never built and nothing is marshalled. An error with
    // no handler just passes by silently here.
    if (errorHandler != null) {
      VendorErrorEventArgs e = new VendorErrorEventArgs();
      e._ErrorCode = errorCode;
      e._Description = ibq41n.a(description);
      try {
        // Marshal onto the InvokeThrough control's thread only when the caller is on a different
        // thread. Calling BeginInvoke from the UI thread and then waiting would deadlock, because
        // the queued call could not run while this thread is blocked.
        if (invoker != null && invoker.InvokeRequired) {
          IAsyncResult asyncResult = invoker.BeginInvoke(errorHandler,new Object[]{this,e});
          Object locker = this;
          // Blocks this thread until the marshalled handler finishes, so the event args and any
          // values the handler writes back stay valid when this method returns. The 10 ms wait is
          // only a polling interval. Pulsing this object would end a wait early, but the loop
          // checks IsCompleted again before leaving.
          while (!(asyncResult.IsCompleted))
            lock (locker) { Monitor.Wait(locker,10); }
          // EndInvoke rethrows any exception the handler raised on the UI thread, so the catch
          // below sees handler failures in both the marshalled and the direct path.
          invoker.EndInvoke(asyncResult);
        }
        else
          errorHandler(this,e);
      }
      catch (Exception ex) {
        // A handler exception is wrapped in the library's exception type. It is rethrown only when
        // obj.c9() is false; otherwise the exception is dropped and the operation that raised the
        // event goes on.
        ibq41ea wrapped = new ibq41ea(ex);
        if (!obj.c9())
          throw wrapped;
      }
    }
  }
  
  void EventSink.a(ibq41n message){
    if (statusHandler != null) {
      VendorStatusEventArgs e = new VendorStatusEventArgs();
      e._Message = ibq41n.a(message);
      try {
        // Marshal only across threads, so a call from the UI thread does not deadlock.
        if (invoker != null && invoker.InvokeRequired) {
          IAsyncResult asyncResult = invoker.BeginInvoke(statusHandler,new Object[]{this,e});
          Object locker = this;
          // Same polling wait as the error event. The status handler must have finished before the
          // connection work that raised it goes on.
          while (!(asyncResult.IsCompleted))
            lock (locker) { Monitor.Wait(locker,10); }
          invoker.EndInvoke(asyncResult);
        }
        else
          statusHandler(this,e);
      }
      catch (Exception ex) {
        ibq41ea wrapped = new ibq41ea(ex);
        // Handler exceptions are rethrown only when obj.c9() is false.
        if (!obj.c9())
          throw wrapped;
      }
    }
  }
  
  void EventSink.a(int code, ibq41n description){
    if (warningHandler != null) {
      VendorWarningEventArgs e = new VendorWarningEventArgs();
      e._Code = code;
      e._Description = ibq41n.a(description);
      try {
        if (invoker != null && invoker.InvokeRequired) {
          IAsyncResult asyncResult = invoker.BeginInvoke(warningHandler,new Object[]{this,e});
          Object locker = this;
          // Same wait-until-done loop as the other events, so warnings stay in order with the work
          // that raised them.
          while (!(asyncResult.IsCompleted))
            lock (locker) { Monitor.Wait(locker,10); }
          invoker.EndInvoke(asyncResult);
        }
        else
          warningHandler(this,e);
      }
      catch (Exception ex) {
        ibq41ea wrapped = new ibq41ea(ex);
        // Handler exceptions are rethrown only when obj.c9() is false.
        if (!obj.c9())
          throw wrapped;
      }
    }
  }

  /**
   * Account number for this entity.<p>
   * Get or Set the AccountNumber property. . <br>
   * <br>
   * Account Number<br>
   * A Vendor's Account Number<br>
   **/
  [DescriptionAttribute("Account number for this entity.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String AccountNumber {
    get  {
      return ibq41n.a(obj.r());
    }
    set  {
      try {
        // Each setter passes the value to the inner object in the library's string form. A library
        // failure is rethrown as IBizQBVendorException, so callers catch one exception type.
        obj.e(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Address of vendor.<p>
   * Get or Set the Address property. . <br>
   * <br>
   * Address<br>
   * A Vendor's Address<br>
   **/
  [DescriptionAttribute("Address of vendor.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String Address {
    get  {
      return ibq41n.a(obj.l());
    }
    set  {
      try {
        obj.f(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Alternate contact person for entity.<p>
   * Get or Set the AltContactName property. . <br>
   * <br>
   * Alternate Contact Name<br>
   * An alternate contact person for this entity<br>
   **/
  [DescriptionAttribute("Alternate contact person for entity.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String AltContactName {
    get  {
      return ibq41n.a(obj.a());
    }
    set  {
      try {
        obj.h(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Alternate phone number of entity.<p>
   * Get or Set the AltPhone property. . <br>
   * <br>
   * Alternate Phone<br>
   * An alternae phone number<br>
   **/
  [DescriptionAttribute("Alternate phone number of entity.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String AltPhone {
    get  {
      return ibq41n.a(obj.g());
    }
    set  {
      try {
        obj.t(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Balance with this vendor.<p>
   * Get the Balance property. <br>
   * <br>
   * Balance<br>
   * QuickBooks computed balance<br>
   **/
  [DescriptionAttribute("Balance with this vendor.")]
  [BrowsableAttribute(true)]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute(0)]
  public int Balance {
    get  {
      // Read-only: the balance is computed by QuickBooks and filled in by a Get or a response.
      return obj.m();
    }
    
  }

  /**
   * Company name of customer or vendor.<p>
   * Get or Set the CompanyName property. . <br>
   * <br>
   * Company Name<br>
   * If customer or vendor is a company<br>
   **/
  [DescriptionAttribute("Company name of customer or vendor.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String CompanyName {
    get  {
      return ibq41n.a(obj.q());
    }
    set  {
      try {
        obj.l(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Contact person for a customer or vendor.<p>
   * Get or Set the ContactName property. . <br>
   * <br>
   * Contact Name<br>
   **/
  [DescriptionAttribute("Contact person for a customer or vendor.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String ContactName {
    get  {
      return ibq41n.a(obj.f());
    }
    set  {
      try {
        obj.m(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Credit limit for this entity.<p>
   * Get or Set the CreditLimit property. . <br>
   * <br>
   * CreditLimit<br>
   * The amount of credit on account of this entity<br>
   **/
  [DescriptionAttribute("Credit limit for this entity.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute(0)]
  public int CreditLimit {
    get  {
      return obj.j();
    }
    set  {
      try {
        // This is the int overload of a(). EligibleFor1099 uses the bool overload of the same
        // name.
        obj.a(value);
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Whether vendor is eligible for 1099 tracking.<p>
   * Get or Set the EligibleFor1099 property. . <br>
   * <br>
   * EligibleFor1099<br>
   * 1099 Flag<br>
   **/
  [DescriptionAttribute("Whether vendor is eligible for 1099 tracking.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute(false)]
  public bool EligibleFor1099 {
    get  {
      return obj.c();
    }
    set  {
      try {
        // This is the bool overload of a(), not the CreditLimit one.
        obj.a(value);
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Email address of entity.<p>
   * Get or Set the Email property. . <br>
   * <br>
   * Email<br>
   * An email address<br>
   **/
  [DescriptionAttribute("Email address of entity.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String Email {
    get  {
      return ibq41n.a(obj.k());
    }
    set  {
      try {
        obj.q(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Fax number of entity.<p>
   * Get or Set the Fax property. . <br>
   * <br>
   * Fax<br>
   * A phone number for a fax<br>
   **/
  [DescriptionAttribute("Fax number of entity.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String Fax {
    get  {
      return ibq41n.a(obj.t());
    }
    set  {
      try {
        obj.s(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Whether or not entity is active.<p>
   * Get or Set the IsActive property. . <br>
   * <br>
   * Is Active<br>
   * Whether or not this item is active<br>
   **/
  [DescriptionAttribute("Whether or not entity is active.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute(true)]
  public bool IsActive {
    get  {
      return obj.s();
    }
    set  {
      try {
        obj.b(value);
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Name to write on checks to this vendor.<p>
   * Get or Set the NameOnCheck property. . <br>
   * <br>
   * Name On Check<br>
   * The name to write checks to<br>
   **/
  [DescriptionAttribute("Name to write on checks to this vendor.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String NameOnCheck {
    get  {
      return ibq41n.a(obj.i());
    }
    set  {
      try {
        obj.i(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Notes for this transaction.<p>
   * Get or Set the Notes property. . <br>
   * <br>
   * Notes<br>
   * The Notes<br>
   **/
  [DescriptionAttribute("Notes for this transaction.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String Notes {
    get  {
      return ibq41n.a(obj.e());
    }
    set  {
      try {
        obj.d(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Phone number of entity.<p>
   * Get or Set the Phone property. . <br>
   * <br>
   * Phone<br>
   * A phone number<br>
   **/
  [DescriptionAttribute("Phone number of entity.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String Phone {
    get  {
      return ibq41n.a(obj.u());
    }
    set  {
      try {
        obj.o(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Request aggregate for an Add.<p>
   * Get the QBAddRequestAggregate property. <br>
   * <br>
   * Add Request Aggregate<br>
   * This property is for debugging purposes only.<br>
   **/
  [DescriptionAttribute("Request aggregate for an Add.")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String QBAddRequestAggregate {
    get  {
      // Read-only. It reflects the request the inner object builds for an Add.
      return ibq41n.a(obj.a0());
    }
    
  }

  /**
   * The last XML response aggregate received from QuickBooks.<p>
   * Get or Set the QBResponseAggregate property. . <br>
   * <br>
   * QBResponseAggregate<br>
   * <br>
   **/
  [DescriptionAttribute("The last XML response aggregate received from QuickBooks.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String QBResponseAggregate {
    get  {
      return ibq41n.a(obj.a6());
    }
    set  {
      try {
        // Setting this value makes later reads and imports work on the given response text instead
        // of one received from QuickBooks.
        obj.db(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * An aggregate consisting of various QuickBooks connection properties.<p>
   * Get or Set the QBConnectionString property. . <br>
   * <br>
   * QBConnectionString<br>
   * This property will generate a usable connection string.<br>
   **/
  [DescriptionAttribute("An aggregate consisting of various QuickBooks connection properties.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String QBConnectionString {
    get  {
      return ibq41n.a(obj.b2());
    }
    set  {
      try {
        // The connection properties are read from and written to this one string.
        obj.au(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * The file currently open in QuickBooks.<p>
   * Get the QBOpenCompanyFile property. <br>
   * <br>
   * QBOpenCompanyFile<br>
   * When the connection mode is a multi user mode this property will contain the name of the QuickBooks file currently open.<br>
   **/
  [DescriptionAttribute("The file currently open in QuickBooks.")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [BrowsableAttribute(false)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String QBOpenCompanyFile {
    get  {
      return ibq41n.a(obj.bn());
    }
    
  }

  /**
   * The mode of connection to QuickBooks.<p>
   * Get or Set the QBConnectionMode property. . <br>
   * <br>
   * QBConnectionMode<br>
   **/
  [DescriptionAttribute("The mode of connection to QuickBooks.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute(0)]
  public VendorQBConnectionModes QBConnectionMode {
    get  {
      return (nsoftware.IBizQB.VendorQBConnectionModes)obj.bp();
    }
    set  {
      try {
        ((ibq41ep)obj).an((int)value);
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * The Id of the next message to be sent to QuickBooks.<p>
   * Get or Set the QBRequestId property. . <br>
   * <br>
   * QBRequestId<br>
   * <br>
   * <br>
   **/
  [DescriptionAttribute("The Id of the next message to be sent to QuickBooks.")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [BrowsableAttribute(false)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String QBRequestId {
    get  {
      return ibq41n.a(obj.bi());
    }
    set  {
      try {
        obj.at(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * The version of QBXML used in the outgoing message.<p>
   * Get or Set the QBXMLVersion property. . <br>
   * <br>
   * QBXMLVersion<br>
   * The QBXML Version<br>
   **/
  [DescriptionAttribute("The version of QBXML used in the outgoing message.")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [BrowsableAttribute(false)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("3.0")]
  public String QBXMLVersion {
    get  {
      return ibq41n.a(obj.bz());
    }
    set  {
      try {
        obj.ak(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Request aggregate for an Update.<p>
   * Get the QBUpdateRequestAggregate property. <br>
   * <br>
   * Update Request Aggregate<br>
   * This property is for debugging purposes only.<br>
   **/
  [DescriptionAttribute("Request aggregate for an Update.")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String QBUpdateRequestAggregate {
    get  {
      return ibq41n.a(obj.a3());
    }
    
  }

  /**
   * An alphanumerical identifier generated by the server.<p>
   * Get the RefId property. <br>
   * <br>
   * RefId<br>
   * Populated after an Add or Get so that future calls can be made by reference.<br>
   **/
  [DescriptionAttribute("An alphanumerical identifier generated by the server.")]
  [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
  [BrowsableAttribute(false)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String RefId {
    get  {
      // Read-only. It stays empty until an Add or a Get has returned a record.
      return ibq41n.a(obj.v());
    }
    
  }

  /**
   * String that indentifies a vendor to the IRS.<p>
   * Get or Set the TaxIdentity property. . <br>
   * <br>
   * Tax Identity<br>
   * The Tax Number (EIN or SSN)<br>
   **/
  [DescriptionAttribute("String that indentifies a vendor to the IRS.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String TaxIdentity {
    get  {
      return ibq41n.a(obj.b());
    }
    set  {
      try {
        obj.g(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Reference to terms of payment.<p>
   * Get or Set the TermsName property. . <br>
   * <br>
   * Terms Name<br>
   * <br>
   **/
  [DescriptionAttribute("Reference to terms of payment.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String TermsName {
    get  {
      return ibq41n.a(obj.n());
    }
    set  {
      try {
        obj.r(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Reference to terms of payment.<p>
   * Get or Set the TermsId property. . <br>
   * <br>
   * Terms Name<br>
   * <br>
   **/
  [DescriptionAttribute("Reference to terms of payment.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String TermsId {
    get  {
      return ibq41n.a(obj.h());
    }
    set  {
      try {
        obj.k(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Vendor's name.<p>
   * Get or Set the VendorName property. . <br>
   * <br>
   * Name Reference<br>
   * Name Of Vendor<br>
   **/
  [DescriptionAttribute("Vendor's name.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String VendorName {
    get  {
      return ibq41n.a(obj.d());
    }
    set  {
      try {
        obj.a(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Reference to the type of vendor.<p>
   * Get or Set the VendorTypeId property. . <br>
   * <br>
   * Reference to the type of vendor.<br>
   * <br>
   **/
  [DescriptionAttribute("Reference to the type of vendor.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String VendorTypeId {
    get  {
      return ibq41n.a(obj.p());
    }
    set  {
      try {
        obj.n(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }

  /**
   * Reference to the type of vendor.<p>
   * Get or Set the VendorTypeName property. . <br>
   * <br>
   * Reference to the type of vendor.<br>
   * <br>
   **/
  [DescriptionAttribute("Reference to the type of vendor.")]
  [BrowsableAttribute(true)]
  [CategoryAttribute("Vendor")]
  [DefaultValueAttribute("")]
  public String VendorTypeName {
    get  {
      return ibq41n.a(obj.o());
    }
    set  {
      try {
        obj.j(ibq41n.a(value));
      }
      catch (ibq41ea e) {
        throw new IBizQBVendorException(e);
      }
    }
    
  }


  /**
   * Look up a configuration setting.<p>
   * This method is used to "talk" to the internal controls.
   **/
  public String Config(String configurationString) {
    try {
      // Both the setting name and the result pass through the library's string form. A setting the
      // library rejects surfaces as IBizQBVendorException.
      return ibq41n.a(obj.bj(ibq41n.a(configurationString)));
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Add or update a Vendor record.<p>
   * This method is used to Add or Update a Vendor record in QuickBooks.<br>
   **/
  public void Add() {
    try {
      // Sends the current property values as a new record. Read QBResponseAggregate or RefId
      // afterwards for the result.
      obj.ai();
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Deletes a Vendor in QuickBooks.<p>
   * This method is used to delete a Vendor in QuickBooks.<br>
   **/
  public void Delete() {
    try {
      obj.a7();
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Gets a Vendor by Id (System reference id).<p>
   * This method is used to get a Vendor from QuickBooks based on the Id. If unsuccessful an exception will be returned.
   **/
  public void Get(String id) {
    try {
      // Loads the record with this id into the properties, replacing the values they held.
      obj.b(ibq41n.a(id));
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Reset the Vendor object properties.<p>
   * This method resets all of the component's properties to their default values.
   **/
  public void Reset() {
    try {
      // Sets the properties back to their default values.
      obj.da();
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Opens a connection to QB.<p>
   * This method is used to initialize the connection to QuickBooks.<br>
   **/
  public void OpenQBConnection() {
    try {
      obj.b1();
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Closes the connection to QB.<p>
   * This method is used to close a connection to QB. Call OpenQBConnection to reopen the connection.<br>
   **/
  public void CloseQBConnection() {
    try {
      obj.b4();
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Imports a Vendor from XML.<p>
   * This method is used to map an XML aggregate to the properties of the Vendor component.<br>
   **/
  public void AXMImport(String XMLData) {
    try {
      // Maps the XML onto the properties. It does not contact QuickBooks.
      obj.am(ibq41n.a(XMLData));
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Exports a Vendor as XML.<p>
   * This method is used to create XML representation of the Vendor record based on the component properties.<br>
   **/
  public String AXMExport() {
    try {
      // Builds XML from the current properties only.
      return ibq41n.a(obj.ae());
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Generates a Request to be sent to QuickBooks.<p>
   * This method is used to create the QBXML request that is to be sent to QuickBooks.
   **/
  public void WebExport() {
    try {
      obj.a4();
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Returns the status of the SendRequest.<p>
   * Returns the status of the provided RequestId<br>
   **/
  public String CheckRequestStatus(String requestId) {
    try {
      return ibq41n.a(obj.ar(ibq41n.a(requestId)));
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Gets a QuickBooks custom field value.<p>
   * GetCustomField reads a custom field value.<br>
   **/
  public String GetCustomField(String fieldName) {
    try {
      return ibq41n.a(obj.al(ibq41n.a(fieldName)));
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Sets a QuickBooks custom value.<p>
   * SetCustomField assigns a custom field value.<br>
   **/
  public void SetCustomField(String fieldName, String fieldValue) {
    try {
      // The name and the value are both converted before the call. Errors are rethrown as
      // IBizQBVendorException.
      obj.b(ibq41n.a(fieldName), ibq41n.a(fieldValue));
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Gets Vendor by Vendor Name.<p>
   * This method is used to get Vendor by Vendor Name string. If unsuccessful an exception will be returned.<br>
   **/
  public void GetByName(String fullName) {
    try {
      // Looks the record up by its full name instead of by RefId.
      obj.c(ibq41n.a(fullName));
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /**
   * Updates a Vendor in QuickBooks.<p>
   * This method is used to save a paticular Vendor.<br>
   **/
  public void Update() {
    try {
      // Sends the changed properties for the record already loaded.
      obj.aj();
    }
    catch (ibq41ea e) {
      throw new IBizQBVendorException(e);
    }
  }

  /// <summary>
  /// Static, so every instance locks and unlocks LicenseManager with the same key.
  /// </summary>
  private static readonly Object licenseManagerLock = new Object();

  public delegate void OnErrorHandler(Object sender, VendorErrorEventArgs e);
  public delegate void OnStatusHandler(Object sender, VendorStatusEventArgs e);
  public delegate void OnWarningHandler(Object sender, VendorWarningEventArgs e);
  private License license = null;

  /**
   * Information about errors during data delivery.<p>
   * The ErrorCode contains an error code.<br>
   * The Description contains a textual description of the error.<br>
   **/
  private OnErrorHandler errorHandler = null;
  [DescriptionAttribute("Information about errors during data delivery.")]
  public event OnErrorHandler OnError {
    // Synchronized add and remove lock the instance, so subscribers changing from several threads
    // cannot lose a handler through a lost update. The event methods above read the field without
    // taking that lock.
    [MethodImpl(MethodImplOptions.Synchronized)]
    add {
      errorHandler += value;
    }
    [MethodImpl(MethodImplOptions.Synchronized)]
    remove {
      errorHandler -= value;
    }
  }
  /**
   * Shows the progress of the QuickBooks connection.<p>
   * The Message parameter indicates the kind of the information associated with the event.<br>
   **/
  private OnStatusHandler statusHandler = null;
  [DescriptionAttribute("Shows the progress of the QuickBooks connection.")]
  public event OnStatusHandler OnStatus {
    [MethodImpl(MethodImplOptions.Synchronized)]
    add {
      statusHandler += value;
    }
    [MethodImpl(MethodImplOptions.Synchronized)]
    remove {
      statusHandler -= value;
    }
  }
  /**
   * Fired when a warning occurs.<p>
   * The Code and Description describe the warning.<br>
   **/
  private OnWarningHandler warningHandler = null;
  [DescriptionAttribute("Fired when a warning occurs.")]
  public event OnWarningHandler OnWarning {
    [MethodImpl(MethodImplOptions.Synchronized)]
    add {
      warningHandler += value;
    }
    [MethodImpl(MethodImplOptions.Synchronized)]
    remove {
      warningHandler -= value;
    }
  }

  /**
   * If set to a valid Control, all event calls are synchronized through it.<p>
   * Use this property to set the control through which event calls to the component are synchronized. For example, if an event is to be fired from a different thread it can be marshaled back to the current thread of the user interface by setting this property to the user interface control.<br>
   **/
  private Control invoker = null;
  /// <summary>
  /// A null value, the default, makes events fire on whatever thread raised them. Handlers then
  /// must not touch controls directly.
  /// </summary>
  [DescriptionAttribute("If set to a valid Control, all event calls are synchronized through it.")]
  [BrowsableAttribute(true)]
  public Control InvokeThrough {
    get {
      return invoker;
    }
    // There is no check here. The control is only tested when an event fires, through
    // InvokeRequired.
    set {
      invoker = value;
    }
  }



  /// <summary>
  /// Kept apart from the try/catch in GetHttpContext. This keeps the System.Web access inside a
  /// method whose failure the caller can catch.
  /// </summary>
  private static Object GetHttpContextBase() {
    Object ctx = System.Web.HttpContext.Current;
    return ctx;
  }

  /// <summary>
  /// HttpContext.Current can fail outside ASP.NET, for example when System.Web cannot be loaded.
  /// Any failure is treated as "no web request".
  /// </summary>
  private static Object GetHttpContext() {
    try {
    return GetHttpContextBase();
    } catch {}
    return null;
  }

  private static Boolean FromLocalHostBase() {
    Object httpctx = GetHttpContext();
    if (httpctx != null) {
      try {
        System.Web.HttpContext HttpCtx = (System.Web.HttpContext)httpctx;
        // Compares only against the first address the host name resolves to. A request from the
        // server's other addresses is not matched by this line.
        string serverip = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
        if (HttpCtx.Request.UserHostAddress.Equals(serverip)) return true; //Traffic originating from hosting server is always allowed.
        // Any 127.0.0.x address counts as local. IPv6 loopback does not match this prefix.
        if (HttpCtx.Request.UserHostAddress.StartsWith("127.0.0.")) return true; //Traffic originating from localhost is always allowed.
      } catch (Exception) {}
    }
    return false;
  }

  /// <summary>
  /// Any failure, including a DNS error, gives false, so the normal license check is used.
  /// </summary>
  private static Boolean FromLocalHost() {
    try {
    return FromLocalHostBase();
    } catch {}
    return false;
  }

  /// <summary>
  /// The cast picks the IContainer overload over the string one, since a bare null would be
  /// ambiguous between them.
  /// </summary>
  public Vendor() : this((System.ComponentModel.IContainer)null) { }
  public Vendor(System.ComponentModel.IContainer container) : this(container,null) {}
  public Vendor(String initstr) : this(null,initstr) {}

  /// <summary>
  /// Every property and method of this component forwards to this object. MyDispose disposes it.
  /// </summary>
  internal ibq41e3 obj = null;

  /// <summary>
  /// Design-time only: the property exists to host the About editor in the property grid. It always
  /// returns an empty string and ignores any value set.
  /// </summary>
  [ParenthesizePropertyName(true), Editor(typeof(nsoftware.IBizQB.AboutVendorTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
  public string About{
    get{ string about = ""; return about;}
    set{}
  }


  /// <summary>
  /// The license is released and set to null first, so a second Dispose does not dispose it again.
  /// </summary>
  private void MyDispose() {
    if (license != null) {
       license.Dispose();
       license = null;
     }
     // There is no null check here. The constructor always creates obj before anything else can
     // fail.
     obj.Dispose();
  }

  /// <summary>
  /// The finally block makes sure the base Component still unregisters from its container when
  /// disposing the inner object throws.
  /// </summary>
  protected override void Dispose(bool disposing) {
    try { MyDispose(); }
    finally { base.Dispose(disposing); }
  }
}
}
