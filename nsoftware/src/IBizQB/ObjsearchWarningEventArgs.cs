using System;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.Versioning;
using System.ComponentModel;
using System.Security;
using System.Security.Permissions;
using System.Windows.Forms;
using System.Web;
using nsoftware.core;

	namespace nsoftware.IBizQB {
/// <summary>
/// Provides data for the <see langword="Warning"/> event of the journalentry component.
/// </summary>
public class ObjsearchWarningEventArgs : System.EventArgs {
  /// <summary>
  /// Set internally before the Warning event is raised; Code and Description only expose them.
  /// </summary>
  internal int _Code;
  internal string _Description;

  /// <summary>
  /// Returns the code of the warning. 
  /// </summary>
  public int Code { get { int retval = _Code; return retval; } }
  /// <summary>
  /// Returns a description of the warning. 
  /// </summary>
  public string Description { get { string retval = _Description; return retval; } }
}

}
