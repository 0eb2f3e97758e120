/*
 * Defines event argument types that expose read-only properties over internal fields: an error
 * code with description, a status message, and a warning code with description. Also defines a
 * license provider that, at runtime, builds a license from a saved or fetched key, validates it,
 * and otherwise saves any key it can fetch in the context. Also defines a design-time editor that
 * opens an about dialog showing the key or an error message.
 */
using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Runtime.InteropServices;

using nsoftware.core;
using nsoftware.core.j2cs;



namespace nsoftware.IBizQB {
    // Event classes

    public class ItemErrorEventArgs : EventArgs {

        internal int _ErrorCode;
        public int ErrorCode {
            get { int value = _ErrorCode; return value; }
        }

        internal string _Description;
        public string Description {
            get { string value = _Description; return value; }
        }


    }

    public class ItemStatusEventArgs : EventArgs {

        internal string _Message;
        public string Message {
            get { string value = _Message; return value; }
        }


    }

    public class ItemWarningEventArgs : EventArgs {

        internal int _Code;
        public int Code {
            get { int value = _Code; return value; }
        }

        internal string _Description;
        public string Description {
            get { string value = _Description; return value; }
        }


    }
    internal class InvoiceExtraValues : LicenseProvider {

        public override License GetLicense(LicenseContext context, Type type,
          Object instance, bool allowExceptions) {
            IBizQBLicense license = null;
            int res = 0;
            if (context != null) {
                if (context.UsageMode == LicenseUsageMode.Runtime) {
                    String savedKey;
                    savedKey = context.GetSavedLicenseKey(type, null);
                    // The fallback lookup runs only when the context has no saved key and there is
                    // no entry assembly, as when the code is loaded from unmanaged code.
                    if ((savedKey == null) && (System.Reflection.Assembly.GetEntryAssembly() == null)) {
                      savedKey = RuntimeLicense.GetKey(38, type, ref res);
                    }
                    if (savedKey != null) {
                        // A trailing NUL character is appended to the key before its bytes are
                        // passed to ParseKey.
                        license = new IBizQBLicense(CoreLicenseManager.ParseKey(StringUtil.GetBytes(savedKey + "\0")));
                    }
                    RuntimeLicense.Validate(38, type, license);
                    if (license != null) {
                        return license;
                    }
                }
                // Any exception while fetching the key is swallowed; a key that is found is saved
                // in the context, where a later runtime call reads it through GetSavedLicenseKey.
                if (license == null) {
                    String key = null;
                    try {
                    key = RuntimeLicense.GetKey(38, type, ref res);
                    }
                    catch (Exception) {
                    }
                    if (key != null) {
                        context.SetSavedLicenseKey(type, key);
                    }
                }
                // With a context and no returned license, the result is a license built from null
                // key data.
                return new IBizQBLicense(null);
            }
            // A null context yields null.
            return license;
        }
    }
    
    [ComVisible(false)]
    public class AboutInvoiceTypeEditor : System.Drawing.Design.UITypeEditor {

        public override Object EditValue(ITypeDescriptorContext context, IServiceProvider provider, Object value) {

            int res = 0;
            String key = null;
            try { key = RuntimeLicense.GetKey(38, null, ref res, ref key, false); }
            catch (Exception) {

            }
            // A nonzero result replaces the key with the error message, so the dialog shows the
            // error instead.
            if (res != 0)
                key = RuntimeLicense.GetErrorMessage(res);
            new AboutDialog(key).ShowDialog();
            
            return ""; 
        }

        public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
            // The editor is modal only when there is an instance to edit; otherwise the base style
            // applies.
            if (context != null && context.Instance != null)
                return UITypeEditorEditStyle.Modal;

            return base.GetEditStyle(context);
        }
    }

}
