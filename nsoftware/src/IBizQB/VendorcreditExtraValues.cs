/*
 * License provider that returns ibq41c1 license objects. At runtime it builds a license from the
 * key saved in the context, if there is one. It goes to ibq41dh.a for a key only when no key is
 * saved and there is no entry assembly. Otherwise it asks ibq41dh.a for a key, saves any key it
 * gets in the context, and returns an ibq41c1 made with null.
 */
namespace nsoftware.IBizQB {
    using System;
    using nsoftware.core.j2cs;
    using System.ComponentModel;
    using System.Reflection;
    
    
    internal class VendorcreditExtraValues : LicenseProvider {
        
        public override System.ComponentModel.License GetLicense(System.ComponentModel.LicenseContext context, System.Type type, object instance, bool allowExceptions) {
            
            int status = 0;
            nsoftware.core.ibq41c1 license = null;
            
            // A null context yields null, not a license.
            if ((context == null)) {
                return license;
            }
            if ((context.UsageMode == System.ComponentModel.LicenseUsageMode.Runtime)) {
                string key = context.GetSavedLicenseKey(type, null);
                // GetEntryAssembly is null when an unmanaged host loads the managed code; only
                // then is ibq41dh.a asked for a key at runtime.
                if (((key == null) 
                            && (System.Reflection.Assembly.GetEntryAssembly() == null))) {
                    key = nsoftware.core.ibq41dh.a(41, type, ref status);
                }
                if ((key != null)) {
                    license = new nsoftware.core.ibq41c1(nsoftware.core.ibq41c8.b(nsoftware.core.j2cs.ibq41n.Wrap((key + '\0'))));
                }
                // Made on every runtime pass, with license still null when no key was found.
                nsoftware.core.ibq41dh.a(41, type, license);
                if ((license != null)) {
                    return license;
                }
            }
            // Reached at design time, or at runtime when no key was found.
            if ((license == null)) {
                string key = null;
                try {
                    key = nsoftware.core.ibq41dh.a(41, type, ref status);
                }
                catch (System.Exception) {
                }
                if ((key != null)) {
                    context.SetSavedLicenseKey(type, key);
                }
            }
            return new nsoftware.core.ibq41c1(null);
        }
    }
}
