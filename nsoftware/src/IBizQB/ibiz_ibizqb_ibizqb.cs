namespace nsoftware.IBizQB{
	using System;
	using System.Runtime.InteropServices;
	using System.ComponentModel;
	using System.Windows.Forms;
	using nsoftware.core;

	using System.Reflection;
	using System.Web;
	using System.Resources;



#region Address class
[System.ComponentModel.LicenseProviderAttribute(typeof(AddressExtraValues))]
[System.ComponentModel.DefaultEventAttribute("OnState")]
public class Address : System.ComponentModel.Component, nsoftware.core.ibq41ah
{
	#region Address PInvoke/fields
	
	internal nsoftware.core.ibq41ar obj;
	
	#endregion
	
	#region Address Internal
	
	private static readonly object licenseManagerLock = new object();
	
	#endregion

	#region Address Constructors/Destructor
	
	static object GetHttpContextBase() {
	return System.Web.HttpContext.Current;
	}	
	
	static object GetHttpContext() {
		try {
			return GetHttpContextBase();
		}
		catch {
			return null;
		}
	}	
	
	static bool FromLocalHostBase() { 
		
		object ctx = GetHttpContext();
		if (ctx != null) {
			try {
				System.Web.HttpContext context = (System.Web.HttpContext)ctx;
				string localIP = System.Net.Dns.Resolve(System.Net.Dns.GetHostName()).AddressList[0].ToString();
				
				if (context.Request.UserHostAddress.Equals(localIP))
					return true;
				
				if (context.Request.UserHostAddress.StartsWith("127.0.0."))
					return true;
				
			} catch (Exception) {
			}
		}
													
		return false;
	}
	
	static bool FromLocalHost() {
		
		try {
			return FromLocalHostBase();
		} catch {
		}
		return false;
	}
	
	
	/// <summary>
	/// Creates an instance of the component. 
	/// </summary>
	public Address() : this(null, null) {
	}
	
	/// <summary>
	/// Creates an instance of the component. 
	/// </summary>
	/// <param name='container'>The container of the component.</param> 
	public Address(System.ComponentModel.IContainer container) : this(container, null) {
	}
	
	/// <summary>
	/// Creates an instance of the component. 
	/// </summary>
	/// <param name='initstr'>The license key.</param> 
	public Address(string initstr) : this(null, initstr) {
	}
	
	/// <summary>
	/// Creates an instance of the component. 
	/// </summary>
	/// <param name='container'>The container of the component.</param> 
	/// <param name='initstr'>The license key.</param> 
	public Address(System.ComponentModel.IContainer container, string initstr) {
			
			string localInitStr = initstr;
		if (container != null) {container.Add(this);}
		try {
			obj = new nsoftware.core.ibq41ar(this, this);
			obj.d(nsoftware.core.j2cs.ibq41n.a(""));
			obj.j(nsoftware.core.j2cs.ibq41n.a(""));
			obj.k(nsoftware.core.j2cs.ibq41n.a(""));
			obj.m(nsoftware.core.j2cs.ibq41n.a(""));
			obj.g(nsoftware.core.j2cs.ibq41n.a(""));
			obj.h(nsoftware.core.j2cs.ibq41n.a(""));
			obj.f(nsoftware.core.j2cs.ibq41n.a(""));
			obj.l(nsoftware.core.j2cs.ibq41n.a(""));
			obj.e(nsoftware.core.j2cs.ibq41n.a(""));
		} catch (nsoftware.core.ibq41ea) {
		}
			
		if (localInitStr != null) {
			core.ibq41dh.a(71, typeof(Address), localInitStr);
		} else {
		
			if (FromLocalHost()) return;
						
			if (GetHttpContext() != null && System.ComponentModel.LicenseManager.CurrentContext.UsageMode == System.ComponentModel.LicenseUsageMode.Runtime) {
				lock (typeof(System.ComponentModel.LicenseManager)) {
					System.ComponentModel.LicenseContext licCtx = System.ComponentModel.LicenseManager.CurrentContext;
					try
					{
						System.ComponentModel.LicenseManager.CurrentContext = new ibq41cp();
						System.ComponentModel.LicenseManager.LockContext(licenseManagerLock);
						System.ComponentModel.LicenseManager.Validate(typeof(Address), this);
					}
					catch (System.Exception)
					{
						int clientid=0; 
						nsoftware.core.ibq41dh.a(71, typeof(Address), ref clientid); 
					}
					finally {
						System.ComponentModel.LicenseManager.UnlockContext(licenseManagerLock);
						System.ComponentModel.LicenseManager.CurrentContext = licCtx;
					}
				}
			} else {
				lob = System.ComponentModel.LicenseManager.Validate(typeof(Address), this);
			}
		}
	}
	
	private void MyDispose() {
		if (lob != null) {
			lob.Dispose();
			lob = null;
		}
	
		obj.g();
	}
	
	private System.ComponentModel.License lob = null;
	
	protected override void Dispose(bool disposing) {
		try {
			MyDispose();
		} finally {
			base.Dispose(disposing);
		}
	}
	#endregion
	
	#region Address Properties
	#region AboutProps

	[
	#if !COMPACT_FRAMEWORK
	EditorAttribute(typeof(AboutAddressTypeEditor), typeof(System.Drawing.Design.UITypeEditor)),
	#endif
	ParenthesizePropertyNameAttribute(true)
	]
	public string About {
		get { 
			string retval = "";
			return retval;
		}
		set {  }
	}
	#endregion


	#region InvokeThroughProps
	
	Control invoker = null;
	
	/// <summary>
	///   If set to a valid Control, all event calls are synchronized through it.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("If set to a valid Control, all event calls are synchronized through it."), BrowsableAttribute(true)]
	#endif
	public System.Windows.Forms.Control InvokeThrough {
		get { 
			System.Windows.Forms.Control retval = invoker;
			return retval; 
		}
		set { 
			invoker = value;
		}
	}
	#endregion
	
	/// <summary>
	///   The entire address.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("The entire address."),CategoryAttribute("Address"),DefaultValueAttribute(""), BrowsableAttribute(true)]
	#endif
	public string Aggregate {
		get { 
			string retval = nsoftware.core.j2cs.ibq41n.a(obj.h());
			return retval; 
		}
		set { 
			try {
				obj.d(nsoftware.core.j2cs.ibq41n.a(value));
				
			} catch (nsoftware.core.ibq41ea e) {
				throw new IBizQBAddressException(e);
			}
		}
	}
	
	/// <summary>
	///   The city.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("The city."),CategoryAttribute("Address"),DefaultValueAttribute(""), BrowsableAttribute(true)]
	#endif
	public string City {
		get { 
			string retval = nsoftware.core.j2cs.ibq41n.a(obj.o());
			return retval; 
		}
		set { 
			try {
				obj.j(nsoftware.core.j2cs.ibq41n.a(value));
				
			} catch (nsoftware.core.ibq41ea e) {
				throw new IBizQBAddressException(e);
			}
		}
	}
	
	/// <summary>
	///   The country.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("The country."),CategoryAttribute("Address"),DefaultValueAttribute(""), BrowsableAttribute(true)]
	#endif
	public string Country {
		get { 
			string retval = nsoftware.core.j2cs.ibq41n.a(obj.i());
			return retval; 
		}
		set { 
			try {
				obj.k(nsoftware.core.j2cs.ibq41n.a(value));
				
			} catch (nsoftware.core.ibq41ea e) {
				throw new IBizQBAddressException(e);
			}
		}
	}
	
	/// <summary>
	///   The first line of the address.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("The first line of the address."),CategoryAttribute("Address"),DefaultValueAttribute(""), BrowsableAttribute(true)]
	#endif
	public string Line1 {
		get { 
			string retval = nsoftware.core.j2cs.ibq41n.a(obj.n());
			return retval; 
		}
		set { 
			try {
				obj.m(nsoftware.core.j2cs.ibq41n.a(value));
				
			} catch (nsoftware.core.ibq41ea e) {
				throw new IBizQBAddressException(e);
			}
		}
	}
	
	/// <summary>
	///   The second line of the address.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("The second line of the address."),CategoryAttribute("Address"),DefaultValueAttribute(""), BrowsableAttribute(true)]
	#endif
	public string Line2 {
		get { 
			string retval = nsoftware.core.j2cs.ibq41n.a(obj.l());
			return retval; 
		}
		set { 
			try {
				obj.g(nsoftware.core.j2cs.ibq41n.a(value));
				
			} catch (nsoftware.core.ibq41ea e) {
				throw new IBizQBAddressException(e);
			}
		}
	}
	
	/// <summary>
	///   The third line of the address.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("The third line of the address."),CategoryAttribute("Address"),DefaultValueAttribute(""), BrowsableAttribute(true)]
	#endif
	public string Line3 {
		get { 
			string retval = nsoftware.core.j2cs.ibq41n.a(obj.m());
			return retval; 
		}
		set { 
			try {
				obj.h(nsoftware.core.j2cs.ibq41n.a(value));
				
			} catch (nsoftware.core.ibq41ea e) {
				throw new IBizQBAddressException(e);
			}
		}
	}
	
	/// <summary>
	///   The fourth line of the address.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("The fourth line of the address."),CategoryAttribute("Address"),DefaultValueAttribute(""), BrowsableAttribute(true)]
	#endif
	public string Line4 {
		get { 
			string retval = nsoftware.core.j2cs.ibq41n.a(obj.p());
			return retval; 
		}
		set { 
			try {
				obj.f(nsoftware.core.j2cs.ibq41n.a(value));
				
			} catch (nsoftware.core.ibq41ea e) {
				throw new IBizQBAddressException(e);
			}
		}
	}
	
	/// <summary>
	///   The postal code.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("The postal code."),CategoryAttribute("Address"),DefaultValueAttribute(""), BrowsableAttribute(true)]
	#endif
	public string PostalCode {
		get { 
			string retval = nsoftware.core.j2cs.ibq41n.a(obj.f());
			return retval; 
		}
		set { 
			try {
				obj.l(nsoftware.core.j2cs.ibq41n.a(value));
				
			} catch (nsoftware.core.ibq41ea e) {
				throw new IBizQBAddressException(e);
			}
		}
	}
	
	/// <summary>
	///   The state.
	/// </summary>
	#if !COMPACT_FRAMEWORK
	[DescriptionAttribute("The state."),CategoryAttribute("Address"),DefaultValueAttribute(""), BrowsableAttribute(true)]
	#endif
	public string State {
		get { 
			string retval = nsoftware.core.j2cs.ibq41n.a(obj.j());
			return retval; 
		}
		set { 
			try {
				obj.e(nsoftware.core.j2cs.ibq41n.a(value));
				
			} catch (nsoftware.core.ibq41ea e) {
				throw new IBizQBAddressException(e);
			}
		}
	}

	#endregion
	
	#region Address Methods
	#region Methods
	
	/// <summary>Sets or retrieves a configuration setting.</summary>
	public string Config(string configurationString) {
		try {
			return nsoftware.core.j2cs.ibq41n.a(obj.c(nsoftware.core.j2cs.ibq41n.a(configurationString)));
			
		} catch (nsoftware.core.ibq41ea e) {
			throw new IBizQBAddressException(e);
		}
	}

	#endregion
	#endregion
	
	
	#region Address Events
	
	#endregion
	
}
// class Address
#endregion

#region AddressExtraValues class
/// <summary>
///  Internal License validation
/// </summary>
internal class AddressExtraValues :  System.ComponentModel.LicenseProvider {
	public override System.ComponentModel.License GetLicense(System.ComponentModel.LicenseContext context, System.Type type, Object instance, bool allowExceptions) {
		int clientid000 = 0;
		nsoftware.core.ibq41c1  lic000 = null;
		if (context == null) 
			return lic000;

		if (context.UsageMode == System.ComponentModel.LicenseUsageMode.Runtime) {
			string str = context.GetSavedLicenseKey(type, null);
			if (str == null && Assembly.GetEntryAssembly() == null) {
				str = nsoftware.core.ibq41dh.a(71, type, ref clientid000); 
			}
			if (str != null) 
				lic000 = new nsoftware.core.ibq41c1(ibq41c8.b(nsoftware.core.j2cs.ibq41n.a(str+"\0")));
				
			nsoftware.core.ibq41dh.a(71, type, lic000); 

			if (lic000 != null) 
				return lic000;
		}
		
		if (lic000 == null) {
			string key = null;
			try {
				key = nsoftware.core.ibq41dh.a(71, type, ref clientid000); 
			} catch (System.Exception) { 
			}

			if (key != null)
				context.SetSavedLicenseKey(type, key);
		}

		return new ibq41c1(null);
	}
} // AddressExtraValues
#endregion


#region AboutAddressTypeEditor class

#if !COMPACT_FRAMEWORK
[ComVisible(false)]
public class AboutAddressTypeEditor : System.Drawing.Design.UITypeEditor {

	public override object EditValue(System.ComponentModel.ITypeDescriptorContext context, System.IServiceProvider provider, object value) {
		int clientid000 = 0; 
		string retvalStr000 = null; 

		try{
			retvalStr000 = nsoftware.core.ibq41dh.a(71, null, ref clientid000, ref retvalStr000, false); 
		} catch(System.Exception) { 
		}

		if (clientid000 != 0)
			retvalStr000 = nsoftware.core.ibq41dh.a(clientid000);
		new ibq41a0(retvalStr000).ShowDialog();
		
		object retval = "";
		
		return retval;
	}

	public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context) {
		if (context != null && context.Instance != null)
			return System.Drawing.Design.UITypeEditorEditStyle.Modal;

		return base.GetEditStyle(context);
	}
}
#endif
#endregion

}
