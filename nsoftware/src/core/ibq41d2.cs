/*
 * Holds seven public static int fields, a to g, set to 0 through 6 in order, and a version string
 * h of 1.0.2.
 */
using System;
using nsoftware.core.j2cs;
namespace nsoftware.core {
    class ibq41d2 {
        public static int a = 0;
        public static int b = 1;
        public static int c = 2;
        public static int d = 3;
        public static int e = 4;
        public static int f = 5;
        public static int g = 6;/**<summary> Version numbers
	 </summary>*/
        public static ibq41n h = ibq41n.a("1.0.2");
    }

}
