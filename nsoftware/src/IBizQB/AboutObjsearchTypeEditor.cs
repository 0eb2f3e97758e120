/*
 * Shows a modal dialog with text obtained from the core library whenever a designer edits the
 * property, then returns an empty string as the new value.
 */
using System;
using System.Drawing.Design;
using System.ComponentModel;
using System.Windows.Forms;
using nsoftware.IBizQB;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB{
[System.Runtime.InteropServices.ComVisible(false)]
public class AboutObjsearchTypeEditor: UITypeEditor{
  public override object EditValue(System.ComponentModel.ITypeDescriptorContext context, System.IServiceProvider provider, object value){
    int j2cs_err = 0;
    string error = null;
    try { error = nsoftware.core.ibq41dh.ibqec94c025(61, (Type)null, ref j2cs_err, 
      ref error, false); } catch(Exception) { }
    // A nonzero code replaces the text with that code's message, so exceptions swallowed by the
    // first call still show something.
    if(j2cs_err != 0){
      error = nsoftware.core.ibq41dh.ibqecf0b882(j2cs_err);
    }
    new nsoftware.core.ibq41a0(error).ShowDialog();
    return "";
  }
  public override UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context) {
    if(context != null && context.Instance != null) return UITypeEditorEditStyle.Modal;
    return base.GetEditStyle(context);
  }
}

}
