/*
 * Declares the estimate line-item columns on top of ibq41ee. The constructor sets mw and mx to the
 * text "Error: not initialized" and then registers thirteen entries with a(...), each pairing a
 * label such as "Description" with an XML element name such as "Desc".
 */
namespace nsoftware.core {
internal class EstimateLineItems : ibq41ee {
  internal EstimateLineItems(object A_0, nsoftware.core.j2cs.ibq41n A_1, nsoftware.core.j2cs.ibq41n A_2, int A_3, int A_4, int A_5) : base(A_0, A_1, A_2, A_3, A_4, A_5) {
    mw=nsoftware.core.j2cs.ibq41n.a("Error: not initialized");
    mx=nsoftware.core.j2cs.ibq41n.a("Error: not initialized");
    // LineId is the only entry registered with 2, 0, 0, 0 as its last four arguments; every other
    // entry passes 1, 1, 2 before its final number.
    a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("LineId"), nsoftware.core.j2cs.ibq41n.a("TxnLineID"), 2, 0, 0, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Item"), nsoftware.core.j2cs.ibq41n.a("ItemRef"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("ItemGroup"), nsoftware.core.j2cs.ibq41n.a("ItemGroupRef"), 1, 1, 2, 0);
    a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("Description"), nsoftware.core.j2cs.ibq41n.a("Desc"), 1, 1, 2, 4095);
    a(ibq41d2.d, nsoftware.core.j2cs.ibq41n.a("Quantity"), nsoftware.core.j2cs.ibq41n.a("Quantity"), 1, 1, 2, 1);
    a(ibq41d2.e, nsoftware.core.j2cs.ibq41n.a("Rate"), nsoftware.core.j2cs.ibq41n.a("Rate"), 1, 1, 2, 0);
    a(ibq41d2.d, nsoftware.core.j2cs.ibq41n.a("RatePercent"), nsoftware.core.j2cs.ibq41n.a("RatePercent"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Class"), nsoftware.core.j2cs.ibq41n.a("ClassRef"), 1, 1, 2, 0);
    a(ibq41d2.b, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a("Amount"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("SalesTax"), nsoftware.core.j2cs.ibq41n.a("SalesTaxCodeRef"), 1, 1, 2, 0);
    // The two n() calls sit directly after the SalesTaxCodeRef and OverrideItemAccountRef entries,
    // so inserting an a(...) call between an entry and its n() call changes which entry that call
    // follows.
    n().b(nsoftware.core.j2cs.ibq41n.a("TaxCodeRef"));
    a(ibq41d2.e, nsoftware.core.j2cs.ibq41n.a("MarkupRate"), nsoftware.core.j2cs.ibq41n.a("MarkupRate"), 1, 1, 2, 0);
    a(ibq41d2.d, nsoftware.core.j2cs.ibq41n.a("MarkupRatePercent"), nsoftware.core.j2cs.ibq41n.a("MarkupRatePercent"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("OverrideItemAccount"), nsoftware.core.j2cs.ibq41n.a("OverrideItemAccountRef"), 1, 1, 2, 0);
    n().c(nsoftware.core.j2cs.ibq41n.a("2.0"));
  }
}

}
