/*
 * Supplies licenses for the library's types and shows an about dialog at design time. At runtime,
 * GetLicense takes a key saved in the LicenseContext, or asks KeyStore when there is no entry
 * assembly, and builds a VendorLicense from the decoded key. Otherwise it looks up a key with
 * KeyStore, saves any key found into the context, and returns a VendorLicense built from null.
 * Three event-argument classes expose internal fields as read-only properties.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Diagnostics.CodeAnalysis;
using System.Resources;
using System.Reflection;
using System.Windows.Forms;
using System.ComponentModel.Design;
using System.Drawing.Design;


using nsoftware.core.j2cs;
using nsoftware.core;

namespace nsoftware.IBizQB{
  using KeyStore = nsoftware.core.ibq41dh;
  using KeyDecoder = nsoftware.core.ibq41c8;
  using TextCodec = nsoftware.core.j2cs.ibq41n;
  using VendorLicense = nsoftware.core.ibq41c1;
  using AboutDialog = nsoftware.core.ibq41a0;

  internal class VendorExtraValues: LicenseProvider {
    public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
      int status = 0;
      VendorLicense license = null;
      // A null context yields a null license, the only path that returns null.
      if(context==null) return license;
      if(context.UsageMode==LicenseUsageMode.Runtime) {
        string savedKey;
        savedKey = context.GetSavedLicenseKey(type,null);
        if(savedKey==null && Assembly.GetEntryAssembly()==null) {
          savedKey=KeyStore.a(40,type,ref status);
        }
        if(savedKey!=null) {
          // A NUL character is appended before the key goes through TextCodec.a and then
          // KeyDecoder.b.
          license = new VendorLicense(KeyDecoder.b(TextCodec.a(savedKey+"\0")));
        }
        // This runs even when license is null, since no key was found.
        KeyStore.a(40,type,license);
        if(license!=null) return license;
      }
      if(license==null) {
        string foundKey=null;
        try {
          foundKey=KeyStore.a(40,type,ref status);
        } catch(System.Exception) {}
        if(foundKey!=null) {
          context.SetSavedLicenseKey(type, foundKey);
        }
      }
      // Non-runtime and unlicensed paths both end here with a license built from null.
      return new VendorLicense(null);
    }
  }


  [ComVisible(false)]
  public class AboutVendorTypeEditor: UITypeEditor {
    public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
      int status = 0;
      string message = null;
      try {
      message=KeyStore.a(40,null, ref status, ref message, false);
      } catch(System.Exception) {}
      // A nonzero status replaces the message with the text KeyStore gives for that status.
      if (status!=0) {
        message=KeyStore.a(status);
      }
      new AboutDialog(message).ShowDialog();
      return "";
    }
    public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
      // Modal editing is offered only when an instance is being edited.
      if(context!=null && context.Instance!=null)
        return UITypeEditorEditStyle.Modal;
      return base.GetEditStyle(context);
    }
  }


  public class VendorcreditErrorEventArgs: EventArgs {
    /// <summary>
    /// The internal fields are set within the assembly, and the public getters expose them
    /// read-only.
    /// </summary>
    internal System.Int32 _ErrorCode;
    public System.Int32 ErrorCode { get { return _ErrorCode; } }
    internal System.String _Description;
    public System.String Description { get { return _Description; } }
  }
  public class VendorcreditStatusEventArgs: EventArgs {
    internal System.String _Message;
    public System.String Message { get { return _Message; } }
  }
  public class VendorcreditWarningEventArgs: EventArgs {
    internal System.Int32 _Code;
    public System.Int32 Code { get { return _Code; } }
    internal System.String _Description;
    public System.String Description { get { return _Description; } }
  }

}
