/*
 * Supplies licenses for a component type and a property-grid editor that opens a modal dialog. At
 * runtime GetLicense builds a license from the context's saved key; in other cases it copies a
 * looked-up key into the context and returns an empty license.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;

using nsoftware.core;
using nsoftware.core.j2cs;
namespace nsoftware.IBizQB
{
	internal class PurchaseorderExtraValues : System.ComponentModel.LicenseProvider {
		
		public override System.ComponentModel.License GetLicense(System.ComponentModel.LicenseContext context, System.Type type, object instance, bool allowExceptions) {
				int i = 0;
				ibq41c1 obs = null;
				if (context != null) {
					if (context.UsageMode == LicenseUsageMode.Runtime) {
						string key = context.GetSavedLicenseKey(type, null);
						// With no entry assembly, a missing saved key is looked up directly
						// instead.
						if (key == null && System.Reflection.Assembly.GetEntryAssembly() == null) {
							 key = ibq41dh.a(39, type, ref i);
						}
						if (key != null) {
							obs = new ibq41c1(ibq41c8.b(ibq41n.a(key + "\0")));
						}
						ibq41dh.a(39, type, obs);
						if (obs != null) {
							return obs;
						}
					}
					// Reached at design time or when no key was found; a failed lookup is ignored,
					// leaving the context unchanged.
					if (obs == null) {
						string savedkey = null;
						try {
							savedkey = ibq41dh.a(39, type, ref i);
						} catch (Exception ex) {}
						if (savedkey != null) {
							context.SetSavedLicenseKey(type, savedkey);
						}
					}
					return new ibq41c1(null);
				}
			// Only a null context returns null.
			return obs;
		}
		
	}

	#region AboutPurchaseorderTypeEditor

	[ComVisible(false)]
	public class AboutPurchaseorderTypeEditor : System.Drawing.Design.UITypeEditor {
		
		public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
            int i = 0;
            string s = null;
			try {
				s = ibq41dh.a(39, null, ref i, ref s, false);
			} catch (Exception ex) {}
			// A nonzero code replaces the text with the text for that code.
			if (i != 0) {
				s = ibq41dh.a(i);
			}
			new ibq41a0(s).ShowDialog();
			return "";
		}
		
		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
			// Modal only when the grid has an instance to edit.
			if ((context != null) && (context.Instance != null)) {
				return System.Drawing.Design.UITypeEditorEditStyle.Modal;
			} else {
				return base.GetEditStyle(context);
			}
			
		}
		
	}

	#endregion
}
