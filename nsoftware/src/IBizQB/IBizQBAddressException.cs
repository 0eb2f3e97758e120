/*
 * Exception type for the address component that adds no state of its own and passes each
 * constructor, serialization included, straight to IBizQBException.
 */
using nsoftware.core;
using nsoftware.core.j2cs;
using System;
using System.Runtime.Serialization;
namespace nsoftware.IBizQB {
[Serializable]
public class IBizQBAddressException : IBizQBException {
  public IBizQBAddressException() : base() {
  }
  public IBizQBAddressException(string msg) : base(msg) {
  }
  public IBizQBAddressException(string msg, Exception e) : base(msg, e) {
  }

  protected IBizQBAddressException(SerializationInfo info, StreamingContext context) : base(info, context) {
  }
  public override void GetObjectData(SerializationInfo info, StreamingContext context) {
    base.GetObjectData(info, context);
  }
  /// <summary>
  /// Internal, so only this assembly can wrap an EngineException in this type.
  /// </summary>
  internal IBizQBAddressException(EngineException e) : base(e) {
  }
}
}
