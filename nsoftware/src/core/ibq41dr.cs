/*
 * Provides an element whose opening and closing tags are built from ac(), so for an ac() of X it
 * emits <X> and </X>. a6 and a7 return those same tags, a3 returns ac() itself, and a9 depends
 * only on m().
 */
namespace nsoftware.core {
    using nsoftware.core.j2cs;

    internal class ibq41dr : ibq41du {
        internal ibq41dr(object owner, j2cs.ibq41n name, j2cs.ibq41n tag, int mode1, int mode2, int mode3) : base(owner, name, tag, mode1, mode2, mode3)
        {
        }

        protected internal override j2cs.ibq41n a4()
        {
            j2cs.ibq41n open = j2cs.ibq41n.a(j2cs.ibq41n.a("<"), ac());
            return (j2cs.ibq41n.a(open, j2cs.ibq41n.a(">")));
        }

        protected internal override j2cs.ibq41n a5()
        {
            j2cs.ibq41n close = j2cs.ibq41n.a(j2cs.ibq41n.a("</"), ac());
            return (j2cs.ibq41n.a(close, j2cs.ibq41n.a(">")));
        }

        protected internal override j2cs.ibq41n a6()
        {
            j2cs.ibq41n result = a4();
            return (result);
        }

        protected internal override j2cs.ibq41n a7()
        {
            j2cs.ibq41n result = a5();
            return (result);
        }

        internal override j2cs.ibq41n a3()
        {
            j2cs.ibq41n result = ac();
            return (result);
        }

        /// <summary>
        /// a9 is true only when m() is greater than zero, so zero or a negative m() makes it false.
        /// </summary>
        internal override bool a9()
        {
            bool result = m() > 0;
            return (result);
        }
    }
}
