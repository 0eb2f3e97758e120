/*
 * Base for one field of a request, built on ibq41d2: it decides whether the field goes into a
 * request of a given type and under which tag name. The owner is kept only when it is a
 * QBProtocol, and the version gates and edition tests in this class ask it. Subclasses give the
 * value rules through a9, az, ca and cb. For each request, c calls l, l asks aa for availability
 * and z for inclusion, then j calls ca with me set to the request type.
 */
using System;
using nsoftware.core.j2cs;
namespace nsoftware.core {
    abstract partial class QBElement : ibq41d2 {
        ibq41n elementName;

        /// <summary>
        /// Filter set by o: aa tests it against "EXCLUDE", and ac uses it as the tag when it is not
        /// empty and the parent's a9 is true.
        /// </summary>
        protected internal ibq41n mc;

        /// <summary>
        /// Tag used instead when the parent's au is true and this is not empty; nothing in this
        /// class sets it.
        /// </summary>
        protected internal ibq41n md;

        protected internal ibq41n e;

        protected internal int f;

        protected internal int g;

        protected internal int h;

        /// <summary>
        /// Inclusion mode set by k: 0 always leaves the field out, 2 always puts it in, and any
        /// other value (1 from the constructor) leaves the choice to a9 and mf.
        /// </summary>
        protected internal int i;

        protected internal bool mf;

        QBProtocol parent = null;

        /// <summary>
        /// Holds the request type only while ca runs inside j, and -1 at all other times.
        /// </summary>
        protected internal int me = -1;

        /// <summary>
        /// Version gate that z checks with parent.aw; mg is checked with parent.ap, and mh only for
        /// request type 1 when it is not empty.
        /// </summary>
        internal ibq41n m = ibq41n.a("");

        internal ibq41n mg;

        internal ibq41n mh = ibq41n.a("");

        bool isNull = false;

        internal abstract void cb(ibq41n value);

        internal QBElement() {
        }

        /// <summary>
        /// When the owner is not a QBProtocol, parent stays null, so z skips the version gates and
        /// the edition tests return false (x returns true).
        /// </summary>
        internal QBElement(object owner, ibq41n publicName, ibq41n qbName, int addAvailability, int defaultAvailability, int index) {
            parent = null;
            if (owner is QBProtocol) {
                parent = (QBProtocol)owner;
            }
            i = 1;
            mc = ibq41n.a("");
            md = ibq41n.a("");
            mg = ibq41n.a("");
            m = ibq41n.a("");
            elementName = qbName;
            e = publicName;
            f = addAvailability;
            g = defaultAvailability;
            h = index;
            mf = false;
        }

        internal int ag() {
            int result = h;
            return result;
        }

        internal bool w() {
            bool result = mf;
            return result;
        }

        internal void d(bool value) {
            mf = value;
        }

        public void o(ibq41n filter) {
            mc = filter;
        }

        public void ad() {
            isNull = true;
        }

        public bool aa() {
            bool result = isNull;
            return result;
        }

        internal int af() {
            int result = i;
            return result;
        }

        internal void k(int value) {
            i = value;
        }

        internal abstract ibq41n az();

        internal abstract bool a9();

        /// <summary>
        /// Availability 2 blanks the field in l. Example: aa(5) returns 0 when e.c("Id") is true
        /// and 2 otherwise, aa(0) returns f, and aa(3) returns g.
        /// </summary>
        internal virtual int aa(int requestType) {
            int availability;
            if (mc.c("EXCLUDE") && ab()) {
                availability = 2;
            } else if (requestType == 7 || requestType == 8) {
                availability = 1;
            } else if (requestType == 5 || requestType == 6) {
                availability = (e.c("Id")) ? 0 : 2;
            } else if (requestType == 2) {
                availability = 1;
            } else if (requestType == 0) {
                availability = f;
            } else {
                availability = g;
            }
            return availability;
        }

        internal virtual bool z(int requestType) {
            // Any exception from the parent's version checks counts as "leave out" and is not
            // passed on.
            try {
                if (parent != null) {
                    if (!parent.ap(mg)) {
                        return false;
                    }
                    if (!parent.aw(m)) {
                        return false;
                    }
                    if (requestType == 1 && !mh.c("") && !parent.ap(mh)) {
                        return false;
                    }
                }
            } catch (Exception) {
                return false;
            }
            if (i == 0) {
                return false;
            } else if (i == 2) {
                return true;
            } else if (requestType == 8) {
                return a9();
            } else if (requestType == 7) {
                // Types 7 and 1 also include the field when mf is set; type 8 and the other types
                // rely on a9 alone.
                return a9() || mf;
            } else if (requestType == 1) {
                return a9() || mf;
            }
            return a9();
        }

        internal abstract ibq41n ca();

        public QBProtocol ae() {
            QBProtocol result = parent;
            return result;
        }

        public bool ai() {
            bool result;
            if (parent == null) {
                result = false;
            } else {
                result = parent.au();
            }
            return result;
        }

        public bool ab() {
            bool result;
            if (parent == null) {
                result = false;
            } else {
                result = parent.a9();
            }
            return result;
        }

        public bool y() {
            bool result;
            if (parent == null) {
                result = false;
            } else {
                result = parent.aw();
            }
            return result;
        }

        public bool z() {
            bool result;
            if (parent == null) {
                result = false;
            } else {
                result = parent.ax();
            }
            return result;
        }

        /// <summary>
        /// Unlike its siblings, this returns true when there is no parent.
        /// </summary>
        public bool x() {
            bool result;
            if (parent == null) {
                result = true;
            } else {
                result = parent.b0();
            }
            return result;
        }

        internal void p(ibq41n version) {
            mg = version;
        }

        internal void q(ibq41n version) {
            mh = version;
        }

        internal void n(ibq41n version) {
            m = version;
        }

        /// <summary>
        /// The argument is stored in me so that ca can read it, then me is reset to -1.
        /// </summary>
        internal ibq41n j(int elementId) {
            me = elementId;
            ibq41n value = ca();
            me = -1;
            ibq41n result = value;
            return result;
        }

        /// <summary>
        /// Returns "" when the field is blanked or left out, otherwise ca's value.
        /// </summary>
        internal ibq41n l(int requestType) {
            int availability = aa(requestType);
            ibq41n result;
            if (availability == 2) {
                result = ibq41n.a("");
            } else if (z(requestType)) {
                result = j(requestType);
            } else {
                result = ibq41n.a("");
            }
            return result;
        }

        /// <summary>
        /// Throws 201 only when this request type is the required one and z leaves the field out.
        /// Otherwise it returns the same result as l.
        /// </summary>
        internal ibq41n c(int requestType, int requiredType) {
            if (requestType == requiredType && !z(requestType)) {
                throw new ComponentException(201, ibq41n.a(ibq41n.a(ibq41n.a("Required field "), ah()), ibq41n.a(" not specified.")));
            }
            ibq41n result = l(requestType);
            return result;
        }

        /// <summary>
        /// The au edition test comes first, so when au is true and md is set, md wins even if the
        /// a9 test would choose mc.
        /// </summary>
        internal ibq41n ac() {
            ibq41n result;
            if (ai() && !md.c("")) {
                result = md;
            } else if (ab()) {
                result = (mc.c("")) ? elementName : mc;
            } else {
                result = elementName;
            }
            return result;
        }

        internal void r(ibq41n name) {
            elementName = name;
        }

        internal virtual ibq41n ah() {
            ibq41n result = e;
            return result;
        }
    }

}
