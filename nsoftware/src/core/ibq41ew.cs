using System;

using nsoftware.core.j2cs;

namespace nsoftware.core {
    /// <summary>
    /// What an HTTP engine (HttpEngine) reports to its owner: cc an SSL status message, cd the server
    /// certificate for approval. accept[0] carries the engine's own verdict in and the owner's out.
    /// </summary>
    internal interface ibq41ew {
        void cc(ibq41n message);
        void cd(byte[] certEncoded, ibq41n certSubject, ibq41n certIssuer, ibq41n status, bool[] accept);
    }
}
