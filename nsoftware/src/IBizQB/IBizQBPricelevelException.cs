using System;

namespace nsoftware.IBizQB{
  /// <summary>
  ///   The exception that is thrown when an operation fails during communication with Pricelevel.
  /// </summary>
  public class IBizQBPricelevelException : ApplicationException {

    /// <summary>
    ///   An error code describing the nature of the error condition (if known).
    /// </summary>
    public int Code {
      get { return _Code; }
    }

    internal int _Code;

    /// <summary>
    /// This keeps the original exception as InnerException alongside a message and code.
    /// </summary>
    internal IBizQBPricelevelException(Exception exception, string message, int code)
      : base(message, exception) {
      _Code = code;
    }

    internal IBizQBPricelevelException(string message, int code) : base(message) {
      _Code = code;
    }

    /// <summary>
    /// This copies the core exception's message and code. The core exception itself is not kept as
    /// InnerException.
    /// </summary>
    internal IBizQBPricelevelException(nsoftware.core.ibq41ea coreException) : base(coreException.getMessage()) {
          _Code = coreException.getCode();
      }
  }
} // namespace
