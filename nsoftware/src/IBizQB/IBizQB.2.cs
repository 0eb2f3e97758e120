/*
 * Provides runtime license checking, an editor for a property grid, and event-argument types for
 * the component library. BillExtraValues, a LicenseProvider, first looks for a license key saved
 * in the context. If none is saved and there is no entry assembly, it gets one from ibq41dh.a. It
 * wraps any key in ibq41c1. AboutBillTypeEditor opens a modal ibq41a0 dialog. The three Cccharge
 * event-args classes expose read-only values that are set through internal fields.
 */
using System;
using System.Runtime.InteropServices;
using System.Reflection;
using System.Security.Permissions;
using System.ComponentModel;

using nsoftware.core.j2cs;

namespace nsoftware.IBizQB {
	using nsoftware.core;

	internal class BillExtraValues : LicenseProvider
	{
		/// <summary>
		/// Returns null when context is null. In runtime mode it returns the key-based ibq41c1 if
		/// one was built; otherwise it saves any key from ibq41dh.a in the context and returns an
		/// ibq41c1 built from null.
		/// </summary>
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
		{
			int ipp = 0; ibq41c1 k = null; string licStr; string errStr;
			if (context != null){
				if (context.UsageMode == LicenseUsageMode.Runtime){
					licStr = context.GetSavedLicenseKey(type, null);
					if ((licStr == null) && System.Reflection.Assembly.GetEntryAssembly() == null) licStr = ibq41dh.a(72, type, ref ipp);
					// A null character is appended to the key before it passes through ibq41n.a
					// and then ibq41c8.b.
					if (licStr != null) k = new ibq41c1(ibq41c8.b(ibq41n.a(licStr + "\0")));
					ibq41dh.a(72, type, k);
					if (k != null) return k;
				}

				if (k == null){
					errStr = null;
					// Any exception is swallowed, so a failed lookup leaves errStr null and
					// nothing is saved.
					try { errStr = ibq41dh.a(72, type, ref ipp); } catch (Exception) {}
					if (errStr != null) context.SetSavedLicenseKey(type, errStr);
				}
				return new ibq41c1(null);
			} else return k;
		}
	}

	[ComVisible(false)]
	public class AboutBillTypeEditor : System.Drawing.Design.UITypeEditor
	{
		public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value)
		{
			int ipp = 0; string licStr = null;
			try { // in case of security exception...
				licStr = ibq41dh.a(72, null, ref ipp, ref licStr, false);
			} catch (Exception) {}
			// If the call set ipp to a nonzero value, the text from ibq41dh.a(ipp) replaces the
			// text passed to the dialog.
			if (ipp != 0) licStr = ibq41dh.a(ipp);
			new ibq41a0(licStr).ShowDialog();
			// The dialog's result is ignored, and an empty string is returned as the edited value.
			return "";
		}

		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
		{
			// The style is modal only when a component instance is being edited; otherwise the
			// base style applies.
			if ((context != null) && (context.Instance != null))
				return System.Drawing.Design.UITypeEditorEditStyle.Modal;
			else
				return base.GetEditStyle(context);
		}
	}
}

namespace nsoftware.IBizQB {
using nsoftware.core;
using nsoftware.core.j2cs;
using System;
using System.Reflection;
using ComponentModel = System.ComponentModel;

	public class CcchargeErrorEventArgs : EventArgs {
		/// <summary>
		/// Only code inside the assembly can set this field; ErrorCode exposes it read-only.
		/// </summary>
		internal int _ErrorCode;
		public int ErrorCode {
			get { int retval = _ErrorCode; return retval; }
		}

		internal string _Description;
		public string Description {
			get { string retval = _Description; return retval; }
		}
	}
}
namespace nsoftware.IBizQB {
using nsoftware.core;
using nsoftware.core.j2cs;
using System;
using System.Reflection;
using ComponentModel = System.ComponentModel;

	public class CcchargeStatusEventArgs : EventArgs {
		internal string _Message;
		public string Message {
			get { string retval = _Message; return retval; }
		}
	}
}
namespace nsoftware.IBizQB {
using nsoftware.core;
using nsoftware.core.j2cs;
using System;
using System.Reflection;
using ComponentModel = System.ComponentModel;

	public class CcchargeWarningEventArgs : EventArgs {
		internal int _Code;
		public int Code {
			get { int retval = _Code; return retval; }
		}

		internal string _Description;
		public string Description {
			get { string retval = _Description; return retval; }
		}
	}
}
