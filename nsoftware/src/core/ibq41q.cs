namespace nsoftware.core {
    /// <summary>
    /// The request processor as ibq41cz drives it: ap opens the connection, aq begins a session and
    /// returns its ticket, ar processes a request, au names the company file, @as ends the session,
    /// at closes the connection. A failure is kept as a code that av returns until ao clears it.
    /// </summary>
    internal interface ibq41q {
        void ao();
        void ap(nsoftware.core.j2cs.ibq41n applicationId, nsoftware.core.j2cs.ibq41n applicationName);
        nsoftware.core.j2cs.ibq41n aq(nsoftware.core.j2cs.ibq41n companyFile, int mode);
        nsoftware.core.j2cs.ibq41n ar(nsoftware.core.j2cs.ibq41n ticket, nsoftware.core.j2cs.ibq41n request);
        void @as(nsoftware.core.j2cs.ibq41n ticket);
        void at();
        nsoftware.core.j2cs.ibq41n au(nsoftware.core.j2cs.ibq41n ticket);
        int av();
    }
}
