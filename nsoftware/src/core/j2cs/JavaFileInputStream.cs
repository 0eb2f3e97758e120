/*
 * Opens an existing file for reading. A missing file throws FileNotFoundException, and access
 * denial is rethrown as IOException, so callers need to catch only IOException.
 */
namespace nsoftware.core.j2cs {
    using System;
    using System.IO;
    
    
    internal partial class JavaFileInputStream : JavaStream {
        
        internal JavaFileInputStream(string name) {
            try {
                stream = new System.IO.FileStream(name, System.IO.FileMode.Open, System.IO.FileAccess.Read);
            }
            catch (System.UnauthorizedAccessException e) {
                throw new System.IO.IOException(e.Message);
            }
        }
    }
}
