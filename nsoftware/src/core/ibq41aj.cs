/*
 * Builds request text for list records whose element name comes from c1. It covers a query by
 * ListID (c2 and c3), a query by FullName (ac and al) and a list delete (c4 and c5), each as an
 * opening and a closing piece around a value. c and ah check a full name, pass it through p and
 * place it between ac and al. c hands the result to a with 3, while ah returns it, and dc uses ah
 * to answer a GetByName call.
 */
using nsoftware.core.j2cs;
namespace nsoftware.core {
    abstract class ibq41aj : QBProtocol {
        internal override ibq41n c2() {
            ibq41n request = ibq41n.a(ibq41n.a(ibq41n.a("<"), c1()), ibq41n.a("QueryRq><ListID>"));
            return request;
        }

        /// <summary>
        /// OwnerID 0 is added only when ap("2.0") is true and bt() is false; the closing QueryRq
        /// tag always comes after it.
        /// </summary>
        internal override ibq41n c3() {
            ibq41n request = ibq41n.a("</ListID>");
            if (ap(ibq41n.a("2.0")) && !bt()) {
                request = ibq41n.a(request, ibq41n.a("<OwnerID>0</OwnerID>"));
            }
            request = ibq41n.a(request, ibq41n.a(ibq41n.a(ibq41n.a("</"), c1()), ibq41n.a("QueryRq>")));
            ibq41n result = request;
            return result;
        }

        internal virtual ibq41n ac() {
            ibq41n request = ibq41n.a(ibq41n.a(ibq41n.a("<"), c1()), ibq41n.a("QueryRq><FullName>"));
            return request;
        }

        internal virtual ibq41n al() {
            ibq41n request = ibq41n.a("</FullName>");
            if (ap(ibq41n.a("2.0")) && !bt()) {
                request = ibq41n.a(request, ibq41n.a("<OwnerID>0</OwnerID>"));
            }
            request = ibq41n.a(request, ibq41n.a(ibq41n.a(ibq41n.a("</"), c1()), ibq41n.a("QueryRq>")));
            ibq41n result = request;
            return result;
        }

        internal override ibq41n c4() {
            ibq41n request = ibq41n.a(ibq41n.a(ibq41n.a("<ListDelRq><ListDelType>"), c1()), ibq41n.a("</ListDelType>"));
            return request;
        }

        internal override ibq41n c5() {
            ibq41n request = ibq41n.a("</ListDelRq>");
            return request;
        }

        /// <summary>
        /// Returns the name unchanged; as a virtual hook, it lets a subclass rewrite the name
        /// before c and ah insert it.
        /// </summary>
        internal virtual ibq41n p(ibq41n fullName) {
            ibq41n result = fullName;
            return result;
        }

        public ibq41aj(object owner) : base(owner) {
        }

        /// <summary>
        /// Does nothing here; AccountEngine overrides it to throw.
        /// </summary>
        protected internal override void dd() {
        }

        public virtual void c(ibq41n fullName) {
            // The name is passed through XmlUtil.d before the empty check, so a name that becomes
            // empty there is rejected too.
            fullName = XmlUtil.d(fullName.a());
            if (fullName.c("")) {
                throw new ComponentException(110, ibq41n.a("A full name must be specified to GetByName."));
            }
            ibq41n name = p(fullName);
            ibq41n request = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(bg(), ac()), name), al()), bw());
            a(request, 3);
        }

        public ibq41n ah(ibq41n fullName) {
            fullName = XmlUtil.d(fullName.a());
            if (fullName.c("")) {
                throw new ComponentException(110, ibq41n.a("A full name must be specified to GetByName."));
            }
            ibq41n name = p(fullName);
            ibq41n request;
            // With m true, the request is wrapped in bg() and bw() as in c; otherwise only the
            // query between ac and al is returned.
            if (m) {
                request = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(bg(), ac()), name), al()), bw());
            } else {
                request = ibq41n.a(ibq41n.a(ac(), name), al());
            }
            return request;
        }

        protected internal override ibq41n dc(ConfigSetting call) {
            ibq41n result;
            if (call.a(ibq41n.a("GetByName"))) {
                // When call.a() is true, the result is built from an empty literal and the name
                // check in ah never runs.
                if (call.a()) {
                    result = ibq41n.a("");
                } else {
                    result = ah(call.b());
                }
            } else {
                result = base.dc(call);
            }
            return result;
        }
    }

}
