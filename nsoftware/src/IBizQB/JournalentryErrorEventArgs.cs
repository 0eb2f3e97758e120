/*
 * Holds the error code and description for the JournalentryError event; handlers can only read
 * them, because the backing fields are internal and settable only within this assembly.
 */
namespace nsoftware.IBizQB {
using System;
using System.ComponentModel;
using nsoftware.core;

  /// <summary>Provides data for the JournalentryError event.</summary>
  public class JournalentryErrorEventArgs : EventArgs
  {
    internal int _ErrorCode;
    internal string _Description;

    public int ErrorCode
    { 
      get { 
        int tmp_ErrorCode;
        tmp_ErrorCode = _ErrorCode;

        return tmp_ErrorCode;
      }
    }

    public string Description
    { 
      get { 
        string tmp_Description;
        tmp_Description = _Description;

        return tmp_Description;
      }
    }
  }
}
