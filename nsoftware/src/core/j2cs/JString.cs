/*
 * Wraps a byte string in a sealed type whose operators let it stand in for ibq41n and for string:
 * it converts both ways with ibq41n, converts to and from string through ibq41n's Wrap and Unwrap,
 * and passes its other members straight to the wrapped value. The wrapped value is fixed at
 * construction.
 */
namespace nsoftware.core.j2cs {

    /// <summary>
    /// The byte string (ibq41n) under the name the merchant-service engine, Address, Cccharge and
    /// XmlParserError use: it holds an ibq41n and converts to and from it both ways, so values pass
    /// between those files and the rest of the core unchanged.
    /// </summary>
    internal sealed class JString {

        private readonly ibq41n text;

        internal JString(ibq41n text) { this.text = text; }

        internal JString(byte[] bytes) { this.text = new ibq41n(bytes); }

        /// <summary>
        /// Both conversions with ibq41n map null to null; the cast to object keeps the null test a
        /// reference test.
        /// </summary>
        public static implicit operator ibq41n(JString value) { return ((object)value == null) ? null : value.text; }

        public static implicit operator JString(ibq41n value) { return (value == null) ? null : new JString(value); }

        /// <summary>
        /// Wrap returns an ibq41n, which becomes a JString through the implicit conversion above.
        /// </summary>
        public static explicit operator JString(string value) { return ibq41n.Wrap(value); }

        public static implicit operator string(JString value) { return ((object)value == null) ? null : ibq41n.Unwrap(value.text); }

        internal static JString Of(string str) { return ibq41n.Wrap(str); }

        internal static JString fromJava(string str) { return ibq41n.Wrap(str); }

        internal static string Str(JString str) { return ibq41n.Unwrap(str); }

        internal static JString Concat(JString s1, JString s2) { return ibq41n.Concat(s1, s2); }

        internal static byte[] Encode(string str) { return ibq41n.GetBytes(str); }

        internal int Length() { return text.Length; }

        internal char CharAt(int index) { return text.CharAt(index); }

        internal string Substring(int beginIndex) { return text.Substring(beginIndex); }

        internal string Substring(int beginIndex, int endIndex) { return text.Substring(beginIndex, endIndex); }

        internal JString Trim() { return text.Trim(); }

        internal bool IsEqual(string str) { return text.IsEqual(str); }

        internal bool Matches(string str) { return text.IsEqual(str); }

        internal bool EqualsIgnoreCase(string str) { return text.EqualsIgnoreCase(str); }

        internal bool IsAtLeast(JString version) { return ibq41ep.b(text, version); }

        /// <summary>
        /// Compares the wrapped values, unwrapping another JString first, so two wrappers of equal
        /// text are equal; GetHashCode hashes the same wrapped value, so hashing agrees with
        /// Equals.
        /// </summary>
        public override bool Equals(object value) { return text.Equals(value is JString ? ((JString)value).text : value); }

        public override int GetHashCode() { return text.GetHashCode(); }

        public override string ToString() { return text.ToString(); }
    }
}
