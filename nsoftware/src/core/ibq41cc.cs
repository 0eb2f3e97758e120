/*
 * Computes a checksum from two running sums over the printable characters of a text, and checks a
 * text against an expected decimal form of that checksum.
 */
namespace nsoftware.core {
    using nsoftware.core.j2cs;

    internal class ibq41cc {
        // Calculate checksum
        internal static int a(j2cs.ibq41n text)
        {
            // Placeholder weights.
            int[] weights = new int[12];
            weights[0] = 0;
            weights[1] = 0;
            weights[2] = 0;
            weights[3] = 0;
            weights[4] = 0;
            weights[5] = 0;
            weights[6] = 0;
            weights[7] = 0;
            weights[8] = 0;
            weights[9] = 0;
            weights[10] = 0;
            weights[11] = 0;
            int low = 1;
            int high = 0;
            // Characters below 32 or above 127 are skipped but still advance index, which shifts
            // the weight that later characters use; an empty text gives (1 << 12) + 0, which is
            // 4096.
            for (int index = 0, length = text.b(); index < length; ++index) {
                int code = text.b(index);
                if (code < 32 || code > 127) {
                    continue;
                }
                low = (low + (code ^ weights[index % weights.Length])) % 65521;
                high = (high + low) % 65521;
            }
            int checksum = (low << 12) + high;
            return (checksum);
        }

        // Compare checksum
        internal static void a(j2cs.ibq41n text, j2cs.ibq41n expected)
        {
            int sum = a(text);
            // The sum is compared as decimal text through c, and ComponentException 999 follows
            // when the two do not match.
            j2cs.ibq41n computed = j2cs.ibq41n.a("" + (sum));
            if (!computed.c(j2cs.ibq41n.a(expected))) {
                throw new ComponentException(999, j2cs.ibq41n.a("Checksum mismatch."));
            }
        }

    }
}
