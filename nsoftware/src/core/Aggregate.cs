using System;

namespace nsoftware.core {
  internal class Aggregate : QBElement {

    public QBElement[] Fields;

    public int FieldCount =  0;

    // The subclasses name the field table a and its count pv.
    internal QBElement[] a { get { return Fields; } set { Fields = value; } }
    internal int pv { get { return FieldCount; } set { FieldCount = value; } }
    // and read and write a field by name as m and b.
    internal nsoftware.core.j2cs.ibq41n m(nsoftware.core.j2cs.ibq41n fieldName) { return GetField(fieldName); }
    internal void b(nsoftware.core.j2cs.ibq41n fieldName, nsoftware.core.j2cs.ibq41n value) { SetField(fieldName, value); }

    internal Aggregate(Object parent, nsoftware.core.j2cs.ibq41n A_1, nsoftware.core.j2cs.ibq41n A_2,
         int A_3, int A_4, int A_5) : base(parent, A_1, A_2, A_3, A_4, A_5) {
    }

/// <summary>
/// This function tests if any of the fields or sub-aggregates are required.
/// </summary>

    internal override bool a9() {
      // Returns true as soon as any field reports true, and false when FieldCount is 0.
      int index;
      for (index = 0; index < FieldCount; index++) {
        if (Fields[index].a9()) {
          return true;
        }
      }
      return false;
    }

    internal override nsoftware.core.j2cs.ibq41n az() {
      try {
        return ca();
    }
      catch (ibq41ea) {
        // Any ibq41ea raised while building the text, including a missing required field, yields
        // an empty string here instead of propagating.
        return nsoftware.core.j2cs.ibq41n.a("");
      }
    }

/// <summary>
/// Gets the value of a field.
/// </summary>
    public nsoftware.core.j2cs.ibq41n GetField(nsoftware.core.j2cs.ibq41n fieldName) {
      for (int index = 0; index < FieldCount; index++) {
        // Matching uses each field's ah() name, and the first match wins when names repeat.
        if (fieldName.c(nsoftware.core.j2cs.ibq41n.a(Fields[index].ah()))) {
          return Fields[index].az();
        }
      }
      // Unknown names return an empty string, while SetField throws error 211 for the same case.
      return nsoftware.core.j2cs.ibq41n.a("");
    }

/// <summary>
/// Sets the value of a field.
/// </summary>
    public void SetField(nsoftware.core.j2cs.ibq41n fieldName, nsoftware.core.j2cs.ibq41n value) {
      for (int index = 0; index < FieldCount; index++) {
        if (fieldName.c(nsoftware.core.j2cs.ibq41n.a(Fields[index].ah()))) {
          Fields[index].cb(value);
          return;
        }
      }
      throw new ComponentException(211, nsoftware.core.j2cs.ibq41n.a("Unsupported field: "), fieldName);
    }

/// <summary>
/// Converts the aggregate into an XML-tagged string based on its subfields.
/// </summary>
   internal override nsoftware.core.j2cs.ibq41n ca() {
      nsoftware.core.j2cs.JStringBuilder builder = (new nsoftware.core.j2cs.JStringBuilder());
      // Mode 1 selects the alternate tags; by default they equal the normal tags unless a subclass
      // overrides them.
      if (me == 1) {
        builder.a(nsoftware.core.j2cs.ibq41n.a(AltBeginTag()));
      } else {
        builder.a(nsoftware.core.j2cs.ibq41n.a(BeginTag()));
      }
      int index;
      int state;
      for (index = 0; index < FieldCount; index++) {
        if (Fields[index] != null) {
          state = Fields[index].aa(me);
          if ((state == 0) && !Fields[index].a9()) {
            // State 0 means the field is unset; a field that is unset and does not report itself
            // as required aborts the whole serialization, so no partial text is returned.
            throw new ComponentException(201, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(
              nsoftware.core.j2cs.ibq41n.a("Required field "), Fields[index].ah()), nsoftware.core.j2cs.ibq41n.a(" not specified.")));
          }
          // State 2 fields are skipped, and z(me) can also suppress output; each emitted field is
          // followed by a newline.
          if ((state != 2) && Fields[index].z(me)) {
            builder.a(nsoftware.core.j2cs.ibq41n.a(Fields[index].j(me)));
            builder.a("\n");
          }
        }
      }
      if (me == 1) {
        builder.a(nsoftware.core.j2cs.ibq41n.a(AltEndTag()));
      } else {
        builder.a(nsoftware.core.j2cs.ibq41n.a(EndTag()));
      }
      nsoftware.core.j2cs.ibq41n result = builder.b();
      return result;
    }

/// <summary>
/// The beginning tag for the aggregate.
/// Override and modify this method to define different tag names.
/// </summary>
    public virtual nsoftware.core.j2cs.ibq41n BeginTag() {
      nsoftware.core.j2cs.ibq41n tag = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(
        "<"), ac()), nsoftware.core.j2cs.ibq41n.a(">"));
      return tag;
    }

/// <summary>
/// The ending tag for the aggregate.
/// Override and modify this method to define different tag names.
/// </summary>
    public virtual nsoftware.core.j2cs.ibq41n EndTag() {
      nsoftware.core.j2cs.ibq41n tag = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(
        "</"), ac()), nsoftware.core.j2cs.ibq41n.a(">"));
      return tag;
    }

/// <summary>
/// The alternate beginning tag for the aggregate.
/// Override and modify this method to define different tag names.
/// </summary>
    public virtual nsoftware.core.j2cs.ibq41n AltBeginTag() {
      nsoftware.core.j2cs.ibq41n tag = BeginTag();
      return tag;
    }

/// <summary>
/// The alternate ending tag for the aggregate.
/// Override and modify this method to define different tag names.
/// </summary>
    public virtual nsoftware.core.j2cs.ibq41n AltEndTag() {
      nsoftware.core.j2cs.ibq41n tag = EndTag();
      return tag;
    }

/// <summary>
/// Sets the subfields of the aggregate from an XML-tagged string.
/// </summary>
    internal override void cb(nsoftware.core.j2cs.ibq41n value) {
      int index = 0;
      // An empty input clears every field by passing each an empty string, rather than parsing.
      if (value.b() == 0) {
        for (index = 0; index < FieldCount; index++) {
          Fields[index].cb(nsoftware.core.j2cs.ibq41n.a(""));
        }
      } else {
        XmlUtil parser = new XmlUtil();
        parser.p();
        try {
          ((XmlParser) parser).d(true);
          // The input is wrapped in a single root element so several sibling field tags parse as
          // one document; field paths below start from that root.
          parser.k(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(
            "<DummyTag>"), value), nsoftware.core.j2cs.ibq41n.a("</DummyTag>")));
        }
        catch (ibq41ea) {
          throw new ComponentException(901, nsoftware.core.j2cs.ibq41n.a("Unable to parse input string."));
        }
        nsoftware.core.j2cs.ibq41n path = nsoftware.core.j2cs.ibq41n.a("");
        for (index = 0; index < FieldCount; index++) {
          path = nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("/DummyTag/"), Fields[index].
            ac());
          try {
            // A field whose tag is absent makes m(path) throw, and that field keeps its current
            // value.
            parser.m(path);
          }
          catch (ibq41ea) {
            continue;
          }
          // With n() equal to 0 the element's own value is taken; otherwise f(path) supplies the
          // text, as for a nested aggregate.
          if (parser.n() == 0) {
            Fields[index].cb(parser.m());
          } else {
            Fields[index].cb(parser.f(path));
          }
        }
      }
    }
  }
}
