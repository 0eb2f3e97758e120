/*
 * Provides a LicenseProvider that builds a license object for a component type, a modal type
 * editor that shows a dialog, and event argument classes for the Error, Status and Warning events
 * of the salesorder and salesreceipt components. At runtime the provider first uses a key saved in
 * the license context and returns as soon as it has built a license. Otherwise it asks ibq41dh.a
 * for a key and saves any key it gets in the context. The event argument classes expose internal
 * fields through read-only properties, so only code in the same assembly can set them.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using nsoftware.core;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB {
    /// <summary>
    /// Licence provider and About editor of Salesorder, in the shape of the other components' ones.
    /// </summary>
    internal class SalesorderExtraValues : LicenseProvider {

        #region License Methods
        public override System.ComponentModel.License GetLicense(LicenseContext context, Type type, Object instance, bool allowExceptions){
            int status = 0;
            nsoftware.core.ibq41c1 license = null;
            // A null context gives back null rather than a license object.
            if(
            context == null){
                return license;
            }
            if (context.UsageMode==LicenseUsageMode.Runtime){
                String savedKey = null;
                savedKey = context.GetSavedLicenseKey(type, null);
                // The fallback lookup runs only when the context holds no key and there is no
                // managed entry assembly, as when unmanaged code started the process.
                if(savedKey == null && System.Reflection.Assembly.GetEntryAssembly() == null) {
                    savedKey = ibq41dh.a(63, type, ref status);
                }
                if (savedKey!=null){
                    // The key gets a trailing null character before it is converted.
                    license = new nsoftware.core.ibq41c1(nsoftware.core.ibq41c8.b(nsoftware.core.j2cs.ibq41n.a(savedKey + '\0')));
                }
                // This call runs whether or not a license was built.
                ibq41dh.a(63, type, license);
                if(license != null) {
                    return license;
                }
            }
            // Reached at design time, or at runtime when no license was built; a failing lookup is
            // swallowed, so licenseKey stays null and nothing is saved.
            if (license==null){
                String licenseKey = null;
                try{
                    licenseKey = ibq41dh.a(63, type, ref status);
                }catch(Exception){
                }
                if(licenseKey != null) {
                    context.SetSavedLicenseKey(type, licenseKey);
                }
            }
            // This path returns a license built from null, not from any key saved just above.
            return new nsoftware.core.ibq41c1(null);
        }
        #endregion


    }
    [ComVisible(false)]
    public class AboutSalesorderTypeEditor : System.Drawing.Design.UITypeEditor{
        public override Object EditValue(ITypeDescriptorContext context, IServiceProvider provider, Object value){
            int status = 0;
            String message = null;
            try{
                // Exceptions are ignored here, so status may stay 0 and message may stay null.
                message = ibq41dh.a(63, null, ref status, ref message, false);
            }catch(Exception){
            }
            // A nonzero status replaces the message with the text that ibq41dh.a gives for that
            // status.
            if(status != 0) {
                message = ibq41dh.a(status);
            }
            var aboutDialog = new ibq41a0(message);  
            aboutDialog.ShowDialog();
            // The empty string is returned whatever value came in, so the edited property becomes
            // "".
            return "";
        }

        public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context){
            // The editor is modal only when there is an instance to edit; otherwise the base class
            // decides.
            if (context != null && context.Instance != null){
                return System.Drawing.Design.UITypeEditorEditStyle.Modal;
            }
            return base.GetEditStyle(context);
        }
    }

    /// <summary> EventArgs for the salesorder Error event</summary>
    public class SalesorderErrorEventArgs : EventArgs {
        internal int _ErrorCode;
        public int ErrorCode { get { return _ErrorCode; } }
        internal string _Description;
        public string Description { get { return _Description; } }
    }

    /// <summary> EventArgs for the salesorder Status event</summary>
    public class SalesorderStatusEventArgs : EventArgs {
        internal string _Message;
        public string Message { get { return _Message; } }
    }

    /// <summary> EventArgs for the salesorder Warning event</summary>
    public class SalesorderWarningEventArgs : EventArgs {
        internal int _Code;
        public int Code { get { return _Code; } }
        internal string _Description;
        public string Description { get { return _Description; } }
    }

    /// <summary> EventArgs for the salesreceipt Error event</summary>
    public class SalesreceiptErrorEventArgs : EventArgs {
        internal int _ErrorCode;
        public int ErrorCode { get { return _ErrorCode; } }
        internal string _Description;
        public string Description { get { return _Description; } }
    }

    /// <summary> EventArgs for the salesreceipt Status event</summary>
    public class SalesreceiptStatusEventArgs : EventArgs {
        internal string _Message;
        public string Message { get { return _Message; } }
    }

    /// <summary> EventArgs for the salesreceipt Warning event</summary>
    public class SalesreceiptWarningEventArgs : EventArgs {
        internal int _Code;
        public int Code { get { return _Code; } }
        internal string _Description;
        public string Description { get { return _Description; } }
    }
}
