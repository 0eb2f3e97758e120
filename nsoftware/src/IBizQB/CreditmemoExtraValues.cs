/*
 * A license provider that, at runtime, builds a license from the context's saved key, or from a
 * key obtained directly when there is no entry assembly, registers it and returns it. At design
 * time, or when no license was built, it obtains a key and saves it into the context. A null
 * context yields null.
 */
namespace nsoftware.IBizQB {
using System;
using System.ComponentModel;
using nsoftware.core.j2cs;
using System.Web;

class CreditmemoExtraValues : LicenseProvider {
  public override License GetLicense(LicenseContext context, Type type, Object instance, bool allowExceptions) {
    int status = 0;
    nsoftware.core.ibq41c1 license = null;
    if (context != null) {
      if (context.UsageMode == LicenseUsageMode.Runtime) {
        String key = context.GetSavedLicenseKey(type, null);
        if (key == null && System.Reflection.Assembly.GetEntryAssembly() == null) {
          key = nsoftware.core.ibq41dh.a(35, type, ref status);
        }
        if (key != null) {
          license = new nsoftware.core.ibq41c1(nsoftware.core.ibq41c8.b(ibq41n.a(key + "\0")));
        }
        nsoftware.core.ibq41dh.a(35, type, license);
        if (license != null) {
          return license;
        }
      }

      if (license == null) {
        String key = null;
        try {
          key = nsoftware.core.ibq41dh.a(35, type, ref status);
        } catch (Exception) {}
        if (key != null) {
          context.SetSavedLicenseKey(type, key);
        }
      }
    }
    if (context == null) {
      return null;
    }
    // The license returned on these paths carries a null key.
    return new nsoftware.core.ibq41c1(null);
  }
}
  // CreditmemoExtraValues


}  // nsoftware.IBizQB
