using System;
namespace nsoftware.IBizQB {
/// <summary>
/// Information about errors during data delivery.
/// </summary>
public class AccountErrorEventArgs : System.EventArgs {
  /// <summary>
  /// The error code.
  /// </summary>
  public int ErrorCode {
    // These values are set only by Account when the event is raised.
    get { return _ErrorCode; }
  }
  internal int _ErrorCode;

  /// <summary>
  /// The description of the error.
  /// </summary>
  public String Description {
    get { return _Description; }
  }
  internal String _Description;
}


/// <summary>
/// Shows the progress of the QuickBooks connection.
/// </summary>
public class AccountStatusEventArgs : System.EventArgs {
  /// <summary>
  /// Information about the connection progress.
  /// </summary>
  public String Message {
    // The text is converted from the engine's string type when the event is raised.
    get { return _Message; }
  }
  internal String _Message;
}


/// <summary>
/// Fired when a warning occurs.
/// </summary>
public class AccountWarningEventArgs : System.EventArgs {
  /// <summary>
  /// Warning code.
  /// </summary>
  public int Code {
    // The code comes straight from the engine, with no mapping.
    get { return _Code; }
  }
  internal int _Code;

  /// <summary>
  /// A message describing the warning code.
  /// </summary>
  public String Description {
    get { return _Description; }
  }
  internal String _Description;
}
}
