/*
 * Narrows TextField so that ab accepts only values in one of two digit-and-dash forms, unless ab()
 * is true or the value matches the default in adu.
 */
namespace nsoftware.core {
internal class ibq41bt : TextField {

  internal ibq41bt (object owner, nsoftware.core.j2cs.ibq41n defaultValue, nsoftware.core.j2cs.ibq41n name, nsoftware.core.j2cs.ibq41n tagName, int fieldType, int usage, int access) : base(owner, defaultValue, name, tagName, fieldType, usage, access) {
    c = 0;
  }

  /// <summary>
  /// A null value always fails with error 102. The checks run on value.a(), but the untrimmed value
  /// is what gets stored.
  /// </summary>
  internal override void ab (nsoftware.core.j2cs.ibq41n value) {
    if (value == null) {
      throw new ComponentException(102);
    }
    if (ab()) {
      adt = value.a();
    } else {
      if (!value.c(nsoftware.core.j2cs.ibq41n.a(adu))) {
        bool valid = true;
        nsoftware.core.j2cs.ibq41n trimmed = value.a();
        if (trimmed.b() < 10) {
          throw new ComponentException(102);
        }
        // Ten characters must all be digits except index 2, which must be '-', as in 12-3456789.
        // Eleven characters must have '-' at indexes 3 and 6 and digits elsewhere, as in
        // 123-45-6789. Any longer value stays invalid and throws 102.
        if (trimmed.b() != 10) {
          valid = false;
        } else {
          int i = 0;
          while ((i < 10)) {
            if (i == 2) {
              valid = valid && (trimmed.b(2) == '-');
            } else {
              valid = valid && ((trimmed.b(i) >= '0') && (trimmed.b(i) <= '9'));
            }
            i++;
          }
        }
        if ((!valid && (trimmed.b() == 11))) {
          valid = true;
          int j = 0;
          while ((j < 11)) {
            if (((j == 3) || (j == 6))) {
              valid = valid && (trimmed.b(j) == '-');
            } else {
              valid = valid && ((trimmed.b(j) >= '0') && (trimmed.b(j) <= '9'));
            }
            j++;
          }
        }
        if (!valid) {
          throw new ComponentException(102);
        }
      }
      adt = value;
    }
  }
}
}
