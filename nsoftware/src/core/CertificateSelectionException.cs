/*
 * Extends the certificate exception code table with one more code: c0 handles 10144 itself and
 * hands every other code to CertificateException.c0, which in turn falls back to its own base.
 */
namespace nsoftware.core {
    
    
    internal class CertificateSelectionException : CertificateException {
        
        internal CertificateSelectionException(int code, nsoftware.core.j2cs.ibq41n message) : 
                base(code, message) {
        }
        
        public override nsoftware.core.j2cs.ibq41n c0() {
            if ((this.b == null)) {
                int errorCode = this.dy;
                if ((errorCode == 10144)) {
                    this.b = nsoftware.core.j2cs.ibq41n.a("No certificate selected.  Please select a certificate first.");
                }
                else {
                    // For example, code 10272 passes through here and resolves to the parent's
                    // "could not be found" text.
                    base.c0();
                }
            }
            nsoftware.core.j2cs.ibq41n result = this.b;
            return result;
        }
    }
}
