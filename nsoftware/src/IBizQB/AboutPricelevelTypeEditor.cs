/*
 * A design-time editor that shows a modal dialog built from a string fetched through core calls.
 * GetEditStyle asks for modal editing only when an instance is selected, and EditValue always
 * returns an empty string.
 */
using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace nsoftware.IBizQB{
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]public class AboutPricelevelTypeEditor:  UITypeEditor{

		public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value)
		{

		int initKey = 0;
		string cicode = null;
		try {
		cicode = nsoftware.core.ibq41dh.a(
		92,
		null,
		ref initKey,
		ref cicode,
		false);
		} catch(Exception) {
		} 


    // A nonzero key set by the first call replaces that call's result with a second lookup.
    if (initKey != 0) {
		cicode = nsoftware.core.ibq41dh.a(initKey);
    }

        nsoftware.core.ibq41a0 aboutForm = new nsoftware.core.ibq41a0(cicode);
        aboutForm.ShowDialog();

       	object result = "";
		return result;
		}
		public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)    {

		if(context != null && context.Instance != null)
			return UITypeEditorEditStyle.Modal;
	
	return base.GetEditStyle(context);
		}
	} //End of -->public class AboutPricelevelTypeEditor : UITypeEditor
}
