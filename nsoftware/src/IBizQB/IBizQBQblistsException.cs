using System;
using System.Runtime.Serialization;

using nsoftware.core;
namespace nsoftware.IBizQB
{
    /// <summary>
    ///      The exception that is thrown when an IBizQB error occurs.
    /// </summary>
	[Serializable]
	public class IBizQBQblistsException : IBizQBException
	{
		/// <summary>
		///     Initializes a new instance of the IBizQBQblistsException class.
		/// </summary>
		public IBizQBQblistsException() {}

		/// <summary>
		///     Initializes a new instance of the IBizQBQblistsException class with a specified error message.
		/// </summary>
		/// <param name="message">A message that describes the error.</param>
		public IBizQBQblistsException(string message) : base(message) {}

		/// <summary>
		///     Initializes a new instance of the IBizQBQblistsException class with a specified error message.
		/// </summary>
		/// <param name="message">A message that describes the error.</param>
		/// <param name="exception">The exception that is the cause of the current exception.</param>
		public IBizQBQblistsException(string message, Exception exception) : base(message, exception) {}

		/// <summary>
		///     Initializes a new instance of the IBizQBQblistsException class with serialized data.
		/// </summary>
		/// <param name="info">The object that holds the serialized object data.</param>
		/// <param name="context">The contextual information about the source or destination.</param>
		protected IBizQBQblistsException(SerializationInfo info, StreamingContext context) : base(info, context) {}


		/// <inheritdoc/>
		override public void GetObjectData(SerializationInfo info, StreamingContext context) {
			// Adds no fields of its own, so serialization is the base class's.
			base.GetObjectData(info, context);
		}
		/// <summary>
		/// Wraps the core exception so callers only need to catch IBizQBQblistsException.
		/// </summary>
		internal IBizQBQblistsException(nsoftware.core.ibq41ea e) : base(e) {}
	}
}
