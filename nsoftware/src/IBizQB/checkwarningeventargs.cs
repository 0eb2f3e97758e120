/*
 * Event data carrying a warning code and description, set internally and read-only to handlers.
 */
using System;


namespace nsoftware.IBizQB {

  public class CheckWarningEventArgs:System.EventArgs {
    internal int _Code;
    public int Code {
      get { return _Code; }
    }
    internal String _Description;
    public String Description {
      get { return _Description; }
    }
  }
}
