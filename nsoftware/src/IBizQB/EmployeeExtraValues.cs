/*
 * Acts as the license provider named by the LicenseProvider attributes on Employee and its
 * event-argument classes: GetLicense passes the assembly version and request context to a check,
 * returning a license object on success or null after a message box.
 */
namespace nsoftware.IBizQB {
  using System;
  using System.ComponentModel;
  using System.Windows.Forms;
  using nsoftware.core;

  public class EmployeeExtraValues : LicenseProvider {

    public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
      System.Reflection.AssemblyName an = new System.Reflection.AssemblyName(System.Reflection.Assembly.GetExecutingAssembly().FullName);
      System.Globalization.CultureInfo ci = System.Globalization.CultureInfo.InvariantCulture;
      string asmver = an.Version.ToString(4) + " " + an.Version.Revision.ToString(ci.NumberFormat);
      if (!ibq41dh.a(37, ibq41k.b, 214, ibq41j.a, asmver, 1375, typeof(EmployeeExtraValues), context, type, instance, allowExceptions)) {
        MessageBox.Show("Product 'IBizQB: Intuit QuickBooks Components' v4.1 (2013.0) #1375 was unable to detect the required redistributables for execution.");
        return null;
      }
      return new LicenseExceptionWrapper(new LicenseExceptionWrapper.LicInfo(37));
    }
  }
}
