/*
 * Turns a numeric XML parser error code into an English message the first time getMessage is
 * called, and stores it in the inherited message field so later calls reuse it. Codes outside the
 * handled set are passed to the base class.
 */
namespace nsoftware.core {

    internal class XmlParserError : CoreError {
        /// <summary>
        /// A null message is passed so that getMessage can later build the text from the code.
        /// </summary>
        internal XmlParserError(int code) : base(code, (nsoftware.core.j2cs.JString)null) {
        }

        public override nsoftware.core.j2cs.JString getMessage() {
            // Once m_message is set, later calls return it without running the switch again.
            if (m_message == null) {
                switch (m_code) {
                    case 10201:
                        m_message = nsoftware.core.j2cs.JString.fromJava("Unbalanced element tag.");
                        // Code 10201 is rewritten to 201 after its message is set. Constructing
                        // with 10201 and then calling getMessage leaves m_code at 201.
                        m_code = 201;
                        break;

                    // XMLParser messages
                    case 202:
                        m_message = nsoftware.core.j2cs.JString.fromJava("Unknown element prefix (can't find namespace).");
                        break;
                    case 203:
                        m_message = nsoftware.core.j2cs.JString.fromJava("Unknown attribute prefix (can't find namespace).");
                        break;
                    case 204:
                        m_message = nsoftware.core.j2cs.JString.fromJava("Invalid XML markup.");
                        break;
                    case 205:
                        m_message = nsoftware.core.j2cs.JString.fromJava("Invalid end state for parser..");
                        break;
                    case 206:
                        m_message = nsoftware.core.j2cs.JString.fromJava("Document contains unbalanced elements.");
                        break;
                    case 207:
                        m_message = nsoftware.core.j2cs.JString.fromJava("Invalid XPath.");
                        break;
                    case 208:
                        m_message = nsoftware.core.j2cs.JString.fromJava("No such child.");
                        break;
                    case 209:
                        m_message = nsoftware.core.j2cs.JString.fromJava("Top element does not match start of path.");
                        break;
                    case 210:
                        m_message = nsoftware.core.j2cs.JString.fromJava("DOM tree unavailable (set BuildDOM to true and reparse).");
                        break;

                    default:
                        // Codes not listed here, including 201 itself, are left to the base
                        // implementation.
                        base.getMessage();
                        break;
                }
            }

            // The result is whatever m_message holds after the switch or the base call.
            return m_message;
        }

    }
}
