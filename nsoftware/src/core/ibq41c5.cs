/*
 * Builds and sends requests that set or delete a DataExt entry on a list record or a transaction.
 * The setters e, a, d and f fill the name, value, type and reference, and a(int) chooses the body
 * layout that c9 writes. ai sends an action-0 request framed by at() and a2(). aj sends an
 * action-1 request framed by a5() and a8(), or an action-5 request framed by the DataExtDel
 * wrappers from c4 and c5 when the value is empty. Each passes its request to av and the reply to
 * b, along with the same action number.
 */
namespace nsoftware.core {
    using nsoftware.core.j2cs;
    internal class ibq41c5 : QBProtocol {
        /// <summary>
        /// Name written into DataExtName. It stays null until e is called, and c9 calls c on it at
        /// once, so e must be called before ai or aj.
        /// </summary>
        internal ibq41n ri;
        /// <summary>
        /// Value written into DataExtValue. aj calls c on it before building anything, so a(ibq41n)
        /// must be called before aj.
        /// </summary>
        internal ibq41n b;
        /// <summary>
        /// Selects the reference layout in c9. A value of 1 writes the list type and ListObjRef, 2
        /// writes the transaction type, and any other value, including the default 0, writes
        /// neither.
        /// </summary>
        internal int c = 
        0;
        /// <summary>
        /// The type (rj) and the reference id (rk) start as empty values rather than null, so c9
        /// has something to use when d or f is never called.
        /// </summary>
        internal ibq41n rj = 
        ibq41n.a(
        "");
        internal ibq41n rk = 
        ibq41n.a(
        "");
        internal ibq41c5(
        object owner)
         : 
        base(owner) {
        }
        public void e(
        ibq41n value) {
            ri = value;
        }
        public void a(
        ibq41n value) {
            b = value;
        }
        public void a(
        int value) {
            c = value;
        }
        public void d(
        ibq41n value) {
            rj = value;
        }
        public void f(
        ibq41n value) {
            rk = value;
        }
        /// <summary>
        /// c2 and c3 both return an empty value, so this type adds no text through them.
        /// </summary>
        internal override ibq41n c2() {
            ibq41n result =             
            ibq41n.a(
            "");
            return result;
        }
        internal override ibq41n c3() {
            ibq41n result =             
            ibq41n.a(
            "");
            return result;
        }
        internal override ibq41n c4() {
            // Builds the opening wrapper from c1. With c1 returning "DataExt", the result is
            // "<DataExtDelRq><DataExtDel>", and c5 yields the matching
            // "</DataExtDel></DataExtDelRq>".
            ibq41n result =             
            ibq41n.a(
            ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(
            "<"), c1()), ibq41n.a(
            "DelRq><")), c1()), ibq41n.a(
            "Del>"));
            return result;
        }
        internal override ibq41n c5() {
            ibq41n result =             
            ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(
            "</"), c1()), ibq41n.a(
            "Del></")), c1()), ibq41n.a(
            "DelRq>"));
            return result;
        }
        /// <summary>
        /// Defines nothing, because the request body comes entirely from c9.
        /// </summary>
        protected internal override void c6() {
        }
        internal override ibq41n c1() {
            ibq41n result = 
            ibq41n.a(
            "DataExt");
            return result;
        }
        protected internal override ibq41n c9(
        int action) {
            // OwnerID is written as 0 first, ahead of every other element, whatever the action.
            ibq41n request = 
            ibq41n.a(
            "");
            request = ibq41n.a(request, ibq41n.a(
            "<OwnerID>0</OwnerID>"));
            // Rejects an empty name with code 999 before any further element is added.
            if (ri.c(
            "")) {
                throw new ComponentException(999, ibq41n.a(
                "Field name cannot be empty."));
            }
            request = ibq41n.a(request, ibq41n.a(ibq41n.a(ibq41n.a(
            "<DataExtName>"), ri), ibq41n.a(
            "</DataExtName>")));
            if (c == 
            1) {
                // When g reports that rj matches "Item", the literal "Item" is written in its
                // place; otherwise rj is written as given. rk then goes inside ListObjRef/ListID.
                request = ibq41n.a(request, ibq41n.a(ibq41n.a(ibq41n.a(
                "<ListDataExtType>"), rj.g(
                "Item")? ibq41n.a(
                "Item") : rj), ibq41n.a(
                "</ListDataExtType>")));
                request = ibq41n.a(request, ibq41n.a(ibq41n.a(ibq41n.a(
                "<ListObjRef><ListID>"), rk), ibq41n.a(
                "</ListID></ListObjRef>")));
            }
            else if (c == 
            2) {
                request = ibq41n.a(request, ibq41n.a(ibq41n.a(ibq41n.a(
                "<TxnDataExtType>"), rj), ibq41n.a(
                "</TxnDataExtType>")));
                request = ibq41n.a(request, ibq41n.a(ibq41n.a(ibq41n.a(
                ""), rk), ibq41n.a(
                "")));
            }
            // Action 5, which aj uses for deletion, leaves out DataExtValue. Actions 0 and 1 both
            // include b.
            if (action != 
            5) {
                request = ibq41n.a(request, ibq41n.a(ibq41n.a(ibq41n.a(
                "<DataExtValue>"), b), ibq41n.a(
                "</DataExtValue>")));
            }
            ibq41n result = 
            request;
            return result;
        }
        public override void ai() {
            // Sends an action-0 request through av, and the reply goes to b with the same action
            // number.
            ibq41n request = c8(
            0, at(), a2());
            ibq41n response = av(request);
            ibq41n result = b(response, 
            0);
        }
        public override void aj() {
            ibq41n request =             
            ibq41n.a(
            "");
            // An empty value turns the call into a delete: action 5 uses the DataExtDel wrappers,
            // and c9 drops DataExtValue for it. Any other value sends action 1 framed by a5() and
            // a8().
            if (b.c(
            "")) {
                request = c8(
                5, c4(), c5());
            }
            else {
                request = c8(
                1, a5(), a8());
            }
            ibq41n response = av(request);
            ibq41n result = b(response, 
            1);
        }
    }
}
