/*
 * Provides design-time and run-time support for a component. A license provider looks up a key,
 * turns it into a license and registers the result with LicenseHelper. A property editor shows an
 * about dialog with the version or error text. Event argument classes carry error, status, warning
 * and SSL details to handlers. Only the SSL server-authentication arguments let a handler write a
 * value back, through Accept.
 */
namespace nsoftware.IBizQB {
	using System;
	using System.Runtime.InteropServices;
	using nsoftware.core;
	using nsoftware.core.j2cs;
	internal class QblistsExtraValues : System.ComponentModel.LicenseProvider {
		public override System.ComponentModel.License GetLicense(System.ComponentModel.LicenseContext context, Type type, object instance, bool allowExceptions) {
			int rcode = 0;
			ComponentLicense license = null;
			if (context != null) {
				if (context.UsageMode == System.ComponentModel.LicenseUsageMode.Runtime) {
					String key = context.GetSavedLicenseKey(type, null);
					// At run time with no saved key, a lookup through LicenseHelper happens only
					// when there is no entry assembly.
					if ((key == null)&&(System.Reflection.Assembly.GetEntryAssembly() == null)) key = LicenseHelper.GetLicenseKey(93, type, ref rcode);

					if (key != null) {
						// A null character is appended to the key before it is encoded and decoded
						// into the license.
						license = new ComponentLicense(LicenseCodec.Decode(KeyEncoding.Encode(key + "\0")));
					}
					// This runs even when license is still null, so the helper is also told when
					// no key was found.
					LicenseHelper.SetLicense(93, type, license);
					if (license != null) {
						return license;
					}
				}
				// This is reached at design time, or when run time found no key. A key found here
				// is saved into the context.
				if (license == null) {
					String cipher = null;
					// Lookup failures are swallowed, which leaves cipher null so nothing is saved.
					try { cipher = LicenseHelper.GetLicenseKey(93, type, ref rcode); } catch (Exception) { }
					if (cipher != null) {
						context.SetSavedLicenseKey(type, cipher);
					}
				}
				// Whenever context is non-null and no run-time license was returned, the result is
				// a license built from null rather than null itself.
				return new ComponentLicense(null);
			}
			// A null context skips every lookup and returns null.
			return license;
		}
	}

	[ComVisible(false)]
	public class AboutQblistsTypeEditor : System.Drawing.Design.UITypeEditor {
		public override System.Object EditValue(System.ComponentModel.ITypeDescriptorContext context, IServiceProvider provider, object value) {
			int rcode = 0;
			String version = null;
			try { version = LicenseHelper.GetVersion(93, null, ref rcode, ref version, false); } catch (Exception) { }
			// A nonzero rcode replaces the version with the error message, so the dialog shows the
			// error instead.
			if (rcode != 0) {
				version = LicenseHelper.GetErrorMessage(rcode);
			}
			new AboutDialog(version).ShowDialog();
			// The property's new value is always an empty string, whatever value was passed in.
			return "";
		}
		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context) {
			// The modal editor is offered only when an actual instance is being edited.
			if (context != null && context.Instance != null) {
				return System.Drawing.Design.UITypeEditorEditStyle.Modal;
			}
			else {
				return base.GetEditStyle(context);
			}
		}
	}

	public class QbmsauthorizeErrorEventArgs: EventArgs {
		internal int _ErrorCode;
		internal string _Description;
		public int ErrorCode {
			get { return _ErrorCode; }
		}
		public string Description {
			get { return _Description; }
		}
	}

	public class QbmsauthorizeStatusEventArgs: EventArgs {
		internal string _Message;
		public string Message {
			get { return _Message; }
		}
	}

	public class QbmsauthorizeWarningEventArgs: EventArgs {
		internal int _Code;
		internal string _Description;
		public int Code {
			get { return _Code; }
		}
		public string Description {
			get { return _Description; }
		}
	}
	public class QbmsauthorizeSSLServerAuthenticationEventArgs : EventArgs {
		internal byte[] _CertEncodedB;
		public byte[] CertEncodedB {
			get { return _CertEncodedB; }
		}
		public string CertEncoded {
			// This is recomputed from the raw bytes on each read.
			get { return CertEncoding.Encode(CertEncodedB); }
		}
		internal string _CertSubject;
		public string CertSubject {
			get { return _CertSubject; }
		}
		internal string _CertIssuer;
		public string CertIssuer {
			get { return _CertIssuer; }
		}
		internal string _Status;
		public string Status {
			get { return _Status; }
		}
		internal bool _Accept;
		/// <summary>
		/// This is the only writable member, so handlers set it to report their decision. Its
		/// starting value is whatever the code raising the event assigns.
		/// </summary>
		public bool Accept {
			get { return _Accept; }
			set { _Accept = value; }
		}
	}

	public class QbmsauthorizeSSLStatusEventArgs: EventArgs {
		internal string _Message;
		public string Message {
			get { return _Message; }
		}
	}
}
