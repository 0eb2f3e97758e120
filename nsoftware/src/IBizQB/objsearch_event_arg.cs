using System;
using System.Security.Permissions;

namespace nsoftware.IBizQB {
  /// <summary>
  ///   The event argument class for the Error event.
  /// </summary> 
  ///<remarks>
  /// The Error event is fired in case of exceptions. The ErrorCode and
  /// Description parameters contain information on the exception.
  ///</remarks>
  public class PricelevelErrorEventArgs : EventArgs {
    /// <summary>
    /// These fields are internal, so only this assembly fills them in, and outside code reads them
    /// through the getters.
    /// </summary>
    internal int _ErrorCode;
    internal string _Description;
    /// <summary>
    /// A code indicating the nature of the error.
    ///</summary>
    public int ErrorCode {
      // The try/finally adds no handling. The getter only returns the field.
      get { int j2cs__ibq_ret = 0; try { j2cs__ibq_ret = _ErrorCode; return j2cs__ibq_ret; } finally { } }
    }
    /// <summary>
    /// A message intended to help clarify the problem. 
    ///</summary>
    public String Description {
      // Description may be null if the field was never assigned.
      get { string j2cs__ibq_ret = null; try { j2cs__ibq_ret = _Description; return j2cs__ibq_ret; } finally { } }
    }
  } // PricelevelErrorEventArgs

  /// <summary>
  ///   The event argument class for the Status event.
  /// </summary> 
  ///<remarks>
  /// The Status event is fired with status messages from the object.
  ///</remarks>
  public class PricelevelStatusEventArgs : EventArgs {
    /// <summary>
    /// Message stays null until the assembly sets it.
    /// </summary>
    internal string _Message;
    /// <summary>
    /// A text string containing the status message.
    ///</summary>
    public string Message {
      get { string j2cs__ibq_ret = null; try { j2cs__ibq_ret = _Message; return j2cs__ibq_ret; } finally { } }
    }
  } // PricelevelStatusEventArgs

  /// <summary>
  ///   The event argument class for the Warning event.
  /// </summary> 
  ///<remarks>
  /// The Warning event is fired when the object encounters a condition that
  /// might indicate a problem but no errors actually occur.
  ///</remarks>
  public class PricelevelWarningEventArgs : EventArgs {
    /// <summary>
    /// Code is separate from the error code. A warning does not stop the operation.
    /// </summary>
    internal int _Code;
    internal string _Description;
    /// <summary>
    /// A code indicating the nature of the warning.
    ///</summary>
    public int Code {
      get { int j2cs__ibq_ret = 0; try { j2cs__ibq_ret = _Code; return j2cs__ibq_ret; } finally { } }
    }
    /// <summary>
    /// A message intended to help clarify the situation.
    ///</summary>
    public string Description {
      // Description is null when no text was assigned.
      get { string j2cs__ibq_ret = null; try { j2cs__ibq_ret = _Description; return j2cs__ibq_ret; } finally { } }
    }
  } // PricelevelWarningEventArgs

} // nsoftware.IBizQB
