/*
 * Models purchase-type transaction records: a shared base for bills, credit-card charges and
 * credits, and checks, built as a set of typed field objects. PurchaseTransaction.c6 creates the
 * fields every type shares. Each concrete type's c6 adds its own fields and then places every
 * field into the QBProtocol array k at a fixed slot, with l set to the array's length. Getters and
 * setters delegate to single field objects, or for expense lines to expensesField keyed by a
 * column-name string. cg and ch send requests for the "Expenses" list to expensesField and every
 * other list name to the base class.
 */
using nsoftware.core.j2cs;

namespace nsoftware.core
{
  /// <summary>
  /// Abstract root for the transaction types here. It owns the fields common to all of them, but it
  /// never fills the k array or calls c6 itself; each subclass does both.
  /// </summary>
  internal abstract class PurchaseTransaction : ibq41e5, ibq41bm
  {
    internal TextField idField;
    internal IntField txnNumberField;
    internal TextField timeCreatedField;
    internal TextField timeModifiedField;
    internal TextField editSequenceField;
    /// <summary>
    /// Declared here but assigned only in subclass c6 overrides (VendorBillBase,
    /// CreditCardTransaction, Check), so n() and l(value) depend on a subclass having run c6 first.
    /// </summary>
    internal DateField txnDateField;
    internal TextField memoField;
    /// <summary>
    /// Declared here but assigned only in subclass c6 overrides (BillCore, CreditCardTransaction,
    /// Check). k() reads it, so it depends on one of those having run first.
    /// </summary>
    internal MoneyField amountField;
    internal TextField refNumberField;
    /// <summary>
    /// Holds the expense lines. Every per-index expense accessor below, along with cg and ch for
    /// the "Expenses" list, goes through this one object.
    /// </summary>
    internal ExpenseLineList expensesField;
    public PurchaseTransaction(object owner) : base(owner) {}

    /// <summary>
    /// Builds the shared field objects. Subclasses must call it before using any of these fields,
    /// and before storing them into k.
    /// </summary>
    protected internal override void c6()
    {
       idField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Id"), nsoftware.core.j2cs.ibq41n.a(""), 2, 0, 2 );
       timeCreatedField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), 2, 2, 0 );
       timeModifiedField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeModified"), nsoftware.core.j2cs.ibq41n.a("TimeModified"), 2, 2, 0 );
       editSequenceField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("EditSequence"), nsoftware.core.j2cs.ibq41n.a("EditSequence"), 2, 0, 2, 16 );
       txnNumberField = new IntField(this, 0, nsoftware.core.j2cs.ibq41n.a("TransactionNumber"), nsoftware.core.j2cs.ibq41n.a("TxnNumber"), 2, 2, 0 );
       refNumberField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("RefNumber"), nsoftware.core.j2cs.ibq41n.a("RefNumber"), 1, 1, 2, 20 );
       // The item list goes into the inherited member a through base. In the subclasses,
       // ((ibq41e5)this).a is the expression that puts this same object into k.
       base.a = new ItemLineList(this, nsoftware.core.j2cs.ibq41n.a("Items"), nsoftware.core.j2cs.ibq41n.a("Items Tag Undefined"),  1, 1, 2 );
       expensesField = new ExpenseLineList(this, nsoftware.core.j2cs.ibq41n.a("Expenses"), nsoftware.core.j2cs.ibq41n.a("Expenses Tag Undefined"),  1, 1, 2 );
       memoField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Memo"), nsoftware.core.j2cs.ibq41n.a("Memo"), 1, 1, 2, 4095 );
       ((ibq41ex)this).b = new MoneyField(this, 0, nsoftware.core.j2cs.ibq41n.a("Tax1Total"), nsoftware.core.j2cs.ibq41n.a("Tax1Total"), 1, 1, 2 );
       // The first two tax/exchange members are reached through a cast to ibq41ex. C# lets the
       // methods named b and d declared in this hierarchy hide inherited non-method members of the
       // same name, so a plain b or d would resolve to the method group. nb has no such clash.
       nb = new MoneyField(this, 0, nsoftware.core.j2cs.ibq41n.a("Tax2Total"), nsoftware.core.j2cs.ibq41n.a("Tax2Total"), 1, 1, 2 );
       ((ibq41ex)this).d = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("ExchangeRate"), nsoftware.core.j2cs.ibq41n.a("ExchangeRate"), 1, 1, 2 );
       ((ibq41ex)this).b.p(nsoftware.core.j2cs.ibq41n.a("CA2.0"));
       // All three of these fields get the same "CA2.0" argument through p, immediately after
       // construction.
       nb.p(nsoftware.core.j2cs.ibq41n.a("CA2.0"));
       ((ibq41ex)this).d.p(nsoftware.core.j2cs.ibq41n.a("CA2.0"));
    }
    public nsoftware.core.j2cs.ibq41n m()
    {
       nsoftware.core.j2cs.ibq41n result = idField.a();
       return result;
    }
    /// <summary>
    /// Reads txnDateField, which exists only after a subclass's c6 has assigned it.
    /// </summary>
    public nsoftware.core.j2cs.ibq41n n()
    {
       nsoftware.core.j2cs.ibq41n result = txnDateField.a();
       return result;
    }
    public nsoftware.core.j2cs.ibq41n i()
    {
       nsoftware.core.j2cs.ibq41n result = memoField.a();
       return result;
    }
    public nsoftware.core.j2cs.ibq41n j()
    {
       nsoftware.core.j2cs.ibq41n result = refNumberField.a();
       return result;
    }
    /// <summary>
    /// Reads amountField, which each concrete type creates under its own element name: "AmountDue"
    /// in BillCore and "Amount" in the credit-card and check types.
    /// </summary>
    public int k()
    {
       int result = amountField.a();
       return result;
    }
    /// <summary>
    /// Returns the expense line count as expensesField.m() reports it. Callers pass indexes to the
    /// per-line accessors below.
    /// </summary>
    public int l()
    {
       int result = expensesField.m();
       return result;
    }
    /// <summary>
    /// Expense-line getters differ only in the column-name string and the expensesField method they
    /// call. AccountRef, CustomerRef and ClassRef are read through f, Amount through d, and Memo
    /// and BillableStatus through e.
    /// </summary>
    public nsoftware.core.j2cs.ibq41n c(int index)
    {
       nsoftware.core.j2cs.ibq41n result = expensesField.f(index, nsoftware.core.j2cs.ibq41n.a("AccountRef"));
       return result;
    }
    public int g(int index)
    {
       int result = expensesField.d(index, nsoftware.core.j2cs.ibq41n.a("Amount"));
       return result;
    }
    public nsoftware.core.j2cs.ibq41n e(int index)
    {
       nsoftware.core.j2cs.ibq41n result = expensesField.e(index, nsoftware.core.j2cs.ibq41n.a("Memo"));
       return result;
    }
    public nsoftware.core.j2cs.ibq41n f(int index)
    {
       nsoftware.core.j2cs.ibq41n result = expensesField.f(index, nsoftware.core.j2cs.ibq41n.a("CustomerRef"));
       return result;
    }
    public nsoftware.core.j2cs.ibq41n j(int index)
    {
       nsoftware.core.j2cs.ibq41n result = expensesField.f(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"));
       return result;
    }
    /// <summary>
    /// Second set of reference readers for the same three columns, routed through expensesField.b
    /// instead of f.
    /// </summary>
    public nsoftware.core.j2cs.ibq41n a(int index)
    {
       nsoftware.core.j2cs.ibq41n result = expensesField.b(index, nsoftware.core.j2cs.ibq41n.a("AccountRef"));
       return result;
    }
    public nsoftware.core.j2cs.ibq41n b(int index)
    {
       nsoftware.core.j2cs.ibq41n result = expensesField.b(index, nsoftware.core.j2cs.ibq41n.a("CustomerRef"));
       return result;
    }
    public nsoftware.core.j2cs.ibq41n d(int index)
    {
       nsoftware.core.j2cs.ibq41n result = expensesField.b(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"));
       return result;
    }
    public nsoftware.core.j2cs.ibq41n h(int index)
    {
       nsoftware.core.j2cs.ibq41n result = expensesField.e(index, nsoftware.core.j2cs.ibq41n.a("BillableStatus"));
       return result;
    }
    public void l(nsoftware.core.j2cs.ibq41n value)
    {
       txnDateField.b(value);
    }
    public void k(nsoftware.core.j2cs.ibq41n value)
    {
       memoField.b(value);
    }
    public void j(nsoftware.core.j2cs.ibq41n value)
    {
       refNumberField.b(value);
    }
    /// <summary>
    /// Passes count directly to expensesField.a; what happens to existing lines is decided in the
    /// list class.
    /// </summary>
    public void i(int count)
    {
       expensesField.a(count);
    }
    /// <summary>
    /// Expense-line setters, again keyed by column name. The reference columns are written through
    /// c (here) and through e (the b/d/a overloads below), Memo and BillableStatus through a, and
    /// Amount through b.
    /// </summary>
    public void h(int index, nsoftware.core.j2cs.ibq41n value)
    {
       expensesField.c(index, nsoftware.core.j2cs.ibq41n.a("AccountRef"), value);
    }
    public void a(int index, int value)
    {
       expensesField.b(index, nsoftware.core.j2cs.ibq41n.a("Amount"), value);
    }
    public void f(int index, nsoftware.core.j2cs.ibq41n value)
    {
       expensesField.a(index, nsoftware.core.j2cs.ibq41n.a("Memo"), value);
    }
    public void g(int index, nsoftware.core.j2cs.ibq41n value)
    {
       expensesField.c(index, nsoftware.core.j2cs.ibq41n.a("CustomerRef"), value);
    }
    public void c(int index, nsoftware.core.j2cs.ibq41n value)
    {
       expensesField.c(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"), value);
    }
    public void b(int index, nsoftware.core.j2cs.ibq41n value)
    {
       expensesField.e(index, nsoftware.core.j2cs.ibq41n.a("AccountRef"), value);
    }
    public void d(int index, nsoftware.core.j2cs.ibq41n value)
    {
       expensesField.e(index, nsoftware.core.j2cs.ibq41n.a("CustomerRef"), value);
    }
    public void a(int index, nsoftware.core.j2cs.ibq41n value)
    {
       expensesField.e(index, nsoftware.core.j2cs.ibq41n.a("ClassRef"), value);
    }
    public void e(int index, nsoftware.core.j2cs.ibq41n value)
    {
       expensesField.a(index, nsoftware.core.j2cs.ibq41n.a("BillableStatus"), value);
    }
    /// <summary>
    /// Generic per-line write by list name. Only "Expenses" is handled at this level; any other
    /// listName, such as the item list, is passed up to the base implementation unchanged.
    /// </summary>
    internal override void cg(nsoftware.core.j2cs.ibq41n listName, nsoftware.core.j2cs.ibq41n fieldName, nsoftware.core.j2cs.ibq41n value, int index)
    {
      if (listName.c("Expenses"))
      {
        expensesField.d(index, fieldName, value);
      }
      else
      {
        base.cg(listName, fieldName, value, index);
      }
    }
    /// <summary>
    /// Generic per-line read by list name. For "Expenses" it tries expensesField.a first and, when
    /// that throws ComponentException, retries with expensesField.c. An exception from the retry
    /// propagates to the caller.
    /// </summary>
    internal override nsoftware.core.j2cs.ibq41n ch(nsoftware.core.j2cs.ibq41n listName, nsoftware.core.j2cs.ibq41n fieldName, int index)
    {
      nsoftware.core.j2cs.ibq41n result;
      if (listName.c("Expenses"))
      {
        try
        {
          result = expensesField.a(index, fieldName);
        }
        catch (ComponentException)
        {
          result = expensesField.c(index, fieldName);
        }
      }
      else
      {
        result = base.ch(listName, fieldName, index);
      }
      return result;
    }
  }

  /// <summary>
  /// Adds the vendor and the AP account reference, and assigns txnDateField, for bill-like types.
  /// It still leaves amountField, the k array and the c6 call to subclasses.
  /// </summary>
  internal abstract class VendorBillBase : PurchaseTransaction
  {
    internal ListReferenceField vendorField;
    internal ListReferenceField apAccountField;
    public VendorBillBase(object owner) : base(owner) {}

    /// <summary>
    /// Runs the shared construction first, so these additions come after every PurchaseTransaction
    /// field already exists.
    /// </summary>
    protected internal override void c6()
    {
      base.c6();
      vendorField = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Vendor"), nsoftware.core.j2cs.ibq41n.a("VendorRef"), 0, 1, 2 );
      apAccountField = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("APAccount"), nsoftware.core.j2cs.ibq41n.a("APAccountRef"), 1, 1, 2 );
      // Created here, not in PurchaseTransaction, so each branch of the hierarchy can give the
      // date its own constructor arguments; Check and CreditCardTransaction create theirs in the
      // same way.
      txnDateField = new DateField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TransactionDate"), nsoftware.core.j2cs.ibq41n.a("TxnDate"), 0, 1, 2 );
      apAccountField.p(nsoftware.core.j2cs.ibq41n.a("2.0"));
    }
    public nsoftware.core.j2cs.ibq41n e()
    {
      nsoftware.core.j2cs.ibq41n result = apAccountField.a();
      return result;
    }
    /// <summary>
    /// Reference fields expose two readers, a() and b(), and two writers, a(value) and b(value).
    /// This class offers both pairs for the AP account and the vendor.
    /// </summary>
    public nsoftware.core.j2cs.ibq41n h()
    {
      nsoftware.core.j2cs.ibq41n result = apAccountField.b();
      return result;
    }
    public nsoftware.core.j2cs.ibq41n g()
    {
      nsoftware.core.j2cs.ibq41n result = vendorField.a();
      return result;
    }
    public nsoftware.core.j2cs.ibq41n f()
    {
      nsoftware.core.j2cs.ibq41n result = vendorField.b();
      return result;
    }
    public void i(nsoftware.core.j2cs.ibq41n value)
    {
      apAccountField.b(value);
    }
    public void g(nsoftware.core.j2cs.ibq41n value)
    {
      apAccountField.a(value);
    }
    public void f(nsoftware.core.j2cs.ibq41n value)
    {
      vendorField.b(value);
    }
    public void h(nsoftware.core.j2cs.ibq41n value)
    {
      vendorField.a(value);
    }
  }

  internal partial class BillCore : VendorBillBase
  {
    internal DateField dueDateField;
    internal ListReferenceField termsField;
    internal TextField linkToTxnIdField;
    internal BoolField isPaidField;
    /// <summary>
    /// Returns the fixed type name "Bill". The other concrete types return "CreditCardCharge",
    /// "CreditCardCredit" and "Check".
    /// </summary>
    internal override nsoftware.core.j2cs.ibq41n c1()
    {
       nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("Bill");
       return result;
    }
    /// <summary>
    /// Fixed per-type code pair with b7. Bills return 15/16, the credit-card types 11/12 and checks
    /// 13/14.
    /// </summary>
    internal override int b6()
    {
       int result = 15;
       return result;
    }
    internal override int b7()
    {
       int result = 16;
       return result;
    }
    /// <summary>
    /// Calls base.c6 first, so the shared and vendor fields exist before they are stored in k. The
    /// 21-slot array is then created, and l is set to its length. Each slot from 0 to 20 receives
    /// exactly one field. The array index, not the order of the statements, fixes each field's
    /// position: for example txnDateField is assigned before apAccountField yet sits in slot 7,
    /// after the AP account in slot 6.
    /// </summary>
    protected internal override void c6()
    {
      base.c6();
      ((QBProtocol)this).k = new QBElement[21];
      ((QBProtocol)this).l = 21;
       dueDateField = new DateField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("DueDate"), nsoftware.core.j2cs.ibq41n.a("DueDate"), 1, 1, 2 );
       // Bills take amountField under the element name "AmountDue", while CreditCardTransaction
       // and Check use "Amount".
       amountField = new MoneyField(this, 0, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a("AmountDue"), 2, 2, 0 );
       linkToTxnIdField = new TextField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("LinkToTxnID"), nsoftware.core.j2cs.ibq41n.a("LinkToTxnID"), 1, 2, 2 );
       termsField = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Terms"), nsoftware.core.j2cs.ibq41n.a("TermsRef"), 1, 1, 2 );
       // nn receives the linked-transaction list, which goes into slot 17. No other type here
       // creates it.
       nn = new LinkedTransactionList(this, nsoftware.core.j2cs.ibq41n.a("LinkedTxnList"), nsoftware.core.j2cs.ibq41n.a("LinkedTxn"),  2, 2, 0 );
       isPaidField = new BoolField(this, false, nsoftware.core.j2cs.ibq41n.a("IsPaid"), nsoftware.core.j2cs.ibq41n.a("IsPaid"), 2, 2, 0 );
       linkToTxnIdField.p(nsoftware.core.j2cs.ibq41n.a("4.0"));
       // ad() is called right after the "4.0" p call, on this field only. Check does the same to
       // its address field.
       linkToTxnIdField.ad();
       ((QBProtocol)this).k[0] = idField;
       ((QBProtocol)this).k[1] = timeCreatedField;
       ((QBProtocol)this).k[2] = timeModifiedField;
       ((QBProtocol)this).k[3] = editSequenceField;
       ((QBProtocol)this).k[4] = txnNumberField;
       ((QBProtocol)this).k[5] = vendorField;
       ((QBProtocol)this).k[7] = txnDateField;
       ((QBProtocol)this).k[6] = apAccountField;
       ((QBProtocol)this).k[8] = dueDateField;
       ((QBProtocol)this).k[9] = amountField;
       ((QBProtocol)this).k[14] = linkToTxnIdField;
       ((QBProtocol)this).k[10] = refNumberField;
       ((QBProtocol)this).k[11] = termsField;
       ((QBProtocol)this).k[12] = memoField;
       ((QBProtocol)this).k[16] = ((ibq41e5)this).a;
       ((QBProtocol)this).k[15] = expensesField;
       ((QBProtocol)this).k[17] = nn;
       ((QBProtocol)this).k[13] = isPaidField;
       ((QBProtocol)this).k[18] = ((ibq41ex)this).b;
       ((QBProtocol)this).k[19] = nb;
       ((QBProtocol)this).k[20] = ((ibq41ex)this).d;
    }
    /// <summary>
    /// kv is set only when component implements IBillEvents and is otherwise left unchanged. It is
    /// set before c6 runs, whereas in Rcccharge and CreditCardCredit kv is set only after the base
    /// constructor has already run c6.
    /// </summary>
    public BillCore(object component, object owner) : base(owner)
    {
      if (component is IBillEvents)
      {
        kv = (IBillEvents) component;
      }
      c6();
    }
    /// <summary>
    /// Throws ComponentException 752 whenever ap("3.0") returns false; nothing else is checked
    /// here.
    /// </summary>
    protected internal override void dd()
    {
      if (!ap(nsoftware.core.j2cs.ibq41n.a("3.0")))
      {
        throw new ComponentException(752, nsoftware.core.j2cs.ibq41n.a("QBXMLVersion must be 2.1 or higher to modify invoices."));
      }
    }
    public nsoftware.core.j2cs.ibq41n a()
    {
      nsoftware.core.j2cs.ibq41n result = dueDateField.a();
      return result;
    }
    public void e(nsoftware.core.j2cs.ibq41n value)
    {
      dueDateField.b(value);
    }
    /// <summary>
    /// termsField offers two readers: c() returns its b() and b() returns its a(). d(value) and
    /// a(value) are the matching writers.
    /// </summary>
    public nsoftware.core.j2cs.ibq41n c()
    {
      nsoftware.core.j2cs.ibq41n result = termsField.b();
      return result;
    }
    public void d(nsoftware.core.j2cs.ibq41n value)
    {
      termsField.a(value);
    }
    public nsoftware.core.j2cs.ibq41n b()
    {
      nsoftware.core.j2cs.ibq41n result = termsField.a();
      return result;
    }
    public void a(nsoftware.core.j2cs.ibq41n value)
    {
      termsField.b(value);
    }
    /// <summary>
    /// Reads isPaidField, which starts as false.
    /// </summary>
    public bool d()
    {
       bool result = isPaidField.a();
       return result;
    }
  }

  /// <summary>
  /// Shared base for the credit-card charge and credit types. It adds payee and account references,
  /// and its constructor runs c6, so the two concrete subclasses only supply c1 and kv.
  /// </summary>
  internal abstract class CreditCardTransaction : PurchaseTransaction
  {
    internal ListReferenceField payeeField;
    internal ListReferenceField accountField;
    internal override int b6()
    {
       int result = 11;
       return result;
    }
    internal override int b7()
    {
       int result = 12;
       return result;
    }
    /// <summary>
    /// Unlike BillCore and Check, this override allocates the 16-slot k array before calling
    /// base.c6. Either order works, because PurchaseTransaction.c6 never touches k. Slots 0 to 15
    /// are each filled once; here the account is slot 5 and the payee slot 6.
    /// </summary>
    protected internal override void c6()
    {
      ((QBProtocol)this).k = new QBElement[16];
      ((QBProtocol)this).l = 16;
      base.c6();
       payeeField = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Payee"), nsoftware.core.j2cs.ibq41n.a("PayeeEntityRef"), 0, 2, 2 );
       accountField = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Account"), nsoftware.core.j2cs.ibq41n.a("AccountRef"), 0, 2, 2 );
       txnDateField = new DateField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TransactionDate"), nsoftware.core.j2cs.ibq41n.a("TxnDate"), 0, 2, 2 );
       amountField = new MoneyField(this, 0, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a("Amount"), 2, 2, 0 );
       ((QBProtocol)this).k[0] = idField;
       ((QBProtocol)this).k[4] = txnNumberField;
       ((QBProtocol)this).k[6] = payeeField;
       ((QBProtocol)this).k[5] = accountField;
       ((QBProtocol)this).k[9] = refNumberField;
       ((QBProtocol)this).k[7] = txnDateField;
       ((QBProtocol)this).k[11] = expensesField;
       ((QBProtocol)this).k[12] = ((ibq41e5)this).a;
       ((QBProtocol)this).k[8] = amountField;
       ((QBProtocol)this).k[10] = memoField;
       ((QBProtocol)this).k[1] = timeCreatedField;
       ((QBProtocol)this).k[2] = timeModifiedField;
       ((QBProtocol)this).k[3] = editSequenceField;
       ((QBProtocol)this).k[13] = ((ibq41ex)this).b;
       ((QBProtocol)this).k[14] = nb;
       ((QBProtocol)this).k[15] = ((ibq41ex)this).d;
    }
    /// <summary>
    /// c6 is virtual and is called from this constructor, so it runs before any subclass
    /// constructor body. Neither subclass overrides it.
    /// </summary>
    public CreditCardTransaction(object owner) : base(owner)
    {
      c6();
    }
    /// <summary>
    /// d() and c() read the payee through the field's a() and b(); b() and a() do the same for the
    /// account.
    /// </summary>
    public nsoftware.core.j2cs.ibq41n d()
    {
      nsoftware.core.j2cs.ibq41n result = payeeField.a();
      return result;
    }
    public void f(nsoftware.core.j2cs.ibq41n value)
    {
      payeeField.b(value);
    }
    public nsoftware.core.j2cs.ibq41n c()
    {
      nsoftware.core.j2cs.ibq41n result = payeeField.b();
      return result;
    }
    public void a(nsoftware.core.j2cs.ibq41n value)
    {
      payeeField.a(value);
    }
    public nsoftware.core.j2cs.ibq41n b()
    {
      nsoftware.core.j2cs.ibq41n result = accountField.a();
      return result;
    }
    public void d(nsoftware.core.j2cs.ibq41n value)
    {
      accountField.b(value);
    }
    public nsoftware.core.j2cs.ibq41n a()
    {
      nsoftware.core.j2cs.ibq41n result = accountField.b();
      return result;
    }
    public void e(nsoftware.core.j2cs.ibq41n value)
    {
      accountField.a(value);
    }
  }

  internal partial class Rcccharge : CreditCardTransaction
  {
    internal override nsoftware.core.j2cs.ibq41n c1()
    {
       nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("CreditCardCharge");
       return result;
    }
    /// <summary>
    /// By the time this body runs, the base constructor has already built and slotted every field.
    /// kv is assigned afterwards, and only if component implements RInterface.
    /// </summary>
    public Rcccharge(object component, object owner) : base(owner) { if (component is RInterface) kv = (RInterface) component; }
  }

  internal class CreditCardCredit : CreditCardTransaction
  {
    internal override nsoftware.core.j2cs.ibq41n c1()
    {
       nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("CreditCardCredit");
       return result;
    }
    /// <summary>
    /// Same pattern as Rcccharge: fields are built by the base constructor, then kv is set only
    /// when component implements ibq41ay.
    /// </summary>
    public CreditCardCredit(object component, object owner) : base(owner) { if (component is ibq41ay) kv = (ibq41ay) component; }
  }

  /// <summary>
  /// Check adds payee, account, an address field and a printed flag, fills its own 18-slot k array,
  /// and runs c6 from its constructor.
  /// </summary>
  internal class Check : PurchaseTransaction
  {
    internal ListReferenceField payeeField;
    internal ListReferenceField accountField;
    internal ibq41ar addressField;
    internal BoolField isToBePrintedField;
    internal override nsoftware.core.j2cs.ibq41n c1()
    {
       nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("Check");
       return result;
    }
    internal override int b6()
    {
       int result = 13;
       return result;
    }
    internal override int b7()
    {
       int result = 14;
       return result;
    }
    /// <summary>
    /// Calls base.c6 before allocating k, so all shared fields exist when they are stored. Each
    /// slot from 0 to 17 is filled once. Unlike the credit-card layout, the ref number sits at slot
    /// 7 and the date at 8, before the amount in slot 9.
    /// </summary>
    protected internal override void c6()
    {
      base.c6();
      ((QBProtocol)this).k = new QBElement[18];
      ((QBProtocol)this).l = 18;
       payeeField = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Payee"), nsoftware.core.j2cs.ibq41n.a("PayeeEntityRef"), 1, 2, 2 );
       accountField = new ListReferenceField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Account"), nsoftware.core.j2cs.ibq41n.a("AccountRef"), 0, 2, 2 );
       amountField = new MoneyField(this, 0, nsoftware.core.j2cs.ibq41n.a("Amount"), nsoftware.core.j2cs.ibq41n.a("Amount"), 2, 2, 0 );
       addressField = new ibq41ar(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Address"), nsoftware.core.j2cs.ibq41n.a("Address"), 1, 2, 2 );
       // ad() is called immediately after creating the address field.
       addressField.ad();
       isToBePrintedField = new BoolField(this, false, nsoftware.core.j2cs.ibq41n.a("IsToBePrinted"), nsoftware.core.j2cs.ibq41n.a("IsToBePrinted"), 1, 2, 2 );
       txnDateField = new DateField(this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TransactionDate"), nsoftware.core.j2cs.ibq41n.a("TxnDate"), 0, 2, 2 );
       ((QBProtocol)this).k[0] = idField;
       ((QBProtocol)this).k[1] = timeCreatedField;
       ((QBProtocol)this).k[2] = timeModifiedField;
       ((QBProtocol)this).k[3] = editSequenceField;
       ((QBProtocol)this).k[4] = txnNumberField;
       ((QBProtocol)this).k[6] = payeeField;
       ((QBProtocol)this).k[8] = txnDateField;
       ((QBProtocol)this).k[5] = accountField;
       ((QBProtocol)this).k[9] = amountField;
       ((QBProtocol)this).k[13] = expensesField;
       ((QBProtocol)this).k[14] = ((ibq41e5)this).a;
       ((QBProtocol)this).k[11] = addressField;
       ((QBProtocol)this).k[10] = memoField;
       ((QBProtocol)this).k[7] = refNumberField;
       ((QBProtocol)this).k[12] = isToBePrintedField;
       ((QBProtocol)this).k[15] = ((ibq41ex)this).b;
       ((QBProtocol)this).k[16] = nb;
       ((QBProtocol)this).k[17] = ((ibq41ex)this).d;
    }
    /// <summary>
    /// kv is set only when component implements ibq41ey, and before c6 runs, as in BillCore.
    /// </summary>
    public Check(object component, object owner) : base(owner)
    {
      if (component is ibq41ey)
      {
        kv = (ibq41ey) component;
      }
      c6();
    }
    public nsoftware.core.j2cs.ibq41n c()
    {
      nsoftware.core.j2cs.ibq41n result = payeeField.a();
      return result;
    }
    public void e(nsoftware.core.j2cs.ibq41n value)
    {
      payeeField.b(value);
    }
    public nsoftware.core.j2cs.ibq41n d()
    {
      nsoftware.core.j2cs.ibq41n result = payeeField.b();
      return result;
    }
    public void d(nsoftware.core.j2cs.ibq41n value)
    {
      payeeField.a(value);
    }
    public nsoftware.core.j2cs.ibq41n e()
    {
      nsoftware.core.j2cs.ibq41n result = accountField.a();
      return result;
    }
    public void a(nsoftware.core.j2cs.ibq41n value)
    {
      accountField.b(value);
    }
    public nsoftware.core.j2cs.ibq41n b()
    {
      nsoftware.core.j2cs.ibq41n result = accountField.b();
      return result;
    }
    public void g(nsoftware.core.j2cs.ibq41n value)
    {
      accountField.a(value);
    }
    /// <summary>
    /// The address is read through addressField.c() and written through addressField.b(value).
    /// </summary>
    public nsoftware.core.j2cs.ibq41n a()
    {
      nsoftware.core.j2cs.ibq41n result = addressField.c();
      return result;
    }
    public void f(nsoftware.core.j2cs.ibq41n value)
    {
      addressField.b(value);
    }
    /// <summary>
    /// Reads isToBePrintedField, which starts as false; a(value) below writes it.
    /// </summary>
    public bool f()
    {
       bool result = isToBePrintedField.a();
       return result;
    }
    public void a(bool value)
    {
      isToBePrintedField.b(value);
    }
  }
}
