/*
 * Holds a warning's code and description for the JournalentryWarning event; both properties are
 * read-only to handlers, while the internal backing fields can be set only within this assembly.
 */
namespace nsoftware.IBizQB {
using System;
using System.ComponentModel;
using nsoftware.core;

  /// <summary>Provides data for the JournalentryWarning event.</summary>
  public class JournalentryWarningEventArgs : EventArgs
  {
    internal int _Code;
    internal string _Description;

    public int Code
    { 
      get { 
        int tmp_Code;
        tmp_Code = _Code;

        return tmp_Code;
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
