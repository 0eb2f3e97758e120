/*
 * Implements a .NET license provider: at runtime it builds a license from the key saved in the
 * context, falling back to a key from the core library only when no entry assembly exists;
 * otherwise it stores a key from the library in the context.
 */
using System;
using System.ComponentModel;
using nsoftware.IBizQB;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB{
internal class ObjsearchExtraValues: LicenseProvider{
  public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions){
    int j2cs_err = 0;
    nsoftware.core.ibq41c1 lic = null;
    if(context != null){
      if(context.UsageMode == LicenseUsageMode.Runtime){
        string saved = context.GetSavedLicenseKey(type, null);
        if(saved == null && System.Reflection.Assembly.GetEntryAssembly() == null)
        {
          saved = nsoftware.core.ibq41dh.ibqe028c9609(61, type, ref j2cs_err);
        }
        if(saved != null)
        {
          lic = new nsoftware.core.ibq41c1(nsoftware.core.ibq41c8.ibqd(nsoftware.core.j2cs.ibq41n.ibqam(saved + "\0")));
        }
        nsoftware.core.ibq41dh.ibq618573ee3(61, type, lic);
        if(lic != null)
          return lic;
      }
      if(lic == null)
      {
        string license = null;
        try { license = nsoftware.core.ibq41dh.ibqe028c9609(61, type, ref j2cs_err); } catch(Exception) { }
        if(license != null) context.SetSavedLicenseKey(type, license);
      }
      // With a context, the caller always gets a license object, possibly built from null; only a
      // null context yields null.
      return new nsoftware.core.ibq41c1(null);
    }
    return lic;
  }
}

}
