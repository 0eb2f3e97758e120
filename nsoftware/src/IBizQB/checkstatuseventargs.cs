/*
 * Event data carrying a status message, set internally and read-only to handlers.
 */
using System;


namespace nsoftware.IBizQB {

  public class CheckStatusEventArgs:System.EventArgs {
    internal String _Message;
    public String Message {
      get { return _Message; }
    }
  }
}
