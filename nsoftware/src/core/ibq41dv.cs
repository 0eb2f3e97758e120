/*
 * Provides the ItemSalesTaxRef reference element, the tag the estimate's tax-item field tv also
 * uses, with FullName and Id children and fixed tags that do not depend on ac().
 */
namespace nsoftware.core {
    using nsoftware.core.j2cs;

    internal class ibq41dv : ibq41du {
        internal ibq41dv(object owner, j2cs.ibq41n name, j2cs.ibq41n tag, int mode1, int mode2, int mode3) : base(owner, name, tag, mode1, mode2, mode3)
        {
            // The children are added in the constructor, so every instance carries them; the Id
            // child is given the tag ListID.
            a(ibq41d2.c, j2cs.ibq41n.a("FullName"), j2cs.ibq41n.a("FullName"), 1, 1, 2, 0);
            a(ibq41d2.c, j2cs.ibq41n.a("Id"), j2cs.ibq41n.a("ListID"), 1, 1, 2, 0);
        }

        protected internal override j2cs.ibq41n a4()
        {
            return (j2cs.ibq41n.a("<ItemSalesTaxRef>"));
        }

        protected internal override j2cs.ibq41n a5()
        {
            return (j2cs.ibq41n.a("</ItemSalesTaxRef>"));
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
            j2cs.ibq41n result = j2cs.ibq41n.a("ItemSalesTaxRef");
            return (result);
        }

        internal override bool a9()
        {
            // Besides a positive m(), a9 also needs i(0, ...) to report FullName or ListID, and
            // the Id child is checked by its tag, ListID, not by its name.
            bool result = m() > 0 && (i(0, j2cs.ibq41n.a("FullName")) || i(0, j2cs.ibq41n.a("ListID")));
            return (result);
        }
    }
}
