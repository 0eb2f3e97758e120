/*
 * Java File-style wrapper that keeps the path and a FileInfo for it. An empty path, or one
 * FileInfo rejects, leaves the FileInfo null instead of throwing, and Length then reports 0.
 */
namespace nsoftware.core.j2cs {
    using System;
    using System.IO;
    
    
    internal class JavaFile {
        
        private System.IO.FileInfo file;
        
        private string path;
        
        private System.IO.FileNotFoundException notFoundException = null;
        
        internal JavaFile(string name) {
            path = name;
            // A null name throws NullReferenceException here.
            if (name.Equals("")) {
                file = null;
            }
            else {
                try {
                    file = new System.IO.FileInfo(name);
                }
                catch (Exception) {
                    file = null;
                }
            }
            notFoundException = new System.IO.FileNotFoundException(("File " 
                            + (name + " not found.")));
        }
        
        internal long Length {
            get {
                try {
                    // A missing file or a null FileInfo throws here. Both become 0, so 0 can't
                    // tell an empty file from an absent one.
                    return file.Length;
                }
                catch (Exception) {
                    return ((long)(0));
                }
            }
        }
    }
}
