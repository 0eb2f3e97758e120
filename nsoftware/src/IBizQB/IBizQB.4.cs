using System;
using System.ComponentModel;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Security.Permissions;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Resources;
using nsoftware.core;
using nsoftware.core.j2cs;

namespace nsoftware.IBizQB {
  class EmployeeExtraValues : LicenseProvider
  {
    public override License GetLicense(
      LicenseContext context,
      Type type,
      object instance,
      bool allowExceptions)
    {
      int licLocation = 0;

      // Without a context no licence is returned at all.
      if ((object)context == (object)null)
        return null;

      CoreLicense returnLic = null;
      string licenseValue;
      string licKeyTemp;

      if (context.UsageMode == LicenseUsageMode.Runtime)
      {
        // Read a license key that has been saved in the context by GetLicense at design time
        licenseValue = context.GetSavedLicenseKey(type, null);
        // With no entry assembly, as when the host is not a managed executable, fall back to the
        // key stored for this type instead of relying on the design-time saved key.
        if ((object)licenseValue == (object)null && (object)System.Reflection.Assembly.GetEntryAssembly() == (object)null)
        {
          licenseValue = Core.getTypeLicKey(0x25, type, ref licLocation);
        }
        if ((object)licenseValue != (object)null)
        {
          // The trailing "\0" gives the converted string a terminator before it is unescaped.
          returnLic = new CoreLicense(Methods.formSIPlicUnescape(core.j2cs.Str.toCString(licenseValue + "\0")));
        }
        // Records the result for this type even when it is null, so a failed runtime lookup is
        // stored too.
        Core.setTypeLicKey(0x25, type, returnLic);
        if ((object)returnLic != (object)null)
          return returnLic;
      }

      // Reached at design time, or at run time when no key was found.
      if ((object)returnLic == (object)null)
      {
        licKeyTemp = null;
        // A failed lookup is ignored; nothing is saved for this type then.
        try
        {
          licKeyTemp = Core.getTypeLicKey(0x25, type, ref licLocation);
        }
        catch (Exception)
        {
        }
        // Saving the key here lets the runtime path read it back through GetSavedLicenseKey.
        if ((object)licKeyTemp != (object)null)
          context.SetSavedLicenseKey(type, licKeyTemp);
      }

      // Never null at this point: callers get a licence carrying no key rather than a missing
      // licence.
      return new CoreLicense(null); // No license found

    }
  }

  /// <summary>The Framework UITypeEditor for Abount Dialog.</summary>
  [ComVisible(false)]
  public class AboutEmployeeTypeEditor : UITypeEditor
  {
    /// <summary>
    /// A public method to force showing the About Dialog.
    /// </summary>
      public override object EditValue(ITypeDescriptorContext context, System.IServiceProvider provider, object value) {
        int resultLocation = 0;
        string value2 = null;
        try
        {
          value2 = Core.getAssemblyLicKey(37, null, ref resultLocation, ref value2, false);
        }
        catch (Exception)
        {
        }
        // A nonzero location means the key is fetched from there, replacing any value returned
        // above.
        if (resultLocation != 0x0)
        {
          value2 = Core.fetchLicenseKey(resultLocation);
        }
        new nsoftware.core.AboutDialog(value2).ShowDialog();
        // The edited value is always replaced with an empty string.
        return "";
      }

	/// <summary>A public method to Get IU Type Editor</summary>
      public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
        // The button-style modal editor is offered only when an instance is being edited.
        if ((context != null) && (context.Instance != null))
        {
          return UITypeEditorEditStyle.Modal;
        }

        return base.GetEditStyle(context);
      }
  }
}
#region Event Handler Support Classes

namespace nsoftware.IBizQB {

  /// <summary>Provides data for the <see cref="IBizQB.EstimateError">Error</see> event of <see cref="IBizQB"/>.</summary>
  public class EstimateErrorEventArgs : EventArgs {
    internal int _ErrorCode;
    internal string _Description;

    /// <summary>An error code indicating the meaning of the error.</summary>
    public int ErrorCode { get { return this._ErrorCode;} }

    /// <summary>Error description.</summary>
    public string Description { get { return this._Description;} }
  }

  /// <summary>Provides data for the <see cref="IBizQB.EstimateStatus">Status</see> event of <see cref="IBizQB"/>.</summary>
  public class EstimateStatusEventArgs : EventArgs {
    internal string _Message;

    /// <summary>Status message.</summary>
    public string Message { get { return this._Message;} }
  }

  /// <summary>Provides data for the <see cref="IBizQB.EstimateWarning">Warning</see> event of <see cref="IBizQB"/>.</summary>
  public class EstimateWarningEventArgs : EventArgs {
    internal int _Code;
    internal string _Description;

    /// <summary>Warning code.</summary>
    public int Code { get { return this._Code;} }

    /// <summary>Warning description.</summary>
    public string Description { get { return this._Description;} }
  }

}
#endregion
