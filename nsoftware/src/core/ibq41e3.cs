/*
 * Describes a vendor record as a table of typed field objects. c6 builds 29 fields with their
 * names, tags and length limits, joins the contact name parts in acq, tags some fields "3.0", and
 * puts each field in its slot of the table k. The constructor runs c6 after keeping the parent
 * when it is an ibq41cx. The public getters and setters each pass straight through to one field.
 * ce and cf use the 1099 flag to require address data and to decide the usage of the address and
 * tax ID fields.
 */
using System.Security.Cryptography.X509Certificates;
namespace nsoftware.core {
/// <summary>
/// Getter and setter names do not pair up by field: m() reads Balance while m(value) writes the
/// contact, f() reads the contact while f(value) writes the address, and s() reads IsActive while
/// s(value) writes Fax.
/// </summary>
internal class ibq41e3 : ibq41aj {

   /// <summary>
   /// Combines SeparateContact with the four name part fields, so reading or writing the contact
   /// through it touches all five.
   /// </summary>
   internal NameParts acq;
   internal TextField acr;
   internal TextField acs;
   internal TextField act;
   internal TextField acu;
   internal TextField acv;
   internal BoolField acw;
   internal TextField acx;
   internal TextField acy;
   internal TextField acz;
   internal TextField ada;
   internal TextField adb;
   /// <summary>
   /// Address field in slot 11; its usage is chosen in cf from the 1099 flag, and ce needs its k()
   /// to be true when the flag is set.
   /// </summary>
   internal ibq41ar adc;
   internal TextField ade;
   internal TextField adf;
   internal TextField adg;
   internal TextField adh;
   internal TextField adi;
   internal TextField adj;
   internal TextField adk;
   internal TextField adl;
   internal TextField adm;
   /// <summary>
   /// VendorType reference, holding two values that are read through o() and p().
   /// </summary>
   internal ListReferenceField w;
   /// <summary>
   /// Terms reference, holding two values that are read through n() and h().
   /// </summary>
   internal ListReferenceField x;
   internal MoneyField y;
   /// <summary>
   /// Tax ID field in slot 24; its own ab checks the format, and its usage is chosen in cf.
   /// </summary>
   internal ibq41bt z;
   /// <summary>
   /// 1099 eligibility flag, which drives both the check in ce and the usage codes returned by cf.
   /// </summary>
   internal BoolField aa;
   /// <summary>
   /// Balance has a getter, m(), but no setter in this class.
   /// </summary>
   internal MoneyField ab;
   internal MoneyField ac;
   internal DateField ad;

  /// <summary>
  /// A new value is built on each call, so callers never share one instance.
  /// </summary>
  internal override nsoftware.core.j2cs.ibq41n c1 () {
    nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("Vendor");
    return result;
  }

  protected internal override void c6 () {
    // Field table has 29 slots; every index 0 to 28 is filled below, and cf switches on indexes 11
    // and 24, so a reorder must keep Address at 11 and TaxIdentity at 24.
    base.k = new QBElement[29];
    // Kept equal to the length of k, so the table size and the slot count match.
    base.l = 29;

    // Arguments after the tag name are type, usage and access codes, plus an optional maximum
    // length; for example VendorName allows at most 41 characters.
    acr = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Id"), nsoftware.core.j2cs.ibq41n.a("ListID"), 2, 0, 2);
    acs = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), 2, 2, 0);
    act = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeModified"), nsoftware.core.j2cs.ibq41n.a("TimeModified"), 2, 2, 0);
    // EditSequence is capped at 16 characters, while ListID, TimeCreated and TimeModified have no
    // cap.
    acu = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("EditSequence"), nsoftware.core.j2cs.ibq41n.a("EditSequence"), 2, 0, 2, 16);
    acv = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("VendorName"), nsoftware.core.j2cs.ibq41n.a("Name"), 0, 1, 2, 41);
    acw = new BoolField(this, true, nsoftware.core.j2cs.ibq41n.a("IsActive"), nsoftware.core.j2cs.ibq41n.a("IsActive"), 1, 1, 2);
    acx = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("CompanyName"), nsoftware.core.j2cs.ibq41n.a("CompanyName"), 1, 1, 2, 41);
    acy = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Salutation"), nsoftware.core.j2cs.ibq41n.a("Salutation"), 1, 1, 2, 15);
    acz = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("FirstName"), nsoftware.core.j2cs.ibq41n.a("FirstName"), 1, 1, 2, 25);
    ada = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("MiddleInitial"), nsoftware.core.j2cs.ibq41n.a("MiddleName"), 1, 1, 2, 5);
    adb = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("LastName"), nsoftware.core.j2cs.ibq41n.a("LastName"), 1, 1, 2, 25);
    // Address uses ibq41ar and type code 3, the same code as TaxIdentity, and has no maximum
    // length.
    adc = new ibq41ar((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Address"), nsoftware.core.j2cs.ibq41n.a("VendorAddress"), 3, 1, 2);
    ade = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Phone"), nsoftware.core.j2cs.ibq41n.a("Phone"), 1, 1, 2, 21);
    adf = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("AltPhone"), nsoftware.core.j2cs.ibq41n.a("AltPhone"), 1, 1, 2, 21);
    adg = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Fax"), nsoftware.core.j2cs.ibq41n.a("Fax"), 1, 1, 2, 21);
    adh = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Email"), nsoftware.core.j2cs.ibq41n.a("Email"), 1, 1, 2, 99);
    adi = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("SeparateContact"), nsoftware.core.j2cs.ibq41n.a("Contact"), 1, 1, 2, 41);
    adj = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("AltContactName"), nsoftware.core.j2cs.ibq41n.a("AltContact"), 1, 1, 2, 41);
    adk = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("NameOnCheck"), nsoftware.core.j2cs.ibq41n.a("NameOnCheck"), 1, 1, 2, 41);
    adl = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("AccountNumber"), nsoftware.core.j2cs.ibq41n.a("AccountNumber"), 1, 1, 2, 99);
    w = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("VendorType"), nsoftware.core.j2cs.ibq41n.a("VendorTypeRef"), 1, 1, 2);
    x = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Terms"), nsoftware.core.j2cs.ibq41n.a("TermsRef"), 1, 1, 2);
    y = new MoneyField((object)this, 0, nsoftware.core.j2cs.ibq41n.a("CreditLimit"), nsoftware.core.j2cs.ibq41n.a("CreditLimit"), 1, 1, 2);
    // Built through ibq41bt, so values for this field are checked by its ab override rather than
    // by the plain TextField one.
    z = new ibq41bt(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TaxIdentity"), nsoftware.core.j2cs.ibq41n.a("VendorTaxIdent"), 3, 1, 2);
    aa = new BoolField(this, false, nsoftware.core.j2cs.ibq41n.a("EligibleFor1099"), nsoftware.core.j2cs.ibq41n.a("IsVendorEligibleFor1099"), 1, 1, 2);
    ab = new MoneyField((object)this, 0, nsoftware.core.j2cs.ibq41n.a("Balance"), nsoftware.core.j2cs.ibq41n.a("Balance"), 2, 2, 2);
    ac = new MoneyField((object)this, 0, nsoftware.core.j2cs.ibq41n.a("OpeningBalance"), nsoftware.core.j2cs.ibq41n.a("OpenBalance"), 1, 2, 2);
    ad = new DateField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("OpeningBalanceDate"), nsoftware.core.j2cs.ibq41n.a("OpenBalanceDate"), 1, 2, 2);
    // Notes has no maximum length, unlike the other free text fields.
    adm = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Notes"), nsoftware.core.j2cs.ibq41n.a("Notes"), 1, 1, 2);
    // The contact value read and written through f() and m() is built from SeparateContact,
    // Salutation, FirstName, MiddleInitial and LastName.
    acq = new NameParts(adi, acy, acz, ada, adb);

    // Fields tagged "3.0" here carry that version string for when the field applies.
    acw.q(nsoftware.core.j2cs.ibq41n.a("3.0"));
    w.q(nsoftware.core.j2cs.ibq41n.a("3.0"));
    x.q(nsoftware.core.j2cs.ibq41n.a("3.0"));
    y.q(nsoftware.core.j2cs.ibq41n.a("3.0"));
    z.q(nsoftware.core.j2cs.ibq41n.a("3.0"));
    aa.q(nsoftware.core.j2cs.ibq41n.a("3.0"));
    // The 1099 flag also gets the alternate tag IsVendorEligibleForT4A.
    aa.o(nsoftware.core.j2cs.ibq41n.a("IsVendorEligibleForT4A"));

    // Slot order matters: cf picks fields by index, so slot 11 must hold the address and slot 24
    // the tax ID.
    base.k[0] = acr;
    base.k[1] = acs;
    base.k[2] = act;
    base.k[3] = acu;
    base.k[4] = acv;
    base.k[5] = acw;
    base.k[6] = acx;
    base.k[7] = acy;
    base.k[8] = acz;
    base.k[9] = ada;
    base.k[10] = adb;
    base.k[11] = adc;
    base.k[12] = ade;
    base.k[13] = adf;
    base.k[14] = adg;
    base.k[15] = adh;
    base.k[16] = adi;
    base.k[17] = adj;
    base.k[18] = adk;
    base.k[19] = adl;
    // Slot 20 is left empty here and filled with Notes at the end of the method.
    base.k[21] = w;
    base.k[22] = x;
    base.k[23] = y;
    base.k[24] = z;
    base.k[25] = aa;
    base.k[26] = ab;
    base.k[27] = ac;
    base.k[28] = ad;
    // Notes goes in slot 20 last, between AccountNumber at 19 and VendorType at 21.
    base.k[20] = adm;
  }

  /// <summary>
  /// A parent of any type other than ibq41cx leaves kv unset; c6 runs after that check.
  /// </summary>
  public ibq41e3 (object parent, object component) : base(component) {
    // A null parent fails the is test, so kv stays unset just as it does for a parent of any other
    // type.
    if (parent is ibq41cx) {
      kv = (ibq41cx)parent;
    }
    // (Re)initialize all field attributes
    c6();
  }

  public nsoftware.core.j2cs.ibq41n v () {
    nsoftware.core.j2cs.ibq41n result = acr.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n d () {
    nsoftware.core.j2cs.ibq41n result = acv.a();
    return result;
  }
  public bool s () {
    bool result = acw.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n q () {
    nsoftware.core.j2cs.ibq41n result = acx.a();
    return result;
  }
  /// <summary>
  /// Reads the joined contact from acq, not just the SeparateContact field adi.
  /// </summary>
  public nsoftware.core.j2cs.ibq41n f () {
    nsoftware.core.j2cs.ibq41n result = acq.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n a () {
    nsoftware.core.j2cs.ibq41n result = adj.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n i () {
    nsoftware.core.j2cs.ibq41n result = adk.a();
    return result;
  }
  /// <summary>
  /// The address is read through c() instead of the a() used by the plain text fields.
  /// </summary>
  public nsoftware.core.j2cs.ibq41n l () {
    nsoftware.core.j2cs.ibq41n result = adc.c();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n u () {
    nsoftware.core.j2cs.ibq41n result = ade.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n g () {
    nsoftware.core.j2cs.ibq41n result = adf.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n t () {
    nsoftware.core.j2cs.ibq41n result = adg.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n k () {
    nsoftware.core.j2cs.ibq41n result = adh.a();
    return result;
  }
  /// <summary>
  /// Returns Balance as an int, taken from MoneyField.a().
  /// </summary>
  public int m () {
    int result = ab.a();
    return result;
  }
  /// <summary>
  /// Returns the stored tax ID; ibq41bt.ab may store it untrimmed, so surrounding spaces can come
  /// back here.
  /// </summary>
  public nsoftware.core.j2cs.ibq41n b () {
    nsoftware.core.j2cs.ibq41n result = z.a();
    return result;
  }
  public bool c () {
    bool result = aa.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n r () {
    nsoftware.core.j2cs.ibq41n result = adl.a();
    return result;
  }
  /// <summary>
  /// Returns CreditLimit as an int, in the same way that m() returns Balance.
  /// </summary>
  public int j () {
    int result = y.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n o () {
    nsoftware.core.j2cs.ibq41n result = w.a();
    return result;
  }
  /// <summary>
  /// The reference fields w and x have two values each: a() and b() read them, and the setters j,
  /// n, r and k write them crosswise.
  /// </summary>
  public nsoftware.core.j2cs.ibq41n p () {
    nsoftware.core.j2cs.ibq41n result = w.b();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n n () {
    nsoftware.core.j2cs.ibq41n result = x.a();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n h () {
    nsoftware.core.j2cs.ibq41n result = x.b();
    return result;
  }
  public nsoftware.core.j2cs.ibq41n e () {
    nsoftware.core.j2cs.ibq41n result = adm.a();
    return result;
  }
  public void a (nsoftware.core.j2cs.ibq41n value) {
    acv.b(value);
  }
  public void b (bool value) {
    acw.a(value);
  }
  public void l (nsoftware.core.j2cs.ibq41n value) {
    acx.b(value);
  }
  public void m (nsoftware.core.j2cs.ibq41n value) {
    // Writes through acq, which holds SeparateContact together with the four name part fields.
    acq.a(value);
  }
  public void h (nsoftware.core.j2cs.ibq41n value) {
    adj.b(value);
  }
  public void i (nsoftware.core.j2cs.ibq41n value) {
    adk.b(value);
  }
  public void f (nsoftware.core.j2cs.ibq41n value) {
    // Sets the address through i(), the write path that matches the c() read in l().
    adc.i(value);
  }
  public void o (nsoftware.core.j2cs.ibq41n value) {
    ade.b(value);
  }
  public void t (nsoftware.core.j2cs.ibq41n value) {
    adf.b(value);
  }
  public void s (nsoftware.core.j2cs.ibq41n value) {
    adg.b(value);
  }
  public void q (nsoftware.core.j2cs.ibq41n value) {
    adh.b(value);
  }
  public void g (nsoftware.core.j2cs.ibq41n value) {
    // Sets the tax ID through the field's b(), so the format checks in ibq41bt can reject the
    // value.
    z.b(value);
  }
  public void a (bool value) {
    aa.a(value);
  }
  public void e (nsoftware.core.j2cs.ibq41n value) {
    adl.b(value);
  }
  public void a (int value) {
    y.a(value);
  }
  public void j (nsoftware.core.j2cs.ibq41n value) {
    // Writes w.b, which is read back by p(); n writes w.a, which is read back by o().
    w.b(value);
  }
  public void n (nsoftware.core.j2cs.ibq41n value) {
    w.a(value);
  }
  public void r (nsoftware.core.j2cs.ibq41n value) {
    // Writes x.b, which is read back by h(); k writes x.a, which is read back by n().
    x.b(value);
  }
  public void k (nsoftware.core.j2cs.ibq41n value) {
    x.a(value);
  }
  public void d (nsoftware.core.j2cs.ibq41n value) {
    // Notes is set through ab directly, so unlike the other setters it skips the d(true) call made
    // by b.
    adm.ab(value);
  }

  /// <summary>
  /// A vendor marked eligible for 1099 must have address data, or error 109 is thrown.
  /// </summary>
  protected internal override void ce (int action) {
    // With the flag set and adc.k() false, error 109 is thrown; with the flag clear, the address
    // is not checked at all.
    if ((aa.a() && !(adc.k()))) {
      throw new ComponentException(109);
    }
  }

  /// <summary>
  /// Usage of the address and tax ID fields follows the 1099 flag: the address returns 0 whenever
  /// the flag is set, and the tax ID returns 0 only when the flag is set and a9 is true. Other
  /// indexes throw error 904.
  /// </summary>
  protected internal override int cf (int fieldIndex, int action) {
    int result;
    // Example: for index 24 with the flag set and a9() false, the result is 1; with both true, the
    // result is 0.
    int index = fieldIndex;
    switch (index) {
      case 11:
        result = aa.a() ? 0 : 1;
        break;
      case 24:
        result = aa.a() && a9() ? 0 : 1;
        break;
      default:
        // Only indexes 11 and 24 are handled here, so asking about any other field, for example
        // index 5, throws error 904 naming that index.
        throw new ComponentException(904, nsoftware.core.j2cs.ibq41n.a("Internal error: Unknown usage for field " + fieldIndex));
    }
    return result;
  }
}
}
