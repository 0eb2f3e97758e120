/*
 * Exposes a time-tracking record held by an engine object as a designer-friendly .NET Component.
 * Every public property converts strings to and from encoded bytes with PortSockets and forwards
 * them to that engine. Every public method forwards its call and rethrows J2CSException as
 * IBizQBTimetrackingException. The engine reports back through the sink interface, whose
 * implementations raise OnError, OnStatus and OnWarning, either directly or marshalled through
 * InvokeThrough. The constructor sets engine defaults before running license validation, and
 * Dispose releases both the license and the engine.
 */
using System;

using nsoftware.core;
using nsoftware.core.j2cs;
using IEventSink = nsoftware.core.IComponentHost; // this file's event interface
using System.ComponentModel;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using System.Net;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Threading;
using System.Web;

namespace nsoftware.IBizQB {
	/// <summary>
	/// License provider for LicenseManager. In runtime mode it builds a ComponentLicense from a
	/// saved or looked-up key. Otherwise it tries to save a key into the context and hands back an
	/// empty ComponentLicense.
	/// </summary>
	internal class SalesreceiptExtraValues : LicenseProvider{
	public override License GetLicense(LicenseContext context, System.Type type, object instance, bool allowExceptions)
	{
	
		// Receives a status code by reference from runtimeKeys.getKey.
		int licres0=0;
		ComponentLicense licres1=null;
		
		
		if (context!=null) {
			
			// A saved key is only turned into a license in runtime usage mode; design-time
			// contexts skip straight to the save-key branch below.
			if (context.UsageMode == LicenseUsageMode.Runtime) {
				String key;
				key = context.GetSavedLicenseKey(type, null);
				// The slot-42 lookup is only tried when the context holds no saved key and
				// GetEntryAssembly is null, which happens when the process was not started from a
				// managed executable.
				if ((key == null) && (Assembly.GetEntryAssembly() == null)) {
					
					key = runtimeKeys.getKey(42, type, ref licres0);
					
				}
				if (key != null) {
					
					// A terminating zero character is appended to the key before it is encoded to
					// bytes and decoded into license data.
					licres1 = new ComponentLicense(LicenseKeyCodec.decode(PortSockets.getEncodedBytes(key + "\0")));
					
				}
				// The result is recorded for this type even when it is null, so the key store
				// always reflects the latest attempt.
				runtimeKeys.setKey(42, type, licres1);
				if (licres1 != null) {
					return licres1;
				}
				
			}
			
			// Reached in design-time mode or when no runtime license was built. Any exception from
			// the lookup is swallowed, so the designer still receives a license object.
			if (licres1 == null) {
				String key = null;
				try {
					key = runtimeKeys.getKey(42, type, ref licres0);
				} catch (System.Exception e) {
				}
				if (key != null) {
					context.SetSavedLicenseKey(type, key);
				}
			}
			// With a non-null context and no runtime license, the caller gets a ComponentLicense
			// wrapping null instead of null.
			return new ComponentLicense(null);
		}

		// Only a null context reaches here, and licres1 is still null at that point.
		return licres1;
	}
}

	/// <summary>
	/// Property-grid editor that opens a modal About dialog in place of editing a value.
	/// </summary>
	[ComVisible(false)]
	public class AboutSalesreceiptTypeEditor : UITypeEditor {
		public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
			// Set by reference by getKey. A non-zero value replaces the dialog text with the
			// matching error message.
			int errorCode = 0;
			string aboutText = null;
			try {
				// Exceptions are swallowed, so on failure aboutText stays null unless errorCode
				// was set.
				aboutText = runtimeKeys.getKey(42, null, ref errorCode, ref aboutText, false);
			} catch (System.Exception) {
			}
			if (errorCode != 0) {
				aboutText = runtimeKeys.getErrorMessage(errorCode);
			}
			new AboutDialog(aboutText).ShowDialog();
			// Returns an empty string, which keeps the edited property's value empty.
			return "";
		}

		public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
			// The "..." modal button is offered only when the grid is editing a real component
			// instance; otherwise the base style applies.
			if (context != null && context.Instance != null) {
				return UITypeEditorEditStyle.Modal;
			}
			return base.GetEditStyle(context);
		}
	}

		/**
		* TimetrackingErrorEventArgs carries the information for the Error event of Timetracking.
		*/
		public class TimetrackingErrorEventArgs : EventArgs {
			/// <summary>
			/// Filled in by FireError inside this assembly; handlers read it through the get-only
			/// property.
			/// </summary>
			internal int _ErrorCode;
			public int ErrorCode{
			get {
				 	
				int retValue = _ErrorCode;
				return retValue;
				
			}
			}
			internal String _Description;
			public String Description{
			get {
				 	
				String retValue = _Description;
				return retValue;
				
			}
			}

			/// <summary>
			/// Created empty and populated field by field just before the handler runs.
			/// </summary>
			public TimetrackingErrorEventArgs() {
			}
		}

		/**
		* TimetrackingStatusEventArgs carries the information for the Status event of Timetracking.
		*/
		public class TimetrackingStatusEventArgs : EventArgs {
			/// <summary>
			/// Holds the decoded status text assigned by FireStatus.
			/// </summary>
			internal String _Message;
			public String Message{
			get {
				 	
				String retValue = _Message;
				return retValue;
				
			}
			}

			public TimetrackingStatusEventArgs() {
			}
		}

		/**
		* TimetrackingWarningEventArgs carries the information for the Warning event of Timetracking.
		*/
		public class TimetrackingWarningEventArgs : EventArgs {
			/// <summary>
			/// Written by FireWarning from the engine's warning code.
			/// </summary>
			internal int _Code;
			public int Code{
			get {
				 	
				int retValue = _Code;
				return retValue;
				
			}
			}
			/// <summary>
			/// Decoded from the engine's byte string before the event is raised.
			/// </summary>
			internal String _Description;
			public String Description{
			get {
				 	
				String retValue = _Description;
				return retValue;
				
			}
			}

			public TimetrackingWarningEventArgs() {
			}
		}

	/// <summary>
	/// Designer component whose LicenseProvider attribute is what LicenseManager.Validate consults
	/// in the constructor.
	/// </summary>
	[DefaultEvent("OnWarning")]
	[LicenseProvider(typeof(TimetrackingExtraValues))]
	public class Timetracking : Component, IComponentHost {
		/// <summary>
		/// Returns HttpContext.Current, which is null outside an ASP.NET request.
		/// </summary>
		private static object GetHttpContextBase() {
			object retVal = null;
			retVal = HttpContext.Current;
			return retVal;
		}
		
		/// <summary>
		/// Any exception while reaching HttpContext is turned into null, so the caller treats it as
		/// not running in a web request.
		/// </summary>
		private static object GetHttpContext() {
			try {
				return GetHttpContextBase();
			} catch { return null; }
		}
		
		private static bool FromLocalHostBase() {
			object httpContext = GetHttpContext();
			
			if (httpContext != null) {
				try {
					HttpContext context = (HttpContext) httpContext;
				
					// Dns.Resolve on the host name yields the machine's address list, and only
					// element 0 is compared.
					String LocalIP = Dns.Resolve(Dns.GetHostName()).AddressList[0].ToString();
					if (context.Request.UserHostAddress.Equals(LocalIP)) {
						return true;
					}
					if (context.Request.UserHostAddress.StartsWith("127.0.0.")) {
						return true;
					}
				} catch (System.Exception e) {
				}
			}
			// Also reached when there is no HTTP context or when resolution or the request lookup
			// throws.
			return false;
		}
		
		/// <summary>
		/// Second guard so that any failure in the check reports "not local" rather than escaping
		/// the constructor.
		/// </summary>
		private static bool FromLocalHost() {
			try {
				return FromLocalHostBase();
			} catch {
			}
			return false;
		}

	/// <summary>
	/// Handler signatures for the three public events, each taking this component as sender.
	/// </summary>
	public delegate void OnErrorHandler(object sender, TimetrackingErrorEventArgs e);
	public delegate void OnStatusHandler(object sender, TimetrackingStatusEventArgs e);
	public delegate void OnWarningHandler(object sender, TimetrackingWarningEventArgs e);


	/// <summary>
	/// Engine that stores all property values and performs the operations. It is created in the
	/// constructor and disposed in MyDispose.
	/// </summary>
	internal nsoftware.core.TimetrackingCore obj;

	/// <summary>
	/// License returned by LicenseManager.Validate on the non-web path. It stays null when the key
	/// came from initstr, the request is local, or the web path validated.
	/// </summary>
	private License lob = null;

	/// <summary>
	/// All shorter constructors chain into the two-argument constructor.
	/// </summary>
	public Timetracking()
	:
	this(null, null)
	{
	}

	public Timetracking(IContainer container)
	:
	this(container, null)
	{
	}

	public Timetracking(String initstr)
	:
	this(null, initstr)
	{
	}



	/// <summary>
	/// Sets up the engine first and then decides how to license. A non-null initstr is stored as
	/// the key; a local web request skips validation; a web runtime validates under a swapped
	/// license context; anything else calls Validate directly.
	/// </summary>
	public Timetracking(IContainer container, String initstr) {
		
		String lic = initstr;
		// Adding to the container lets the container dispose this component along with the form.
		if (container != null) container.Add(this);

		
		try{
			obj = new TimetrackingCore(this, this);
			// Most writable properties are reset to empty strings, IsBillable to false and the
			// connection mode to 0. A J2CSException from any setter is swallowed, so the remaining
			// setters in the block are skipped.
			obj.setCustomerName(PortSockets.getEncodedBytes(""));
			obj.setCustomerId(PortSockets.getEncodedBytes(""));
			obj.setDuration(PortSockets.getEncodedBytes(""));
			obj.setEmployeeName(PortSockets.getEncodedBytes(""));
			obj.setEmployeeId(PortSockets.getEncodedBytes(""));
			obj.setIsBillable(false);
			obj.setNotes(PortSockets.getEncodedBytes(""));
			obj.setPayrollWageItemName(PortSockets.getEncodedBytes(""));
			obj.setPayrollWageItemId(PortSockets.getEncodedBytes(""));
			obj.setQBResponseAggregate(PortSockets.getEncodedBytes(""));
			obj.setQBConnectionString(PortSockets.getEncodedBytes(""));
			((core.QBConnectionBase)obj).setQBConnectionMode(0);
			obj.setServiceItemName(PortSockets.getEncodedBytes(""));
			obj.setServiceItemId(PortSockets.getEncodedBytes(""));
			obj.setTransactionDate(PortSockets.getEncodedBytes(""));
		}catch(nsoftware.core.J2CSException e){ }

		if (lic != null) {
				// The supplied string is stored as the key for this type under slot 68 and no
				// Validate call is made here.
				runtimeKeys.setKey(68, typeof(Timetracking), lic);
		}
		else {
						// Local web requests return before any validation, leaving lob null.
						if (FromLocalHost())
			return;
			
		if ((GetHttpContext() != null) && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime)) {
				// Locking typeof(LicenseManager) keeps other threads in this process from swapping
				// CurrentContext concurrently.
				lock (typeof(LicenseManager)) {
					LicenseContext lastContext = LicenseManager.CurrentContext;
					try {
						// DesigntimeKeyContext replaces the current context only for the duration
						// of Validate.
						LicenseManager.CurrentContext = new DesigntimeKeyContext();
						// LockContext blocks any other change to CurrentContext until
						// UnlockContext is called with the same object.
						LicenseManager.LockContext(licenseManagerLock);
						// On this path the returned license is not kept, so lob stays null.
						LicenseManager.Validate(typeof(Timetracking), this);
					} catch (System.Exception e) {
						// A validation failure is caught and followed by a slot-68 key lookup. The
						// exception is not rethrown, so construction still completes.
						int licres1 = 0;
						runtimeKeys.getKey(68, typeof(Timetracking), ref licres1);
					} finally {
						// Unlocking must come first, because LicenseManager rejects setting
						// CurrentContext while the context is locked.
						LicenseManager.UnlockContext(licenseManagerLock);
						LicenseManager.CurrentContext = lastContext;
					}
				}
				} else {
						// Validate throws LicenseException when no valid license is found, which
						// aborts construction.
						lob = LicenseManager.Validate(typeof(Timetracking), this);
				}
		}
	}

	/// <summary>
	/// Releases the license once, then disposes the engine on every call.
	/// </summary>
	private void MyDispose() {
		if (lob != null) {
			lob.Dispose();
			// Clearing lob makes a repeated Dispose skip the license.
			lob = null;
		}

		obj.Dispose();
		
	}

	/// <summary>
	/// The finally block makes sure Component's own disposal runs even if disposing the engine
	/// throws.
	/// </summary>
	protected override void Dispose(bool disposing) {
		try {
			MyDispose();
		} finally {
			base.Dispose(disposing);
		}
	}




		[ParenthesizePropertyName(true)]
		[Editor(typeof(AboutTimetrackingTypeEditor), typeof(UITypeEditor))]
		public string About
		{
			// Always empty and the setter ignores input. The property only exists to host the
			// About editor in the property grid, where ParenthesizePropertyName shows it in
			// parentheses.
			get { return ""; }
			set { }
		}

	// Private delegates that are assigned to the public events, and access multicast list.
	private OnErrorHandler aia;
	/// <summary>
	/// Multicast list read by FireStatus; null means no subscribers, and then no event args are
	/// built.
	/// </summary>
	private OnStatusHandler aib;
	/// <summary>
	/// Multicast list read by FireWarning, with the same null check.
	/// </summary>
	private OnWarningHandler aic;

	/**
	* The OnError event is fired when an error is encountered during data delivery.
	*
	* @param sender sender of the event
 	* @param e parameters of the event
	*
	*/
	[Description("Information about errors during data delivery.")]
	public event OnErrorHandler OnError {
		// Synchronized accessors lock the instance, so concurrent add and remove calls cannot lose
		// a handler from the combined delegate.
		[MethodImpl(MethodImplOptions.Synchronized)]
		add { aia += value; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		remove { aia -= value; }
	}
	

	/**
	* The Status event shows the progress of the QuickBooks connection.
	*
	* @param sender sender of the event
 	* @param e parameters of the event
	*
	*/
	[Description("Shows the progress of the QuickBooks connection.")]
	public event OnStatusHandler OnStatus {
		[MethodImpl(MethodImplOptions.Synchronized)]
		add { aib += value; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		remove { aib -= value; }
	}
	

	/**
	* The OnWarning event is fired when a warning occurs.
	*
	* @param sender sender of the event
 	* @param e parameters of the event
	*
	*/
	[Description("Fired when a warning occurs.")]
	public event OnWarningHandler OnWarning {
		[MethodImpl(MethodImplOptions.Synchronized)]
		add { aic += value; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		remove { aic -= value; }
	}
	
    /// <summary>
    /// When null, handlers run on whatever thread the engine fires from.
    /// </summary>
    private Control invoker = null;
    [Description("If set to a valid Control, all event calls are synchronized through it.")]
    [Browsable(true)]
    public Control InvokeThrough {
      get {
        return invoker;
      }
      set {
        // Can be changed at any time; each Fire method reads it when the event occurs.
        this.invoker = value;
      }
    }
	
		// The engine fires its events through EventSink; they reach the handlers below.
		void EventSink.b(int errorCode, ibq41n description) { ((IEventSink)this).FireError(errorCode, description); }
		/// <summary>
		/// Status notifications from the engine are passed to FireStatus, which decodes the bytes.
		/// </summary>
		void EventSink.a(ibq41n message) { ((IEventSink)this).FireStatus(message); }
		/// <summary>
		/// Warnings keep their integer code and go to FireWarning together with the encoded
		/// description.
		/// </summary>
		void EventSink.a(int code, ibq41n description) { ((IEventSink)this).FireWarning(code, description); }

		/// <summary>
		/// Builds the args only when a handler exists, then runs the handler directly or on the
		/// invoker's thread. A handler exception is rethrown as J2CSException unless the engine
		/// reports that event errors are ignored.
		/// </summary>
		void IEventSink.FireError(int errorCode, PortSockets description) {
			
			if (aia != null) {
				TimetrackingErrorEventArgs e = new TimetrackingErrorEventArgs();
				e._ErrorCode = errorCode;
				e._Description = PortSockets.getDecodedString(description);
				try {
				// InvokeRequired is true when the caller is not on the thread that created the
				// control.
				if (invoker != null && invoker.InvokeRequired) {
				  IAsyncResult async = invoker.BeginInvoke(aia, new object[] { this, e });
          // Polls every 10 ms until the posted call finishes. EndInvoke then rethrows any
          // exception the handler raised on the control's thread.
          while (!async.IsCompleted)
            Thread.Sleep(10);
          invoker.EndInvoke(async);
				}
				else
				  aia(this, e);
				} catch (System.Exception ex) {
					J2CSException wrapped = new J2CSException(ex);
					// When event errors are ignored, the handler's exception is discarded and the
					// engine continues.
					if (!obj.isEventErrorIgnored())
						throw wrapped;
				}
			}
		}
	

		/// <summary>
		/// Same dispatch as FireError, carrying only the decoded message.
		/// </summary>
		void IEventSink.FireStatus(PortSockets message) {
			
			if (aib != null) {
				TimetrackingStatusEventArgs e = new TimetrackingStatusEventArgs();
				e._Message = PortSockets.getDecodedString(message);
				try {
				if (invoker != null && invoker.InvokeRequired) {
				  IAsyncResult async = invoker.BeginInvoke(aib, new object[] { this, e });
          while (!async.IsCompleted)
            Thread.Sleep(10);
          invoker.EndInvoke(async);
				}
				else
				  aib(this, e);
				} catch (System.Exception ex) {
					J2CSException wrapped = new J2CSException(ex);
					if (!obj.isEventErrorIgnored())
						throw wrapped;
				}
			}
		}
	

		/// <summary>
		/// Same dispatch as FireError, passing the warning code through unchanged.
		/// </summary>
		void IEventSink.FireWarning(int code, PortSockets description) {
			
			if (aic != null) {
				TimetrackingWarningEventArgs e = new TimetrackingWarningEventArgs();
				e._Code = code;
				e._Description = PortSockets.getDecodedString(description);
				try {
				if (invoker != null && invoker.InvokeRequired) {
				  IAsyncResult async = invoker.BeginInvoke(aic, new object[] { this, e });
          while (!async.IsCompleted)
            Thread.Sleep(10);
          invoker.EndInvoke(async);
				}
				else
				  aic(this, e);
				} catch (System.Exception ex) {
					J2CSException wrapped = new J2CSException(ex);
					if (!obj.isEventErrorIgnored())
						throw wrapped;
				}
			}
		}
	


	/// <summary>
	/// String properties all follow this pattern. The getter decodes the engine's bytes. The setter
	/// encodes the value and turns a J2CSException into IBizQBTimetrackingException through that
	/// class's internal constructor.
	/// </summary>
	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("A reference to the customer or customer job.")]
	public String CustomerName {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getCustomerName());
			return retVal;
		}
		set {
			try {
			obj.setCustomerName(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			// Only J2CSException is translated; any other exception from the engine propagates
			// unchanged.
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("A reference to the customer or customer job.")]
	public String CustomerId {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getCustomerId());
			return retVal;
		}
		set {
			try {
			obj.setCustomerId(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	/// <summary>
	/// Kept as a string and passed to the engine without parsing here.
	/// </summary>
	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("The duration of time.")]
	public String Duration {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getDuration());
			return retVal;
		}
		set {
			try {
			obj.setDuration(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("Reference to employee or subcontractor whose time is being tracked.")]
	public String EmployeeName {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getEmployeeName());
			return retVal;
		}
		set {
			try {
			obj.setEmployeeName(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("Reference to employee or subcontractor whose time is being tracked.")]
	public String EmployeeId {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getEmployeeId());
			return retVal;
		}
		set {
			try {
			obj.setEmployeeId(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	/// <summary>
	/// A boolean needs no byte conversion, so the value goes to the engine unchanged.
	/// </summary>
	[DefaultValue(false),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("Whether or not this time is billable.")]
	public bool IsBillable {
		get {
			bool retVal;
			retVal = obj.getIsBillable();
			return retVal;
		}
		set {
			try {
			obj.setIsBillable(value);
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	/// <summary>
	/// Get-only and hidden from designer serialization, so it is never written into generated form
	/// code.
	/// </summary>
	[DefaultValue(false),
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("Whether or not this time has been billed.")]
	public bool IsBilled {
		get {
			bool retVal;
			retVal = obj.getIsBilled();
			return retVal;
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("Notes about this transaction.")]
	public String Notes {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getNotes());
			return retVal;
		}
		set {
			try {
			obj.setNotes(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("A payment scheme, such as 'Regular Pay'.")]
	public String PayrollWageItemName {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getPayrollWageItemName());
			return retVal;
		}
		set {
			try {
			obj.setPayrollWageItemName(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("A payment scheme, such as 'Regular Pay'.")]
	public String PayrollWageItemId {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getPayrollWageItemId());
			return retVal;
		}
		set {
			try {
			obj.setPayrollWageItemId(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	/// <summary>
	/// Get-only value produced by the engine, with no setter to assign it.
	/// </summary>
	[DefaultValue(""),
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("Request aggregate for an Add.")]
	public String QBAddRequestAggregate {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getQBAddRequestAggregate());
			return retVal;
		}
	}


	/// <summary>
	/// Writable, so a caller can hand the engine a response aggregate directly.
	/// </summary>
	[DefaultValue(""),
	 Category("TimeTracking"),
	 Description("The last XML response aggregate received from QuickBooks."),
     Browsable(true)]
	public String QBResponseAggregate {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getQBResponseAggregate());
			return retVal;
		}
		set {
			try {
			obj.setQBResponseAggregate(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
	 Description("An aggregate consisting of various QuickBooks connection properties."),
     Browsable(true)]
	public String QBConnectionString {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getQBConnectionString());
			return retVal;
		}
		set {
			try {
			obj.setQBConnectionString(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	/// <summary>
	/// Hidden from both the property grid and designer serialization.
	/// </summary>
	[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
	 DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(false),
	 Description("The file currently open in QuickBooks.")]
	public String QBOpenCompanyFile {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getQBOpenCompanyFile());
			return retVal;
		}
	}


	/// <summary>
	/// The getter casts the engine's integer to TimetrackingQBConnectionModes without a range
	/// check, so an unknown number comes back as an undefined enum value.
	/// </summary>
	[DefaultValue(0),
	 Category("TimeTracking"),
	 Description("The mode of connection to QuickBooks."),
     Browsable(true)]
	public TimetrackingQBConnectionModes QBConnectionMode {
		get {
			TimetrackingQBConnectionModes retVal;
			retVal = (TimetrackingQBConnectionModes)obj.getQBConnectionMode();
			return retVal;
		}
		set {
			try {
			((core.QBConnectionBase)obj).setQBConnectionMode((int)value);
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
	 DefaultValue(""),
	 Category("TimeTracking"),
	 Description("The Id of the next message to be sent to QuickBooks."),
     Browsable(false)]
	public String QBRequestId {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getQBRequestId());
			return retVal;
		}
		set {
			try {
			obj.setQBRequestId(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	/// <summary>
	/// Hidden from the grid. The constructor does not set it, so its initial value is whatever the
	/// engine holds.
	/// </summary>
	[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
	 DefaultValue("3.0"),
	 Category("TimeTracking"),
     Browsable(false),
	 Description("The version of QBXML used in the outgoing message.")]
	public String QBXMLVersion {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getQBXMLVersion());
			return retVal;
		}
		set {
			try {
			obj.setQBXMLVersion(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	/// <summary>
	/// Get-only and hidden, read straight from the engine.
	/// </summary>
	[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
	 DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(false),
	 Description("An alphanumerical identifier generated by the server.")]
	public String RefId {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getRefId());
			return retVal;
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("Reference to the type of work being performed.")]
	public String ServiceItemName {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getServiceItemName());
			return retVal;
		}
		set {
			try {
			obj.setServiceItemName(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("Reference to the type of work being performed.")]
	public String ServiceItemId {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getServiceItemId());
			return retVal;
		}
		set {
			try {
			obj.setServiceItemId(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}


	[DefaultValue(""),
	 Category("TimeTracking"),
     Browsable(true),
	 Description("Date of transaction.")]
	public String TransactionDate {
		get {
			string retVal;
			retVal = PortSockets.getDecodedString(obj.getTransactionDate());
			return retVal;
		}
		set {
			try {
			obj.setTransactionDate(PortSockets.getEncodedBytes(value));
			} catch(nsoftware.core.J2CSException e) {
			throw new IBizQBTimetrackingException(e);
			}
		}
	}




  /// <summary>
  /// Sends the encoded configuration string to the engine and returns its decoded reply.
  /// </summary>
  public String Config(string configurationString) {
    try {
  
    
    return PortSockets.getDecodedString(obj.config(PortSockets.getEncodedBytes(configurationString)));
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  /// <summary>
  /// The operation methods below all forward to the engine and wrap J2CSException in the same way
  /// as the property setters.
  /// </summary>
  public void Add() {
    try {
  
    obj.Add();
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  public void Delete() {
    try {
  
    obj.Delete();
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  /// <summary>
  /// The id is encoded to bytes before it is passed to the engine.
  /// </summary>
  public void Get(string id) {
    try {
  
    obj.Get(PortSockets.getEncodedBytes(id));
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  public void Reset() {
    try {
  
    obj.Reset();
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  public void OpenQBConnection() {
    try {
  
    obj.OpenQBConnection();
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  public void CloseQBConnection() {
    try {
  
    obj.CloseQBConnection();
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  /// <summary>
  /// The XML text is encoded before the engine receives it.
  /// </summary>
  public void AXMImport(string XMLData) {
    try {
  
    obj.AXMImport(PortSockets.getEncodedBytes(XMLData));
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  /// <summary>
  /// Returns the engine's byte output decoded into a string.
  /// </summary>
  public string AXMExport() {
    try {
  
    
    return PortSockets.getDecodedString(obj.AXMExport());
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  public void WebExport() {
    try {
  
    obj.WebExport();
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  /// <summary>
  /// Encodes the request id and decodes the status string the engine returns.
  /// </summary>
  public string CheckRequestStatus(string requestId) {
    try {
  
    
    return PortSockets.getDecodedString(obj.CheckRequestStatus(PortSockets.getEncodedBytes(requestId)));
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  /// <summary>
  /// Looks up a field by its encoded name and returns the decoded value.
  /// </summary>
  public string GetCustomField(string fieldName) {
    try {
  
    
    return PortSockets.getDecodedString(obj.GetCustomField(PortSockets.getEncodedBytes(fieldName)));
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }





  /// <summary>
  /// Both name and value are encoded separately before the engine call.
  /// </summary>
  public void SetCustomField(string fieldName, string fieldValue) {
    try {
  
    obj.SetCustomField(PortSockets.getEncodedBytes(fieldName), PortSockets.getEncodedBytes(fieldValue));
      } catch(nsoftware.core.J2CSException e) {
    throw new IBizQBTimetrackingException(e);
  }
  }




  /// <summary>
  /// Static, so every instance passes the same object to LockContext and UnlockContext, as the pair
  /// requires.
  /// </summary>
  private static readonly object licenseManagerLock = new object();
}
}
