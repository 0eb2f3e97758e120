/*
 * Pairs a license provider with an About-property editor that take the same steps as
 * QbobjectExtraValues and AboutQbobjectTypeEditor, passing code 89 wherever those pass 88.
 */
#pragma warning disable 1591

namespace nsoftware.IBizQB {

	using System;
	using nsoftware.core;
	using nsoftware.core.j2cs;


    /// <summary>
    /// Same flow as QbobjectExtraValues, but with code 89. A saved or fetched key is returned at
    /// run time. Otherwise a key is saved if one can be fetched, and an empty license is
    /// returned. A null context returns null.
    /// </summary>
    internal class QbmsauthorizeExtraValues : System.ComponentModel.LicenseProvider {
        public override System.ComponentModel.License GetLicense(System.ComponentModel.LicenseContext context, Type type, object instance, bool allowExceptions) {
      int licErr = 0;
      nsoftware.core.ibq41c1 lic = null; string dlic;
      if (context != null) {
        if (context.UsageMode == System.ComponentModel.LicenseUsageMode.Runtime) {
          string key = context.GetSavedLicenseKey(type, null);
          if (key == null && System.Reflection.Assembly.GetEntryAssembly() == null)
            key = ibq41dh.a(89, type, ref licErr);
          if (key != null)
            lic = new ibq41c1(ibq41c8.b(ibq41n.a(key + "\x0000")));
          // Called with lic whether or not a key produced one, before any return in the run-time
          // branch.
          ibq41dh.a(89, type, lic);
          if (lic != null)
              return lic;
        }

        if (lic == null) {
          dlic = null;
          try {
            dlic = ibq41dh.a(89, type, ref licErr);
          } catch (Exception) {}
          // A fetch that throws or yields null leaves the saved key untouched; the empty license
          // below is returned either way.
          if (dlic != null)
            context.SetSavedLicenseKey(type, dlic);
        }

        return new ibq41c1(null);
      }

      return lic;
        }
  }

	[System.Runtime.InteropServices.ComVisibleAttribute(false)]

    public class AboutQbmsauthorizeTypeEditor : System.Drawing.Design.UITypeEditor {

		public override object EditValue(System.ComponentModel.ITypeDescriptorContext context, IServiceProvider provider, object value) {
			int licErr = 0;
			string licdata = null;
			try {
				// Exceptions are swallowed; a nonzero licErr replaces licdata with the text from
				// ibq41dh.a(licErr) before the dialog shows it modally.
				licdata = ibq41dh.a(89, null, ref licErr, ref licdata, false);
			}catch (Exception) { }
			if (licErr != 0)
				licdata = ibq41dh.a(licErr);

			nsoftware.core.ibq41a0 f = new ibq41a0(licdata);
			f.ShowDialog();

			// Returns an empty string whatever value was passed in.
			return "";

		}


		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context) {
			if ((context != null) && (context.Instance != null))
				return System.Drawing.Design.UITypeEditorEditStyle.Modal;
			return base.GetEditStyle(context);
		}

  }

}

#pragma warning restore 1591
