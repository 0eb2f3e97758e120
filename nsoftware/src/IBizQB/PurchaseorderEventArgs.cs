namespace nsoftware.IBizQB {
  using System;

  /// <summary>
  ///   The event args object passed for the OnError event.
  /// </summary>
  public class PurchaseorderErrorEventArgs : EventArgs {
    /// <summary>
    /// Internal fields are set only by the component within this assembly, so handlers see
    /// read-only values.
    /// </summary>
    internal int _ErrorCode;
    internal string _Description;

    /// <summary>
    /// The error code received from QuickBooks.
    /// </summary>
    public int ErrorCode {
      get {
        return _ErrorCode;
      }
    }

    /// <summary>
    /// The error description received from QuickBooks.
    /// </summary>
    public string Description {
      get {
        return _Description;
      }
    }
  }
  
  /// <summary>
  ///   The event args object passed for the OnStatus event.
  /// </summary>
  public class PurchaseorderStatusEventArgs : EventArgs {
    /// <summary>
    /// Filled from the core object's status text before the event fires. Handlers cannot change it.
    /// </summary>
    internal string _Message;

    /// <summary>
    /// Message describing the status of the Purchaseorder component.
    /// </summary>
    public string Message {
      get {
        return _Message;
      }
    }
  }
  
  /// <summary>
  ///   The event args object passed for the OnWarning event.
  /// </summary>
  public class PurchaseorderWarningEventArgs : EventArgs {
    /// <summary>
    /// Internal fields are set only by the component, and handlers get read-only properties.
    /// </summary>
    internal int _Code;
    internal string _Description;

    /// <summary>
    /// A code identifying the warning.
    /// </summary>
    public int Code {
      get {
        return _Code;
      }
    }

    /// <summary>
    /// A description of the warning.
    /// </summary>
    public string Description {
      get {
        return _Description;
      }
    }
  }
  
}
