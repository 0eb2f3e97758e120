/*
 * Holds one text value for a QBElement: adt is the current value, adu is the default given at
 * construction, and c is an optional limit. Every setter ends in ab. The getters a and az return
 * adt, a9 compares it with adu, and ca writes it between tags named by ac().
 */
using System;
namespace nsoftware.core {
internal class TextField : QBElement {
   protected internal nsoftware.core.j2cs.ibq41n adt;
   protected internal nsoftware.core.j2cs.ibq41n adu;
   protected internal int c;

  internal TextField () {
  }

  internal TextField (object owner, nsoftware.core.j2cs.ibq41n defaultValue, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n tagName, int fieldType, int usage, int access) : base(owner, name, tagName, fieldType, usage, access) {
    adt = defaultValue;
    adu = defaultValue;
    c = 0;
  }

  internal TextField (object owner, nsoftware.core.j2cs.ibq41n defaultValue, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n tagName, int fieldType, int usage, int access, int maxLength) : base(owner, name, tagName, fieldType, usage, access) {
    adt = defaultValue;
    adu = defaultValue;
    c = maxLength;
  }

  /// <summary>
  /// A null value becomes ibq41n.a(""). When x() is false, any value is kept as given. Otherwise
  /// value.b() is checked against c, and a c of 0 means no limit. An over-long value is cut to
  /// value.a(0, c) and stored before error 101 is thrown, so adt keeps that prefix even though the
  /// call fails.
  /// </summary>
  internal virtual void ab (nsoftware.core.j2cs.ibq41n value) {
    if (value == null) {
      adt = nsoftware.core.j2cs.ibq41n.a("");
    }
    else if (!x()) {
      adt = value;
    }
    else if (((value.b() <= c) || (c == 0))) {
      adt = value;
    }
    else {
      adt = nsoftware.core.j2cs.ibq41n.a(value.a(0, c));
      throw new ComponentException(101, nsoftware.core.j2cs.ibq41n.a("String " + value + " too long. Maximum length: " + c));
    }
  }

  /// <summary>
  /// d(true) runs before ab, so it takes effect even when ab throws.
  /// </summary>
  internal void b (nsoftware.core.j2cs.ibq41n value) {
    d(true);
    ab(value);
  }

  internal override void cb (nsoftware.core.j2cs.ibq41n value) {
    ab(value);
  }

  internal nsoftware.core.j2cs.ibq41n a () {
    nsoftware.core.j2cs.ibq41n result = adt;
    return result;
  }

  internal override nsoftware.core.j2cs.ibq41n az () {
    nsoftware.core.j2cs.ibq41n result = adt;
    return result;
  }

  /// <summary>
  /// Returns true when adt.c reports no match against the default held in adu.
  /// </summary>
  internal override bool a9 () {
    bool result = !((adt.c(nsoftware.core.j2cs.ibq41n.a(adu))));
    return result;
  }

  /// <summary>
  /// The value is passed through XmlUtil.d before it is put between the tags.
  /// </summary>
  internal override nsoftware.core.j2cs.ibq41n ca () {
    nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("<" + ac() + ">" + XmlUtil.d(adt) + "</" + ac() + ">");
    return result;
  }
}
}
