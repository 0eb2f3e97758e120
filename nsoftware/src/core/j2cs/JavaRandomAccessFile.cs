/*
 * Java-style random-access file over a FileStream. The constructor opens the file in a mode picked
 * by a mode string, and the other methods pass reads, writes, seeks and resizing to that stream.
 * Read reports end of file as -1, and access denial comes out as IOException.
 */
namespace nsoftware.core.j2cs {
    using System;
    using System.IO;
    
    
    internal class JavaRandomAccessFile {
        
        private System.IO.FileStream file;
        
        private void Open(JavaString name, JavaString mode) {
            try {
                // "r" opens an existing file read-only. "w" opens or creates the file for writing
                // without truncating it. "rw" opens or creates it for reading and writing. Any
                // other string throws IOException.
                if (mode.IsEqual("r")) {
                    file = System.IO.File.OpenRead(JavaString.Unwrap(name));
                    return;
                }
                else {
                    if (mode.IsEqual("w")) {
                        file = System.IO.File.OpenWrite(JavaString.Unwrap(name));
                        return;
                    }
                    else {
                        if (mode.IsEqual("rw")) {
                            file = System.IO.File.Open(JavaString.Unwrap(name), System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.ReadWrite);
                            return;
                        }
                        else {
                            throw new System.IO.IOException("Invalid argument to RandomAccessFile constructor.");
                        }
                    }
                }
            }
            catch (System.UnauthorizedAccessException e) {
                // Turning UnauthorizedAccessException into IOException lets callers catch one
                // type. A missing file under "r" already throws FileNotFoundException, which is an
                // IOException.
                throw new System.IO.IOException(e.Message);
            }
        }
        
        internal JavaRandomAccessFile(JavaString name, JavaString mode) {
            Open(name, mode);
        }
        
        public void Close() {
            file.Close();
        }
        
        public int Read(byte[] buffer) {
            return this.Read(buffer, 0, buffer.Length);
        }
        
        public virtual int Read(byte[] buffer, int offset, int count) {
            // A zero count returns 0, so a request for nothing isn't mistaken for end of file,
            // which returns -1.
            if ((count == 0)) {
                return 0;
            }
            int read = ((int)(file.Read(buffer, offset, count)));
            return ((read == 0) 
                        ? -1 : read);
        }
        
        /// <summary>
        /// Seeks to an absolute offset from the start, as Java's seek does.
        /// </summary>
        public void Seek(long pos) {
            file.Seek(pos, System.IO.SeekOrigin.Begin);
        }
        
        public void SetLength(long newLen) {
            file.SetLength(newLen);
        }
        
        public void Write(byte[] buffer) {
            Write(buffer, 0, buffer.Length);
        }
        
        public void Write(byte[] buffer, int offset, int count) {
            file.Write(buffer, offset, count);
        }
    }
}
