namespace nsoftware.IBizQB {
	using System;
	

	#region AdjustinventoryErrorEventArgs

	/// <summary>
	/// Event data for an error during an inventory adjustment; every value is fixed before the
	/// handler runs.
	/// </summary>
	public class AdjustinventoryErrorEventArgs : System.EventArgs {
		
		/// <summary>
		/// Internal so only this assembly fills it in; callers see the read-only ErrorCode.
		/// </summary>
		internal int _ErrorCode;
		
		/// <summary>
		///   Returns the error code.
		/// </summary>
		public int ErrorCode {
			get {
				int retval = _ErrorCode;
				return retval; 
			}
		}
		
		internal string _Description;
		
		/// <summary>
		///   Returns the error message.
		/// </summary>
		public string Description {
			get {
				string retval = _Description;
				return retval; 
			}
		}
	} // AdjustinventoryErrorEventArgs

	#endregion
	

	#region AdjustinventoryStatusEventArgs

	/// <summary>
	/// Status event data; handlers read Message but cannot change it.
	/// </summary>
	public class AdjustinventoryStatusEventArgs : System.EventArgs {
		
		internal string _Message;
		
		/// <summary>
		///   A message describing the status change.
		/// </summary>
		public string Message {
			get {
				string retval = _Message;
				return retval; 
			}
		}
	} // AdjustinventoryStatusEventArgs

	#endregion
	

	#region AdjustinventoryWarningEventArgs

	/// <summary>
	/// Warning event data, raised when the action still completes; Code and Description are set
	/// only inside this assembly.
	/// </summary>
	public class AdjustinventoryWarningEventArgs : System.EventArgs {
		
		internal int _Code;
		
		/// <summary>
		///   If the action completed with warnings, the code is reported through this parameter.
		/// </summary>
		public int Code {
			get {
				int retval = _Code;
				return retval; 
			}
		}
		
		internal string _Description;
		
		/// <summary>
		///   If the action completed with warnings, the description is reported through this parameter.
		/// </summary>
		public string Description {
			get {
				string retval = _Description;
				return retval; 
			}
		}
	} // AdjustinventoryWarningEventArgs

	#endregion
	
}
