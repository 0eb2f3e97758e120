/*
 * StringPair holds two ibq41n values in the public fields First and Second. The properties a and b
 * read and write those same two fields, so neither property keeps a value of its own.
 */
using nsoftware.core.j2cs;

namespace nsoftware.core {
internal class StringPair {
	public nsoftware.core.j2cs.ibq41n First;
	public nsoftware.core.j2cs.ibq41n Second;
	public StringPair(nsoftware.core.j2cs.ibq41n first, nsoftware.core.j2cs.ibq41n second) {
		this.First = first;
		this.Second = second;
	}
	// The engines name the two values a and b.
	public nsoftware.core.j2cs.ibq41n a { get { return First; } set { First = value; } }
	public nsoftware.core.j2cs.ibq41n b { get { return Second; } set { Second = value; } }

}}
