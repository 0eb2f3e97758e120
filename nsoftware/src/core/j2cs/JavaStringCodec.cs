/*
 * Converts strings to bytes and back by wrapping or unwrapping with JavaString around a call to
 * ibq41c8.b.
 */
namespace nsoftware.core.j2cs {
    internal class JavaStringCodec {
        
        public static byte[] Encode(string str) {
            return ibq41c8.b(JavaString.Wrap(str));
        }
        
        public static string Decode(byte[] bytes) {
            return JavaString.Unwrap(ibq41c8.b(bytes));
        }
    }
}
