/*
 * Holds the event-argument classes for the component's error, status and warning events. The
 * raising code writes each public underscore field right after construction, and the read-only
 * property beside each field hands that value to handlers.
 */
using System;
using System.ComponentModel;

namespace nsoftware.IBizQB {
#pragma warning disable CS1591
  public class JournalentryErrorEventArgs : EventArgs {
    /// <summary>
    /// Written only by the error-raising member of Journalentry before the handler is invoked;
    /// ErrorCode exposes it without a setter.
    /// </summary>
    public int _ErrorCode;
    public int ErrorCode { 
      get { return this._ErrorCode; } 
    }
    public String _Description;
    public String Description { 
      get { return this._Description; } 
    }
  }

  public class JournalentryStatusEventArgs : EventArgs {
    public String _Message;
    public String Message { 
      get { return this._Message; } 
    }
  }

  public class JournalentryWarningEventArgs : EventArgs {
    public int _Code;
    public int Code { 
      get { return this._Code; } 
    }
    public String _Description;
    public String Description { 
      get { return this._Description; } 
    }
  }
#pragma warning restore CS1591

}
