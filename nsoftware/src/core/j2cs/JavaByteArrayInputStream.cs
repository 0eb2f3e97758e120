/*
 * Java-style input stream that reads a byte array through a MemoryStream wrapping that buffer.
 */
namespace nsoftware.core.j2cs {
    using System.IO;
    
    
    internal class JavaByteArrayInputStream : JavaStream {
        
        internal JavaByteArrayInputStream(byte[] buffer) : 
                base(new System.IO.MemoryStream(buffer)) {
        }
    }
}
