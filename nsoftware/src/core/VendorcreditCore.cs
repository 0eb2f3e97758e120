/*
 * Adapts VendorBillBase to the VendorCredit record. c1, b6 and b7 return a fixed name and two
 * fixed codes. The constructor links an events parent and then calls c6, which rebuilds the
 * ordered field table k. c9 adds a content check before handing the request to the base class.
 */
using System.Security.Cryptography.X509Certificates;
namespace nsoftware.core {
internal partial class VendorcreditCore : VendorBillBase {
  internal override nsoftware.core.j2cs.ibq41n c1 () {
    nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("VendorCredit");
    return result;
  }

  internal override int b6 () {
    int result = 11;
    return result;
  }

  internal override int b7 () {
    int result = 12;
    return result;
  }

  /// <summary>
  /// base.c6 runs first, and then k gets 17 slots with l kept equal to that size. Slots 11 and 12
  /// are assigned out of order but end up holding ny and then ((ibq41e5)this).a, because the slot
  /// index sets the sequence and the order of the statements does not.
  /// </summary>
  protected internal override void c6 () {
    base.c6();
    ((QBProtocol)this).k = new QBElement[17];
    ((QBProtocol)this).l = 17;

    nw = new MoneyField((object)this, 0, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a("CreditAmount"), 2, 2, 0);
    nn = new LinkedTransactionList(this, nsoftware.core.j2cs.ibq41n.a("LinkedTxnList"), nsoftware.core.j2cs.ibq41n.a("LinkedTxn"), 2, 2, 0);

    ((QBProtocol)this).k[0] = np;
    ((QBProtocol)this).k[1] = nr;
    ((QBProtocol)this).k[2] = ns;
    ((QBProtocol)this).k[3] = nt;
    ((QBProtocol)this).k[4] = nq;
    ((QBProtocol)this).k[5] = vendorField;
    ((QBProtocol)this).k[6] = apAccountField;
    ((QBProtocol)this).k[7] = nu;
    ((QBProtocol)this).k[8] = nw;
    ((QBProtocol)this).k[9] = nx;
    ((QBProtocol)this).k[10] = nv;
    ((QBProtocol)this).k[12] = ((ibq41e5)this).a;
    ((QBProtocol)this).k[11] = ny;
    ((QBProtocol)this).k[13] = nn;
    ((QBProtocol)this).k[14] = ((ibq41ex)this).b;
    ((QBProtocol)this).k[15] = nb;
    ((QBProtocol)this).k[16] = ((ibq41ex)this).d;
  }

  /// <summary>
  /// kv is set only when parent implements IVendorcreditEvents.
  /// </summary>
  public VendorcreditCore (object parent, object component) : base(component) {
    if (parent is IVendorcreditEvents) {
      kv = (IVendorcreditEvents)parent;
    }
    // (Re)initialize all field attributes
    c6();
  }

  /// <summary>
  /// Fails with error 999 when am() and l() both return 0. Otherwise the base result is returned
  /// unchanged.
  /// </summary>
  protected internal override nsoftware.core.j2cs.ibq41n c9 (int action) {
    if (((am() == 0) && (l() == 0))) {
      throw new ComponentException(999, nsoftware.core.j2cs.ibq41n.a("You must include Items or Expenses in a Vendor Credit."));
    }
    nsoftware.core.j2cs.ibq41n result = base.c9(action);
    return result;
  }
}
}
