using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Drawing.Design;
using System.Reflection;
using System.Windows.Forms;
using nsoftware.core;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB {
// DepositExtraValues is an internal class that can be used
// to check if the using assembly has a runtime license.

internal class DepositExtraValues : LicenseProvider
{
	// Override LicenseProvider GetLicense method
	public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
      int __licRes = 0;
		LicInfo licinfo = null;

      // With no license context there is nothing to look up, so null is returned rather than a
      // LicInfo.
      if(context == null)
         return licinfo;

		// Return a new LicInfo object if the component
		// is being run at runtime and a license key can be found
		if (context.UsageMode == LicenseUsageMode.Runtime) 
		{
			// look up the saved license key
			String licenseKey = context.GetSavedLicenseKey(type, null);

			// The .licenses fallback is tried only when no saved key exists and no managed entry
			// assembly is present.
			if (licenseKey == null
 && Assembly.GetEntryAssembly() == null) { // VB6 apps - get .licenses
               licenseKey = Installation.ReadVB6KeyAuto(90, type, ref __licRes);
				} 

			if (licenseKey != null)
				licinfo = new LicInfo(ConfigurationSettings.DecodeKey(StringUtils.GetBytes(licenseKey + "\0")));

            // This runs even when licinfo is still null, so the stored state always follows the
            // latest lookup.
            Installation.SetVB6KeyAuto(90, type, licinfo);

				if (licinfo != null)
				return licinfo;
		}

		// A found runtime license has already returned, so this also covers design time and
		// runtime with no key.
		if (licinfo == null)
		{
			String __licString = null;

			// A failed read is ignored, leaving nothing saved and falling through to the
			// unlicensed result.
			try {
            __licString = Installation.ReadVB6KeyAuto(90, type, ref __licRes);
			}
			catch (Exception) {
			}

			if (__licString != null)
				context.SetSavedLicenseKey(type, __licString);
		}


		// Return a new LicInfo object if no runtime license is found
		return new LicInfo(null);
	}  // GetLicense
}  // DepositExtraValues Class

[ComVisible(false)]
public class AboutDepositTypeEditor : UITypeEditor 
{
  public override Object EditValue(System.ComponentModel.ITypeDescriptorContext context, System.IServiceProvider provider, Object value) 
  {
      int __r = 0;

      String __license = null;
      try {
      __license = Installation.ReadVB6KeyAuto(90, null, ref __r, ref __license, false);
      }
      catch(Exception) {}
      // A nonzero result code replaces the key text with its message, so the dialog shows the
      // reason instead.
      if (__r != 0)
        __license = Installation.getMsgText(__r);

      AboutForm aboutForm = new AboutForm(__license);
      aboutForm.ShowDialog();

      // The edited property always gets an empty string, whatever value was passed in.
      return "";
  }

  public override UITypeEditorEditStyle GetEditStyle (System.ComponentModel.ITypeDescriptorContext context) 
  {
   // The modal about box is offered only when a component instance is selected.
   if ((context != null) && (context.Instance != null))
   {

      //indicate a properties form will be shown.
      return UITypeEditorEditStyle.Modal;
   }

   return base.GetEditStyle(context);
  }
}

}
