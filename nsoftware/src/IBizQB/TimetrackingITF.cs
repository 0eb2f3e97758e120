/*
 * Supplies a license provider for a component, a designer type editor that shows the license key
 * or an error text in a modal dialog, and three event argument classes. The first argument class
 * carries an error code and description, the second a status message, and the third a warning code
 * and description. GetLicense first tries a key saved in the license context at run time. If that
 * fails, it asks ibq41dh.CheckLic for a key and saves that key back into the context. The event
 * argument fields are internal and are exposed only through read-only properties.
 */
using System;
using System.Drawing.Design;
using System.ComponentModel;
using System.Reflection;
using System.Runtime.InteropServices;
using nsoftware.core;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB {
	internal class TimetrackingExtraValues : LicenseProvider {

		/// <summary>
		/// Returns null when the context is null. At run time it uses the saved key, or a key from
		/// CheckLic when there is no entry assembly, and validates it into a license. That license
		/// is registered with SetLic and returned at once if one was built. Otherwise a key from
		/// CheckLic is saved into the context, and a license built from null is returned.
		/// </summary>
		public override License GetLicense(LicenseContext context, Type type, Object instance, bool allowExceptions)
		{
			int ret_code = 0;
			ibq41c1 lic = null;
			string lic_key;
			if (context == null)
				return lic;
			if (context.UsageMode == LicenseUsageMode.Runtime) {
				lic_key = context.GetSavedLicenseKey(type, null);
				if(lic_key == null && Assembly.GetEntryAssembly() == null) {
					lic_key = ibq41dh.CheckLic(68,type, ref ret_code);
				}
				if (lic_key != null) {
					// The key gets a trailing null character before it goes through ibq41n.z and
					// validation.
					lic = new ibq41c1(ibq41c8.NewValidateLic(ibq41n.z(lic_key + "\0")));
				}
				ibq41dh.SetLic(68,type,lic);
				if (lic != null)
					return lic;
			}
			if (lic == null)
			{
				string key = null;
				try {
					// Any exception here is swallowed, so a failed check just leaves key null and
					// nothing is saved.
					key = ibq41dh.CheckLic (68,type, ref ret_code);
				}
				catch(Exception ) {}

				if (key != null)
					context.SetSavedLicenseKey (type, key);
			}
			return new ibq41c1(null);
		}
	}

	/// <summary>
	/// TypeEditor. Used internally only.
	/// </summary>
	[ComVisibleAttribute(false)]
	public class AboutTimetrackingTypeEditor : System.Drawing.Design.UITypeEditor
	{
		public override Object EditValue(System.ComponentModel.ITypeDescriptorContext context, IServiceProvider provider, Object value) 
		{
			int ret_code = 0;
			string key = null;
			try
			{
				// Exceptions are ignored. A nonzero ret_code replaces the key with the text from
				// GenError before the dialog shows it.
				key = ibq41dh.CheckLic (68,null, ref ret_code, ref key, false);
			}
			catch(Exception ){}

			if (ret_code != 0)
		 		key = ibq41dh.GenError(ret_code);

		 	(new ibq41a0(key)).ShowDialog();

			// The empty string is handed back as the edited value, whatever happens in the dialog.
			return "";
		}
		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context)
		{
			// Modal editing applies only when there is a context with an instance. Otherwise the
			// base class decides the edit style.
			if ((context != null) && (context.Instance != null)) 
			{
				return System.Drawing.Design.UITypeEditorEditStyle.Modal;
			}
			return base.GetEditStyle(context);
		}
	}

	/// <summary>
	/// The argument passed to the VendorError event.
	/// </summary>
	public class VendorErrorEventArgs: System.EventArgs
	{
		internal int _ErrorCode;
		/// <summary>
		/// Error code of the error.
		/// </summary>
		public int ErrorCode
		{
			get 
			{
				int ret_value = _ErrorCode;
				return ret_value;
			}
		}
		internal string _Description;
		/// <summary>
		/// A description of the error.
		/// </summary>
		public string Description
		{
			get 
			{
				string ret_value = _Description;
				return ret_value;
			}
		}
	}

	/// <summary>
	/// The event args passed to the VendorStatus event.
	/// </summary>
	public class VendorStatusEventArgs: System.EventArgs
	{
		internal string _Message;
		/// <summary>
		/// Text describing the operation.
		/// </summary>
		public string Message
		{
			get 
			{
				string ret_value = _Message;
				return ret_value;
			}
		}
	}

	/// <summary>
	/// The argument passed to the VendorWarning event.
	/// </summary>
	public class VendorWarningEventArgs: System.EventArgs
	{
		/// <summary>
		/// Filled from inside the assembly before the event is raised. Code only reads it back.
		/// </summary>
		internal int _Code;
		/// <summary>
		/// Warning code. 
		/// </summary>
		public int Code
		{
			get 
			{
				int ret_value = _Code;
				return ret_value;
			}
		}
		internal string _Description;
		/// <summary>
		/// Warning description.
		/// </summary>
		public string Description
		{
			get 
			{
				string ret_value = _Description;
				return ret_value;
			}
		}
	}
}
