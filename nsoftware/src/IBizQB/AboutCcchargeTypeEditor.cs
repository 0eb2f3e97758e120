using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Design;
using nsoftware.core;
using nsoftware.IBizQB;

namespace nsoftware.IBizQB {
	/// <summary>
	///  Provides an About dialog for the component.
	/// </summary>
	[System.Runtime.InteropServices.ComVisible(false)]
	public class AboutCcchargeTypeEditor: UITypeEditor {
		/// <summary>
		///  Invokes the About dialog.
		/// </summary>
		///
		public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
			int status = 0;
			string key = null;
			try {
				key = ibq41dh.a(33, null, ref status, ref key, false);
			}
			catch (Exception ) {
			}
			// A nonzero status replaces the key with the text derived from that status, so the
			// dialog shows that instead.
			if (status != 0) {
				key = ibq41dh.a(status);
			}
			new ibq41a0(key).ShowDialog();
			// The edited property value becomes an empty string.
			return "";
		}

		/// <summary>
		///  Returns an editing style constant indicating the appropriate editor for this Type.
		/// </summary>
		///
		public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
			// Modal only when editing an actual instance; otherwise the base style applies.
			if (context != null && context.Instance != null) {
				return UITypeEditorEditStyle.Modal;
			}
			return base.GetEditStyle(context);
		}
	}
}
