using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

using nsoftware.core;
using nsoftware.core.j2cs;
namespace nsoftware.IBizQB
{
    /// <summary>
    ///	    <p>The Qblists component synchronizes data with QuickBooks as lists. Qblists is used to work with the 
    ///     lists in a QuickBooks file.</p>
    /// 	 </summary>
    /// <example>
    ///<para><b>Example:</b></para>
    ///<para>This program sets up a QBLists component to work on IPP, then connects and extracts all the details
    ///of a  given item. </para>
    ///<code>
    ///	Qblists control = new Qblists();
    ///
    /// // Connect to IPP
    /// control.QBConnectionMode = QblistsQBConnectionModes.cmIPP;
    /// control.QBConnectionString = @"Url=https://sandbox.example/v3;ConsumerKey=YOUR_CONSUMER_KEY;ConsumerSecret=YOUR_CONSUMER_SECRET;SignatureMethod=HMAC;Token=YOUR_ACCESS_TOKEN;TokenSecret=YOUR_TOKEN_SECRET;UseOauth2=";
    /// control.OpenQBConnection();
    ///
    /// control.Get("LIST123");
    /// Console.WriteLine(control.QBName);
    ///
    /// control.CloseQBConnection();
    ///
    /// [VB.NET]
    /// Dim control As New Qblists()
    ///
    /// ' Connect to IPP
    /// control.QBConnectionMode = QblistsQBConnectionModes.cmIPP
    /// control.QBConnectionString = "Url=https://sandbox.example; ConsumerKey=YOUR_CONSUMER_KEY; ConsumerSecret=YOUR_CONSUMER_SECRET; SignatureMethod=HMAC; Token=YOUR_ACCESS_TOKEN; TokenSecret=YOUR_TOKEN_SECRET;UseOauth2="
    /// control.OpenQBConnection()
    ///
    /// control.Get("LIST123")
    /// Console.WriteLine(control.QBName)
    ///
    /// control.CloseQBConnection()
    ///</code>
    /// </example>
    [LicenseProvider(typeof(QblistsExtraValues))]
    [DefaultEvent("OnWarning")]
    public class Qblists : System.ComponentModel.Component, nsoftware.core.ibq41c {
        internal ibq41f obj = null;

        private static readonly object licenseManagerLock = new object();

        #region Local

        private License lob = null;

        private System.Windows.Forms.Control invoker = null;

        #endregion 

        #region Events

        #region OnError

        /// <summary>
        /// The event delegate for the OnError event of the Qblists class.
        ///</summary>
        public delegate void OnErrorHandler(object sender, QblistsErrorEventArgs e);
        private OnErrorHandler ahg;
        /// <summary>
        /// Fired when information is available about errors during data delivery.
        /// </summary>
        [Description("Information about errors during data delivery.")]
        public event OnErrorHandler OnError {
            [MethodImpl(MethodImplOptions.Synchronized)] add { ahg+=value; }
            [MethodImpl(MethodImplOptions.Synchronized)] remove { ahg-=value; }
        }

        #endregion

        #region OnStatus

        /// <summary>
        /// The event delegate for the OnStatus event of the Qblists class.
        ///</summary>
        public delegate void OnStatusHandler(object sender, QblistsStatusEventArgs e);
        private OnStatusHandler ahh;
        /// <summary>
        /// Fired when there is progress to report while connecting to QuickBooks.
        /// </summary>
        [Description("Shows the progress of the QuickBooks connection.")]
        public event OnStatusHandler OnStatus {
            [MethodImpl(MethodImplOptions.Synchronized)] add { ahh+=value; }
            [MethodImpl(MethodImplOptions.Synchronized)] remove { ahh-=value; }
        }

        #endregion

        #region OnWarning

        /// <summary>
        /// The event delegate for the OnWarning event of the Qblists class.
        ///</summary>
        public delegate void OnWarningHandler(object sender, QblistsWarningEventArgs e);
        private OnWarningHandler ahi;
        /// <summary>
        /// Fired when a warning is received.
        /// </summary>
        [Description("Fired when a warning occurs.")]
        public event OnWarningHandler OnWarning {
            [MethodImpl(MethodImplOptions.Synchronized)] add { ahi+=value; }
            [MethodImpl(MethodImplOptions.Synchronized)] remove { ahi-=value; }
        }

        #endregion

        #region Event Dispatch

        /// <summary>
        /// Raises OnError. With InvokeThrough set and called off its thread, the handler is
        /// marshalled to the control's thread. This thread then waits in 10 ms steps until the
        /// handler finishes, so event order and blocking match a direct call.
        /// </summary>
        void EventSink.b(int errorCode, ibq41n description) {
            if (ahg != null) {
                QblistsErrorEventArgs args = new QblistsErrorEventArgs();
                args._ErrorCode = errorCode;
                args._Description = ibq41n.a(description);
                try {
                    if (invoker != null && invoker.InvokeRequired) {
                        IAsyncResult pending = invoker.BeginInvoke(ahg, new object[] { this, args });
                        while (!pending.IsCompleted) {
                            pending.AsyncWaitHandle.WaitOne(10);
                        }
                        // EndInvoke rethrows any exception the handler threw on the control's
                        // thread, so both paths reach the same catch.
                        invoker.EndInvoke(pending);
                    } else {
                        ahg(this, args);
                    }
                }
                catch (Exception handlerError) {
                    // A handler exception is rethrown as a core exception only when obj.c9() is
                    // false; otherwise it is dropped.
                    ibq41ea wrapped = new ibq41ea(handlerError);
                    if (!obj.c9()) {
                        throw wrapped;
                    }
                }
            }
        }

        /// <summary>
        /// Raises OnStatus with the same marshal-and-wait scheme as OnError.
        /// </summary>
        void EventSink.a(ibq41n message) {
            if (ahh != null) {
                QblistsStatusEventArgs args = new QblistsStatusEventArgs();
                args._Message = ibq41n.a(message);
                try {
                    if (invoker != null && invoker.InvokeRequired) {
                        IAsyncResult pending = invoker.BeginInvoke(ahh, new object[] { this, args });
                        while (!pending.IsCompleted) {
                            pending.AsyncWaitHandle.WaitOne(10);
                        }
                        invoker.EndInvoke(pending);
                    } else {
                        ahh(this, args);
                    }
                }
                catch (Exception handlerError) {
                    ibq41ea wrapped = new ibq41ea(handlerError);
                    if (!obj.c9()) {
                        throw wrapped;
                    }
                }
            }
        }

        /// <summary>
        /// Raises OnWarning with the same marshal-and-wait scheme as OnError.
        /// </summary>
        void EventSink.a(int code, ibq41n description) {
            if (ahi != null) {
                QblistsWarningEventArgs args = new QblistsWarningEventArgs();
                args._Code = code;
                args._Description = ibq41n.a(description);
                try {
                    if (invoker != null && invoker.InvokeRequired) {
                        IAsyncResult pending = invoker.BeginInvoke(ahi, new object[] { this, args });
                        while (!pending.IsCompleted) {
                            pending.AsyncWaitHandle.WaitOne(10);
                        }
                        invoker.EndInvoke(pending);
                    } else {
                        ahi(this, args);
                    }
                }
                catch (Exception handlerError) {
                    ibq41ea wrapped = new ibq41ea(handlerError);
                    if (!obj.c9()) {
                        throw wrapped;
                    }
                }
            }
        }

        #endregion

        #endregion

        #region Public Methods

        #region Config

        /// <summary>
        /// Sets or retrieves a configuration setting.
        ///</summary>
        ///<remarks>
        /// Config is a generic method available in every class. It is used to set and retrieve configuration settings
        /// for the component.
        /// <p>&nbsp;</p>
        /// As a getter method it can be used to retrieve the values for configuration settings that are not
        /// implemented as properties.
        /// <p>&nbsp;</p>
        /// As a setter method it can be used to set configuration settings; use of this method, however, is not
        /// needed in most components.
        /// <p>&nbsp;</p>
        /// To get the value of a setting, config should be called with only the configuration name as a parameter;
        /// for example: <i>object</i>.config("UseDaylightSavings"). The value of the configuration setting will be
        /// returned and may then be used as needed.
        /// <p>&nbsp;</p>
        /// To set the value of a configuration setting, config should be called with a string containing the configuration name
        /// and value separated by the '=' character. For example, to set the aforementioned configuration setting, config
        /// should be called with the string "UseDaylightSavings=true".
        /// <p>&nbsp;</p>
        /// Multiple configuration settings may also be set by one call of the config method. These configuration settings
        /// should be separated in the parameter string by the CRLF characters.
        /// <p>&nbsp;</p>
        /// A configuration setting is similar to a property, but it is not intended for use by most
        /// developers. Instead, it is used for experts who want to make use of various off-by-default
        /// features, for test/debug features, or for banned features.
        /// <p>&nbsp;</p>
        /// Refer to the <A HREF="config.html" TARGET="contents">Configuration Settings</A> document
        /// for more information.
        /// <p>&nbsp;</p>
        /// <p><B>MultiTransferMaxSize:</B>When this setting is a positive non-zero number, the client can instruct QB that the responses must fit in a message of that size
        /// (in bytes) which will prompt QuickBooks Desktop to split the response across as many transfers as it requires.
        /// It is very important to understand that when the StatusSeverity = "Info" and StatusCode = "3100",
        /// the response has not fully transferred and therefore you will get no or incomplete data. It is the client programmer's responsibility
        /// to correctly loop through the transfers until they fully consume the response as indicated by the presence of statusCode="0" or statusCode="1" in the response.</p>
        ///</remarks>
        public string Config(string configurationString) {
            try {
            // Strings are converted to the core string type going in and back coming out. Core
            // failures surface as IBizQBQblistsException, as in every public method below.
            return ibq41n.a(obj.bj(ibq41n.a(configurationString)));
            }
            catch(ibq41ea ex) {
                throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region Add

        /// <summary>
        /// Adds a list entity to QuickBooks.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void Add() {
            try {
            // Sends the current property values as an add request.
            obj.ai();
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region Delete

        /// <summary>
        /// Deletes a list entity from QuickBooks.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void Delete() {
            try {
            obj.a7();
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region Get

        /// <summary>
        /// Get a list entity from QuickBooks by specifying its EntityId.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void Get(string id) {
            try {
            // The id is passed through as given; whether it is empty or unknown is checked by the
            // core, not here.
            obj.b(ibq41n.a(id));
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region Reset

        /// <summary>
        /// Returns all the object properties to their default values.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void Reset() {
            try {
            obj.da();
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region OpenQBConnection

        /// <summary>
        /// Opens a connection to QuickBooks.
        ///</summary>
        ///<remarks>
        /// A connection must be opened before any other requests can be made to the QB object.
        ///</remarks>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void OpenQBConnection() {
            try {
            obj.b1();
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region CloseQBConnection

        /// <summary>
        /// Closes an already open connection to QuickBooks.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void CloseQBConnection() {
            try {
            obj.b4();
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region AXMImport

        /// <summary>
        /// Send a raw XML message to OHP.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void AXMImport(string XMLData) {
            try {
            obj.am(ibq41n.a(XMLData));
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region AXMExport

        /// <summary>
        /// Retrieve a raw XML message from OHP.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public string AXMExport() {
            try {
            return ibq41n.a(obj.ae());
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region WebExport

        /// <summary>
        /// Export the payload as a webpage.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void WebExport() {
            try {
            obj.a4();
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region CheckRequestStatus

        /// <summary>
        /// Gets the results for a previously made request.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public string CheckRequestStatus(string requestId) {
            try {
            return ibq41n.a(obj.ar(ibq41n.a(requestId)));
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region GetCustomField

        /// <summary>
        /// Extract a custom field from the response.
        ///</summary>
        public string GetCustomField(string fieldName) {
            try {
            return ibq41n.a(obj.al(ibq41n.a(fieldName)));
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region SetCustomField

        /// <summary>
        /// Set up a custom field to associate with the payload.
        ///</summary>
        public void SetCustomField(string fieldName, string fieldValue) {
            try {
            obj.b(ibq41n.a(fieldName), ibq41n.a(fieldValue));
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region GetByName

        /// <summary>
        /// Get a list entity from QuickBooks by specifying its fully qualified listname.
        ///</summary>
        ///<remarks>
        /// <p>For example if you want to return information about a department named "Sales" that is a subdepartment of "Marketing"
        /// Set FullName="Marketing:Sales"</p>
        /// <p>For Classes in CompanyFile versions before QuickBooks 5, the syntax for fullname is "parentclassname:classname"</p>
        ///</remarks>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void GetByName(string fullName) {
            try {
            // fullName uses colon-separated parent:child names, e.g. "Marketing:Sales".
            obj.c(ibq41n.a(fullName));
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #region Update

        /// <summary>
        /// Update a list entity in QuickBooks.
        ///</summary>
        /// <exception cref="IBizQBQblistsException"></exception>
        public void Update() {
            try {
            obj.aj();
            }
            catch(ibq41ea ex) {
              throw new IBizQBQblistsException (ex);
            }
            
        }

        #endregion

        #endregion

        #region Initialization

        /// <summary>
        /// Keeps the System.Web reference in its own method. A failure to resolve that assembly
        /// then surfaces when this is called, inside the try of GetHttpContext, rather than in its
        /// caller.
        /// </summary>
        private static object GetHttpContextBase() {
            object o = System.Web.HttpContext.Current;
            return o;
        }

        /// <summary>
        /// Returns null outside ASP.NET or when System.Web cannot be used, so callers need only a
        /// null check.
        /// </summary>
        private static object GetHttpContext() {
            try {
                return GetHttpContextBase();
            } catch {
                return null;
            }
        }

        /// <summary>
        /// True only for a web request whose client address equals the first resolved address of
        /// this host or begins with 127.0.0. Any error counts as not local.
        /// </summary>
        private static bool FromLocalHostBase() {
            object ctxobj = GetHttpContext();
            if (ctxobj != null) {
                try {
                    System.Web.HttpContext ctx = (System.Web.HttpContext) ctxobj;
                    // Only the first address of the host name is compared; a request arriving on
                    // another local address is not treated as local.
                    string lhost = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
                    if (ctx.Request.UserHostAddress.Equals(lhost))
                        return true;
                    if (ctx.Request.UserHostAddress.StartsWith("127.0.0."))
                        return true;
                } catch (Exception) {
                }
            }
            return false;
        }

        /// <summary>
        /// A second guard so that nothing thrown while probing the request can escape the
        /// constructor.
        /// </summary>
        private static bool FromLocalHost() {
            try {
                return FromLocalHostBase();
            } catch {
                return false;
            }
        }

        /// <summary>
        /// Creates a new Qblists object with default property values.
        ///</summary>
        public Qblists() : this(null, null) {}

        /// <summary>
        /// Creates a new Qblists object in a container with default property values.
        ///</summary>
        public Qblists(System.ComponentModel.IContainer container) : this(container, null) {}

        /// <summary>
        ///	Creates a new Qblists with property values specified by <i>initstr</i>.
        ///</summary>
        public Qblists(string initstr): this(null, initstr) {}

        /// <summary>
        ///	Creates a new Qblists with property values specified by <i>initstr</i>.
        ///</summary>
        public Qblists(System.ComponentModel.IContainer container, string initstr) {

            // Registering with the container lets the container dispose this component.
            if (container != null) {
                container.Add(this);
            }

            #region Begin Standard Init

            try {

                // These defaults match the DefaultValue attributes: IsActive true, IsTaxable
                // false, ListType 0 and empty strings. Change them together, or designer
                // serialization will skip or add values wrongly.
                obj = new ibq41f(this, this);
                obj.b(true);
                obj.a(false);
                obj.b(0);

                obj.j(ibq41n.a(""));
                obj.g(ibq41n.a(""));
                obj.k(ibq41n.a(""));
                obj.d(ibq41n.a(""));
                obj.i(ibq41n.a(""));
                obj.db(ibq41n.a(""));
                obj.au(ibq41n.a(""));
                ((ibq41ep)obj).an(0);

                obj.a(ibq41n.a(""));
                obj.h(ibq41n.a(""));
                obj.e(ibq41n.a(""));
                obj.f(ibq41n.a(""));
            } catch (ibq41ea ex) {

            }
            #endregion

            // An init string takes the place of LicenseManager validation entirely.
            if (initstr != null) {
                ibq41dh.a(93, typeof(Qblists), initstr);
            } else if (!FromLocalHost()) {
                // Under ASP.NET at runtime, validation runs against a substitute licence context.
                // The global CurrentContext is swapped under a lock on typeof(LicenseManager) so
                // concurrent constructors do not see each other's context.
                if (GetHttpContext() != null && LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime) {
                    LicenseContext currentContext;

                    lock (typeof(LicenseManager)) {
                        currentContext = LicenseManager.CurrentContext;
                        try {
                            LicenseManager.CurrentContext = new ibq41cp();

                            // Require manual locking and Unlocking when changing the LicenseManager.CurrentContext.
                            LicenseManager.LockContext(licenseManagerLock);

                            LicenseManager.Validate(typeof(Qblists), this);
                        }
                        catch (Exception) {
                            int errorCode = 0;
                            // If validation throws, this lookup is used instead, and the exception
                            // does not propagate.
                            ibq41dh.a(93, typeof(Qblists), ref errorCode);
                        }
                        finally {
                            // Unlock must come before the context is restored; setting
                            // CurrentContext while locked with another object throws.
                            LicenseManager.UnlockContext(licenseManagerLock);
                            LicenseManager.CurrentContext = currentContext;
                        }
                    }
                } else {

                    // The licence is kept so Dispose can release it.
                    lob = LicenseManager.Validate(typeof(Qblists), this);
                }
            }

        }

        #endregion

        #region Dispose

        private void MyDispose() {


            // Nulling lob makes a repeated dispose skip the licence; obj.Dispose is still called
            // each time.
            if (lob != null) {
                lob.Dispose();
                lob = null;
            }


            obj.Dispose();

        }

        /// <summary>
        /// Disposes of the component.
        ///</summary>
        protected override void Dispose(bool disposing) {
            try {
                this.MyDispose();
            } finally {
                // The finally ensures the base Component disposal and container removal run even
                // if the core dispose throws.
                base.Dispose(disposing);
            }
        }

        #endregion

        #region Properties

        #region About

        /// <summary>
        /// About the component.
        ///</summary>
        /// <remarks>
        /// Displays an icon that shows the About box when clicked.
        ///</remarks>
        [EditorAttribute(typeof(AboutQblistsTypeEditor), typeof(System.Drawing.Design.UITypeEditor))]
        [ParenthesizePropertyName(true)]
        public string About {
            // Always empty and ignores writes; it exists only to host the About editor in the
            // property grid.
            get {
                return "";
            }
            set {}
        }
        #endregion

        #region InvokeThrough

        /// <summary>
        /// If set to a valid Control, all event calls are synchronized through it.
        ///</summary>
        [Browsable(true)]
        [Description("If set to a valid Control, all event calls are synchronized through it.")]
        public System.Windows.Forms.Control InvokeThrough {
            get {
                return invoker;
            }
            set {
                // Null, or a control whose handle needs no invoke, makes events run on the thread
                // that raised them.
                invoker = value;
            }
        }

        #endregion

        #region IsActive

        /// <summary>
        /// Whether or not entity is active.
        ///</summary>
        ///<remarks>
        /// <p><i>Value     Description</i></p>
        /// <p>false     Entity is not visible in QuickBooks</p>
        /// <p>true     Entity is visible in QuickBooks</p>
        ///</remarks>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Whether or not entity is active.")]
        [DefaultValue(true)]
        public bool IsActive {
            get {
                return obj.j();
            }
            set {
                try {
                    obj.b(value);
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region IsTaxable

        /// <summary>
        /// Indicates whether sales tax is charged.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Indicates whether sales tax is charged.")]
        [DefaultValue(false)]
        public bool IsTaxable {
            get {
                return obj.g();
            }
            set {
                try {
                    obj.a(value);
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region ListType

        /// <summary>
        /// Indicates the type of List Object to add or query.
        ///</summary>
        ///<remarks>
        /// <p><i>Value     Constant     Description</i></p>
        /// <p>0     qblistltBilingTage     List tag for Biling tage</p>
        /// <p>1     qblistltClass     Class List</p>
        /// <p>2     qblistltCurrency     List of curencies</p>
        /// <p>3     qblistltCustomerMsg     List of custermer messages </p>
        /// <p>4     qblistltDepartments     List of department</p>
        /// <p>5     qblistltEmployeeEarning     List of employee earning</p>
        /// <p>6     qblistltFixedAssentItems     List of fixed asset items</p>
        /// <p>7     qblistltOtherNames     List of other names</p>
        /// <p>8     qblistltPaymentMethods     List of payment methods</p>
        /// <p>9     qblistTagsTypes      List of tags type</p>
        /// <p>10     qblistTaxCode     List of tax code</p>
        /// <p>11     qblistTerms     List of terms</p>
        /// <p>12     qblistVehicle     List of vehicle</p>
        ///
        ///  QBFC extends various List interface classes to provide both Customer and Job data
        ///  management and the ability to add a single list item, modify a single list item,
        ///  delete a single list item, and find a list item given a list ID.  The
        ///  BillPaymentList class, for example, extends the IBillPaymentList and
        ///  ISalesRepList interfaces.
        ///
        ///  <b>Field types</b>
        ///  <i>SalesRepRef</i>
        ///  <i>ClassRef</i>
        ///</remarks>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Indicates the type of List Object to add or query.")]
        [DefaultValue(QblistsListTypes.ltNotSet)]
        public QblistsListTypes ListType {
            get {
                // The core int is cast straight to the enum; values outside the defined list pass
                // through unchecked here.
                return (QblistsListTypes) obj.i();
            }
            set {
                try {
                    obj.b((int) value);
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region ParentId

        /// <summary>
        /// Parent Id for this object.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Parent Id for this object.")]
        [DefaultValue("")]
        public string ParentId {
            get {
                return ibq41n.a(obj.n());
            }
            set {
                try {
                    obj.j(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region ParentName

        /// <summary>
        /// Parent Name for this object.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Parent Name for this object.")]
        [DefaultValue("")]
        public string ParentName {
            get {
                return ibq41n.a(obj.l());
            }
            set {
                try {
                    obj.g(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region PayrollAccountId

        /// <summary>
        /// Expense account Id.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Expense account Id.")]
        [DefaultValue("")]
        public string PayrollAccountId {
            get {
                return ibq41n.a(obj.k());
            }
            set {
                try {
                    obj.k(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region PayrollAccountName

        /// <summary>
        /// Expense account Name.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Expense account Name.")]
        [DefaultValue("")]
        public string PayrollAccountName {
            get {
                return ibq41n.a(obj.b());
            }
            set {
                try {
                    obj.d(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region PayrollWageType

        /// <summary>
        /// Type type of pay.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Type type of pay.")]
        [DefaultValue("")]
        public string PayrollWageType {
            get {
                return ibq41n.a(obj.c());
            }
            set {
                try {
                    obj.i(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region QBAddRequestAggregate

        /// <summary>
        /// Request aggregate for an Add.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Request aggregate for an Add.")]
        [DefaultValue("")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string QBAddRequestAggregate {
            get {
                // Read-only: produced by the core from the current properties.
                return ibq41n.a(obj.a0());
            }
        }

        #endregion

        #region QBResponseAggregate

        /// <summary>
        /// The last XML response aggregate received from QuickBooks.
        ///</summary>
        ///<remarks>
        ///This messgae can be set or read to retrieve the QBXML direct to and from QuickBooks.
        ///Typically, this will contain the relevant information needed to reconstruct
        /// an object.
        ///</remarks>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("The last XML response aggregate received from QuickBooks.")]
        [DefaultValue("")]
        public string QBResponseAggregate {
            get {
                return ibq41n.a(obj.a6());
            }
            set {
                try {
                    // Setting this replaces the stored response, letting properties be rebuilt
                    // from XML without a request.
                    obj.db(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region QBConnectionString

        /// <summary>
        /// An aggregate consisting of various QuickBooks connection properties.
        ///</summary>
        ///<remarks>
        ///<p>override to connect via RDS:</p>
        ///<p>  set the RemoteHost, RemotePort, and RemotePassword property</p>
        ///<p>Override to connect via IPP:</p>
        ///<p>  set the ConsumerKey, ConsumerSecret, Token, and TokenSecret properties to the corresponding OAuth variables</p>
        ///</remarks>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("An aggregate consisting of various QuickBooks connection properties.")]
        [DefaultValue("")]
        public string QBConnectionString {
            get {
                return ibq41n.a(obj.b2());
            }
            set {
                try {
                    obj.au(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region QBOpenCompanyFile

        /// <summary>
        /// The file currently open in QuickBooks.
        ///</summary>
        [Browsable(false)]
        [Category("QBLists")]
        [Description("The file currently open in QuickBooks.")]
        [DefaultValue("")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string QBOpenCompanyFile {
            get {
                return ibq41n.a(obj.bn());
            }
        }

        #endregion

        #region QBConnectionMode

        /// <summary>
        /// The mode of connection to QuickBooks.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("The mode of connection to QuickBooks.")]
        [DefaultValue(QblistsQBConnectionModes.cmDontCare)]
        public QblistsQBConnectionModes QBConnectionMode {
            get {
                return (QblistsQBConnectionModes) obj.bp();
            }
            set {
                // The mode is stored through the ibq41ep interface of the core object, the same
                // path the constructor uses for its default of 0.
                try {
                    ((ibq41ep)obj).an((int) value);
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region QBRequestId

        /// <summary>
        /// The Id of the next message to be sent to QuickBooks.
        ///</summary>
        ///<remarks>
        ///The Id can be generated by the client, or it can be empty, in which case the component will automatically generate an Id.
        ///</remarks>
        [Browsable(false)]
        [Category("QBLists")]
        [Description("The Id of the next message to be sent to QuickBooks.")]
        [DefaultValue("")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string QBRequestId {
            get {
                return ibq41n.a(obj.bi());
            }
            set {
                try {
                    // An empty value lets the core generate the request Id.
                    obj.at(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region QBXMLVersion

        /// <summary>
        /// The version of QBXML used in the outgoing message.
        ///</summary>
        ///<remarks>
        /// <p>Example: QBXMLVersion = "3.0"</p>
        ///</remarks>
        [Browsable(false)]
        [Category("QBLists")]
        [Description("The version of QBXML used in the outgoing message.")]
        [DefaultValue("3.0")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string QBXMLVersion {
            get {
                return ibq41n.a(obj.bz());
            }
            set {
                try {
                    obj.ak(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region QBName

        /// <summary>
        /// Name of the object.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Name of the object.")]
        [DefaultValue("")]
        public string QBName {
            get {
                return ibq41n.a(obj.e());
            }
            set {
                try {
                    obj.a(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region QBUpdateRequestAggregate

        /// <summary>
        /// Request aggregate for an Update.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Request aggregate for an Update.")]
        [DefaultValue("")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string QBUpdateRequestAggregate {
            get {
                return ibq41n.a(obj.a3());
            }
        }

        #endregion

        #region RefId

        /// <summary>
        /// An alphanumerical identifier generated by the server.
        ///</summary>
        ///<remarks>
        /// ListId is an alphanumerical identifier generated by the server when a list entity is added to the
        /// QuickBooks DB.
        ///</remarks>
        [Browsable(false)]
        [Category("QBLists")]
        [Description("An alphanumerical identifier generated by the server.")]
        [DefaultValue("")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string RefId {
            get {
                // Read-only; it is filled in from the server's response, not set by callers.
                return ibq41n.a(obj.m());
            }
        }

        #endregion

        #region SalesRepEntityId

        /// <summary>
        /// Sales representitive's entity Id.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Sales representitive's entity Id.")]
        [DefaultValue("")]
        public string SalesRepEntityId {
            get {
                return ibq41n.a(obj.d());
            }
            set {
                try {
                    obj.h(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region SalesRepEntityName

        /// <summary>
        /// Sales representitive's entity name.
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Sales representitive's entity name.")]
        [DefaultValue("")]
        public string SalesRepEntityName {
            get {
                return ibq41n.a(obj.f());
            }
            set {
                try {
                    obj.e(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #region TaxCodeDescription

        /// <summary>
        /// Longer explanation of QBName
        ///</summary>
        [Browsable(true)]
        [Category("QBLists")]
        [Description("Longer explanation of QBName")]
        [DefaultValue("")]
        public string TaxCodeDescription {
            get {
                return ibq41n.a(obj.a());
            }
            set {
                try {
                    obj.f(ibq41n.a(value));
                }
                catch(ibq41ea ex) {
                    throw new IBizQBQblistsException (ex);
                }
            }
        }

        #endregion

        #endregion

    }
}
