using System;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.Versioning;
using System.Security;
using System.Security.Permissions;
using System.Windows.Forms;
using System.Web;
using nsoftware.core;

	namespace nsoftware.IBizQB {
/// <summary>
/// Provides data for the <see langword="Status"/> event of the journalentry component.
/// </summary>
public class ObjsearchStatusEventArgs : System.EventArgs {
  /// <summary>
  /// Filled in before the Status event is raised; Message only reads it back.
  /// </summary>
  internal string _Message;

  /// <summary>
  /// Contains the text of a status message. 
  /// </summary>
  public string Message { get { string retval = _Message; return retval; } }
}

}
