using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Runtime;
using System.Runtime.Serialization;
using System.Windows.Forms;

using nsoftware.core;

namespace nsoftware.IBizQB {
	/**
	* IBizQBTimetrackingException for Timetracking Component
	*/
	[Serializable]
	public class IBizQBTimetrackingException : IBizQBException {
		/**
		 * Default Constructor
		 */
		public IBizQBTimetrackingException() {}

	/**
	* Constructor using message string
	* @param msg The message for the exception.
	*/
	public IBizQBTimetrackingException(string msg) : base(msg) {}

	/**
	* Constructor using message string and exception
	* @param msg The message for the exception.
	* @param e the exception to be chained with
	*/
	public IBizQBTimetrackingException(string msg, Exception e) : base(msg, e) {}

	/**
	* Serialization Constructor
	*/
	protected IBizQBTimetrackingException(SerializationInfo info, StreamingContext context)
	: base( info, context ) { }

	/**
	* GetObjectData Function for Seriazable
	*/
	public override void GetObjectData(SerializationInfo info, StreamingContext context)
	{
		base.GetObjectData(info, context);
	}
       /// <summary>
       /// Wraps an error from the inner object; every public member of Timetracking uses this
       /// constructor to rethrow.
       /// </summary>
       internal IBizQBTimetrackingException(J2CSException e) : base(e) {
    }

	}
}
