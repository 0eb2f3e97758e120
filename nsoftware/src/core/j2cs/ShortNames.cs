/*
 * Gives the string wrapper, vector, string buffer, output buffer, file stream and array copy extra
 * members under short or alternative names, each a one-line forward to a member shown with its
 * class. Names such as toByteArray, ToUTF16 and getEncodedBytes only wrap or unwrap text. Bytes
 * are produced only by the GetBytes forms, and read only by stringFromBytes(byte[]) and the output
 * buffer's c, all through the default code page.
 */
namespace nsoftware.core.j2cs {
    using System;

    /// <summary>
    /// The names the callers use for the members of the byte string: the short names of the
    /// engines, and the conversions each component file names in its own words.
    /// </summary>
    internal partial class ibq41n {

        /// <summary>
        /// A string assigned to a wrapper variable is wrapped without a cast, and null stays null
        /// rather than becoming an empty wrapper.
        /// </summary>
        public static implicit operator ibq41n(string str) { return Wrap(str); }
        /// <summary>
        /// Converting back needs an explicit cast, and a null wrapper gives a null string.
        /// </summary>
        public static explicit operator string(ibq41n str) { return Unwrap(str); }
        /// <summary>
        /// Concatenation goes through Concat, so a null operand is written as the text null. A null
        /// wrapper plus x gives nullx, and the result is never null.
        /// </summary>
        public static ibq41n operator +(ibq41n s1, ibq41n s2) { return Concat(s1, s2); }
        /// <summary>
        /// Any other object is added by its ToString text. A null object is also written as null,
        /// because Wrap keeps it null and Concat then prints it.
        /// </summary>
        public static ibq41n operator +(ibq41n s1, object o) { return Concat(s1, Wrap(o == null ? null : o.ToString())); }

        /// <summary>
        /// The static a overloads differ only by argument type: a string is wrapped, a wrapper is
        /// unwrapped, and two wrappers are concatenated.
        /// </summary>
        internal static ibq41n a(string str) { return Wrap(str); }
        internal static string a(ibq41n str) { return Unwrap(str); }
        internal static ibq41n a(ibq41n s1, ibq41n s2) { return Concat(s1, s2); }

        /// <summary>
        /// The instance one-letter names are also split by argument type. With no argument, a
        /// trims; with an int, it takes a substring; with a char, it searches. Check the signature
        /// before calling.
        /// </summary>
        internal ibq41n a() { return Trim(); }
        internal string a(int beginIndex) { return Substring(beginIndex); }
        internal string a(int beginIndex, int endIndex) { return Substring(beginIndex, endIndex); }
        internal int a(char ch) { return IndexOf(ch); }
        internal int a(string str, int fromIndex) { return IndexOf(str, fromIndex); }
        internal int a(char ch, int fromIndex) { return IndexOf(ch, fromIndex); }
        internal int a(ibq41n str, int fromIndex) { return IndexOf(Unwrap(str), fromIndex); }
        internal int b() { return Length; }
        internal char b(int index) { return CharAt(index); }
        internal bool b(string suffix) { return EndsWith(suffix); }
        internal bool b(ibq41n suffix) { return EndsWith(Unwrap(suffix)); }
        internal string c() { return ToLowerCase(); }
        /// <summary>
        /// c compares with string.Equals, which is ordinal and case-sensitive, unlike
        /// EqualsIgnoreCase.
        /// </summary>
        internal bool c(string anObject) { return IsEqual(anObject); }
        internal bool c(ibq41n anObject) { return IsEqual(Unwrap(anObject)); }
        internal byte[] d() { return GetBytes(); }
        internal int d(string str) { return LastIndexOf(str); }
        internal int f(string str) { return IndexOf(str); }
        internal int f(ibq41n str) { return IndexOf(Unwrap(str)); }
        internal bool g(string prefix) { return StartsWith(prefix); }
        internal bool g(ibq41n prefix) { return StartsWith(Unwrap(prefix)); }

        internal static ibq41n Convert(string str) { return Wrap(str); }
        internal static string Convert(ibq41n str) { return Unwrap(str); }
        internal static ibq41n toByteArray(string str) { return Wrap(str); }
        internal static string toJava(ibq41n str) { return Unwrap(str); }
        internal static ibq41n fromJ2CString(string str) { return Wrap(str); }
        internal static string fromJ2CString(ibq41n str) { return Unwrap(str); }
        internal static ibq41n ToUTF16(string str) { return Wrap(str); }
        internal static string FromUTF16(ibq41n str) { return Unwrap(str); }
        internal static ibq41n toNativeString(string str) { return Wrap(str); }
        internal static string fromNativeString(ibq41n str) { return Unwrap(str); }
        internal static ibq41n getEncodedBytes(string str) { return Wrap(str); }
        internal static string getDecodedString(ibq41n str) { return Unwrap(str); }
        /// <summary>
        /// For a null string, Wrap returns null, so this call throws rather than returning null.
        /// </summary>
        internal static byte[] GetBytes(string str) { return Wrap(str).GetBytes(); }
        internal static byte[] z(string str) { return GetBytes(str); }
        internal static byte[] ibqam(string str) { return GetBytes(str); }
    }

    /// <summary>The byte string's conversions under the names Creditmemo and the licence code use.</summary>
    internal static class StringUtil {
        internal static ibq41n bytesFromString(string str) { return ibq41n.Wrap(str); }
        internal static string stringFromBytes(ibq41n str) { return ibq41n.Unwrap(str); }
        /// <summary>
        /// Only this overload checks for null bytes and returns null. Otherwise the bytes are
        /// decoded with the default code page.
        /// </summary>
        internal static string stringFromBytes(byte[] bytes) { return bytes == null ? null : ibq41n.Unwrap(new ibq41n(bytes)); }
        internal static byte[] GetBytes(string str) { return ibq41n.GetBytes(str); }
    }

    internal static class TextBytes {
        internal static byte[] FromString(string str) { return ibq41n.GetBytes(str); }
    }

    internal static class Str {
        internal static byte[] toCString(string str) { return ibq41n.GetBytes(str); }
    }

    /// <summary>The vector's members under the short names the engines call.</summary>
    internal partial class ibq41a {
        /// <summary>
        /// Overloads that share a letter reach different members: d with an object appends, and d
        /// with an int removes the item at that index.
        /// </summary>
        internal object a() { return LastElement(); }
        /// <summary>
        /// a(obj, index) and a(index, obj) both overwrite an existing slot and neither inserts, so
        /// the index must already be below the count.
        /// </summary>
        internal void a(object obj, int index) { SetElementAt(obj, index); }
        internal void a(int index, object element) { Set(index, element); }
        internal object b(int index) { return ElementAt(index); }
        internal int b(object obj) { return IndexOf(obj); }
        internal int c() { return Size(); }
        internal void c(int newSize) { SetSize(newSize); }
        internal void d(object obj) { AddElement(obj); }
        internal void d(int index) { RemoveElementAt(index); }
        internal object e(int index) { return Get(index); }
    }

    /// <summary>The string buffer's members under the names its callers use.</summary>
    internal partial class JStringBuilder {
        internal JStringBuilder a(string str) { return Append(str); }
        internal JStringBuilder a(char ch) { return Append(ch); }
        internal ibq41n b() { return ToJavaString(); }
        internal ibq41n ToJString() { return ToJavaString(); }
    }

    /// <summary>The output buffer's members under the names the SAX handler of ibq41b5 calls.</summary>
    internal partial class JavaByteArrayOutputStream {
        internal void a(byte[] buffer) { Write(buffer); }
        internal void a(byte oneByte) { WriteByte(oneByte); }
        internal void e(byte[] buffer) { Write(buffer); }
        /// <summary>
        /// c decodes everything written so far into a new wrapper, using the default code page.
        /// </summary>
        internal ibq41n c() { return new ibq41n(ToArray()); }
    }

    /// <summary>The file stream's members under the names ibq41ep calls.</summary>
    internal partial class JavaFileInputStream {
        internal int b() { return Available(); }
        internal int a(byte[] buffer, int offset, int count) { return Read(buffer, offset, count); }
        internal void d() { Close(); }
    }

    /// <summary>The array copy under the name ibq41ds calls.</summary>
    internal partial class JavaSystem {
        /// <summary>
        /// The arguments keep ArrayCopy's order: source, source start, destination, destination
        /// start, count.
        /// </summary>
        internal static void a(System.Array a, int i, System.Array a2, int j, int len) { ArrayCopy(a, i, a2, j, len); }
    }
}
