/*
 * Design-time property editor. It shows a modal ibq41a0 dialog with a text from ibq41dh.a for code
 * 41. If that call leaves a nonzero status, the dialog shows the text ibq41dh.a returns for that
 * status instead. EditValue returns an empty string as the property's new value.
 */
namespace nsoftware.IBizQB {
    using System;
    using nsoftware.core.j2cs;
    
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public class AboutVendorcreditTypeEditor : System.Drawing.Design.UITypeEditor {
        
        public override System.Object EditValue(System.ComponentModel.ITypeDescriptorContext context, System.IServiceProvider provider, System.Object value) {
            
            int status = 0;
            string version = null;
            try {
                // Exceptions from this call are ignored, and the dialog still opens.
                version = nsoftware.core.ibq41dh.a(41, null, ref status, ref version, false);
            }
            catch (System.Exception) {
            }
            if ((status != 0)) {
                version = nsoftware.core.ibq41dh.a(status);
            }
            (new nsoftware.core.ibq41a0(version)).ShowDialog();
            return "";
        }
        
        public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context) {
            if (((context != null) 
                        && (context.Instance != null))) {
                // Modal gives the property grid an ellipsis button. Without a context and an
                // instance, the base style (None) applies.
                return System.Drawing.Design.UITypeEditorEditStyle.Modal;
            }
            else {
                return base.GetEditStyle(context);
            }
        }
    }
}
