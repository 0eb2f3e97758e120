/*
 * Base for the Java-style streams: it wraps a System.IO.Stream, which is in-memory unless a
 * subclass supplies another. Reads return -1 at end of stream, and single-value writes keep only
 * the low 8 bits. Subclasses may replace the protected stream field.
 */
namespace nsoftware.core.j2cs {
    using System.IO;
    
    
    internal class JavaStream {
        
        protected internal System.IO.Stream stream;
        
        internal JavaStream(Stream jstream) {
            stream = jstream;
        }
        
        internal JavaStream() : 
                this(new System.IO.MemoryStream()) {
        }
        
        /// <summary>
        /// Counts the bytes from Position to Length, so it needs a seekable stream, and the result
        /// is cast to int.
        /// </summary>
        public virtual int Available() {
            return ((int)((stream.Length - stream.Position)));
        }
        
        public virtual int Read() {
            return ((int)(stream.ReadByte()));
        }
        
        public virtual int Read(byte[] buffer) {
            return this.Read(buffer, 0, buffer.Length);
        }
        
        /// <summary>
        /// Stream.Read returns 0 at end, which is reported as -1; a count of 0 also gives -1.
        /// </summary>
        public virtual int Read(byte[] buffer, int offset, int count) {
            int read = ((int)(stream.Read(buffer, offset, count)));
            return ((read == 0) 
                        ? -1 : read);
        }
        
        public virtual void WriteByte(int oneByte) {
            stream.WriteByte(((byte)(oneByte)));
        }
        
        /// <summary>
        /// Only the low byte is written: 'A' (0x41) writes 0x41, and so does U+0141.
        /// </summary>
        public virtual void WriteChar(char b) {
            stream.WriteByte(((byte)(b)));
        }
        
        public virtual void Write(byte[] buffer, int offset, int count) {
            stream.Write(buffer, offset, count);
        }
        
        public virtual void Write(byte[] buffer) {
            stream.Write(buffer, 0, buffer.Length);
        }
        
        /// <summary>
        /// Copies the whole MemoryStream regardless of Position; any other stream type yields null.
        /// </summary>
        public virtual byte[] ToByteArray() {
            return (((stream is System.IO.MemoryStream) 
                        ? ((byte[])(((System.IO.MemoryStream)(stream)).ToArray())) : null));
        }
        
        public virtual void Close() {
            if ((stream != null)) {
                stream.Close();
            }
        }
        
        public virtual void Flush() {
            stream.Flush();
        }
    }
}
