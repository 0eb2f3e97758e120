/*
 * Holds a credit-card transaction block as 19 text fields and converts it to and from XML. The
 * constructor creates the fields and stores them in base.a, with the seven input fields first and
 * the twelve result fields after, and records the split point in inputFieldCount. ca() walks
 * base.a in that order and writes the input fields inside CreditCardTxnInputInfo and the rest
 * inside CreditCardTxnResultInfo, all wrapped in an element named by ac(). ParseXml reads the same
 * two groups back from paths under /CreditCardTxnInfo, and cb() feeds it content that lacks that
 * outer element. Both directions depend on index positions, so the order of base.a and the value
 * of inputFieldCount must stay in step.
 */
using System;

namespace nsoftware.core {
internal class CreditCardTxnInfo : Aggregate {
  /// <summary>
  /// Input group: these seven fields occupy base.a[0] to base.a[6] and are written and read under
  /// CreditCardTxnInputInfo.
  /// </summary>
  private TextField cardNumber
  = null;

  private TextField expirationMonth
  = null;

  private TextField expirationYear
  = null;

  private TextField nameOnCard
  = null;

  private TextField cardAddress
  = null;

  private TextField cardPostalCode
  = null;

  private TextField commercialCardCode
  = null;

  /// <summary>
  /// Index in base.a where the result group starts; the constructor sets it to 7. The loop in ca()
  /// switches wrappers at this index, and ParseXml uses it to choose the path prefix, so moving a
  /// field across it changes the element it lives under.
  /// </summary>
  private int inputFieldCount = 0;

  /// <summary>
  /// Result group: these twelve fields occupy base.a[7] to base.a[18] and go under
  /// CreditCardTxnResultInfo.
  /// </summary>
  private TextField resultCode
  = null;

  private TextField resultMessage
  = null;

  private TextField cardTransId
  = null;

  private TextField merchantAccountNumber
  = null;

  private TextField authorizationCode
  = null;

  private TextField avsStreet
  = null;

  private TextField avsZip
  = null;

  private TextField reconBatchId
  = null;

  private TextField paymentGroupingCode
  = null;

  private TextField paymentStatus
  = null;

  private TextField authorizationTime
  = null;

  private TextField authorizationStamp
  = null;

  /// <summary>
  /// Passes all six arguments unchanged to the base constructor. It then creates every field with
  /// the same A_0, an empty first text and its element name given twice.
  /// </summary>
  internal CreditCardTxnInfo(object A_0, nsoftware.core.j2cs.ibq41n A_1, nsoftware.core.j2cs.ibq41n A_2, int A_3, int A_4, int A_5) : base(A_0, A_1, A_2, A_3, A_4, A_5) {
    cardNumber=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("CreditCardNumber"), nsoftware.core.j2cs.ibq41n.a("CreditCardNumber"), 0, 2, 2, 0);
    expirationMonth=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("ExpirationMonth"), nsoftware.core.j2cs.ibq41n.a("ExpirationMonth"), 0, 2, 2, 0);
    expirationYear=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("ExpirationYear"), nsoftware.core.j2cs.ibq41n.a("ExpirationYear"), 0, 2, 2, 0);
    nameOnCard=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("NameOnCard"), nsoftware.core.j2cs.ibq41n.a("NameOnCard"), 0, 2, 2, 0);
    cardAddress=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("CreditCardAddress"), nsoftware.core.j2cs.ibq41n.a("CreditCardAddress"), 1, 2, 2, 0);
    cardPostalCode=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("CreditCardPostalCode"), nsoftware.core.j2cs.ibq41n.a("CreditCardPostalCode"), 0, 2, 2, 0);
    commercialCardCode=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("CommercialCardCode"), nsoftware.core.j2cs.ibq41n.a("CommercialCardCode"), 1, 2, 2, 0);
    resultCode=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("ResultCode"), nsoftware.core.j2cs.ibq41n.a("ResultCode"), 0, 2, 2, 0);
    resultMessage=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("ResultMessage"), nsoftware.core.j2cs.ibq41n.a("ResultMessage"), 0, 2, 2, 0);
    cardTransId=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("CreditCardTransID"), nsoftware.core.j2cs.ibq41n.a("CreditCardTransID"), 0, 2, 2, 0);
    merchantAccountNumber=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("MerchantAccountNumber"), nsoftware.core.j2cs.ibq41n.a("MerchantAccountNumber"), 0, 2, 2, 0);
    authorizationCode=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("AuthorizationCode"), nsoftware.core.j2cs.ibq41n.a("AuthorizationCode"), 0, 2, 2, 0);
    avsStreet=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("AVSStreet"), nsoftware.core.j2cs.ibq41n.a("AVSStreet"), 0, 2, 2, 0);
    avsZip=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("AVSZip"), nsoftware.core.j2cs.ibq41n.a("AVSZip"), 0, 2, 2, 0);
    reconBatchId=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("ReconBatchID"), nsoftware.core.j2cs.ibq41n.a("ReconBatchID"), 0, 2, 2, 0);
    paymentGroupingCode=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("PaymentGroupingCode"), nsoftware.core.j2cs.ibq41n.a("PaymentGroupingCode"), 0, 2, 2, 0);
    paymentStatus=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("PaymentStatus"), nsoftware.core.j2cs.ibq41n.a("PaymentStatus"), 0, 2, 2, 0);
    authorizationTime=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TxnAuthorizationTime"), nsoftware.core.j2cs.ibq41n.a("TxnAuthorizationTime"), 0, 2, 2, 0);
    authorizationStamp=new TextField(A_0, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TxnAuthorizationStamp"), nsoftware.core.j2cs.ibq41n.a("TxnAuthorizationStamp"), 0, 2, 2, 0);
    // The array size, pv and the literal 19 in ParseXml's empty-input loop all count the same
    // fields, so adding a field means changing all three.
    base.a=new QBElement[19];
    base.a[0]=cardNumber;
    base.a[1]=expirationMonth;
    base.a[2]=expirationYear;
    base.a[3]=nameOnCard;
    base.a[4]=cardAddress;
    base.a[5]=cardPostalCode;
    base.a[6]=commercialCardCode;
    // Set between the input and result assignments: every field stored above this line is input,
    // and every field stored below it is result.
    inputFieldCount=7;
    base.a[7]=resultCode;
    base.a[8]=resultMessage;
    base.a[9]=cardTransId;
    base.a[10]=merchantAccountNumber;
    base.a[11]=authorizationCode;
    base.a[12]=avsStreet;
    base.a[13]=avsZip;
    base.a[14]=reconBatchId;
    base.a[15]=paymentGroupingCode;
    base.a[16]=paymentStatus;
    base.a[17]=authorizationTime;
    base.a[18]=authorizationStamp;
    // pv bounds the loop in ca() and the result loop in ParseXml.
    pv=19;
    p(nsoftware.core.j2cs.ibq41n.a("4.1"));
    // ad() is called only after base.a and pv hold all 19 fields.
    ad();
  }
  // The engines set the whole aggregate from its XML, outer element included, as a(value).
  internal void a(nsoftware.core.j2cs.ibq41n value) { ParseXml(value); }

  /// <summary>
  /// Appends to a single builder and returns builder.b(). A field whose a9() is false and whose
  /// aa(me) is 0 aborts the whole build with ComponentException 201, naming the field by ah(), and
  /// no partial text is returned. A field whose a9() is false but whose aa(me) is nonzero is
  /// skipped without error.
  /// </summary>
  internal override nsoftware.core.j2cs.ibq41n ca() {
    nsoftware.core.j2cs.JStringBuilder builder
    = new nsoftware.core.j2cs.JStringBuilder();
    builder.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("<"), ac()), nsoftware.core.j2cs.ibq41n.a(">"))));
    builder.a("<CreditCardTxnInputInfo>");
    int i
    = 0;
    for (; i < pv; i++) {
      // Runs once, at index 7, closing the input wrapper and opening the result wrapper. The
      // result wrapper is closed after the loop, so its tags are written even when no result field
      // is emitted. Example: if only cardNumber passes a9(), the output is the ac() element around
      // a CreditCardTxnInputInfo that holds cardNumber's ca() text, followed by an empty
      // CreditCardTxnResultInfo pair.
      if (i == inputFieldCount) {
        builder.a("</CreditCardTxnInputInfo>");
        builder.a("<CreditCardTxnResultInfo>");
      }
      if (!base.a[i].a9() && base.a[i].aa(me)==0) {
        throw new ComponentException(201, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("Required property '"), base.a[i].ah()), nsoftware.core.j2cs.ibq41n.a("' missing.")));
      }
      if (base.a[i].a9()) {
        builder.a(nsoftware.core.j2cs.ibq41n.a(base.a[i].ca()));
      }
    }
    builder.a("</CreditCardTxnResultInfo>");
    builder.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("</"), ac()), nsoftware.core.j2cs.ibq41n.a(">"))));
    nsoftware.core.j2cs.ibq41n result
    = builder.b();
    return result;
  }
  /// <summary>
  /// Takes content without the outer element and wraps it in CreditCardTxnInfo tags so that
  /// ParseXml's absolute paths match, then calls d(false). The a(value) wrapper instead expects the
  /// outer element to be present already.
  /// </summary>
  internal override void cb(nsoftware.core.j2cs.ibq41n A_0)
    {
    ParseXml(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("<CreditCardTxnInfo>"), A_0), nsoftware.core.j2cs.ibq41n.a("</CreditCardTxnInfo>")));
    d(false);
  }
  /// <summary>
  /// Replaces the value of every field from the given XML; a field whose element is absent is set
  /// to empty rather than keeping its old value.
  /// </summary>
  public void ParseXml(nsoftware.core.j2cs.ibq41n A_0) {
    // When A_0.b() is 0 the XML parser is not used at all, and each of the 19 fields gets an empty
    // string through cb.
    if (A_0.b()==0) {
      for (int i = 0; i < 19; i++) {
        base.a[i].cb(nsoftware.core.j2cs.ibq41n.a(""));
      }
    }
    else {
      XmlUtil xml
      = new XmlUtil();
      xml.p();
      // Any exception raised while setting up or loading the document becomes ComponentException
      // 901, and no field has been changed at that point.
      try {
        ((XmlParser)xml).d(true);
        xml.k(A_0);
      } catch (System.Exception) {
        throw new ComponentException(901, nsoftware.core.j2cs.ibq41n.a("Unable to parse CreditCardTxnInfo. (Invalid XML)"));
      }
      nsoftware.core.j2cs.ibq41n path
      = nsoftware.core.j2cs.ibq41n.a("");
      // Each input field is looked up at /CreditCardTxnInfo/CreditCardTxnInputInfo/ followed by
      // its ac() name. An ibq41ea thrown while locating or reading it leaves that field empty, so
      // one absent element does not stop the loop.
      for (int i = 0; i < inputFieldCount; i++) {
        path=nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("/CreditCardTxnInfo/CreditCardTxnInputInfo/"), base.a[i].ac());
        try {
          xml.m(path);
          base.a[i].cb(xml.m());
        } catch (ibq41ea) {
          base.a[i].cb(nsoftware.core.j2cs.ibq41n.a(""));
        }
      }
      // Same lookup for indices inputFieldCount through pv-1, but under CreditCardTxnResultInfo.
      // An input field's element placed under the result wrapper is never searched for here and
      // comes back empty.
      for (int i = inputFieldCount; i < pv; i++) {
        path=nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a("/CreditCardTxnInfo/CreditCardTxnResultInfo/"), base.a[i].ac());
        try {
          xml.m(path);
          base.a[i].cb(xml.m());
        } catch (ibq41ea) {
          base.a[i].cb(nsoftware.core.j2cs.ibq41n.a(""));
        }
      }
    }
  }
}

}
