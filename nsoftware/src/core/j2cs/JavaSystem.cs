/*
 * Java System helpers for the current time and for array copying.
 */
namespace nsoftware.core.j2cs {
    using System;
    
    
    internal partial class JavaSystem {
        
        internal static long CurrentTimeMillis() {
            // 621355968000000000 is the tick count of the Unix epoch, and 10000 ticks make a
            // millisecond, so this gives Java's currentTimeMillis value.
            long t0 = ((long)(((System.DateTime.UtcNow.Ticks - 621355968000000000) 
                            / 10000)));
            return t0;
        }
        
        internal static void ArrayCopy(System.Array a, int i, System.Array a2, int j, int len) {
            System.Array.Copy(a, i, a2, j, len);
        }
    }
}
