/*
 * Acts as the component's LicenseProvider: at run time it builds a license from a saved key, or
 * from a fetched one, and otherwise fetches a key to store in the licensing context.
 */
namespace nsoftware.IBizQB {
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing.Design;
using System.Reflection;
using nsoftware.core;
using nsoftware.core.j2cs;

internal class ItemExtraValues: LicenseProvider {
  /// <summary>
  /// A null context returns null, while design time and keyless run time both end with a license
  /// built from null.
  /// </summary>
  public override License GetLicense(LicenseContext context, Type type, Object instance, bool allowExceptions) {int num = 0;ibq41c1 ath = null;if (context == null) return ath;if (context.UsageMode == LicenseUsageMode.Runtime) {string key = context.GetSavedLicenseKey(type, null);
// The fallback fetch runs only when no key was saved and the process has no managed entry
// assembly.
if (key == null && Assembly.GetEntryAssembly() == null) {key = ibq41dh.a(65, type, ref num);
}if (key != null) {ath = new ibq41c1(ibq41c8.b(ibq41n.a(key + "\0")));}ibq41dh.a(65, type, ath);if (ath != null) return ath;}if (ath == null)
{String key = null;try {key = ibq41dh.a(65, type, ref num);} catch (Exception) {}if (key != null) context.SetSavedLicenseKey(type, key);}return new ibq41c1(null);} }
}
