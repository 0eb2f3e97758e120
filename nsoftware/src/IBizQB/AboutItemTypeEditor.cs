namespace nsoftware.IBizQB
{
using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using nsoftware.core;


/// <summary>About the .NET component.</summary>
/// <remarks><para>Select About in the component's Properties window to see licensing and version information about the component.</para></remarks>
[ComVisible(false)]
public class AboutItemTypeEditor : UITypeEditor {
  public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
  int A_1 = 0;
  string A_2 = null;
  // Lookup failures are swallowed so the about box still opens.
  try { A_2 = ibq41dh.a(65, null, ref A_1, ref A_2, false);
  } catch (Exception) {}
  // A nonzero code replaces the text with the message for that code.
  if (A_1 != 0) A_2 = ibq41dh.a(A_1);
  (new ibq41a0(A_2)).ShowDialog();

    // Returns an empty string whatever value was passed in.
    return "";
  }

  public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
  {
    // Modal only when a component instance is being edited.
    if (context != null && context.Instance != null)
      return UITypeEditorEditStyle.Modal;
    return base.GetEditStyle (context);
  }
}
}
