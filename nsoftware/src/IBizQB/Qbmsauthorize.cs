/*
 * Wraps a QBMerchantSvcsEngine in a designer-friendly component that exposes card payment settings
 * and results as properties, payment operations as methods, and engine callbacks as .NET events.
 * The constructor builds the engine, seeds each settable property with its declared default, and
 * then validates a license: by key when an init string is given, otherwise through LicenseManager
 * unless the current web request comes from the local host. Every property and method forwards to
 * obj and rethrows ibq41ea as IBizQBQbmsauthorizeException. The explicit EventSink and ibq41ew
 * methods raise the matching events, marshalled through InvokeThrough when it is set. Dispose
 * releases the license object first and then the engine.
 */
namespace nsoftware.IBizQB
{
	using System;
	using System.Runtime.InteropServices;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing.Design;
	using System.Security.Permissions;
	using System.Net;
	using System.Net.Sockets;
	using System.Runtime.CompilerServices;
	using nsoftware.core;
	using nsoftware.core.j2cs;

	/// <summary>
	/// LicenseManager.Validate looks up QbmsauthorizeExtraValues through this attribute when the
	/// constructor validates this type, and designers use OnSSLStatus as the default event to wire
	/// on double-click.
	/// </summary>
	[LicenseProvider(typeof(QbmsauthorizeExtraValues))]
	[DefaultEvent("OnSSLStatus")]
	public class Qbmsauthorize : System.ComponentModel.Component, ComponentOwner
	{
		/// <summary>
		/// The same static key must be passed to LockContext and UnlockContext, so one shared
		/// object serves every instance.
		/// </summary>
		private static readonly Object licenseManagerLock = new Object();
		/// <summary>
		/// Holds all property state; each property reads and writes through it, and no value is
		/// kept in fields of this class.
		/// </summary>
		internal QBMerchantSvcsEngine obj;
		/// <summary>
		/// Set only on the non-web validation path; the web path discards Validate's result, so
		/// this stays null there.
		/// </summary>
		private System.ComponentModel.License lob;
		/// <summary>
		/// System.Web is touched only inside this method, so a failure to load it appears when this
		/// method is first called, where GetHttpContext's catch turns it into null.
		/// </summary>
		private static Object GetHttpContextBase()
		{
			Object context;
			context = System.Web.HttpContext.Current;
			return context;
		}

		/// <summary>
		/// Returns null outside a web request, because HttpContext.Current is null there, and also
		/// when reaching System.Web throws.
		/// </summary>
		private static Object GetHttpContext()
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

		private static bool FromLocalHostBase()
		{
			Object context;
			System.Web.HttpContext httpContext;
			String localAddress;
			context = GetHttpContext();
			// Outside a web request there is no client address to test, so the method falls
			// through to false.
			if (context != null)
			{
				try
				{
					httpContext = (System.Web.HttpContext)context;
					// Only AddressList[0] is compared; a failed lookup or an empty list throws
					// into the catch below and yields false.
					localAddress = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
					if (httpContext.Request.UserHostAddress.Equals(localAddress))
					{
						return true;
					}
					if (httpContext.Request.UserHostAddress.StartsWith("127.0.0."))
					{
						return true;
					}
				}
				catch (System.Exception)
				{
				}
			}
			// Reached when there is no context, neither test matched, or any step above threw.
			return false;
		}

		/// <summary>
		/// Second guard so that an exception escaping FromLocalHostBase still reads as "not local"
		/// and construction goes on to license checks.
		/// </summary>
		private static bool FromLocalHost()
		{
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
		/// No container and no key, so the constructor takes the LicenseManager path.
		/// </summary>
		public Qbmsauthorize() : this(null, null)
		{}

		/// <summary>
		/// Registers with the container but still validates through LicenseManager, since no key is
		/// given.
		/// </summary>
		public Qbmsauthorize(System.ComponentModel.IContainer container) : this(container, null)
		{}
		/// <summary>
		/// The explicit IContainer cast picks the two-argument constructor, because a bare null
		/// would be ambiguous.
		/// </summary>
		public Qbmsauthorize(String initstr) : this((System.ComponentModel.IContainer)null, initstr)
		{}
		/// <summary>
		/// Order matters: the engine and its defaults exist before licensing runs, so validation
		/// failures leave a fully built object behind the exception.
		/// </summary>
		public Qbmsauthorize(System.ComponentModel.IContainer container, String initstr)
		{
			String key = initstr;
			if (container != null)
			{
				// Adding to the container means the container's disposal will call Dispose on this
				// component.
				container.Add(this);
			}
			try
			{
				// Passes this for both parameters; the class implements ComponentOwner and,
				// through it, the EventSink and ibq41ew callbacks defined below.
				obj = new QBMerchantSvcsEngine(this, this);
				// These calls use the same engine setters as the properties below, so the values
				// seed the defaults those properties declare: ApplicationId here,
				// ApplicationVersion "1.0", CardExpMonth "01", ECommerce true, Recurring false,
				// and empty strings for the rest.
				obj.x(ibq41n.a(""));
				obj.l(ibq41n.a(""));
				obj.aj(ibq41n.a("1.0"));
				obj.ao(ibq41n.a("01"));
				obj.ac(ibq41n.a(""));
				obj.s(ibq41n.a(""));
				obj.af(ibq41n.a(""));
				obj.k(ibq41n.a(""));
				obj.ag(ibq41n.a(""));
				obj.b(true);
				obj.h(ibq41n.a(""));
				obj.r(ibq41n.a(""));
				obj.j(ibq41n.a(""));
				obj.a(false);
				obj.y(ibq41n.a(""));
				obj.am(ibq41n.a(""));
				obj.aa(ibq41n.a(""));
				obj.ap(ibq41n.a(""));
				obj.m(ibq41n.a(""));
				obj.f(ibq41n.a(""));
				obj.v(ibq41n.a(""));
				obj.i(ibq41n.a(""));
				obj.u(ibq41n.a(""));
				obj.ah(ibq41n.a(""));
				obj.z(ibq41n.a(""));
				obj.ae(ibq41n.a(""));
				obj.an(ibq41n.a(""));
				obj.o(ibq41n.a(""));
				obj.q(ibq41n.a(""));
				// SSLCertStoreB's setter is bp, so this gives the certificate store its default
				// from "MY" via ibq41c8.b.
				obj.bp(ibq41c8.b(ibq41n.a("MY")));
				obj.bg(ibq41n.a(""));
				((HttpEngine)obj).k(0);
				// After SSLCertStoreType was set to 0 through HttpEngine.k on the line above, this
				// seeds SSLCertSubject; the last two calls seed StreetAddress and
				// TransactionAmount.
				obj.bt(ibq41n.a(""));
				obj.al(ibq41n.a(""));
				obj.n(ibq41n.a(""));
			}
			catch (ibq41ea)
			{
			}
			// An ibq41ea thrown while seeding is swallowed above, so licensing below still runs. A
			// supplied key goes to ibq41dh.a with 89 and this type instead of LicenseManager.
			if (key != null)
			{
				ibq41dh.a(89, typeof(Qbmsauthorize), key);
			}
			else if (!FromLocalHost())
			{
				// Requests from the local host skip this block entirely. A live web request at
				// runtime validates under a temporary ibq41cp context; any other case, such as
				// design time, uses the ambient context.
				if ((GetHttpContext() != null) && (LicenseManager.CurrentContext.UsageMode == LicenseUsageMode.Runtime))
				{
					// The lock on LicenseManager's type keeps two constructors from swapping and
					// restoring the shared CurrentContext at the same time.
					System.ComponentModel.LicenseContext savedContext;
					int status;
					lock (typeof(System.ComponentModel.LicenseManager))
					{
						// Saved so the finally block can put the caller's context back after
						// validation.
						savedContext = System.ComponentModel.LicenseManager.CurrentContext;
						try
						{
							// The context is replaced before LockContext because LicenseManager
							// rejects changes to CurrentContext while it is locked.
							System.ComponentModel.LicenseManager.CurrentContext = new ibq41cp();
							System.ComponentModel.LicenseManager.LockContext(licenseManagerLock);
							// The returned license is not stored, so lob remains null on this path
							// and MyDispose has nothing to release for it.
							System.ComponentModel.LicenseManager.Validate(typeof(Qbmsauthorize), this);
						}
						catch (System.Exception)
						{
							// Any validation exception is replaced by a call to ibq41dh.a with 89,
							// this type, and a status of 0 passed by reference.
							status = 0;
							ibq41dh.a(89, typeof(Qbmsauthorize), ref status);
						}
						finally
						{
							// Unlocking has to come before the restore, otherwise setting
							// CurrentContext would be refused as locked.
							System.ComponentModel.LicenseManager.UnlockContext(licenseManagerLock);
							System.ComponentModel.LicenseManager.CurrentContext = savedContext;
						}
					}
				}
				else
				{
					// Kept in lob so MyDispose can dispose it with the component.
					lob = System.ComponentModel.LicenseManager.Validate(typeof(Qbmsauthorize), this);
				}
			}
		}

		/// <summary>
		/// Nulls lob after disposing it, so a second Dispose call does not reach the license again;
		/// obj is disposed each time.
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
		/// <summary>
		/// The finally block makes base.Dispose run even if releasing the engine throws.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			try
			{
				MyDispose();
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		/// <summary>
		/// The getter always returns an empty string and the setter ignores its value; the property
		/// exists to show AboutQbmsauthorizeTypeEditor in a property grid, listed in parentheses.
		/// </summary>
		[ParenthesizePropertyName(true)]
		[Editor(typeof(AboutQbmsauthorizeTypeEditor), typeof(UITypeEditor))]
		public string About
		{
			get
			{
				String result = "";
				return result;
			}
			set
			{
			}
		}

		#region Events

		/// <summary>
		/// Each event stores its handlers in a private delegate field; the Synchronized add and
		/// remove accessors lock on the instance, so concurrent subscriptions do not lose one
		/// another's changes.
		/// </summary>
		public delegate void OnErrorHandler(Object sender, QbmsauthorizeErrorEventArgs e);
		private OnErrorHandler errorHandlers;
		[DescriptionAttribute("Information about errors during data delivery.")]
		public event OnErrorHandler OnError
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				errorHandlers += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				errorHandlers -= value;
			}
		}

		/// <summary>
		/// Raised by the EventSink.a(ibq41n) callback below.
		/// </summary>
		public delegate void OnStatusHandler(Object sender, QbmsauthorizeStatusEventArgs e);
		private OnStatusHandler statusHandlers;
		[DescriptionAttribute("Shows the progress of the QuickBooks connection.")]
		public event OnStatusHandler OnStatus
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				statusHandlers += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				statusHandlers -= value;
			}
		}

		/// <summary>
		/// Raised by the EventSink.a(int, ibq41n) callback below, which carries a code and
		/// description.
		/// </summary>
		public delegate void OnWarningHandler(Object sender, QbmsauthorizeWarningEventArgs e);
		private OnWarningHandler warningHandlers;
		[DescriptionAttribute("Fired when a warning occurs.")]
		public event OnWarningHandler OnWarning
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				warningHandlers += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				warningHandlers -= value;
			}
		}

		/// <summary>
		/// A handler can change Accept, and the callback copies that choice back to the engine's
		/// array.
		/// </summary>
		public delegate void OnSSLServerAuthenticationHandler(Object sender, QbmsauthorizeSSLServerAuthenticationEventArgs e);
		private OnSSLServerAuthenticationHandler sslServerAuthenticationHandlers;
		[DescriptionAttribute("Fired after the server presents its certificate to the client.")]
		public event OnSSLServerAuthenticationHandler OnSSLServerAuthentication
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				sslServerAuthenticationHandlers += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				sslServerAuthenticationHandlers -= value;
			}
		}

		/// <summary>
		/// Raised by the ibq41ew.cc callback below.
		/// </summary>
		public delegate void OnSSLStatusHandler(Object sender, QbmsauthorizeSSLStatusEventArgs e);
		private OnSSLStatusHandler sslStatusHandlers;
		[DescriptionAttribute("Shows the progress of the secure connection.")]
		public event OnSSLStatusHandler OnSSLStatus
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				sslStatusHandlers += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				sslStatusHandlers -= value;
			}
		}

		/// <summary>
		/// When null, handlers run on the calling thread.
		/// </summary>
		private System.Windows.Forms.Control invoker;
		[BrowsableAttribute(true)]
		[DescriptionAttribute("If set to a valid Control, all event calls are synchronized through it.")]
		public System.Windows.Forms.Control InvokeThrough
		{
			get
			{
				System.Windows.Forms.Control result = invoker;
				return result;
			}
			set
			{
				invoker = value;
			}
		}

		#endregion
		#region EventSink Implementation
		/// <summary>
		/// Does nothing when no handler is attached. Otherwise it builds the arguments, runs the
		/// handlers on the invoker's thread if one is required and directly otherwise, and wraps
		/// any handler exception in ibq41ea.
		/// </summary>
		void EventSink.b(int errorCode, ibq41n description)
		{
			if (this.errorHandlers != null)
			{
				QbmsauthorizeErrorEventArgs e = new QbmsauthorizeErrorEventArgs();
				e._ErrorCode = errorCode;
				e._Description = ibq41n.a(description);
				try
				{
					if (invoker != null && invoker.InvokeRequired)
					{
						// BeginInvoke queues the delegate on the control's thread; this thread
						// then waits, so the call stays synchronous for the engine.
						IAsyncResult caller = invoker.BeginInvoke(this.errorHandlers, new object[] {this, e});
						// Polls every 10 milliseconds until the handlers finish on the control's
						// thread.
						while (!caller.IsCompleted)
						{
							caller.AsyncWaitHandle.WaitOne(10);
						}
						// EndInvoke rethrows on this thread any exception a handler threw on the
						// control's thread, so the catch below sees it.
						invoker.EndInvoke(caller);
					}
					else
					{
						this.errorHandlers(this, e);
					}
				}
				catch (System.Exception ex)
				{
					ibq41ea _exception = new ibq41ea(ex);
					// The wrapped exception reaches the engine only when obj.c9() returns false;
					// when it returns true the exception is dropped.
					if (!obj.c9())
						throw _exception;
				}
			}
		}

		/// <summary>
		/// Same dispatch as the error callback, carrying only the message.
		/// </summary>
		void EventSink.a(ibq41n message)
		{
			if (this.statusHandlers != null)
			{
				QbmsauthorizeStatusEventArgs e = new QbmsauthorizeStatusEventArgs();
				e._Message = ibq41n.a(message);
				try
				{
					if (invoker != null && invoker.InvokeRequired)
					{
						IAsyncResult caller = invoker.BeginInvoke(this.statusHandlers, new object[] {this, e});
						while (!caller.IsCompleted)
						{
							caller.AsyncWaitHandle.WaitOne(10);
						}
						invoker.EndInvoke(caller);
					}
					else
					{
						this.statusHandlers(this, e);
					}
				}
				catch (System.Exception ex)
				{
					ibq41ea _exception = new ibq41ea(ex);
					if (!obj.c9())
						throw _exception;
				}
			}
		}

		/// <summary>
		/// Same dispatch as the error callback, with a warning code in place of an error code.
		/// </summary>
		void EventSink.a(int code, ibq41n description)
		{
			if (this.warningHandlers != null)
			{
				QbmsauthorizeWarningEventArgs e = new QbmsauthorizeWarningEventArgs();
				e._Code = code;
				e._Description = ibq41n.a(description);
				try
				{
					if (invoker != null && invoker.InvokeRequired)
					{
						IAsyncResult caller = invoker.BeginInvoke(this.warningHandlers, new object[] {this, e});
						while (!caller.IsCompleted)
						{
							caller.AsyncWaitHandle.WaitOne(10);
						}
						invoker.EndInvoke(caller);
					}
					else
					{
						this.warningHandlers(this, e);
					}
				}
				catch (System.Exception ex)
				{
					ibq41ea _exception = new ibq41ea(ex);
					if (!obj.c9())
						throw _exception;
				}
			}
		}

		/// <summary>
		/// accept is a one-element in/out array: e.Accept starts as accept[0], and the final
		/// handler value is written back. For example, if the engine passes {false} and a handler
		/// sets Accept to true, accept[0] becomes true.
		/// </summary>
		void ibq41ew.cd(byte[] certEncoded, ibq41n certSubject, ibq41n certIssuer, ibq41n status, bool[] accept)
		{
			if (this.sslServerAuthenticationHandlers != null)
			{
				QbmsauthorizeSSLServerAuthenticationEventArgs e = new QbmsauthorizeSSLServerAuthenticationEventArgs();
				e._CertEncodedB = certEncoded;
				e._CertSubject = ibq41n.a(certSubject);
				e._CertIssuer = ibq41n.a(certIssuer);
				e._Status = ibq41n.a(status);
				// Only the first element is read or written, so the array must hold at least one
				// item.
				e._Accept = accept[0];
				try
				{
					if (invoker != null && invoker.InvokeRequired)
					{
						IAsyncResult caller = invoker.BeginInvoke(this.sslServerAuthenticationHandlers, new object[] {this, e});
						while (!caller.IsCompleted)
						{
							caller.AsyncWaitHandle.WaitOne(10);
						}
						invoker.EndInvoke(caller);
					}
					else
					{
						this.sslServerAuthenticationHandlers(this, e);
					}
				}
				catch (System.Exception ex)
				{
					ibq41ea _exception = new ibq41ea(ex);
					if (!obj.c9())
						throw _exception;
				}
				// Runs after the catch, so a handler exception that obj.c9() lets the catch drop
				// still leaves its Accept value applied; when rethrown, accept is left untouched.
				accept[0] = e._Accept;
			}
		}

		/// <summary>
		/// Same dispatch as the error callback, for the SSL progress message.
		/// </summary>
		void ibq41ew.cc(ibq41n message)
		{
			if (this.sslStatusHandlers != null)
			{
				QbmsauthorizeSSLStatusEventArgs e = new QbmsauthorizeSSLStatusEventArgs();
				e._Message = ibq41n.a(message);
				try
				{
					if (invoker != null && invoker.InvokeRequired)
					{
						IAsyncResult caller = invoker.BeginInvoke(this.sslStatusHandlers, new object[] {this, e});
						while (!caller.IsCompleted)
						{
							caller.AsyncWaitHandle.WaitOne(10);
						}
						invoker.EndInvoke(caller);
					}
					else
					{
						this.sslStatusHandlers(this, e);
					}
				}
				catch (System.Exception ex)
				{
					ibq41ea _exception = new ibq41ea(ex);
					if (!obj.c9())
						throw _exception;
				}
			}
		}

		#endregion

		/// <summary>
		/// Every string property follows this shape: the getter passes an engine value through
		/// ibq41n.a, and the setter passes the value through ibq41n.a to an engine setter, turning
		/// ibq41ea into IBizQBQbmsauthorizeException.
		/// </summary>
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Id of the application you registered.")]
		public string ApplicationId
		{
			get
			{
				String result = ibq41n.a(obj.ab());
				return result;
			}
			set
			{
				try
				{
					obj.x(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Name of the application that corresponds to the ApplicationId .")]
		public string ApplicationLogin
		{
			get
			{
				String result = ibq41n.a(obj.p());
				return result;
			}
			set
			{
				try
				{
					obj.l(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// The declared default "1.0" matches the value the constructor seeds.
		/// </summary>
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("1.0")]
		[DescriptionAttribute("Application version sring.")]
		public string ApplicationVersion
		{
			get
			{
				String result = ibq41n.a(obj.am());
				return result;
			}
			set
			{
				try
				{
					obj.aj(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// The declared default "01" matches the value the constructor seeds.
		/// </summary>
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("01")]
		[DescriptionAttribute("Expiration month of the credit card specified in CardNumber .")]
		public string CardExpMonth
		{
			get
			{
				String result = ibq41n.a(obj.r());
				return result;
			}
			set
			{
				try
				{
					obj.ao(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Expiration year of the credit card specified in CardNumber .")]
		public string CardExpYear
		{
			get
			{
				String result = ibq41n.a(obj.n());
				return result;
			}
			set
			{
				try
				{
					obj.ac(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Customer's Credit Card number.")]
		public string CardNumber
		{
			get
			{
				String result = ibq41n.a(obj.o());
				return result;
			}
			set
			{
				try
				{
					obj.s(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("A three digit security code located on the back of many credit cards (optional).")]
		public string CardSecurityCode
		{
			get
			{
				String result = ibq41n.a(obj.an());
				return result;
			}
			set
			{
				try
				{
					obj.af(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Used only for commercial credit cards.")]
		public string CommercialCardCode
		{
			get
			{
				String result = ibq41n.a(obj.aa());
				return result;
			}
			set
			{
				try
				{
					obj.k(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Ticket that specifies which connection to use.")]
		public string ConnectionTicket
		{
			get
			{
				String result = ibq41n.a(obj.av());
				return result;
			}
			set
			{
				try
				{
					obj.ag(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// Booleans go to and from the engine without ibq41n.a; the constructor seeds true,
		/// matching the declared default.
		/// </summary>
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute(true)]
		[DescriptionAttribute("Indicates whether this is an e-commerce or mail order transaction.")]
		public bool ECommerce
		{
			get
			{
				bool result = obj.ad();
				return result;
			}
			set
			{
				try
				{
					obj.b(value);
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Optional unique Id.")]
		public string InstallationId
		{
			get
			{
				String result = ibq41n.a(obj.j());
				return result;
			}
			set
			{
				try
				{
					obj.h(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("The name on the customer's credit card.")]
		public string NameOnCard
		{
			get
			{
				String result = ibq41n.a(obj.i());
				return result;
			}
			set
			{
				try
				{
					obj.r(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Customer's zip code (or postal code if outside of the USA).")]
		public string PostalCode
		{
			get
			{
				String result = ibq41n.a(obj.w());
				return result;
			}
			set
			{
				try
				{
					obj.j(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// Recurring is seeded false by the constructor, matching the declared default.
		/// </summary>
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute(false)]
		[DescriptionAttribute("Indicates whether this transaction is part of a recurring billing cycle.")]
		public bool Recurring
		{
			get
			{
				bool result = obj.z();
				return result;
			}
			set
			{
				try
				{
					obj.a(value);
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Authorization code returned from the credit card processor.")]
		public string ResponseAuthCode
		{
			get
			{
				String result = ibq41n.a(obj.ao());
				return result;
			}
			set
			{
				try
				{
					obj.y(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Authorization Stamp returned from the QBMS server.")]
		public string ResponseAuthStamp
		{
			get
			{
				String result = ibq41n.a(obj.k());
				return result;
			}
			set
			{
				try
				{
					obj.am(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Time stamp indicating the time in which the card processor authorized the transaction")]
		public string ResponseAuthTime
		{
			get
			{
				String result = ibq41n.a(obj.ak());
				return result;
			}
			set
			{
				try
				{
					obj.aa(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Contains the Address Verification System result code for the street address.")]
		public string ResponseAVSStreet
		{
			get
			{
				String result = ibq41n.a(obj.t());
				return result;
			}
			set
			{
				try
				{
					obj.ap(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Contains the Address Verification System result code for the street address.")]
		public string ResponseAVSZip
		{
			get
			{
				String result = ibq41n.a(obj.a1());
				return result;
			}
			set
			{
				try
				{
					obj.m(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Needed for QuickBooks reconciliation.")]
		public string ResponseBatchId
		{
			get
			{
				String result = ibq41n.a(obj.@as());
				return result;
			}
			set
			{
				try
				{
					obj.f(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Indicates whether the transaction was a success or a failure.")]
		public string ResponseCode
		{
			get
			{
				String result = ibq41n.a(obj.x());
				return result;
			}
			set
			{
				try
				{
					obj.v(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Contains the result of the Card Security Code check.")]
		public string ResponseCSCMatch
		{
			get
			{
				String result = ibq41n.a(obj.ap());
				return result;
			}
			set
			{
				try
				{
					obj.i(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Needed for QuickBooks reconciliation.")]
		public string ResponseGroupingCode
		{
			get
			{
				String result = ibq41n.a(obj.v());
				return result;
			}
			set
			{
				try
				{
					obj.u(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Merchant's QBMS account number.")]
		public string ResponseMerchantAccount
		{
			get
			{
				String result = ibq41n.a(obj.a0());
				return result;
			}
			set
			{
				try
				{
					obj.ah(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Provides a user-readable explanation of the ResponseCode")]
		public string ResponseMessage
		{
			get
			{
				String result = ibq41n.a(obj.l());
				return result;
			}
			set
			{
				try
				{
					obj.z(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Indicates whether the transaction has been settled successfully.")]
		public string ResponsePaymentStatus
		{
			get
			{
				String result = ibq41n.a(obj.u());
				return result;
			}
			set
			{
				try
				{
					obj.ae(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Transaction id returned from the credit card processor.")]
		public string ResponseTransactionId
		{
			get
			{
				String result = ibq41n.a(obj.az());
				return result;
			}
			set
			{
				try
				{
					obj.an(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("The amount of sales tax charged in this transaction.")]
		public string SalesTaxAmount
		{
			get
			{
				String result = ibq41n.a(obj.q());
				return result;
			}
			set
			{
				try
				{
					obj.o(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Ticket used for session authentication.")]
		public string SessionTicket
		{
			get
			{
				String result = ibq41n.a(obj.au());
				return result;
			}
			set
			{
				try
				{
					obj.q(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// Shares storage with SSLAcceptServerCert: both read obj.cd() and both write through
		/// HttpEngine.f. The cast picks HttpEngine's f(byte[]), distinct from the f(string) that
		/// ResponseBatchId uses.
		/// </summary>
		[BrowsableAttribute(false)]
		[CategoryAttribute("QBMSAuthorize")]
		[DescriptionAttribute("Instructs the component to unconditionally accept the server certificate that matches the supplied certificate.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public byte[] SSLAcceptServerCertB
		{
			get
			{
				byte[] result = obj.cd();
				return result;
			}
			set
			{
				try
				{
					((HttpEngine)obj).f(value);
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// The string form of the same value, converted by ibq41p.a in each direction, so setting
		/// either property changes what both return.
		/// </summary>
		[BrowsableAttribute(true)]
		[DescriptionAttribute("Instructs the component to unconditionally accept the server certificate that matches the supplied certificate.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string SSLAcceptServerCert
		{
			get
			{
				string result = ibq41p.a(obj.cd());
				return result;
			}
			set
			{
				try
				{
					((HttpEngine)obj).f(ibq41p.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}

		/// <summary>
		/// Lets a caller supply a slice of a larger buffer without copying it first.
		/// </summary>
		public void SetSSLAcceptServerCert(byte[] value, int offset, int length)
		{
			try
			{
				obj.c(value, offset, length);
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}

		/// <summary>
		/// Shares storage with SSLCertEncoded: both read obj.ci() and write through HttpEngine.d.
		/// </summary>
		[BrowsableAttribute(false)]
		[CategoryAttribute("SSL")]
		[DescriptionAttribute("The SSL certificate (PEM/base64 encoded).")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public byte[] SSLCertEncodedB
		{
			get
			{
				byte[] result = obj.ci();
				return result;
			}
			set
			{
				try
				{
					((HttpEngine)obj).d(value);
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(false)]
		[DescriptionAttribute("The SSL certificate (PEM/base64 encoded).")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string SSLCertEncoded
		{
			get
			{
				string result = ibq41p.a(obj.ci());
				return result;
			}
			set
			{
				try
				{
					((HttpEngine)obj).d(ibq41p.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// The cast reaches HttpEngine's a(byte[], int, int), distinct from the a(bool) that
		/// Recurring uses.
		/// </summary>
		public void SetSSLCertEncoded(byte[] value, int offset, int length)
		{
			try
			{
				((HttpEngine)obj).a(value, offset, length);
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
		
		/// <summary>
		/// Shares storage with SSLCertStore through bq and bp; the constructor seeds it from "MY".
		/// </summary>
		[BrowsableAttribute(false)]
		[CategoryAttribute("SSL")]
		[DescriptionAttribute("The name of the certificate store for the client certificate.")]
		public byte[] SSLCertStoreB
		{
			get
			{
				byte[] result = obj.bq();
				return result;
			}
			set
			{
				try
				{
					obj.bp(value);
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// Converts with ibq41p.a in both directions, so it mirrors SSLCertStoreB.
		/// </summary>
		[BrowsableAttribute(true)]
		[DescriptionAttribute("The name of the certificate store for the client certificate.")]
		public string SSLCertStore
		{
			get
			{
				string result = ibq41p.a(obj.bq());
				return result;
			}
			set
			{
				try
				{
					obj.bp(ibq41p.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}

		/// <summary>
		/// Slice version of the SSLCertStore setters, passing offset and length on to obj.b.
		/// </summary>
		public void SetSSLCertStore(byte[] value, int offset, int length)
		{
			try
			{
				obj.b(value, offset, length);
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}

		[BrowsableAttribute(true)]
		[CategoryAttribute("SSL")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("The password for the certificate store (if any).")]
		public string SSLCertStorePassword
		{
			get
			{
				String result = ibq41n.a(obj.br());
				return result;
			}
			set
			{
				try
				{
					obj.bg(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// The enum is stored as an int: the getter casts obj.bs(), and the setter uses
		/// HttpEngine's k(int), which is distinct from obj.k(string) behind CommercialCardCode; the
		/// constructor seeds 0.
		/// </summary>
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute(QbmsauthorizeSSLCertStoreTypes.sstUser)]
		[DescriptionAttribute("The type of certificate store for the client certificate.")]
		public QbmsauthorizeSSLCertStoreTypes SSLCertStoreType
		{
			get
			{
				QbmsauthorizeSSLCertStoreTypes result = (QbmsauthorizeSSLCertStoreTypes)obj.bs();
				return result;
			}
			set
			{
				try
				{
					((HttpEngine)obj).k((int)value);
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("SSL")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("The subject of the certificate used for client authentication.")]
		public string SSLCertSubject
		{
			get
			{
				String result = ibq41n.a(obj.bu());
				return result;
			}
			set
			{
				try
				{
					obj.bt(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// Read-only; both forms read obj.cp(), with SSLServerCert converting through ibq41p.a.
		/// </summary>
		[BrowsableAttribute(false)]
		[CategoryAttribute("QBMSAuthorize")]
		[DescriptionAttribute("The server certificate for the last established connection.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public byte[] SSLServerCertB
		{
			get
			{
				byte[] result = obj.cp();
				return result;
			}
		}
		
		[BrowsableAttribute(true)]
		[DescriptionAttribute("The server certificate for the last established connection.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string SSLServerCert
		{
			get
			{
				string result = ibq41p.a(obj.cp());
				return result;
			}
		}
		
		/// <summary>
		/// Read-only; the value is read from obj.cl() each time.
		/// </summary>
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("The verification status of the server certificate for the last established connection.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string SSLServerCertStatus
		{
			get
			{
				String result = ibq41n.a(obj.cl());
				return result;
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Customer's street address.")]
		public string StreetAddress
		{
			get
			{
				String result = ibq41n.a(obj.ay());
				return result;
			}
			set
			{
				try
				{
					obj.al(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		[BrowsableAttribute(true)]
		[CategoryAttribute("QBMSAuthorize")]
		[DefaultValueAttribute("")]
		[DescriptionAttribute("Amount to charge the customer's credit card.")]
		public string TransactionAmount
		{
			get
			{
				String result = ibq41n.a(obj.aw());
				return result;
			}
			set
			{
				try
				{
					obj.n(ibq41n.a(value));
				}
				catch (ibq41ea ex)
				{
					throw new IBizQBQbmsauthorizeException(ex);
				}
			}
		}
		
		/// <summary>
		/// Sends the configuration string to obj.bj and returns its answer converted back through
		/// ibq41n.a.
		/// </summary>
		public string Config(string configurationString)
		{
			try
			{
				return ibq41n.a(obj.bj(ibq41n.a(configurationString)));
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
		
		/// <summary>
		/// The operation methods below take no settings of their own except their arguments; each
		/// forwards to one engine method and turns ibq41ea into IBizQBQbmsauthorizeException.
		/// </summary>
		public void AuthorizeCard()
		{
			try
			{
				obj.at();
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
		
		/// <summary>
		/// Both arguments pass through ibq41n.a before reaching the engine.
		/// </summary>
		public void CaptureTransaction(string transactionId, string amount)
		{
			try
			{
				obj.a(ibq41n.a(transactionId), ibq41n.a(amount));
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
		
		public void ChargeCard()
		{
			try
			{
				obj.s();
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
		
		/// <summary>
		/// Returns the engine's ag() result converted through ibq41n.a.
		/// </summary>
		public string GetXMLAggregate()
		{
			try
			{
				return ibq41n.a(obj.ag());
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
		
		/// <summary>
		/// Forwards to obj.bi() under the same ibq41ea wrapping as the other operations.
		/// </summary>
		public void Interrupt()
		{
			try
			{
				obj.bi();
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
		
		public void RefundTransaction()
		{
			try
			{
				obj.ar();
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
		
		/// <summary>
		/// The code passes through ibq41n.a to obj.t.
		/// </summary>
		public void VoiceAuthorization(string voiceAuthCode)
		{
			try
			{
				obj.t(ibq41n.a(voiceAuthCode));
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
		
		/// <summary>
		/// The id passes through ibq41n.a to obj.g.
		/// </summary>
		public void VoidTransaction(string transactionId)
		{
			try
			{
				obj.g(ibq41n.a(transactionId));
			}
			catch (ibq41ea ex)
			{
				throw new IBizQBQbmsauthorizeException(ex);
			}
		}
	}
}
