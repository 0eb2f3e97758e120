/*
 * Exception raised by Qbobject: its setters, methods and result indexers wrap ibq41ea failures
 * through the internal constructor, while the other constructors and GetObjectData only pass
 * through to IBizQBException so the type still serializes.
 */
#pragma warning disable 1591

namespace nsoftware.IBizQB {
	using System;
	using nsoftware.core;
	using nsoftware.core.j2cs;
  
  
#region IBizQBQbobject

  [Serializable()]
	public class IBizQBQbobjectException : IBizQBException {

		public IBizQBQbobjectException() : base() {}
		public IBizQBQbobjectException(string msg) : base(msg) {}
		public IBizQBQbobjectException(string msg, Exception e) : base(msg, e) {}
		protected IBizQBQbobjectException(System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context) : base(info, context) {}
		public override void GetObjectData(System.Runtime.Serialization.SerializationInfo info,  System.Runtime.Serialization.StreamingContext context) { base.GetObjectData(info, context); }

	  internal IBizQBQbobjectException(ibq41ea e) : base(e) {}
	}

#endregion

}

#pragma warning restore 1591
