/*
 * Builds an ibq41du subclass for one side of a journal entry. The constructor registers seven line
 * fields with per-field integer settings and then records the side string. The three string
 * overrides each combine that side with fixed "Journal" and "Line" literals, so one class serves
 * whichever side the caller passes.
 */
using nsoftware.core.j2cs;

namespace nsoftware.core {
internal class JournalLineList : ibq41du {
	/// <summary>
	/// Starts as ibq41n.a("") because C# runs field initializers before the base constructor, so
	/// any read before the constructor's last line sees that value, not null.
	/// </summary>
	internal nsoftware.core.j2cs.ibq41n journalSide = nsoftware.core.j2cs.ibq41n.a("");
	internal JournalLineList(object owner, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n xmlTag, int addUsage, int modUsage, int retUsage, nsoftware.core.j2cs.ibq41n side) : base(owner, name, xmlTag, addUsage, modUsage, retUsage) {
		// Here the four integers vary per field: only LineId has a 2 first, and only Memo and
		// BillableStatus have a non-zero last value.
		base.a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("LineId"), nsoftware.core.j2cs.ibq41n.a("TxnLineID"), 2, 0, 0, 0);
		base.a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Account"), nsoftware.core.j2cs.ibq41n.a("AccountRef"), 0, 1, 2, 0);
		base.a(ibq41d2.b, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a("Amount"), 0, 1, 2, 0);
		base.a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("Memo"), nsoftware.core.j2cs.ibq41n.a("Memo"), 1, 1, 2, 4095);
		base.a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Entity"), nsoftware.core.j2cs.ibq41n.a("EntityRef"), 1, 1, 2, 0);
		base.a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Class"), nsoftware.core.j2cs.ibq41n.a("ClassRef"), 1, 1, 2, 0);
		base.a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("BillableStatus"), nsoftware.core.j2cs.ibq41n.a("BillableStatus"), 1, 1, 2, 100);
		base.n().c(nsoftware.core.j2cs.ibq41n.a("3.0"));
		// Assigned only after every field registration and the base.n().c call have run.
		this.journalSide = side;
	}
	internal override nsoftware.core.j2cs.ibq41n a3() {
		nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("Journal"), this.journalSide), nsoftware.core.j2cs.ibq41n.a("Line"));return result;
	}
	protected internal override nsoftware.core.j2cs.ibq41n a4() {
		// Uses the same pieces as a3, but with "<" before "Journal" and ">" after "Line"; a5
		// differs only in starting with "</".
		nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("<Journal"), this.journalSide), nsoftware.core.j2cs.ibq41n.a("Line>"));return result;
	}
	protected internal override nsoftware.core.j2cs.ibq41n a5() {
		nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</Journal"), this.journalSide), nsoftware.core.j2cs.ibq41n.a("Line>"));return result;
	}
}}
