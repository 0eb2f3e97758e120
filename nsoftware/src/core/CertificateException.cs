/*
 * Maps integer certificate error codes to message text for an exception. The constructors hand a
 * code and an optional message to the base class. c0 fills the inherited field b from the
 * inherited code dy, and passes any code it does not recognise to the base class's c0. Once b
 * holds a value, later calls return it unchanged.
 */
namespace nsoftware.core {
    
    
    /// <summary>
    /// Subclasses such as CertificateSelectionException add codes of their own by overriding c0 and
    /// calling back into this table for the rest.
    /// </summary>
    internal class CertificateException : ibq41ea {
        
        internal CertificateException(int code, nsoftware.core.j2cs.ibq41n message) : 
                base(code, message) {
        }
        
        /// <summary>
        /// Supplies no message of its own and passes null to the base constructor.
        /// </summary>
        internal CertificateException(int code) : 
                base(code, null) {
        }
        
        /// <summary>
        /// Returns the message for the current code, building it only while b is still null, so any
        /// message already held in b wins over the table.
        /// </summary>
        public override nsoftware.core.j2cs.ibq41n c0() {
            // After b is assigned, this check skips every branch, so the lookup does not repeat on
            // later calls.
            if ((this.b == null)) {
                int errorCode = this.dy;
                // Each branch tests dy for exact equality, so the order of the checks has no
                // effect. 10283 and 10284 are tested before 10279 with the same outcome. For
                // example, code 10272 yields "The certificate could not be found."
                if ((errorCode == 10270)) {
                    this.b = nsoftware.core.j2cs.ibq41n.a("to implement");
                }
                else {
                    if ((errorCode == 10271)) {
                        this.b = nsoftware.core.j2cs.ibq41n.a("The certificate store could not be opened.");
                    }
                    else {
                        if ((errorCode == 10272)) {
                            this.b = nsoftware.core.j2cs.ibq41n.a("The certificate could not be found.");
                        }
                        else {
                            if ((errorCode == 10273)) {
                                this.b = nsoftware.core.j2cs.ibq41n.a("to implement");
                            }
                            else {
                                if ((errorCode == 10274)) {
                                    this.b = nsoftware.core.j2cs.ibq41n.a("Can\'t get certificate chain");
                                }
                                else {
                                    if ((errorCode == 10275)) {
                                        this.b = nsoftware.core.j2cs.ibq41n.a("to implement");
                                    }
                                    else {
                                        if ((errorCode == 10276)) {
                                            this.b = nsoftware.core.j2cs.ibq41n.a("to implement");
                                        }
                                        else {
                                            if ((errorCode == 10283)) {
                                                this.b = nsoftware.core.j2cs.ibq41n.a("to implement");
                                            }
                                            else {
                                                if ((errorCode == 10284)) {
                                                    this.b = nsoftware.core.j2cs.ibq41n.a("to implement");
                                                }
                                                else {
                                                    if ((errorCode == 10279)) {
                                                        this.b = nsoftware.core.j2cs.ibq41n.a("to implement");
                                                    }
                                                    else {
                                                        if ((errorCode == 10280)) {
                                                            this.b = nsoftware.core.j2cs.ibq41n.a("The certificate could not be decoded");
                                                        }
                                                        else {
                                                            if ((errorCode == 10281)) {
                                                                this.b = nsoftware.core.j2cs.ibq41n.a("Cannot find the security provider.");
                                                            }
                                                            else {
                                                                // Codes outside this table, such as 10277, reach the
                                                                // base implementation. Its return value is
                                                                // discarded, so the result is whatever that call
                                                                // leaves in b.
                                                                base.c0();
                                                            }
                                                        }
                                                    }
                                                }
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
            }
            nsoftware.core.j2cs.ibq41n result = this.b;
            return result;
        }
    }
}
