using System;

namespace nsoftware.IBizQB {
  using nsoftware.IBizQB;
  using System.ComponentModel;
  using System.Drawing.Design;
  using System.Net.Sockets;


  /// <summary>
  ///   The event args class for the Error Event of the Employee class.
  /// </summary>
  public class EmployeeErrorEventArgs : EventArgs
  {
    /// <summary>
    /// The internal fields are set only inside this assembly, so handlers see read-only values.
    /// </summary>
    internal int _ErrorCode;
    public int ErrorCode { get { return _ErrorCode;}  }
    internal string _Description;
    public string Description { get { return _Description;}  }
  }

  /// <summary>
  ///   The event args class for the Status Event of the Employee class.
  /// </summary>
  public class EmployeeStatusEventArgs : EventArgs
  {
    internal string _Message;
    public string Message { get { return _Message;}  }
  }

  /// <summary>
  ///   The event args class for the Warning Event of the Employee class.
  /// </summary>
  public class EmployeeWarningEventArgs : EventArgs
  {
    /// <summary>
    /// Warnings carry Code, not ErrorCode, so handlers that share code between Error and Warning
    /// must read each separately.
    /// </summary>
    internal int _Code;
    public int Code { get { return _Code;}  }
    internal string _Description;
    public string Description { get { return _Description;}  }
  }
}
