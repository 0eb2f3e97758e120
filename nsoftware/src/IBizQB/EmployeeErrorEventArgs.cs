namespace nsoftware.IBizQB {
  using System;
  using System.ComponentModel;
  using nsoftware.core;

  /// <summary>
  /// The event args classes share the component's license provider.
  /// </summary>
  [LicenseProvider(typeof(EmployeeExtraValues))]
  public class EmployeeErrorEventArgs : EventArgs {
    ///<summary>The error code reported by QuickBooks.</summary>
    ///<remarks>
    ///Part of the OnError event. This event is fired when the QuickBooks API returns a failure.
    ///</remarks>
    public int ErrorCode {
      get {
        return _ErrorCode;
      }
    }
    /// <summary>
    /// This is set only by the component before the event is raised; 0 means success.
    /// </summary>
    internal int _ErrorCode;

    ///<summary>Reports information about errors during data delivery.</summary>
    ///<remarks>
    ///Part of the OnError event. If an error occurred during the last operation,
    ///this parameter will hold its description.
    ///</remarks>
    public string Description {
      get {
        return _Description;
      }
    }
    /// <summary>
    /// It starts empty so that readers never see null before it is assigned.
    /// </summary>
    internal string _Description = "";

  }
}
