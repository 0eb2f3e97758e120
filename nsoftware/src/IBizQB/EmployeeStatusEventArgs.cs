namespace nsoftware.IBizQB {
  using System;
  using System.ComponentModel;
  using nsoftware.core;

  [LicenseProvider(typeof(EmployeeExtraValues))]
  public class EmployeeStatusEventArgs : EventArgs {
    ///<summary>Shows the progress of the QuickBooks connection.</summary>
    ///<remarks>
    ///This event shows the progress of connections to QuickBooks.
    ///<p></p>
    ///</remarks>
    public string Message {
      get {
        return _Message;
      }
    }
    /// <summary>
    /// It starts empty; the component fills it before raising OnStatus.
    /// </summary>
    internal string _Message = "";

  }
}
