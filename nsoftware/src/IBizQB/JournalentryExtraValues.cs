/*
 * Supplies component licenses to the .NET licensing system. At runtime it decodes the context's
 * saved key, or a looked-up key when there is no entry assembly, and records the result. If that
 * yields no license, as at design time, it saves any found key into the context and returns a
 * license built from null.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.Reflection;
using System.Runtime.Versioning;
using System.ComponentModel;
using System.Security;
using System.Security.Permissions;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Drawing.Design;
using System.Web;
using nsoftware.core;

namespace nsoftware.IBizQB {
	internal class JournalentryExtraValues : LicenseProvider {
		public override System.ComponentModel.License GetLicense(System.ComponentModel.LicenseContext context, Type type, Object instance, bool allowExceptions) {
    int code = 0;
    core.ComponentLicense lext = null;
    string lk;
		System.ComponentModel.License retval;
    // A null context yields a null license.
    if (context == null) retval = lext;
    else {
      if (context.UsageMode == LicenseUsageMode.Runtime) {
        lk = context.GetSavedLicenseKey(type, null);
        if ((lk == null) && (Assembly.GetEntryAssembly() == null)) {
          lk = core.LicenseKeys.Find(73, type, ref code);
        }
        if (lk != null)
          lext = new core.ComponentLicense(core.KeyCodec.Decode(core.j2cs.TextBytes.FromString(lk + '\0')));
        // This is recorded even when lext is still null because no key was found.
        core.LicenseKeys.Record(73, type, lext);
      }
      if (lext != null) {
        retval = lext;
      }
      else {
        try {
          lk = core.LicenseKeys.Find(73, type, ref code);
        }
        catch (Exception ) {
          lk = null;
        }
        // Saving the key lets a later runtime GetSavedLicenseKey call return it.
        if (lk != null) context.SetSavedLicenseKey(type, lk);
        retval = new core.ComponentLicense(null);
      }
    }
		  return retval;
	  }
  }
}
