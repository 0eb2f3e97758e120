/*
 * Keeps a list of repeated line items, where each line is a list of tag/value pairs, next to a
 * list of field definitions that map field names to XML tags. cb splits incoming XML into one
 * block per line element, resizes the list with a(count) and parses each block into pairs with
 * a(lineXml, lineIndex). ca rebuilds the XML by joining b5 for every line. Typed getters and
 * setters read or write one pair through a temporary field object that converts between the stored
 * text and the typed value. Lookups by field name first go through mv to find the tag, then
 * through mu to find the value.
 */
using System;
using nsoftware.core.j2cs;
namespace nsoftware.core {
internal abstract class ibq41du : QBElement 
{
  /// <summary>
  /// One entry per line item; each entry is itself an ibq41a of StringPair objects, with the tag in
  /// a and the value in b.
  /// </summary>
  protected internal ibq41a mu;
  /// <summary>
  /// Holds the FieldDefinition objects added through a(fieldType, ...); b5 writes fields in this
  /// order.
  /// </summary>
  protected internal ibq41a mv;
  /// <summary>
  /// b5 opens each line's XML with a4 and closes it with a5, unless mode is 1, in which case it
  /// uses a6 and a7.
  /// </summary>
  protected internal abstract ibq41n a4();

  protected internal abstract ibq41n a5();

  /// <summary>
  /// Element name that cb searches for as an open and close tag pair to split incoming XML into
  /// lines.
  /// </summary>
  abstract internal ibq41n a3();

  protected internal virtual ibq41n a6() {
    ibq41n empty = ibq41n.a("");
    return empty;
  }

  protected internal virtual ibq41n a7() {
    ibq41n empty = ibq41n.a("");
    return empty;
  }

  protected internal int m() 
  {
    return mu.c();
  }

  protected internal void a(int count) 
  {
    int oldCount = mu.c();
    mu.c(count);
    if (count > oldCount) {
      for (int i = oldCount; i < count; i++) {
        mu.a(new ibq41a(), i);
        this.b(i, ibq41n.a("TxnLineID"), ibq41n.a("-1"));
      }
    }
    // These limits are checked after the resize, so a rejected count has already been applied to
    // mu.
    if (count < 0) {
      throw new ComponentException(301, ibq41n.a("Negative line count " + count + " is not allowed"));
    }
    if (count >= 1000) {
      throw new ComponentException(302, ibq41n.a("No more than 1000 line items allowed in a single object."));
    }
  }

  /// <summary>
  /// Returns the first definition whose tag aei matches, or null when none does.
  /// </summary>
  protected internal FieldDefinition e(ibq41n tag) 
  {
    int i;
    for (i = 0; i < mv.c(); i++) {
      if (((FieldDefinition) mv.b(i)).aei.c(ibq41n.a(tag))) {
        return(FieldDefinition) mv.b(i);
      }
    }
    return null;
  }

  /// <summary>
  /// Throws 302 unless lineIndex is in 0 to m()-1; for example, with m() of 3, index 3 fails and
  /// reports the range (0 - 2).
  /// </summary>
  internal void b(int lineIndex) 
  {
    if (lineIndex < 0 || lineIndex >= m()) {
      throw new ComponentException(302, ibq41n.a("Array index " + lineIndex + " out of bounds (0 - " + (m() - 1) + ")"));
    }
  }

  internal ibq41du(Object owner, ibq41n name, ibq41n tag, int option1, int option2, int option3) : base(owner, name, tag, option1, option2, option3)
  {
    mu = new ibq41a();
    mv = new ibq41a();
  }

  /// <summary>
  /// Any ibq41ea thrown while building the XML gives an empty string instead of propagating.
  /// </summary>
  internal override ibq41n az() 
  {
    try {
      return ca();
    }
    catch (ibq41ea) {
      return ibq41n.a("");
    }
  }

  public void a(int fieldType, ibq41n name, ibq41n tag, int option1, int option2, int option3, int option4) 
  {
    mv.d(new FieldDefinition(fieldType, name, tag, option1, option2, option3, option4));
  }

  public FieldDefinition n() 
  {
    // An empty list gives null rather than a call to mv.a().
    if (mv.c() == 0) {
      return null;
    }
    else {
      return(FieldDefinition) mv.a();
    }
  }

  /// <summary>
  /// Replaces line lineIndex with a fresh empty pair list, then stores one pair for each child of
  /// lineXml's root, named after that child.
  /// </summary>
  internal void a(ibq41n lineXml, int lineIndex) {
    mu.a(new ibq41a(), lineIndex);
    XmlUtil parser = new XmlUtil();
    try {
      parser.p();
      ((XmlParser) parser).d(true);
      parser.k(lineXml);
      parser.m(ibq41n.a("/"));
      ibq41n rootPath = ibq41n.a(ibq41n.a("/"), parser.o());
      parser.m(rootPath);
      for (int childCount = parser.n(), i = 0; i < childCount; i++) {
        // Children are selected by 1-based position, so the loop index is offset by one, giving
        // paths like /root/[1].
        parser.m(ibq41n.a(ibq41n.a(ibq41n.a(rootPath, ibq41n.a("/["))).ToString() + (i + 1) + "]"));
        ibq41n elementName = parser.o();
        // A leaf child stores parser.m(), and a child with its own children stores parser.a(), so
        // nested content is kept as one value.
        if (parser.n() == 0) {
          ((ibq41a) mu.b(lineIndex)).d(new StringPair(elementName, parser.m()));
        }
        else {
          ((ibq41a) mu.b(lineIndex)).d(new StringPair(elementName, parser.a()));
        }
      }
    }
    catch (ibq41ea) {
      // A parser failure becomes error 901, and the line keeps whatever pairs were already added.
      throw new ComponentException(901, ibq41n.a("XML Parser Error (ParseLineRet)."));
    }
    // When ab() holds, input tags equal to a definition's i are renamed to that definition's aei,
    // so later lookups by aei find them. Definitions with an empty i are skipped.
    if (ab()) {
      for (int f = 0; f < mv.c(); f++) {
        if (!((FieldDefinition) mv.b(f)).i.c("")) {
          for (int j = 0; j < ((ibq41a) mu.b(lineIndex)).c(); j++) {
            StringPair pair = (StringPair) ((ibq41a) mu.b(lineIndex)).b(j);
            if (((FieldDefinition) mv.b(f)).i.c(ibq41n.a(pair.a))) {
              pair.a = ((FieldDefinition) mv.b(f)).aei;
              ((ibq41a) mu.b(lineIndex)).a(pair, j);
            }
          }
        }
      }
    }
  }

  /// <summary>
  /// Checks the index, then returns the value of the first pair whose tag matches, or an empty
  /// string when the line has none.
  /// </summary>
  internal ibq41n c(int lineIndex, ibq41n tag) {
    this.b(lineIndex);
    ibq41a pairs = (ibq41a) mu.b(lineIndex);
    int i;
    for (i = 0; i < pairs.c(); i++) {
      StringPair pair = (StringPair) pairs.b(i);
      if (pair.a.c(ibq41n.a(tag))) {
        return pair.b;
      }
    }
    return ibq41n.a("");
  }

  /// <summary>
  /// The typed getters share one pattern: fetch the raw text with c, load it into a throwaway field
  /// object with cb and read the converted value back.
  /// </summary>
  internal ibq41n e(int lineIndex, ibq41n tag) {
    ibq41n raw = c(lineIndex, tag);
    TextField field = new TextField(null, ibq41n.a(""), ibq41n.a(""), ibq41n.a(""), 0, 0, 0);
    field.cb(raw);
    ibq41n result = field.a();
    return result;
  }

  internal int d(int lineIndex, ibq41n tag) 
  {
    ibq41n raw = c(lineIndex, tag);
    MoneyField field = new MoneyField(null, 0, ibq41n.a(""), ibq41n.a(""), 0, 0, 0);
    field.cb(raw);
    int result = field.a();
    return result;
  }

  internal int h(int lineIndex, ibq41n tag) 
  {
    ibq41n raw = c(lineIndex, tag);
    ibq41ec field = new ibq41ec(null, 0, ibq41n.a(""), ibq41n.a(""), 0, 0, 0);
    field.cb(raw);
    int result = field.ax();
    return result;
  }

  internal int g(int lineIndex, ibq41n tag) 
  {
    ibq41n raw = c(lineIndex, tag);
    // Only the tag "Quantity" passes 1 to FloatField, so quantities are parsed differently from other
    // numbers.
    int isQuantity = tag.c("Quantity") ? 1 : 0;
    FloatField field = new FloatField(null, isQuantity, ibq41n.a(""), ibq41n.a(""), 0, 0, 0);
    field.cb(raw);
    int result = field.ax();
    return result;
  }

  internal ibq41n f(int lineIndex, ibq41n tag) 
  {
    ibq41n raw = c(lineIndex, tag);
    ListReferenceField field = new ListReferenceField(null, ibq41n.a(""), ibq41n.a(""), ibq41n.a(""), 0, 0, 0);
    field.cb(raw);
    ibq41n result = field.a();
    return result;
  }

  internal ibq41n b(int lineIndex, ibq41n tag) 
  {
    ibq41n raw = c(lineIndex, tag);
    ListReferenceField field = new ListReferenceField(null, ibq41n.a(""), ibq41n.a(""), ibq41n.a(""), 0, 0, 0);
    field.cb(raw);
    // Parses like f but returns field.b() instead of field.a(), so the two read different results
    // from the same stored text.
    ibq41n result = field.b();
    return result;
  }

  /// <summary>
  /// Tells whether the definition for tag accepts the stored value. It returns false when no
  /// definition has this tag and on any exception, including a bad index.
  /// </summary>
  internal bool i(int lineIndex, ibq41n tag) 
  {
    try {
      ibq41n value = c(lineIndex, tag);
      for (int i = 0; i < mv.c(); i++) {
        FieldDefinition definition = (FieldDefinition) mv.b(i);
        if (definition.aei.c(ibq41n.a(tag))) {
          return definition.d(value);
        }
      }
      return false;
    }
    catch (System.Exception) {
      return false;
    }
  }

  /// <summary>
  /// Overwrites every pair with this tag, not only the first, and appends a new pair only when none
  /// matched.
  /// </summary>
  internal void b(int lineIndex, ibq41n tag, ibq41n value) 
  {
    bool found = false;
    this.b(lineIndex);
    ibq41a pairs = (ibq41a) mu.b(lineIndex);
    for (int i = 0; i < pairs.c(); i++) {
      StringPair pair = (StringPair) pairs.b(i);
      if (pair.a.c(ibq41n.a(tag))) {
        pair.b = value;
        found = true;
      }
    }
    if (!found) {
      StringPair newPair = new StringPair(tag, value);
      ((ibq41a) mu.b(lineIndex)).d(newPair);
    }
  }

  /// <summary>
  /// Resolves the field name aeh to its tag aei and writes through b. If several definitions share
  /// the name, each one's tag is set; if none matches, it throws 401.
  /// </summary>
  internal void d(int lineIndex, ibq41n fieldName, ibq41n value) 
  {
    bool found = false;
    for (int i = 0; i < mv.c(); i++) {
      FieldDefinition definition = (FieldDefinition) mv.b(i);
      if (definition.aeh.c(ibq41n.a(fieldName))) {
        this.b(lineIndex, definition.aei, value);
        found = true;
      }
    }
    if (!found) {
      throw new ComponentException(401, ibq41n.a(ibq41n.a(ibq41n.a("Could not set field "), fieldName), ibq41n.a(".")));
    }
  }

  /// <summary>
  /// Uses only the first definition with this name and throws 401 if there is none.
  /// </summary>
  internal ibq41n a(int lineIndex, ibq41n fieldName) {
    int i;
    for (i = 0; i < mv.c(); i++) {
      FieldDefinition definition = (FieldDefinition) mv.b(i);
      if (definition.aeh.c(ibq41n.a(fieldName))) {
        return c(lineIndex, definition.aei);
      }
    }
    throw new ComponentException(401, ibq41n.a(ibq41n.a(ibq41n.a("Could not get field "), fieldName), ibq41n.a(".")));
  }

  internal void a(int lineIndex, ibq41n tag, ibq41n value) 
  {
    TextField field = new TextField(null, ibq41n.a(""), ibq41n.a(""), ibq41n.a(""), 0, 0, 0);
    field.ab(value);
    this.b(lineIndex, tag, field.az());
  }

  internal void b(int lineIndex, ibq41n tag, int value) 
  {
    // When the stored value is missing or empty and value is 0, nothing is written, so a zero
    // amount never creates a new pair.
    if (c(lineIndex, tag).c("") && value == 0) {
      return;
    }
    MoneyField field = new MoneyField(null, 0, ibq41n.a(""), ibq41n.a(""), 0, 0, 0);
    field.b(value);
    this.b(lineIndex, tag, field.az());
  }

  internal void c(int lineIndex, ibq41n tag, ibq41n value) 
  {
    // An empty value is stored directly as empty text, without conversion.
    if (value.c("")) {
      this.b(lineIndex, tag, ibq41n.a(""));
    }
    else {
      ListReferenceField field = new ListReferenceField(null, ibq41n.a(""), tag, ibq41n.a(""), 0, 0, 0);
      field.b(value);
      this.b(lineIndex, tag, field.az());
    }
  }

  internal void e(int lineIndex, ibq41n tag, ibq41n value) 
  {
    if (value.c("")) {
      this.b(lineIndex, tag, ibq41n.a(""));
    }
    else {
      ListReferenceField field = new ListReferenceField(null, ibq41n.a(""), tag, ibq41n.a(""), 0, 0, 0);
      // Same as c(lineIndex, tag, value), except the value is loaded with field.a rather than
      // field.b.
      field.a(value);
      this.b(lineIndex, tag, field.az());
    }
  }

  internal void a(int lineIndex, ibq41n tag, int value) 
  {
    FloatField field = new FloatField(null, 0, tag, ibq41n.a(""), 0, 0, 0);
    field.ay(value);
    this.b(lineIndex, tag, field.az());
  }

  internal void c(int lineIndex, ibq41n tag, int value) 
  {
    ibq41ec field = new ibq41ec(null, 0, tag, ibq41n.a(""), 0, 0, 0);
    field.ay(value);
    this.b(lineIndex, tag, field.az());
  }

  /// <summary>
  /// Builds one line's XML. The whole line becomes empty as soon as a field with a(mode) of 0 holds
  /// a value its definition rejects. Fields with a(mode) of 2, or for which a8 is true, are never
  /// written; the others are written only when valid and when ae().ap accepts the definition's h.
  /// </summary>
  internal virtual ibq41n b5(int lineIndex, int mode) {
    ibq41n xml = (mode == 1) ? a6() : a4();
    int i;
    for (i = 0; i < mv.c(); i++) {
      FieldDefinition definition = (FieldDefinition) mv.b(i);
      ibq41n value = c(lineIndex, definition.aei);
      if (a8(definition.aei)) {
        continue;
      }
      if (definition.a(mode) == 2) {
        continue;
      }
      if (!definition.d(value) && definition.a(mode) == 0) {
        return ibq41n.a("");
      }
      if (definition.d(value) && ae().ap(definition.h)) {
        xml = ibq41n.a(xml, definition.a(value, ae()));
      }
    }
    return ibq41n.a(xml, (mode == 1) ? a7() : a5());
  }

  /// <summary>
  /// Subclasses override this to leave tags out of b5's output; the default leaves none out.
  /// </summary>
  internal virtual bool a8(ibq41n tag) {
    bool skip = false;
    return skip;
  }

  /// <summary>
  /// Joins every line's XML using the current mode me; a line that fails its checks adds nothing.
  /// </summary>
  internal override ibq41n ca() {
    ibq41n xml = ibq41n.a("");
    for (int i = 0; i < this.m(); i++) {
      xml = ibq41n.a(xml, b5(i, me));
    }
    ibq41n result = xml;
    return result;
  }

  /// <summary>
  /// Splits xml into blocks, each from an open tag named by a3() to the end of its closing tag, up
  /// to 1000 blocks, then resizes and parses each block. For example, two such blocks give count 2,
  /// and each slice includes both of its tags.
  /// </summary>
  internal override void cb(ibq41n xml) {
    int[] starts = new int[1000];
    int[] ends = new int[1000];
    int count = 0;
    int pos = 0;
    while (pos != -1 && count < 1000) {
      pos = xml.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), this.a3()), ibq41n.a(">"))), pos);
      if (pos != -1) {
        starts[count] = pos;
        ibq41n closeTag = ibq41n.a(ibq41n.a(ibq41n.a("</"), this.a3()), ibq41n.a(">"));
        // The search resumes just after the closing tag, so blocks do not overlap.
        pos = xml.a(ibq41n.a(closeTag), pos) + closeTag.b();
        ends[count] = pos;
        ++count;
      }
    }
    this.a(count);
    for (int i = 0; i < count; ++i) {
      this.a(ibq41n.a(xml.a(starts[i], ends[i])), i);
    }
  }

  /// <summary>
  /// Returns true when j(0) gives nonempty text, and also when j(0) throws.
  /// </summary>
  internal override bool a9() 
  {
    try {
      return !this.j(0).c("");
    }
    catch (System.Exception) {
      return true;
    }
  }
}
}
