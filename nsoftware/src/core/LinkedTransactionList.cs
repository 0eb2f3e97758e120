/*
 * Declares an ibq41du subclass whose constructor forwards its arguments to the base and registers
 * six linked-transaction fields, each with 2, 2, 0, 0. It then passes "2.0" to base.p, and its
 * overrides return "LinkedTxn" and ibq41n.a("").
 */
using nsoftware.core.j2cs;

namespace nsoftware.core {
internal class LinkedTransactionList : ibq41du {
	internal LinkedTransactionList(object owner, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n xmlTag, int addUsage, int modUsage, int retUsage) : base(owner, name, xmlTag, addUsage, modUsage, retUsage) {
		// As in AppliedToTransactionList, TransactionId is the only field given an empty tag
		// string.
		base.a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("TransactionId"), nsoftware.core.j2cs.ibq41n.a(""), 2, 2, 0, 0);
		base.a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("TransactionType"), nsoftware.core.j2cs.ibq41n.a("TxnType"), 2, 2, 0, 0);
		base.a(ibq41d2.b, nsoftware.core.j2cs.ibq41n.a("TransactionDate"), nsoftware.core.j2cs.ibq41n.a("TxnDate"), 2, 2, 0, 0);
		base.a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("RefNumber"), nsoftware.core.j2cs.ibq41n.a("RefNumber"), 2, 2, 0, 0);
		base.a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("LinkType"), nsoftware.core.j2cs.ibq41n.a("LinkType"), 2, 2, 0, 0);
		base.a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a("Amount"), 2, 2, 0, 0);
		// Runs after all six fields are registered, whereas JournalLineList passes its literal
		// through base.n().c instead.
		base.p(nsoftware.core.j2cs.ibq41n.a("2.0"));
	}
	internal override nsoftware.core.j2cs.ibq41n a3() {
		nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("LinkedTxn");return result;
	}
	/// <summary>
	/// Returns an ibq41n built from an empty string rather than null.
	/// </summary>
	protected internal override nsoftware.core.j2cs.ibq41n a4() {
		nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("");return result;
	}
	protected internal override nsoftware.core.j2cs.ibq41n a5() {
		nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("");return result;
	}
}}
