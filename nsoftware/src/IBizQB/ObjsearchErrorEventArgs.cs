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
/// Provides data for the <see langword="Error"/> event of the journalentry component.
/// </summary>
public class ObjsearchErrorEventArgs : System.EventArgs {
  /// <summary>
  /// Set internally before the event is raised; the public ErrorCode property only reads it.
  /// </summary>
  internal int _ErrorCode;
  internal string _Description;

  /// <summary>
  /// Returns the code of the error. 
  /// </summary>
  public int ErrorCode { get { int retval = _ErrorCode; return retval; } }
  /// <summary>
  /// Returns a description of the error. 
  /// </summary>
  public string Description { get { string retval = _Description; return retval; } }
}

}
