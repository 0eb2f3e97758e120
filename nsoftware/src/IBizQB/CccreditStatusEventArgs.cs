/*
 * Carries a status message to handlers; it is read-only outside the assembly.
 */
using System;

namespace nsoftware.IBizQB {
	public class CccreditStatusEventArgs : EventArgs {
		internal string _Message;
		public string Message {
			get {
				return _Message;
			}
		}
	}
}
