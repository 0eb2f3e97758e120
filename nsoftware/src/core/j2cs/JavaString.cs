/*
 * ibq41n wraps a .NET string and gives it Java String operations. Wrap and Unwrap pass null
 * through, Substring takes an end index instead of a length, and byte conversions use
 * Encoding.Default both ways. Equals, GetHashCode and CompareTo work on the wrapped text and also
 * accept a plain string, so a wrapper matches a string with the same text.
 */
namespace nsoftware.core.j2cs {
    using System;
    using System.Text;
    
    
    internal partial class ibq41n : System.IComparable {
        
        /// <summary>
        /// The text is never changed after construction. A null passed to the string constructor
        /// makes Length and most other instance methods throw NullReferenceException.
        /// </summary>
        private string text;
        
        internal int Length {
            get {
                return this.text.Length;
            }
        }
        
        internal ibq41n(string value) {
            this.text = value;
        }
        
        /// <summary>
        /// Encoding.Default is the system ANSI code page on .NET Framework and UTF-8 on newer .NET,
        /// so the same bytes can decode differently by platform.
        /// </summary>
        internal ibq41n(byte[] bytes) {
            this.text = System.Text.Encoding.Default.GetString(bytes, 0, bytes.Length);
        }
        
        internal ibq41n(byte[] bytes, int offset, int length) {
            this.text = System.Text.Encoding.Default.GetString(bytes, offset, length);
        }
        
        public static string Unwrap(ibq41n str) {
            return ((str != null) 
                        ? str.text : null);
        }
        
        public static ibq41n Wrap(string str) {
            return ((str != null) 
                        ? new ibq41n(str) : null);
        }
        
        public static ibq41n Concat(ibq41n s1, ibq41n s2) {
             
            // A null side is written as the word "null": Concat(null, Wrap("x")) gives "nullx".
            return new ibq41n(((s1 == null) 
                            ? "null" : s1.text) 
                            + ((s2 == null) 
                            ? "null" : s2.text));
        }
        
        internal char CharAt(int index) {
            return this.text[index];
        }
        
        internal string Substring(int beginIndex) {
            return this.text.Substring(beginIndex);
        }
        
        internal string Substring(int beginIndex, int endIndex) {
            // The Java end index is turned into a length: Substring(2, 5) on "abcdefg" gives
            // "cde", of length 3.
            return this.text.Substring(beginIndex, (endIndex - beginIndex));
        }
        
        /// <summary>
        /// ToUpper and ToLower use the current culture, so results can vary by locale.
        /// </summary>
        internal string ToUpperCase() {
            return this.text.ToUpper();
        }
        
        internal string ToLowerCase() {
            return this.text.ToLower();
        }
        
        internal ibq41n Trim() {
            return ibq41n.Wrap(this.text.Trim());
        }
        
        internal int IndexOf(string str) {
            return this.text.IndexOf(str);
        }
        
        internal int IndexOf(string str, int fromIndex) {
            return this.text.IndexOf(str, fromIndex);
        }
        
        internal int IndexOf(char ch) {
            return this.text.IndexOf(ch);
        }
        
        internal int IndexOf(char ch, int fromIndex) {
            return this.text.IndexOf(ch, fromIndex);
        }
        
        internal int LastIndexOf(string str) {
            return this.text.LastIndexOf(str);
        }
        
        internal bool StartsWith(string str) {
            return this.text.StartsWith(str);
        }
        
        internal bool EndsWith(string str) {
            return this.text.EndsWith(str);
        }
        
        public override bool Equals(object value) {
            
            // A wrapped string compares equal to a plain string with the same text.
            if ((value is ibq41n)) {
                value = ((ibq41n)(value)).text;
            }
            return this.text.Equals(value);
        }
        
        public override int GetHashCode() {
            return this.text.GetHashCode();
        }
        
        internal bool IsEqual(string anObject) {
            return this.text.Equals(anObject);
        }
        
        internal bool EqualsIgnoreCase(string anotherString) {
            // The ignore-case compare also uses the current culture.
            return (String.Compare(text, anotherString, true) == 0);
        }
        
        public int CompareTo(object value) {
            
            // A wrapped string compares like a plain string with the same text.
            if ((value is ibq41n)) {
                value = ((ibq41n)(value)).text;
            }
            // Follows string.CompareTo: a null argument gives 1, and any argument that is neither
            // a wrapper nor a string throws ArgumentException.
            return this.text.CompareTo(value);
        }
        
        internal byte[] GetBytes() {
            return System.Text.Encoding.Default.GetBytes(this.text);
        }
        
        public override string ToString() {
            return this.text;
        }
    }
}
