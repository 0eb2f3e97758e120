/*
 * Supplies a license provider, a design-time editor that shows a dialog, and the argument types
 * for deposit error, status and warning events. GetLicense builds an ibq41c1 license from a saved
 * key at runtime, or fetches a key and stores it in the context for later. The editor fills its
 * dialog text from ibq41dh.a, falling back to a status-based message. The event argument classes
 * expose their internal fields through read-only properties.
 */
#region Using Directives

using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using nsoftware.core;
using nsoftware.core.j2cs;
#endregion


namespace nsoftware.IBizQB{
    internal class CustomerExtraValues : LicenseProvider {

        #region License Methods
        /// <summary>
        /// Returns null only when context is null. Otherwise a license is returned when one is
        /// built from a key, and an ibq41c1 wrapping null when none is.
        /// </summary>
        public override System.ComponentModel.License GetLicense(LicenseContext context, Type type, Object instance, bool allowExceptions){
            int status = 0;
            nsoftware.core.ibq41c1 license = null;
            if(
            context == null){
                return license;
            }
            if (context.UsageMode==LicenseUsageMode.Runtime){
                String savedKey = null;
                savedKey = context.GetSavedLicenseKey(type, null);
                // The key is fetched directly only when none was saved and GetEntryAssembly is
                // null, which happens when the process has no managed entry point.
                if(savedKey == null && System.Reflection.Assembly.GetEntryAssembly() == null) {
                    savedKey = ibq41dh.a(36, type, ref status);
                }
                if (savedKey!=null){
                    // The key gets a '\0' terminator before conversion.
                    license = new nsoftware.core.ibq41c1(nsoftware.core.ibq41c8.b(nsoftware.core.j2cs.ibq41n.a(savedKey + '\0')));
                }
                // Runs even when license is null, so ibq41dh.a may receive null.
                ibq41dh.a(36, type, license);
                if(license != null) {
                    return license;
                }
            }
            // Outside runtime mode, license is always null here, so a key fetch is always
            // attempted.
            if (license==null){
                String licenseKey = null;
                // Any exception leaves licenseKey null, so nothing is saved.
                try{
                    licenseKey = ibq41dh.a(36, type, ref status);
                }catch(Exception){
                }
                if(licenseKey != null) {
                    context.SetSavedLicenseKey(type, licenseKey);
                }
            }
            // Reached whenever no license was returned above.
            return new nsoftware.core.ibq41c1(null);
        }
        #endregion


    }
    #region AboutCustomerTypeEditor
    [ComVisible(false)]
    public class AboutCustomerTypeEditor : System.Drawing.Design.UITypeEditor{
        /// <summary>
        /// A nonzero status replaces the message. The method always returns "", whatever value was
        /// passed in.
        /// </summary>
        public override Object EditValue(ITypeDescriptorContext context, IServiceProvider provider, Object value){
            int status = 0;
            String message = null;
            try{
                message = ibq41dh.a(36, null, ref status, ref message, false);
            }catch(Exception){
            }
            if(status != 0) {
                message = ibq41dh.a(status);
            }
            var aboutDialog = new ibq41a0(message);  
            aboutDialog.ShowDialog();
            return "";
        }

        public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context){
            // A modal editor is offered only when there is an instance to edit.
            if (context != null && context.Instance != null){
                return System.Drawing.Design.UITypeEditorEditStyle.Modal;
            }
            return base.GetEditStyle(context);
        }
    }
    #endregion

    #region Events

    public class DepositErrorEventArgs : System.EventArgs{
        /// <summary>
        /// These fields are set within the assembly; callers only read them.
        /// </summary>
        internal int _ErrorCode;
        internal String _Description;
        public int ErrorCode {
            get {
                int value = _ErrorCode;
                return value;
            }
        }
        public String Description {
            get {
                String value = _Description;
                return value;
            }
        }
    }

    public class DepositStatusEventArgs : System.EventArgs{
        internal String _Message;
        public String Message {
            get {
                String value = _Message;
                return value;
            }
        }
    }

    public class DepositWarningEventArgs : System.EventArgs{
        internal int _Code;
        internal String _Description;
        public int Code {
            get {
                int value = _Code;
                return value;
            }
        }
        public String Description {
            get {
                String value = _Description;
                return value;
            }
        }
    }

    #endregion
}
