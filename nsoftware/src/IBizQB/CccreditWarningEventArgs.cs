/*
 * Carries a warning code and description to handlers; both are set only within the assembly.
 */
using System;

namespace nsoftware.IBizQB {
	public class CccreditWarningEventArgs : EventArgs {
		internal int _Code;
		public int Code {
			get {
				return _Code;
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
