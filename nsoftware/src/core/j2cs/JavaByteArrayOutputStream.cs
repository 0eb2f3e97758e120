/*
 * ToArray is a Java-named alias of JavaStream.ToByteArray: it returns the bytes of a MemoryStream,
 * or null for other streams.
 */
namespace nsoftware.core.j2cs {
    internal partial class JavaByteArrayOutputStream : JavaStream {
        
        public byte[] ToArray() {
            return this.ToByteArray();
        }
    }
}
