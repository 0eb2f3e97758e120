/*
 * Carries the status message for the JournalentryStatus event; handlers read it, and only this
 * assembly can set the internal field.
 */
namespace nsoftware.IBizQB {
using System;
using nsoftware.core;

  /// <summary>Provides data for the JournalentryStatus event.</summary>
  public class JournalentryStatusEventArgs : EventArgs
  {
    internal string _Message;

    public string Message
    { 
      get { 
        string tmp_Message;
        tmp_Message = _Message;

        return tmp_Message;
      }
    }
  }
}
