/*
 * Carries an error code and description to error handlers; both are set only within the assembly
 * and are read-only outside it.
 */
using System;

namespace nsoftware.IBizQB {
	public class CccreditErrorEventArgs : EventArgs {
		internal int _ErrorCode;
		public int ErrorCode {
			get {
				return _ErrorCode;
			}
		}

		internal string _Description;
		public string Description {
			get {
				return _Description;
			}
		}
	}
}
