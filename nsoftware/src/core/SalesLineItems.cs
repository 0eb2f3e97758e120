/*
 * Registers thirteen sales line columns on ibq41ee and adds two behaviours. a9() can report true
 * based on a line count, and b5() reconciles Rate, RatePercent, PriceLevelRef and Amount before
 * handing off to the base. useLineCount is the only state this class adds, and it starts false.
 */
namespace nsoftware.core {
internal class SalesLineItems : ibq41ee {
  /// <summary>
  /// Read only by a9(). When it is true and my.b() is 0, a9() returns whether m() is above zero
  /// instead of asking the base.
  /// </summary>
  public bool useLineCount
  = false;

  internal SalesLineItems(object A_0, nsoftware.core.j2cs.ibq41n A_1, nsoftware.core.j2cs.ibq41n A_2, int A_3, int A_4, int A_5) : base(A_0, A_1, A_2, A_3, A_4, A_5) {
    mw=nsoftware.core.j2cs.ibq41n.a("Error: not initialized");
    mx=nsoftware.core.j2cs.ibq41n.a("Error: not initialized");
    a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("LineId"), nsoftware.core.j2cs.ibq41n.a("TxnLineID"), 2, 0, 0, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Item"), nsoftware.core.j2cs.ibq41n.a("ItemRef"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("ItemGroup"), nsoftware.core.j2cs.ibq41n.a("ItemGroupRef"), 1, 1, 2, 0);
    a(ibq41d2.c, nsoftware.core.j2cs.ibq41n.a("Description"), nsoftware.core.j2cs.ibq41n.a("Desc"), 1, 1, 2, 4095);
    a(ibq41d2.d, nsoftware.core.j2cs.ibq41n.a("Quantity"), nsoftware.core.j2cs.ibq41n.a("Quantity"), 1, 1, 2, 1);
    a(ibq41d2.e, nsoftware.core.j2cs.ibq41n.a("Rate"), nsoftware.core.j2cs.ibq41n.a("Rate"), 1, 1, 2, 0);
    a(ibq41d2.d, nsoftware.core.j2cs.ibq41n.a("RatePercent"), nsoftware.core.j2cs.ibq41n.a("RatePercent"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("PriceLevel"), nsoftware.core.j2cs.ibq41n.a("PriceLevelRef"), 1, 1, 2, 0);
    n().c(nsoftware.core.j2cs.ibq41n.a("4.0"));
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("Class"), nsoftware.core.j2cs.ibq41n.a("ClassRef"), 1, 1, 2, 0);
    a(ibq41d2.b, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a("Amount"), 1, 1, 2, 0);
    a(ibq41d2.f, nsoftware.core.j2cs.ibq41n.a("ServiceDate"), nsoftware.core.j2cs.ibq41n.a("ServiceDate"), 1, 1, 2, 0);
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("TaxCode"), nsoftware.core.j2cs.ibq41n.a("SalesTaxCodeRef"), 1, 1, 2, 0);
    n().b(nsoftware.core.j2cs.ibq41n.a("TaxCodeRef"));
    a(ibq41d2.a, nsoftware.core.j2cs.ibq41n.a("OverrideItemAccount"), nsoftware.core.j2cs.ibq41n.a("OverrideItemAccountRef"), 1, 1, 2, 0);
    n().c(nsoftware.core.j2cs.ibq41n.a("2.0"));
    useLineCount=false;
  }
  /// <summary>
  /// The checks run in a fixed order: my.b() above zero decides the result outright, then the
  /// line-count rule applies if it is enabled, and otherwise base.a9() decides.
  /// </summary>
  internal override bool a9() {
    bool present;
    if (my.b() > 0) {
      present = true;
    }
    else if (useLineCount) {
      present = m() > 0;
    }
    else {
      present = base.a9();
    }
    return present;
  }
  /// <summary>
  /// Adjusts line A_0 only when A_1 is 1, and not when ae() is non-null with lc false. The
  /// adjustment clears either Amount or the two rate fields, so they are never both kept, and
  /// base.b5 then runs on the adjusted line.
  /// </summary>
  internal override nsoftware.core.j2cs.ibq41n b5(int A_0, int A_1) {
    bool hasRate
    = false;
    nsoftware.core.j2cs.ibq41n value;
    if (A_1==1) {
      if (ae()!=null && !ae().lc) {
        return base.b5(A_0, A_1);
      }
      hasRate=false;
      value=e(A_0, nsoftware.core.j2cs.ibq41n.a("Rate"));
      if (value.b() > 0) {
        hasRate=!value.c("0.00");
      }
      // This overwrites the Rate result instead of combining with it: a RatePercent that passes
      // b()>0 sets hasRate to the negation of c("0"), whatever Rate produced. Example: if Rate
      // passes both of its checks, hasRate is true, but a RatePercent whose c("0") is true then
      // sets it back to false, so both rate fields are cleared and Amount is kept.
      value=e(A_0, nsoftware.core.j2cs.ibq41n.a("RatePercent"));
      if (value.b() > 0) {
        hasRate=!value.c("0");
      }
      // A PriceLevelRef found through either b(...) or f(...) forces hasRate to true, overriding
      // both rate checks.
      if (b(A_0, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef")).b() > 0) {
        hasRate=true;
      }
      if (f(A_0, nsoftware.core.j2cs.ibq41n.a("PriceLevelRef")).b() > 0) {
        hasRate=true;
      }
      // When hasRate is true, Amount is blanked; otherwise Rate and RatePercent are blanked and
      // Amount stays.
      if (hasRate) {
        b(A_0, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a(""));
      }
      else {
        b(A_0, nsoftware.core.j2cs.ibq41n.a("Rate"), nsoftware.core.j2cs.ibq41n.a(""));
        b(A_0, nsoftware.core.j2cs.ibq41n.a("RatePercent"), nsoftware.core.j2cs.ibq41n.a(""));
      }
    }
    return base.b5(A_0, A_1);
  }
}

}
