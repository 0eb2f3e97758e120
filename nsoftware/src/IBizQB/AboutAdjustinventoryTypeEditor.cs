/*
 * Designer property editor that, when invoked, asks Core._ilic for a key, shows it in a modal
 * AboutDialog and returns an empty string as the edited value.
 */
using System;
using System.Runtime.InteropServices;

using nsoftware.core;

namespace nsoftware.IBizQB
{
	[ComVisible(false)]
	public class AboutAdjustinventoryTypeEditor: System.Drawing.Design.UITypeEditor
	{
		public override object EditValue(System.ComponentModel.ITypeDescriptorContext context, IServiceProvider provider, object value)
		{
			int lic_error = 0;
			string lic_key = null;
			try
			{ lic_key = Core._ilic(94, null, ref lic_error, ref lic_key, false); } catch (Exception) {}
			// A nonzero lic_error, reported through the ref argument, replaces lic_key with what
			// the one-argument overload returns for that code.
			if (lic_error != 0) { lic_key = Core._ilic(lic_error); }
			AboutDialog dialog = new AboutDialog(lic_key);
			dialog.ShowDialog();
			object result = "";
			return result;
		}
		
		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context)
		{
			// Modal style, which shows an ellipsis button, is used only when an instance is being
			// edited.
			if (context != null && context.Instance != null) { return System.Drawing.Design.UITypeEditorEditStyle.Modal; } else { return base.GetEditStyle(context); }
		}
	}
}
