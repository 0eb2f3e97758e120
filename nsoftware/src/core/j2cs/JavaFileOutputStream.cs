/*
 * Creates or truncates the named file for writing (FileMode.Create), and rethrows access denial as
 * IOException like the input stream.
 */
namespace nsoftware.core.j2cs {
    using System;
    using System.IO;
    
    
    internal class JavaFileOutputStream : JavaStream {
        
        internal JavaFileOutputStream(string name) {
            try {
                stream = new System.IO.FileStream(name, System.IO.FileMode.Create);
            }
            catch (System.UnauthorizedAccessException e) {
                throw new System.IO.IOException(e.Message);
            }
        }
    }
}
