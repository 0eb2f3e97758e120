namespace nsoftware.IBizQB {
  using System;
  using System.ComponentModel;
  using nsoftware.core;

  [LicenseProvider(typeof(EmployeeExtraValues))]
  public class EmployeeWarningEventArgs : EventArgs {
    ///<summary>The warning code reported during a non-critical event.</summary>
    ///<remarks>
    ///Part of the OnWarning event. It is set to Intuit QuickBooks' status code
    ///from the last operation. This may indicate informational notices or warnings
    ///about the last operation (e.g. informing that a text string was truncated).
    ///</remarks>
    public int Code {
      get {
        return _Code;
      }
    }
    /// <summary>
    /// This is the code from the last operation, assigned by the component just before OnWarning
    /// fires.
    /// </summary>
    internal int _Code;

    ///<summary>An explanation of the warning event.</summary>
    ///<remarks>
    ///Part of the OnWarning event. The description parameter is a string that holds information
    ///about the event that caused the warning.
    ///</remarks>
    public string Description {
      get {
        return _Description;
      }
    }
    /// <summary>
    /// It starts empty so Description is non-null even if never assigned.
    /// </summary>
    internal string _Description = "";

  }
}
