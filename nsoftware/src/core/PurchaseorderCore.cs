/*
 * Describes a purchase order as a fixed table of field objects that the QBProtocol base walks when
 * it builds or reads a request. The constructor calls c6, which creates each field with its public
 * name and tag name, sets version limits on a few, and puts each into one slot of the 27-entry
 * array k. The public getters and setters only forward to those same field objects, so the table
 * and the accessors share instances. dd throws when the parent's ap rejects version 2.1.
 */
namespace nsoftware.core {
  using nsoftware.core.j2cs;

  internal partial class PurchaseorderCore : ibq41e5 {
    /// <summary>
    /// Each of these is created in c6, stored in a slot of k and reached again through the
    /// accessors; assigning a new object to one of them after c6 would leave k holding the old
    /// object.
    /// </summary>
    internal TextField yb;
    internal IntField yc;
    internal TextField yd;
    internal TextField ye;
    internal TextField yf;
    internal ListReferenceField yg;
    internal ListReferenceField yh;
    internal TextField yi;
    internal DateField yj;
    internal DateField yk;
    internal DateField yl;
    internal ibq41ar ym;
    internal ibq41ar yn;
    internal ListReferenceField yo;
    internal MoneyField yp;
    internal TextField yq;
    internal TextField yr;
    internal BoolField ys;
    internal ListReferenceField yt;
    internal ListReferenceField u;

    internal TextField t;
    /// <summary>
    /// Returns the fixed name PurchaseOrder as an ibq41n.
    /// </summary>
    internal override j2cs.ibq41n c1() {
      j2cs.ibq41n result;
      result = j2cs.ibq41n.a("PurchaseOrder");
      return result;
    }
    
    internal override int b6() {
      int result;
      result = -1;
      return result;
    }
    
    /// <summary>
    /// Returns the constant 22, which is also the slot in k where c6 stores the items element
    /// base.a.
    /// </summary>
    internal override int b7() {
      int result;
      result = 22;
      return result;
    }
    
    
    
    /// <summary>
    /// Sizes k to 27 and sets l to the same count, then creates the fields and assigns them to
    /// slots in an order unlike their creation order. Checked slot by slot, each index from 0 to 26
    /// receives exactly one element, so adding a field means changing the array size, l and a free
    /// index together. Each field gets this as owner, which QBElement keeps as its parent only
    /// because it is a QBProtocol.
    /// </summary>
    protected internal override void c6() {
      QBProtocol table = this;
      ibq41ex totals = this;
      table.k = new QBElement[27];
      table.l = 27;
      // The public name Id matters: for request types 5 and 6 QBElement.aa keeps only the element
      // whose public name is Id and leaves every other field out.
      yb = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Id"), j2cs.ibq41n.a(""), 2, 0, 2);
      yc = new IntField(this, 0, j2cs.ibq41n.a("TransactionNumber"), j2cs.ibq41n.a("TxnNumber"), 2, 2, 0);
      yg = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Vendor"), j2cs.ibq41n.a("VendorRef"), 1, 1, 2);
      yh = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("ShipTo"), j2cs.ibq41n.a("ShipToEntityRef"), 1, 1, 2);
      yi = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("RefNumber"), j2cs.ibq41n.a("RefNumber"), 1, 1, 2, 20);
      yj = new DateField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TransactionDate"), j2cs.ibq41n.a("TxnDate"), 1, 1, 2);
      yk = new DateField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("ExpectedDate"), j2cs.ibq41n.a("ExpectedDate"), 1, 1, 2);
      yl = new DateField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("DueDate"), j2cs.ibq41n.a("DueDate"), 1, 1, 2);
      base.a = new PurchaseOrderLineItems(this, j2cs.ibq41n.a("Items"), j2cs.ibq41n.a("Items Tag Undefined"), 0, 0, 2);
      ym = new ibq41ar(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("ShippingAddress"), j2cs.ibq41n.a("ShipAddress"), 1, 1, 2);
      yn = new ibq41ar(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("VendorAddress"), j2cs.ibq41n.a("VendorAddress"), 1, 1, 2);
      yo = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("ShipMethod"), j2cs.ibq41n.a("ShipMethodRef"), 1, 1, 2);
      yp = new MoneyField(this, 0, j2cs.ibq41n.a("TotalAmount"), j2cs.ibq41n.a("TotalAmount"), 2, 2, 0);
      yq = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Memo"), j2cs.ibq41n.a("Memo"), 1, 1, 2, 4095);
      yr = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("VendorMessage"), j2cs.ibq41n.a("VendorMsg"), 1, 1, 2, 99);
      ys = new BoolField(this, true, j2cs.ibq41n.a("IsToBePrinted"), j2cs.ibq41n.a("IsToBePrinted"), 1, 1, 2);
      yt = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Terms"), j2cs.ibq41n.a("TermsRef"), 1, 1, 2);
      yd = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TimeCreated"), j2cs.ibq41n.a("TimeCreated"), 2, 2, 0);
      ye = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TimeModified"), j2cs.ibq41n.a("TimeModified"), 2, 2, 0);
      yf = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("EditSequence"), j2cs.ibq41n.a("EditSequence"), 2, 0, 2, 16);


      t = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("FOB"), j2cs.ibq41n.a("FOB"), 1, 1, 2, 13);
      u = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Class"), j2cs.ibq41n.a("ClassRef"), 1, 1, 2);

      nn = new LinkedTransactionList(this, j2cs.ibq41n.a("LinkedTxnList"), j2cs.ibq41n.a("LinkedTxn"), 2, 2, 0);
      totals.b = new MoneyField(this, 0, j2cs.ibq41n.a("Tax1Total"), j2cs.ibq41n.a("Tax1Total"), 1, 1, 2);
      nb = new MoneyField(this, 0, j2cs.ibq41n.a("Tax2Total"), j2cs.ibq41n.a("Tax2Total"), 1, 1, 2);
      totals.d = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("ExchangeRate"), j2cs.ibq41n.a("ExchangeRate"), 1, 1, 2);
      no = new ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Template"), j2cs.ibq41n.a("TemplateRef"), 1, 1, 2);
      // p stores the version in mg, and QBElement.z drops the element from output unless the
      // parent's ap accepts it, so Template needs 3.0 and the three fields below need CA2.0.
      no.p(j2cs.ibq41n.a("3.0"));
      totals.b.p(j2cs.ibq41n.a("CA2.0"));
      nb.p(j2cs.ibq41n.a("CA2.0"));
      totals.d.p(j2cs.ibq41n.a("CA2.0"));
      // Slots follow the k index, not creation order; for example the three dates made one after
      // another land at 9, 15 and 14.
      table.k[0] = yb;
      table.k[4] = yc;
      table.k[5] = yg;
      table.k[7] = yh;
      table.k[10] = yi;
      table.k[9] = yj;
      table.k[15] = yk;
      table.k[14] = yl;
      table.k[22] = base.a;
      table.k[12] = ym;
      table.k[11] = yn;
      table.k[16] = yo;
      table.k[18] = yp;
      table.k[19] = yq;
      table.k[20] = yr;
      table.k[21] = ys;
      table.k[13] = yt;
      table.k[1] = yd;
      table.k[2] = ye;
      table.k[3] = yf;
      

      table.k[17] = t;
      table.k[6] = u;
      table.k[23] = nn;
      table.k[24] = totals.b;
      table.k[25] = nb;
      table.k[26] = totals.d;
      table.k[8] = no;
    }
    
    /// <summary>
    /// base(parent) runs before this body; kv is set only when component is an IIBQComp, and c6
    /// runs last so every field exists before any accessor is used.
    /// </summary>
    public PurchaseorderCore(object component, object parent)  : base(parent) {
      if (component is IIBQComp) {
        kv = (IIBQComp)component;
      }
      c6();
    }
    
    
    /// <summary>
    /// Getters forward to the field objects; each ListReferenceField offers two reads, a() and b(),
    /// exposed as separate methods such as e() and h() for yg.
    /// </summary>
    public j2cs.ibq41n r() {
      j2cs.ibq41n result;
      result = yb.a();
      return result;
    }
    
    public j2cs.ibq41n e() {
      j2cs.ibq41n result;
      result = yg.a();
      return result;
    }
    
    public j2cs.ibq41n h() {
      j2cs.ibq41n result;
      result = yg.b();
      return result;
    }
    
    public j2cs.ibq41n b() {
      j2cs.ibq41n result;
      result = yh.a();
      return result;
    }
    
    public j2cs.ibq41n n() {
      j2cs.ibq41n result;
      result = yh.b();
      return result;
    }
    
    public j2cs.ibq41n k() {
      j2cs.ibq41n result;
      result = yi.a();
      return result;
    }
    
    public j2cs.ibq41n f() {
      j2cs.ibq41n result;
      result = yj.a();
      return result;
    }
    
    public j2cs.ibq41n m() {
      j2cs.ibq41n result;
      result = yk.a();
      return result;
    }
    
    public j2cs.ibq41n a() {
      j2cs.ibq41n result;
      result = yl.a();
      return result;
    }
    
    public j2cs.ibq41n c() {
      j2cs.ibq41n result;
      result = ym.c();
      return result;
    }
    
    public j2cs.ibq41n p() {
      j2cs.ibq41n result;
      result = yn.c();
      return result;
    }
    
    public j2cs.ibq41n i() {
      j2cs.ibq41n result;
      result = yo.a();
      return result;
    }
    
    public j2cs.ibq41n d() {
      j2cs.ibq41n result;
      result = yo.b();
      return result;
    }
    
    public int j() {
      int result;
      result = yp.a();
      return result;
    }
    
    public j2cs.ibq41n q() {
      j2cs.ibq41n result;
      result = yq.a();
      return result;
    }
    
    public j2cs.ibq41n o() {
      j2cs.ibq41n result;
      result = yr.a();
      return result;
    }
    
    public bool s() {
      bool result;
      result = ys.a();
      return result;
    }
    
    public j2cs.ibq41n l() {
      j2cs.ibq41n result;
      result = yt.a();
      return result;
    }
    
    public j2cs.ibq41n g() {
      j2cs.ibq41n result;
      result = yt.b();
      return result;
    }
    
    /// <summary>
    /// Setter names do not mirror the getters: a(value) writes yg.b, the value h() reads, while
    /// f(value) writes yg.a, the value e() reads. The names cross the same way for yh, yo and yt,
    /// and g() reads yt.b while g(value) writes yt.a.
    /// </summary>
    public void a(j2cs.ibq41n value) {
      yg.b(value);
    }
    
    public void f(j2cs.ibq41n value) {
      yg.a(value);
    }
    
    public void r(j2cs.ibq41n value) {
      yh.b(value);
    }
    
    public void e(j2cs.ibq41n value) {
      yh.a(value);
    }
    
    /// <summary>
    /// Text and date fields are written through ab while their getters read a().
    /// </summary>
    public void d(j2cs.ibq41n value) {
      yi.ab(value);
    }
    
    public void s(j2cs.ibq41n value) {
      yj.ab(value);
    }
    
    public void j(j2cs.ibq41n value) {
      yk.ab(value);
    }
    
    public void k(j2cs.ibq41n value) {
      yl.ab(value);
    }
    
    /// <summary>
    /// The two address objects are written through b() and read through c().
    /// </summary>
    public void l(j2cs.ibq41n value) {
      ym.b(value);
    }
    
    public void n(j2cs.ibq41n value) {
      yn.b(value);
    }
    
    public void o(j2cs.ibq41n value) {
      yo.b(value);
    }
    
    public void h(j2cs.ibq41n value) {
      yo.a(value);
    }
    
    public void q(j2cs.ibq41n value) {
      yq.ab(value);
    }
    
    public void i(j2cs.ibq41n value) {
      yr.ab(value);
    }
    
    public void a(bool value) {
      ys.b(value);
    }
    
    public void m(j2cs.ibq41n value) {
      yt.b(value);
    }
    
    public void g(j2cs.ibq41n value) {
      yt.a(value);
    }


    /// <summary>
    /// Throws error 752 when the parent's ap rejects the version string 2.1; nothing else is
    /// checked here.
    /// </summary>
    protected internal override void dd() {
      if(!ap(j2cs.ibq41n.a("2.1"))) { 
        throw new ComponentException(752, j2cs.ibq41n.a("QBXMLVersion must be 2.1 or higher to modify Purchase Orders."));
      }
    }
    

  }
}
