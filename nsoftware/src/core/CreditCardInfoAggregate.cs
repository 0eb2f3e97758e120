/*
 * Builds a credit card aggregate of six fields: card number, expiration month and year, name on
 * card, address and postal code. The constructor creates each field with the shared parent and
 * registers it in the base Fields table, where the base class finds fields by name in GetField and
 * SetField and walks them in order when writing or reading tagged text.
 */
using System;

namespace nsoftware.core {
  internal class CreditCardInfoAggregate : Aggregate {

    public TextField CreditCardNumber;

    public IntField ExpirationMonth;

    public IntField ExpirationYear;

    public TextField NameOnCard;

    public TextField CreditCardAddress;

    public TextField CreditCardPostalCode;

    // The engines read the six fields as a to f, in this order.
    internal new TextField a { get { return CreditCardNumber; } }
    internal IntField b { get { return ExpirationMonth; } }
    internal IntField c { get { return ExpirationYear; } }
    internal TextField d { get { return NameOnCard; } }
    internal TextField e { get { return CreditCardAddress; } }
    internal TextField f { get { return CreditCardPostalCode; } }

    internal CreditCardInfoAggregate(Object parent, nsoftware.core.j2cs.ibq41n A_1, nsoftware.core.j2cs.ibq41n A_2,
         int A_3, int A_4, int A_5) : base(parent, A_1, A_2, A_3, A_4, A_5) {
      CreditCardNumber = new TextField(parent, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a(
        "CreditCardNumber"), nsoftware.core.j2cs.ibq41n.a("CreditCardNumber"), 1, 1, 2);
      // Both IntFields start at 0, where the TextFields start at an empty string.
      ExpirationMonth = new IntField(parent, 0, nsoftware.core.j2cs.ibq41n.a("ExpirationMonth"), nsoftware.core.j2cs.ibq41n.
        a("ExpirationMonth"), 1, 1, 2);
      ExpirationYear = new IntField(parent, 0, nsoftware.core.j2cs.ibq41n.a("ExpirationYear"), nsoftware.core.j2cs.ibq41n.
        a("ExpirationYear"), 1, 1, 2);
      NameOnCard = new TextField(parent, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("NameOnCard"),
        nsoftware.core.j2cs.ibq41n.a("NameOnCard"), 1, 1, 2);
      CreditCardAddress = new TextField(parent, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("CreditCardAddress"),
        nsoftware.core.j2cs.ibq41n.a("CreditCardAddress"), 1, 1, 2);
      CreditCardPostalCode = new TextField(parent, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a(
        "CreditCardPostalCode"), nsoftware.core.j2cs.ibq41n.a("CreditCardPostalCode"), 1, 1, 2)
        ;
      // Fields and FieldCount are set together because every base loop runs to FieldCount and
      // indexes Fields; the slot order below is the order ca writes the subfields.
      Fields = new QBElement[6];
      FieldCount = 6;
      Fields[0] = CreditCardNumber;
      Fields[1] = ExpirationMonth;
      Fields[2] = ExpirationYear;
      Fields[3] = NameOnCard;
      Fields[4] = CreditCardAddress;
      Fields[5] = CreditCardPostalCode;
    }

/// <summary>
/// This function tests if any of the fields or sub-aggregates are required.
/// </summary>

    internal override bool a9() {
      int index;
      // The bound stops at index 4, so this returns true only when one of the first five fields
      // reports true from a9.
      for (index = 0; index < FieldCount - 1; index++) {
        if (Fields[index].a9()) {
          return true;
        }
      }
      return false;
    }
  }
}
