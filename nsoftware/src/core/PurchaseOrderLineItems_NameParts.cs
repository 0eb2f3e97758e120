/*
 * Holds two unrelated types. PurchaseOrderLineItems registers eleven purchase-order line columns
 * on ibq41ee and, unlike the estimate and sales line registries, sets mw and mx to
 * PurchaseOrderLine and PurchaseOrderLineGroup. NameParts keeps one full-name field and four part
 * fields supplied by the caller. Setting the full name runs the text through an ibq41l parser and
 * copies each output into a field; reading it either returns the stored full name or joins the
 * parts.
 */
namespace nsoftware.core {
internal class PurchaseOrderLineItems : ibq41ee {
  internal PurchaseOrderLineItems(object A_0, nsoftware.core.j2cs.ibq41n A_1, nsoftware.core.j2cs.ibq41n A_2, int A_3, int A_4, int A_5) : base(A_0, A_1, A_2, A_3, A_4, A_5) {
    mw=nsoftware.core.j2cs.ibq41n.a("PurchaseOrderLine");
    mx=nsoftware.core.j2cs.ibq41n.a("PurchaseOrderLineGroup");
    a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("LineId"), nsoftware.core.j2cs.ibq41n.a("TxnLineID"), 2, 0, 0, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Item"), nsoftware.core.j2cs.ibq41n.a("ItemRef"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("ItemGroup"), nsoftware.core.j2cs.ibq41n.a("ItemGroupRef"), 1, 1, 2, 0);
    a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("Description"), nsoftware.core.j2cs.ibq41n.a("Desc"), 1, 1, 2, 4095);
    a(ibq41d2.d, nsoftware.core.j2cs.ibq41n.a("Quantity"), nsoftware.core.j2cs.ibq41n.a("Quantity"), 1, 1, 2, 1);
    a(ibq41d2.e, nsoftware.core.j2cs.ibq41n.a("Rate"), nsoftware.core.j2cs.ibq41n.a("Rate"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Class"), nsoftware.core.j2cs.ibq41n.a("ClassRef"), 1, 1, 2, 0);
    a(ibq41d2.b, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a("Amount"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Customer"), nsoftware.core.j2cs.ibq41n.a("CustomerRef"), 1, 1, 2, 0);
    // ServiceDate is the only entry here that uses ibq41d2.f, and the Customer/CustomerRef entry
    // appears in no other line registry in this code.
    a(ibq41d2.f, nsoftware.core.j2cs.ibq41n.a("ServiceDate"), nsoftware.core.j2cs.ibq41n.a("ServiceDate"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("OverrideItemAccount"), nsoftware.core.j2cs.ibq41n.a("OverrideItemAccountRef"), 1, 1, 2, 0);
    n().c(nsoftware.core.j2cs.ibq41n.a("2.0"));
  }
}

internal class NameParts : ibq41d2 {
  internal TextField fullName
  = null;

  internal TextField firstName
  = null;

  internal TextField middleName
  = null;

  internal TextField lastName
  = null;

  internal TextField salutation
  = null;

  /// <summary>
  /// The parameter order is full, salutation, first, middle, last, which differs from the field
  /// order, so callers must pass salutation second.
  /// </summary>
  internal NameParts(TextField A_0, TextField A_1, TextField A_2, TextField A_3, TextField A_4) {
    fullName=A_0;
    firstName=A_2;
    middleName=A_3;
    lastName=A_4;
    salutation=A_1;
  }
  // The engines read and set the full name as a() and a(value).
  internal nsoftware.core.j2cs.ibq41n a() { return GetFullName(); }
  internal void a(nsoftware.core.j2cs.ibq41n value) { SetFullName(value); }

  /// <summary>
  /// When fullName.a().c("") is false, the stored full name is returned unchanged. Otherwise
  /// salutation, first and middle are each appended with a trailing space when their own c("")
  /// check is false, and the last name is appended with no check and no space. Example: with
  /// salutation "Dr" and first "Ann" passing the check, a middle name whose c("") is true, and last
  /// "Lee", the result is "Dr Ann Lee".
  /// </summary>
  internal nsoftware.core.j2cs.ibq41n GetFullName() {
    nsoftware.core.j2cs.ibq41n name;
    nsoftware.core.j2cs.ibq41n result;
    if (!fullName.a().c("")) {
      result = fullName.a();
    }
    else {
      name=nsoftware.core.j2cs.ibq41n.a("");
      if (!salutation.a().c("")) {
        name=nsoftware.core.j2cs.ibq41n.a(name, nsoftware.core.j2cs.ibq41n.a(salutation.a(), nsoftware.core.j2cs.ibq41n.a(" ")));
      }
      if (!firstName.a().c("")) {
        name=nsoftware.core.j2cs.ibq41n.a(name, nsoftware.core.j2cs.ibq41n.a(firstName.a(), nsoftware.core.j2cs.ibq41n.a(" ")));
      }
      if (!middleName.a().c("")) {
        name=nsoftware.core.j2cs.ibq41n.a(name, nsoftware.core.j2cs.ibq41n.a(middleName.a(), nsoftware.core.j2cs.ibq41n.a(" ")));
      }
      name=nsoftware.core.j2cs.ibq41n.a(name, lastName.a());
      result = name;
    }
    return result;
  }
  /// <summary>
  /// Each parser output goes to one field: d() to fullName, a() to salutation, e() to firstName,
  /// c() to middleName and b() to lastName.
  /// </summary>
  internal void ParseFullName(nsoftware.core.j2cs.ibq41n A_0) {
    ibq41l parser
    = new ibq41l();
    bool parsed
    = parser.b(A_0);
    fullName.ab(parser.d());
    salutation.ab(parser.a());
    firstName.ab(parser.e());
    middleName.ab(parser.c());
    lastName.ab(parser.b());
    // The parts get state 2 when fullName.a9() is true and firstName.af() is nonzero, and state 1
    // when fullName.a9() is false. They keep their current state when fullName.a9() is true but
    // firstName.af() is 0. fullName itself is never passed to SetPartsState.
    if (fullName.a9() && firstName.af()!=0) {
      SetPartsState(2);
    }
    else if (!fullName.a9()) {
      SetPartsState(1);
    }
  }
  /// <summary>
  /// d(true) is applied to all five fields before parsing, so it is already in effect when
  /// ParseFullName writes them through ab.
  /// </summary>
  internal void SetFullName(nsoftware.core.j2cs.ibq41n A_0) {
    fullName.d(true);
    firstName.d(true);
    middleName.d(true);
    lastName.d(true);
    salutation.d(true);
    ParseFullName(A_0);
  }
  /// <summary>
  /// Calls k with the same value on the four part fields only.
  /// </summary>
  public void SetPartsState(int A_0) {
    firstName.k(A_0);
    middleName.k(A_0);
    lastName.k(A_0);
    salutation.k(A_0);
  }
}

}
