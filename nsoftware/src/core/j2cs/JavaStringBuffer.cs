/*
 * Wraps a StringBuilder in Java-style members. Every Append overload ends in the string or char
 * form, which writes to the private builder and returns this same object so calls chain.
 * ToJavaString copies the current text out into a new wrapper.
 */
namespace nsoftware.core.j2cs {
    using System.Text;
    
    
    internal partial class JStringBuilder {
        
        private System.Text.StringBuilder builder;
        
        public int Length {
            get {
                return this.builder.Length;
            }
            set {
                this.builder.Length = value;
            }
        }
        
        /// <summary>
        /// The initial text is appended after the default capacity of 2048 is reserved.
        /// </summary>
        internal JStringBuilder(string value) : 
                this() {
            this.Append(value);
        }
        
        internal JStringBuilder() : 
                this(2048) {
        }
        
        /// <summary>
        /// The capacity only sizes the first allocation, and the builder grows past it as text is
        /// appended.
        /// </summary>
        internal JStringBuilder(int capacity) {
            this.builder = new System.Text.StringBuilder(capacity);
        }
        
        /// <summary>
        /// Shortening truncates the text, and lengthening pads it with NUL characters.
        /// </summary>
        internal void SetLength(int newLength) {
            this.Length = newLength;
        }
        
        public virtual JStringBuilder Append(object obj) {
            // A null argument throws here.
            return this.Append(obj.ToString());
        }
        
        public virtual JStringBuilder Append(JStringBuilder sb) {
            // The other buffer's text is taken as a string before it is appended, so passing this
            // buffer to itself doubles it: ab becomes abab.
            return this.Append(JavaString.Unwrap(sb.ToJavaString()));
        }
        
        public virtual JStringBuilder Append(string str) {
            // A null string appends nothing and raises no error, unlike Append(object).
            this.builder.Append(str);
            return this;
        }
        
        public virtual JStringBuilder Append(char ch) {
            this.builder.Append(ch);
            return this;
        }
        
        public char CharAt(int index) {
            return this.builder[index];
        }
        
        public JavaString ToJavaString() {
            return JavaString.Wrap(this.builder.ToString());
        }
    }
}
