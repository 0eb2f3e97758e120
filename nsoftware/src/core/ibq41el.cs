using System;

using nsoftware.core.j2cs;

namespace nsoftware.core {
    /// <summary>
    /// The remote connector's HTTP client (ibq41cz.l): the HTTP engine with an Accept header, a user
    /// and password sent as Basic authorization, and further header lines ("Name: value\r\n").
    /// </summary>
    internal class ibq41el : HttpEngine {
        public ibq41el(Object owner, Object parent) : base(owner, parent) {
        }

        public void bd(ibq41n value) { accept = Text(value); }
        public void a2(ibq41n value) { user = Text(value); }
        public void a4(ibq41n value) { password = Text(value); }
        public void a3(ibq41n value) { otherHeaders = Text(value); }
    }
}
