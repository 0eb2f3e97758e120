/*
 * Lets a property grid open an About dialog. EditValue fetches text with code 88 and swallows any
 * exception from that call. When licErr comes back nonzero, it substitutes the text from
 * ibq41dh.a(licErr), shows the result in a modal ibq41a0 window and returns an empty string.
 */
#pragma warning disable 1591

namespace nsoftware.IBizQB {

	using System;
	using nsoftware.core;
	using nsoftware.core.j2cs;


    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public class AboutQbobjectTypeEditor : System.Drawing.Design.UITypeEditor {

		public override object EditValue(System.ComponentModel.ITypeDescriptorContext context, IServiceProvider provider, object value) 
		{
			int licErr = 0;
			string licdata = null;
			try {
				licdata = ibq41dh.a(88, null, ref licErr, ref licdata, false);
			}catch (Exception) { }
			if (licErr != 0) 
				licdata = ibq41dh.a(licErr); 
			
			nsoftware.core.ibq41a0 f = new ibq41a0(licdata);
			f.ShowDialog();

			return "";
		}
		
		
		/// <summary>
		/// Modal gives the property the ellipsis button, but only when a real component instance is
		/// being edited; otherwise the base style applies.
		/// </summary>
		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context) {
			if ((context != null) && (context.Instance != null))
				return System.Drawing.Design.UITypeEditorEditStyle.Modal;
			return base.GetEditStyle(context);
		}
	}

}

#pragma warning restore 1591
