using System;

using nsoftware.core.j2cs;

namespace nsoftware.core {
    /// <summary>
    /// The online edition's HTTP client: posts requests (ibq41cz.f) with the content type set by aw,
    /// and fetches the session ticket with a GET (a5, ibq41ep.getFinalSessionTicket).
    /// </summary>
    internal class ibq41ab : HttpEngine {
        public ibq41ab(Object owner, Object parent) : base(owner, parent) {
        }

        public void aw(ibq41n value) { SetContentType(value); }
        public void a5(ibq41n getUrl) { SetMethod(0); Get(getUrl); }
    }
}
