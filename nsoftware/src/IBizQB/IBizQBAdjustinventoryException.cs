/*
 * Defines the serializable exception raised for Adjustinventory errors; each constructor hands its
 * arguments to the matching IBizQBException constructor.
 */
namespace nsoftware.IBizQB {
	using System;
	#region IBizQBAdjustinventoryException

	/// <summary>The exception that is thrown when an error occurs during a Adjustinventory operation.</summary>
	[Serializable]
	public class IBizQBAdjustinventoryException : IBizQBException {
		public IBizQBAdjustinventoryException() { }
		public IBizQBAdjustinventoryException(string msg) : base(msg) { }
		public IBizQBAdjustinventoryException(string msg, System.Exception e) : base(msg, e) { }
		/// <summary>
		/// Deserialization constructor; the base class restores all stored state.
		/// </summary>
		protected IBizQBAdjustinventoryException(System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context) : base(info, context) { }
		/// <summary>
		/// Adds no fields, so serialization writes only what the base class stores.
		/// </summary>
		public override void GetObjectData(System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context) {
			base.GetObjectData(info, context);
		}

/// <summary>
/// Turns an internal nsoftware.core.ibq41ea error into this public exception type through the base
/// constructor.
/// </summary>
internal IBizQBAdjustinventoryException(nsoftware.core.ibq41ea e) : base(e) {}
	}
	#endregion

}
