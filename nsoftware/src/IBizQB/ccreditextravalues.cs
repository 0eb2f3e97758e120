/*
 * Supplies a license object through the .NET LicenseProvider mechanism, plus a designer editor
 * that opens a modal dialog showing text from ibq41dh.a. At runtime GetLicense prefers the key
 * saved in the license context. If that path yields no license, it looks up a key, stores it in
 * the context and returns an ibq41c1 built from null.
 */
using System;
using System.ComponentModel;
using System.Reflection;

using nsoftware.core;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB {
internal class CccreditExtraValues:LicenseProvider {
  public override License GetLicense(LicenseContext context, Type type, Object instance, bool allowExceptions) {
    int lc = 0;
    ibq41c1 lic = null;
    if(context != null) {
      if(context.UsageMode == LicenseUsageMode.Runtime) {
        string key;
        key = context.GetSavedLicenseKey(type, null);
        // The lookup through ibq41dh.a replaces the saved key only when no key was saved and there
        // is no entry assembly.
        if(key == null && Assembly.GetEntryAssembly() == null) {
          key = ibq41dh.a(34, type, ref lc);
        }
        if(key != null) {
          // A trailing NUL is appended to the key before it is converted.
          lic = new ibq41c1(ibq41c8.b(ibq41n.a(key + "\0")));
        }
        ibq41dh.a(34, type, lic);
        if(lic != null) return lic;
      }
      // Reached at design time, or at runtime when no key gave a license; exceptions from the
      // lookup are swallowed and a null key is not stored.
      if(lic == null) {
        string key = null;
        try {
          key = ibq41dh.a(34, type, ref lc);
        }
        catch(Exception ex) {
        }
        if(key != null) {
          context.SetSavedLicenseKey(type, key);
        }
      }
      return new ibq41c1(null);
    }
    // A null context yields a null license.
    return lic;
  }
}
[System.Runtime.InteropServices.ComVisible(false)]public class AboutCccreditTypeEditor:System.Drawing.Design.UITypeEditor {
  public override object EditValue(System.ComponentModel.ITypeDescriptorContext context, IServiceProvider provider, object value) {
    int lc = 0;
    String licInfo = null;
    try {
      licInfo = ibq41dh.a(34, null, ref lc, ref licInfo, false);
    }
    catch(Exception ex) {
    }
    // lc can be set by the call even if it then throws, so a nonzero lc overrides licInfo.
    if(lc != 0) licInfo = ibq41dh.a(lc);
    new ibq41a0(licInfo).ShowDialog();
    return "";
  }
  public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context) {
    // The modal editor is offered only when a component instance is present; otherwise the base
    // style applies.
    if(context != null && context.Instance != null) {
      return System.Drawing.Design.UITypeEditorEditStyle.Modal;
    }
    else {
      return base.GetEditStyle(context);
    }
  }
}
}
