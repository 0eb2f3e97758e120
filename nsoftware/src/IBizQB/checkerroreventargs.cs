/*
 * Event data carrying an error code and description, set internally and read-only to handlers.
 */
using System;


namespace nsoftware.IBizQB {

  public class CheckErrorEventArgs:System.EventArgs {
    internal int _ErrorCode;
    public int ErrorCode {
      get { return _ErrorCode; }
    }
    internal String _Description;
    public String Description {
      get { return _Description; }
    }
  }
}
