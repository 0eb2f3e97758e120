/*
 * Supplies empty members: cc and cd ignore their arguments, and the constructor sets no state.
 */
using System;

using nsoftware.core.j2cs;

namespace  nsoftware.core {

internal class ibq41ck :ibq41ew 
{
	public void  cc(nsoftware.core.j2cs.ibq41n sessionName) {
	}

	public void  cd(Byte[] data ,nsoftware.core.j2cs.ibq41n first ,nsoftware.core.j2cs.ibq41n second ,nsoftware.core.j2cs.ibq41n third ,bool[]  flags) {
	}

	public ibq41ck() {
	}
}
}
