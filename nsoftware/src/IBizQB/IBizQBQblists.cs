using System;
using System.ComponentModel;
using System.Windows.Forms;

using nsoftware.core;
using nsoftware.core.j2cs;
namespace nsoftware.IBizQB
{
    #region QblistsErrorEventArgs

    /// <summary>
    ///  The event args class for the Error event of the Qblists class.
    ///</summary>
    public class QblistsErrorEventArgs : EventArgs {
        /// <summary>
        /// Filled in by the component before the Error event is raised; read-only to subscribers.
        /// </summary>
        internal int  _ErrorCode;
        internal string  _Description;
        /// <summary>
        /// A QuickBooks result code.
        ///
        /// </summary>
        public int ErrorCode
        {
            get{
                return _ErrorCode;
            }
        }
        /// <summary>
        /// Description of the error.
        ///
        /// </summary>
        public string Description
        {
            get{
                return _Description;
            }
        }
    }

    #endregion

    #region QblistsStatusEventArgs

    /// <summary>
    ///  The event args class for the Status event of the Qblists class.
    ///</summary>
    public class QblistsStatusEventArgs : EventArgs {
        /// <summary>
        /// Set once by the Status dispatch before the handler runs.
        /// </summary>
        internal string  _Message;
        /// <summary>
        /// Progressive state of the query.
        ///
        /// </summary>
        public string Message
        {
            get{
                return _Message;
            }
        }
    }

    #endregion

    #region QblistsWarningEventArgs

    /// <summary>
    ///  The event args class for the Warning event of the Qblists class.
    ///</summary>
    public class QblistsWarningEventArgs : EventArgs {
        /// <summary>
        /// Set only by the component's Warning dispatch; subscribers see the code and description
        /// as read-only.
        /// </summary>
        internal int  _Code;
        internal string  _Description;
        /// <summary>
        /// A response status code.
        ///
        /// </summary>
        public int Code
        {
            get{
                return _Code;
            }
        }
        /// <summary>
        /// Description of the current status.
        ///
        /// </summary>
        public string Description
        {
            get{
                return _Description;
            }
        }
    }

    #endregion
}
