/*
 * Describes one journal entry record for the request engine: c6 builds its ten fields into the
 * base slot array k, and ci and cf address those fields by slot number. The public methods read
 * and write the header fields and, per line index, the account, entity and class references,
 * amount, memo and billable status of the debit and credit line lists, each call naming a line
 * property by its text name. Responses come back through ci, which hands each list its own line
 * elements, and indexed property access reaches the lists through cg and ch by collection name.
 */
using System;
using nsoftware.core.j2cs;

namespace nsoftware.core {
  internal class ibq41ef : ibq41ex {
    /// <summary>
    /// Header fields, all created in c6, which the constructor calls after the base constructor has
    /// run.
    /// </summary>
    internal TextField id;
    internal IntField transactionNumber;
    internal TextField timeCreated;
    internal TextField timeModified;
    internal TextField editSequence;
    internal DateField transactionDate;
    internal TextField refNumber;
    /// <summary>
    /// The two line lists share the JournalLineList type and differ only in the names and line
    /// prefix ("Debit" or "Credit") passed in c6; every debit method below has a credit twin that
    /// calls the same list method on creditLines.
    /// </summary>
    internal JournalLineList debitLines;
    internal JournalLineList creditLines;
    internal BoolField isAdjustment;

    /// <summary>
    /// The record's element name, built as a new string on each call.
    /// </summary>
    internal override j2cs.ibq41n c1() {
      j2cs.ibq41n result = j2cs.ibq41n.a("JournalEntry");
      return result;
    }

    /// <summary>
    /// b6 and b7 both return the constant -1 for this record.
    /// </summary>
    internal override int b6() {
      int result = -1;
      return result;
    }

    internal override int b7() {
      int result = -1;
      return result;
    }

    /// <summary>
    /// Creates each field with this record as its owner, its property name and its element name; Id
    /// gets an empty element name. All ten slots are filled, and l is set to the same count as the
    /// array length.
    /// </summary>
    protected internal override void c6() {
      base.k = new QBElement[10];
      base.l = 10;
      this.id = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Id"), j2cs.ibq41n.a(""), 2, 2, 0);
      this.transactionNumber = new IntField(this, 0, j2cs.ibq41n.a("TransactionNumber"), j2cs.ibq41n.a("TxnNumber"), 2, 2, 0);
      this.refNumber = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("RefNumber"), j2cs.ibq41n.a("RefNumber"), 1, 2, 2, 20);
      this.transactionDate = new DateField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TransactionDate"), j2cs.ibq41n.a("TxnDate"), 3, 2, 2);
      this.timeCreated = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TimeCreated"), j2cs.ibq41n.a("TimeCreated"), 2, 2, 0);
      this.timeModified = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TimeModified"), j2cs.ibq41n.a("TimeModified"), 2, 2, 0);
      this.editSequence = new TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("EditSequence"), j2cs.ibq41n.a("EditSequence"), 2, 2, 2, 16);
      this.debitLines = new JournalLineList(this, j2cs.ibq41n.a("JournalDebitLines"), j2cs.ibq41n.a("JournalDebitLines"), 0, 1, 2, j2cs.ibq41n.a("Debit"));
      this.creditLines = new JournalLineList(this, j2cs.ibq41n.a("JournalCreditLines"), j2cs.ibq41n.a("JournalCreditLines"), 0, 1, 2, j2cs.ibq41n.a("Credit"));
      this.isAdjustment = new BoolField(this, false, j2cs.ibq41n.a("IsAdjustment"), j2cs.ibq41n.a("IsAdjustment"), 1, 2, 2);
      // Tags IsAdjustment with the version string 2.0, the same string cf passes to ap.
      this.isAdjustment.p(j2cs.ibq41n.a("2.0"));
      // Slot numbers, not the order of assignment, are what matter: ci reads slots 8 and 9 as the
      // debit and credit lists, and cf answers for slot 5, which holds TransactionDate while
      // RefNumber takes slot 6.
      base.k[0] = this.id;
      base.k[1] = this.timeCreated;
      base.k[2] = this.timeModified;
      base.k[3] = this.editSequence;
      base.k[4] = this.transactionNumber;
      base.k[6] = this.refNumber;
      base.k[5] = this.transactionDate;
      base.k[7] = this.isAdjustment;
      base.k[8] = this.debitLines;
      base.k[9] = this.creditLines;
    }

    /// <summary>
    /// The base constructor runs first with the context. The owner is kept in kv only when it is an
    /// ibq41co; otherwise kv keeps whatever the base set. c6 comes last because every accessor
    /// below dereferences the fields it creates.
    /// </summary>
    public ibq41ef(Object owner, Object context) : base(context) {
      if (owner is ibq41co) {
        this.kv = (ibq41co) (owner);
      }
      this.c6();
    }

    public nsoftware.core.j2cs.ibq41n d() {
      j2cs.ibq41n result = id.a();
      return result;
    }

    public nsoftware.core.j2cs.ibq41n c() {
      j2cs.ibq41n result = refNumber.a();
      return result;
    }

    public nsoftware.core.j2cs.ibq41n a() {
      j2cs.ibq41n result = transactionDate.a();
      return result;
    }

    public void d(ibq41n value) {
      transactionDate.ab(value);
    }

    public void a(ibq41n value) {
      refNumber.ab(value);
    }

    /// <summary>
    /// Number of debit lines as the list reports it; the per-line methods below take an index into
    /// that list.
    /// </summary>
    public int b() {
      int result = debitLines.m();
      return result;
    }

    /// <summary>
    /// AccountRef, EntityRef and ClassRef are read through two list methods, f here and b in q, o
    /// and j below. They are written through two as well: c in j, a and g, and e in f, h and i.
    /// Which method serves which part of a reference is decided inside JournalLineList.
    /// </summary>
    public nsoftware.core.j2cs.ibq41n t(int lineIndex) {
      j2cs.ibq41n result = debitLines.f(lineIndex, j2cs.ibq41n.a("AccountRef"));
      return result;
    }

    public int i(int lineIndex) {
      // Amount is the only property handled as an int, through the list's d and b; Memo and
      // BillableStatus go through the text methods e and a.
      int result = debitLines.d(lineIndex, j2cs.ibq41n.a("Amount"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n d(int lineIndex) {
      j2cs.ibq41n result = debitLines.e(lineIndex, j2cs.ibq41n.a("Memo"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n k(int lineIndex) {
      j2cs.ibq41n result = debitLines.f(lineIndex, j2cs.ibq41n.a("EntityRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n s(int lineIndex) {
      j2cs.ibq41n result = debitLines.f(lineIndex, j2cs.ibq41n.a("ClassRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n q(int lineIndex) {
      j2cs.ibq41n result = debitLines.b(lineIndex, j2cs.ibq41n.a("AccountRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n o(int lineIndex) {
      j2cs.ibq41n result = debitLines.b(lineIndex, j2cs.ibq41n.a("EntityRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n j(int lineIndex) {
      j2cs.ibq41n result = debitLines.b(lineIndex, j2cs.ibq41n.a("ClassRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n b(int lineIndex) {
      j2cs.ibq41n result = debitLines.e(lineIndex, j2cs.ibq41n.a("BillableStatus"));
      return result;
    }

    /// <summary>
    /// Passes a line count to the debit list's a; the per-line setters below then index into that
    /// list.
    /// </summary>
    public void c(int count) {
      debitLines.a(count);
    }

    public void j(int lineIndex, ibq41n value) {
      debitLines.c(lineIndex, j2cs.ibq41n.a("AccountRef"), value);
    }

    public void a(int lineIndex, int value) {
      debitLines.b(lineIndex, j2cs.ibq41n.a("Amount"), value);
    }

    public void m(int lineIndex, ibq41n value) {
      debitLines.a(lineIndex, j2cs.ibq41n.a("Memo"), value);
    }

    public void a(int lineIndex, ibq41n value) {
      debitLines.c(lineIndex, j2cs.ibq41n.a("EntityRef"), value);
    }

    public void g(int lineIndex, ibq41n value) {
      debitLines.c(lineIndex, j2cs.ibq41n.a("ClassRef"), value);
    }

    public void f(int lineIndex, ibq41n value) {
      debitLines.e(lineIndex, j2cs.ibq41n.a("AccountRef"), value);
    }

    public void h(int lineIndex, ibq41n value) {
      debitLines.e(lineIndex, j2cs.ibq41n.a("EntityRef"), value);
    }

    public void i(int lineIndex, ibq41n value) {
      debitLines.e(lineIndex, j2cs.ibq41n.a("ClassRef"), value);
    }

    public void k(int lineIndex, ibq41n value) {
      debitLines.a(lineIndex, j2cs.ibq41n.a("BillableStatus"), value);
    }

    /// <summary>
    /// The credit methods mirror the debit ones above, property for property, and differ only in
    /// the list they call.
    /// </summary>
    public int e() {
      int result = creditLines.m();
      return result;
    }

    public nsoftware.core.j2cs.ibq41n h(int lineIndex) {
      j2cs.ibq41n result = creditLines.f(lineIndex, j2cs.ibq41n.a("AccountRef"));
      return result;
    }

    public int a(int lineIndex) {
      int result = creditLines.d(lineIndex, j2cs.ibq41n.a("Amount"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n e(int lineIndex) {
      j2cs.ibq41n result = creditLines.e(lineIndex, j2cs.ibq41n.a("Memo"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n p(int lineIndex) {
      j2cs.ibq41n result = creditLines.f(lineIndex, j2cs.ibq41n.a("EntityRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n n(int lineIndex) {
      j2cs.ibq41n result = creditLines.f(lineIndex, j2cs.ibq41n.a("ClassRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n m(int lineIndex) {
      j2cs.ibq41n result = creditLines.b(lineIndex, j2cs.ibq41n.a("AccountRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n l(int lineIndex) {
      j2cs.ibq41n result = creditLines.b(lineIndex, j2cs.ibq41n.a("EntityRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n r(int lineIndex) {
      j2cs.ibq41n result = creditLines.b(lineIndex, j2cs.ibq41n.a("ClassRef"));
      return result;
    }

    public nsoftware.core.j2cs.ibq41n g(int lineIndex) {
      j2cs.ibq41n result = creditLines.e(lineIndex, j2cs.ibq41n.a("BillableStatus"));
      return result;
    }

    public void f(int count) {
      creditLines.a(count);
    }

    public void c(int lineIndex, ibq41n value) {
      creditLines.c(lineIndex, j2cs.ibq41n.a("AccountRef"), value);
    }

    public void b(int lineIndex, int value) {
      creditLines.b(lineIndex, j2cs.ibq41n.a("Amount"), value);
    }

    public void n(int lineIndex, ibq41n value) {
      creditLines.a(lineIndex, j2cs.ibq41n.a("Memo"), value);
    }

    public void p(int lineIndex, ibq41n value) {
      creditLines.c(lineIndex, j2cs.ibq41n.a("EntityRef"), value);
    }

    public void d(int lineIndex, ibq41n value) {
      creditLines.c(lineIndex, j2cs.ibq41n.a("ClassRef"), value);
    }

    public void o(int lineIndex, ibq41n value) {
      creditLines.e(lineIndex, j2cs.ibq41n.a("AccountRef"), value);
    }

    public void l(int lineIndex, ibq41n value) {
      creditLines.e(lineIndex, j2cs.ibq41n.a("EntityRef"), value);
    }

    public void e(int lineIndex, ibq41n value) {
      creditLines.e(lineIndex, j2cs.ibq41n.a("ClassRef"), value);
    }

    public void b(int lineIndex, ibq41n value) {
      creditLines.a(lineIndex, j2cs.ibq41n.a("BillableStatus"), value);
    }

    /// <summary>
    /// Loads a server response into the line lists. The inherited a picks the JournalCreditLine and
    /// JournalDebitLine elements from the response; these are singular names, while the lists are
    /// named JournalCreditLines and JournalDebitLines. The lists are reached by slot, 9 for credit
    /// and 8 for debit, so those slots must keep holding them.
    /// </summary>
    protected internal override void ci(ibq41n response) {
      ibq41n creditXml = a(response, j2cs.ibq41n.a("JournalCreditLine"));
      base.k[9].cb(creditXml);
      ibq41n debitXml = a(response, j2cs.ibq41n.a("JournalDebitLine"));
      base.k[8].cb(debitXml);
    }

    /// <summary>
    /// Only slot 5 has a usage rule: it answers 1 when ap accepts the version string 2.0 and 0
    /// otherwise, whatever usage is passed. Any other slot raises error 904, so a field that needs
    /// a usage rule must get its own case here.
    /// </summary>
    protected internal override int cf(int fieldIndex, int usage) {
      int result;
      switch (fieldIndex) {
        case 5:
          result = ap(j2cs.ibq41n.a("2.0")) ? 1 : 0;
          break;
        default:
          throw new ComponentException(904, j2cs.ibq41n.a("Internal error: Unknown usage for field " + fieldIndex));
      }
      return result;
    }

    /// <summary>
    /// Writes one property of one line by collection name: CreditLines and DebitLines go to the
    /// matching list, and any other name is passed to the base.
    /// </summary>
    internal override void cg(ibq41n collectionName, ibq41n propertyName, ibq41n value, int index) {
      if (collectionName.c("CreditLines")) {
        creditLines.d(index, propertyName, value);
      }
       else if (collectionName.c("DebitLines")) {
        debitLines.d(index, propertyName, value);
      }
       else {
        base.cg(collectionName, propertyName, value, index);
      }
    }

    /// <summary>
    /// Reads a line property by collection name. For each list it first tries a; when that throws
    /// ComponentException, it retries the same index and property through c. An exception from c,
    /// or an exception of any other kind from a, reaches the caller.
    /// </summary>
    internal override j2cs.ibq41n ch(ibq41n collectionName, ibq41n propertyName, int index) {
      j2cs.ibq41n result;
      if (collectionName.c("CreditLines")) {
        try {
          result = creditLines.a(index, propertyName);
        }
        catch (ComponentException) {
          result = creditLines.c(index, propertyName);
        }
      }
       else if (collectionName.c("DebitLines")) {
        try {
          result = debitLines.a(index, propertyName);
        }
        catch (ComponentException) {
          result = debitLines.c(index, propertyName);
        }
      }
       else {
        result = base.ch(collectionName, propertyName, index);
      }
      return result;
    }
  }
}
