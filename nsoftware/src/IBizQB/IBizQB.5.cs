/*
 * Provides a license provider, a design-time type editor and three event-argument classes. At
 * runtime the provider builds a license from the context's saved key. If that key is missing and
 * there is no entry assembly, it builds the license from a key fetched through a helper instead.
 * Otherwise it fetches a key, saves it into the context for later runs and returns a license built
 * from null. The editor shows a modal dialog of details text. The event-argument classes expose
 * internal fields through read-only properties.
 */
namespace nsoftware.IBizQB {
	using System.ComponentModel;
	using System.Reflection;
	using System.Runtime.InteropServices;
	using System;


	internal class EstimateExtraValues : LicenseProvider {

		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
			int errorCode = 0;
			nsoftware.core.ibq41c1 license = null;
			// A null context yields a null license rather than an exception.
			if (context == null) return license;
			if (context.UsageMode == LicenseUsageMode.Runtime) {
				string key = context.GetSavedLicenseKey(type, null);
				// GetEntryAssembly returns null when the process was started from unmanaged code,
				// so only then is the helper lookup used in place of a saved key.
				if (key == null && Assembly.GetEntryAssembly() == null) {
					key = nsoftware.core.ibq41dh.a(62, type, ref errorCode);
				}
				if (key != null) {
					// A NUL character is appended to the key before it is converted.
					license = new nsoftware.core.ibq41c1(nsoftware.core.ibq41c8.b(nsoftware.core.j2cs.ibq41n.a(key + "\0")));
				}
				// This call runs even when no license was built.
				nsoftware.core.ibq41dh.a(62, type, license);
				if (license != null) return license;
			}
			// Reached at design time, or at runtime when no license was built.
			if (license == null) {
				string key = null;
				// Any exception from the lookup is swallowed, leaving key null so nothing is
				// saved.
				try {
					key = nsoftware.core.ibq41dh.a(62, type, ref errorCode);
				}
				catch (Exception) {
				}
				if (key != null) {
					// A saved key is what GetSavedLicenseKey returns on a later runtime call.
					context.SetSavedLicenseKey(type, key);
				}
			}
			return new nsoftware.core.ibq41c1(null);
		}
	}










	/// <exclude/>
	[ComVisible(false)]
	public class AboutEstimateTypeEditor : System.Drawing.Design.UITypeEditor {

		public override Object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
			int nsoerr = 0;
			string details = null;
			try
			{
				details = nsoftware.core.ibq41dh.a(62, null, ref nsoerr, ref details, false);
			}
			catch (Exception) {
			}
			// A nonzero error code replaces the details with text obtained for that code.
			if (nsoerr != 0) details = nsoftware.core.ibq41dh.a(nsoerr);
			new nsoftware.core.ibq41a0(details).ShowDialog();
			// An empty string is returned whatever value was passed in.
			Object newvalue = "";
			return newvalue;
		}

		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
			// Only an actual instance being edited gets the modal style.
			if (context != null && context.Instance != null) {
				return System.Drawing.Design.UITypeEditorEditStyle.Modal;
			}
			return base.GetEditStyle(context);
		}
	}







	/// <summary> EventArgs for the invoice Error event</summary>
	public class InvoiceErrorEventArgs : System.EventArgs {
				/// <summary> EventArg buffer </summary>
		internal int _ErrorCode;
		/// <summary> Error code getter</summary>
		public int ErrorCode { get { return _ErrorCode; } }
				/// <summary> EventArg buffer </summary>
		internal string _Description;
		/// <summary> Description getter</summary>
		public string Description { get { return _Description; } }
	}

	/// <summary> EventArgs for the invoice Status event</summary>
	public class InvoiceStatusEventArgs : System.EventArgs {
				/// <summary> EventArg buffer </summary>
		internal string _Message;
		/// <summary> Message getter</summary>
		public string Message { get { return _Message; } }
	}

	/// <summary> EventArgs for the invoice Warning event</summary>
	public class InvoiceWarningEventArgs : System.EventArgs {
				/// <summary> EventArg buffer </summary>
		internal int _Code;
		/// <summary> Code getter</summary>
		public int Code { get { return _Code; } }
				/// <summary> EventArg buffer </summary>
		internal string _Description;
		/// <summary> Description getter</summary>
		public string Description { get { return _Description; } }
	}

}
