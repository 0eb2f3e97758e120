/*
 * Shows a modal about dialog from a designer property grid. The dialog shows the license key
 * lookup result, or that code's error text when the lookup reports an error code.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.InteropServices;
using System.Runtime.Versioning;
using System.ComponentModel;
using System.Security;
using System.Security.Permissions;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Drawing.Design;
using nsoftware.core;

	namespace nsoftware.IBizQB {
/// <summary>
/// Type editor specialized for IBizQB.
/// </summary>
[ComVisible(false)]
public class AboutJournalentryTypeEditor : UITypeEditor {
  /// <summary>
  /// Overrides <see cref="System.Drawing.Design.UITypeEditor.EditValue(ITypeDescriptorContext, IServiceProvider, Object)"/>.
  /// </summary>
  public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, Object value) {
    int code = 0;
    string key = null;
    try {
      // Exceptions from the lookup are ignored, so key stays null unless the call returns one; the
      // code is checked separately.
      key = core.LicenseKeys.Find(73, null, ref code, ref key, false);
    } catch (Exception ) { }
    if (code != 0) key = core.LicenseKeys.ErrorText(code);
    new core.AboutForm(key).ShowDialog();
    // The edited value always becomes an empty string, whatever was passed in.
    return "";
  }

  /// <summary>
  /// Overrides <see cref="System.Drawing.Design.UITypeEditor.GetEditStyle(System.ComponentModel.ITypeDescriptorContext)"/>.
  /// </summary>
  public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
    // The grid gets Modal style only when there is an instance to edit; otherwise the base style
    // applies.
    return(context != null && context.Instance != null) ? UITypeEditorEditStyle.Modal : base.GetEditStyle(context);
  }

}

}
