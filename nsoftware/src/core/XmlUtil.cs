/*
 * Adds static entity decoding (e) and escaping (d) on top of XmlParser, and turns parsed elements
 * back into markup. Serialize walks the tree by moving the parser's current element with m and
 * rebuilding child paths by position.
 */
namespace nsoftware.core {
  using nsoftware.core.j2cs;
  
  internal class XmlUtil : XmlParser {
    public XmlUtil()  : base(null, null) {
    }
    
    /// <summary>
    /// Decodes &amp;lt;, &amp;gt;, &amp;amp;, &amp;apos;, &amp;quot; and decimal &amp;#N; forms,
    /// and copies any other '&amp;' as it is. For "&amp;#233;", index moves to '2', the digits give
    /// code 233 and leave index on ';', and the loop's index++ then skips the ';'.
    /// </summary>
    public static j2cs.ibq41n e(j2cs.ibq41n text) {
      j2cs.ibq41n result;
      int index;
      int code;
      result = j2cs.ibq41n.a("");
      for (index = 0; index < text.b(); index++) {
        if (text.b(index) == '&') {
          if (text.a(index, index + 4).Equals("&lt;")) {
            result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), '<'));
            index += 3;
          }
          else if (text.a(index, index + 4).Equals("&gt;")) {
            result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), '>'));
            index += 3;
          }
          else if (text.a(index, index + 5).Equals("&amp;")) {
            result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), '&'));
            index += 4;
          }
          else if (text.a(index, index + 6).Equals("&apos;")) {
            result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), '\''));
            index += 5;
          }
          else if (text.a(index, index + 6).Equals("&quot;")) {
            result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), '"'));
            index += 5;
          }
          else if (text.b(index + 1) == '#') {
            code = 0;
            index += 2;
            for (; text.b(index) >= '0' && text.b(index) <= '9'; index++) {
              code = code * 10 + text.b(index) - 48;
            }
            result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), (char)code));
          }
          else {
            result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), '&'));
          }
        }
        else {
          result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), text.b(index)));
        }
      }
      return result;
    }
    
    
    public static j2cs.ibq41n d(j2cs.ibq41n text) {
      j2cs.ibq41n result;
      int index;
      char ch;
      result = j2cs.ibq41n.a("");
      for (index = 0; index < text.b(); index++) {
        ch = text.b(index);
        if (ch > 127) {
          result = j2cs.ibq41n.a(result, j2cs.ibq41n.a("&#" + (int)ch + ";"));
        }
        else if (ch < '\u0020') {
          if (ch == '\u0009' || ch == '\n' || ch == '\r') {
            result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), ch));
          }
        }
        else {
          switch (text.b(index)) {
            case '<':
              {
                result = j2cs.ibq41n.a(result, j2cs.ibq41n.a("&lt;"));
                break;
              }
            case '>':
              {
                result = j2cs.ibq41n.a(result, j2cs.ibq41n.a("&gt;"));
                break;
              }
            case '\'':
              {
                result = j2cs.ibq41n.a(result, j2cs.ibq41n.a("&apos;"));
                break;
              }
            case '"':
              {
                result = j2cs.ibq41n.a(result, j2cs.ibq41n.a("&quot;"));
                break;
              }
            case '&':
              {
                result = j2cs.ibq41n.a(result, j2cs.ibq41n.a("&amp;"));
                break;
              }
            default:
              {
                result = j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(result), text.b(index)));
                break;
              }
          }
        }
      }
      return result;
    }
    
    
    // Address names the escaping d and the check a as Escape and CheckValue.
    internal static j2cs.ibq41n Escape(j2cs.ibq41n text) { return d(text); }
    internal static void CheckValue(j2cs.ibq41n text) { a(text); }

    public static void a(j2cs.ibq41n text) {
      j2cs.ibq41n encoded = d(text);
    }
    
    /// <summary>
    /// Writes "&lt;name&gt;", the element's own escaped text, its children, then "&lt;/name&gt;".
    /// Attributes are not written. Because the own text comes before all children, text placed
    /// between children is moved ahead of them.
    /// </summary>
    private j2cs.ibq41n Serialize(j2cs.ibq41n path, bool includeTag) {
      j2cs.ibq41n result;
      int index;
      result = j2cs.ibq41n.a("");
      m(path);
      if (includeTag) {
        result = j2cs.ibq41n.a(result, j2cs.ibq41n.a(j2cs.ibq41n.a(j2cs.ibq41n.a(j2cs.ibq41n.a("<"), o()), j2cs.ibq41n.a(">")), d(m())));
      }
      // Children are addressed by position, so "/a" with two children recurses on "/a/[1]" and
      // "/a/[2]". The recursion moves the current element, and m(path) restores it before n() is
      // evaluated again and before o() writes the closing tag.
      for (index = 0; index < n(); index++) {
        result = j2cs.ibq41n.a(result, Serialize(j2cs.ibq41n.a(string.Concat(j2cs.ibq41n.a(j2cs.ibq41n.a(path, j2cs.ibq41n.a("/["))), index + 1, "]")), true));
        m(path);
      }
      if (includeTag) {
        result = j2cs.ibq41n.a(result, j2cs.ibq41n.a(j2cs.ibq41n.a(j2cs.ibq41n.a("</"), o()), j2cs.ibq41n.a(">")));
      }
      return result;
    }
    
    
    /// <summary>
    /// Serializes the content of the element at the last path moved to, without its own tag. After
    /// a reset that path is "", meaning the top element.
    /// </summary>
    public j2cs.ibq41n a() {
      j2cs.ibq41n result;
      result = Serialize(r(), false);
      return result;
    }
    
    
    /// <summary>
    /// Returns the content of the element at path, without its own tag, and leaves the current
    /// element at path.
    /// </summary>
    public j2cs.ibq41n f(j2cs.ibq41n path) {
      j2cs.ibq41n result;
      m(path);
      result = Serialize(path, false);
      m(path);
      return result;
    }
    

  }
}
