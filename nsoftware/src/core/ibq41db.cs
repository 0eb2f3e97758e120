/*
 * Models a ReceivePayment message as a set of field objects that c6 creates and stores in the base
 * array k at fixed slots 0 to 17. The constructor must run c6 before any getter or setter, since
 * each one forwards to one of those objects. applyTo and appliedToTransactionDetails are read by
 * the autoApply element when it builds output: mode 0 writes IsAutoApply 1, mode 1 writes
 * IsAutoApply 0, and mode 2 writes the stored details text verbatim. dc handles a few named
 * settings and passes the rest to the base class, ci hands any AppliedToTxnRet block to slot 17,
 * and ch routes indexed AppliedToTransactions values to the list.
 */
using System;

using nsoftware.core.j2cs;

namespace  nsoftware.core {

// This class represents a QBXML message with a ReceivePayment
internal class ibq41db :ibq41ex 
{
	internal TextField id;
	internal IntField transactionNumber;
	internal TextField timeCreated;
	internal TextField timeModified;
	internal TextField editSequence;
	internal ListReferenceField customer;
	internal ListReferenceField arAccount;
	internal DateField transactionDate;
	internal TextField refNumber;
	internal MoneyField amount;
	internal ListReferenceField paymentMethod;
	internal TextField memo;
	internal ListReferenceField depositToAccount;
	internal MoneyField unusedPayment;
	internal MoneyField unusedCredits;
	/// <summary>
	/// Held in slot 16; its output depends on applyTo and appliedToTransactionDetails in this
	/// object rather than on a value of its own.
	/// </summary>
	internal ibq41bo autoApply;

	internal AppliedToTransactionList appliedToTransactions;
	internal CreditCardTxnInfo creditCardTxnInfo;

	// Private helper strings
	internal int applyTo = 0;
	/// <summary>
	/// Raw XML that autoApply emits unchanged when applyTo is 2; if it is still empty at that
	/// point, autoApply throws error 141.
	/// </summary>
	internal nsoftware.core.j2cs.ibq41n appliedToTransactionDetails = nsoftware.core.j2cs.ibq41n.a("");

	internal override nsoftware.core.j2cs.ibq41n c1() {
		nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("ReceivePayment");
		return result;
	}

	internal override int b6() {
		int result = -1;
		return result;
	}

	internal override int b7() {
		int result = -1;
		return result;
	}
	protected internal override void c6() {
		// The array holds exactly 18 elements and every index from 0 to 17 is filled below, so the
		// slot number, not the order of construction, fixes each element's position.
		base.k = new QBElement[18];
		base.l = 18;
		
		id = new TextField((Object) (this), ibq41n.a(""), ibq41n.a("Id"), ibq41n.a(""), 2, 2, (int) (0));
		
		transactionNumber = new IntField(this, (int) (0), ibq41n.a("TransactionNumber"), ibq41n.a("TxnNumber"), 2, 2, (int) (0));
		
		refNumber = new TextField((Object) (this), ibq41n.a(""), ibq41n.a("RefNumber"), ibq41n.a("RefNumber"), 1, 2, (int) (2), 20);
		
		transactionDate = new DateField((Object) (this), ibq41n.a(""), ibq41n.a("TransactionDate"), ibq41n.a("TxnDate"), 1, 2, (int) (2));
		
		timeCreated = new TextField((Object) (this), ibq41n.a(""), ibq41n.a("TimeCreated"), ibq41n.a("TimeCreated"), 2, 2, (int) (0));
		
		timeModified = new TextField((Object) (this), ibq41n.a(""), ibq41n.a("TimeModified"), ibq41n.a("TimeModified"), 2, 2, (int) (0));
		
		editSequence = new TextField((Object) (this), ibq41n.a(""), ibq41n.a("EditSequence"), ibq41n.a("EditSequence"), 2, 2, (int) (0), 16);
		
		customer = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Customer"), ibq41n.a("CustomerRef"), 0, 2, 2);
		
		arAccount = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("ARAccount"), ibq41n.a("ARAccountRef"), 1, 2, 2);
		
		paymentMethod = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("PaymentMethod"), ibq41n.a("PaymentMethodRef"), 1, 2, 2);
		
		memo = new TextField((Object) (this), ibq41n.a(""), ibq41n.a("Memo"), ibq41n.a("Memo"), 1, 2, (int) (2), 4095);
		
		depositToAccount = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("DepositToAccount"), ibq41n.a("DepositToAccountRef"), 1, 2, 2);
		
		amount = new MoneyField((Object)(this), (int) (0), ibq41n.a("Amount"), ibq41n.a("TotalAmount"), 1, 2, (int) (2));
		
		unusedPayment = new MoneyField((Object)(this), (int) (0), ibq41n.a("UnusedPayment"), ibq41n.a("UnusedPayment"), 2, 2, (int) (0));
		
		unusedCredits = new MoneyField((Object)(this), (int) (0), ibq41n.a("UnusedCredits"), ibq41n.a("UnusedCredits"), 2, 2, (int) (0));
		
		creditCardTxnInfo = new CreditCardTxnInfo(this, ibq41n.a("CreditCardTxnInfo"), ibq41n.a("CreditCardTxnInfo"), 1, 2, 2);
		creditCardTxnInfo.p(ibq41n.a("4.1"));
		creditCardTxnInfo.ad();
		creditCardTxnInfo.o(ibq41n.a("EXCLUDE"));
		
		autoApply = new ibq41bo(this);
		
		// Slot 17: ci passes returned AppliedToTxnRet XML to this list, and ch passes indexed
		// AppliedToTransactions values to it.
		appliedToTransactions = new AppliedToTransactionList(this, ibq41n.a("AppliedToTransactions"), ibq41n.a("Undefined"), 2, 2, (int) (0));
		base.k[0] = id;
		base.k[1] = timeCreated;
		base.k[2] = timeModified;
		base.k[3] = editSequence;
		base.k[4] = transactionNumber;
		base.k[8] = refNumber;
		base.k[7] = transactionDate;
		base.k[9] = amount;
		base.k[13] = unusedPayment;
		base.k[14] = unusedCredits;
		base.k[12] = depositToAccount;
		base.k[6] = arAccount;
		base.k[10] = paymentMethod;
		base.k[5] = customer;
		base.k[11] = memo;
		base.k[16] = autoApply;
		base.k[17] = appliedToTransactions;
		base.k[15] = creditCardTxnInfo;
		
		// Resets the apply mode to 0, so a fresh c6 call makes autoApply write IsAutoApply 1 again
		// and clears any custom details.
		applyTo= 0;
		appliedToTransactionDetails= nsoftware.core.j2cs.ibq41n.a("");
	}
	/// <summary>
	/// The owner is kept in kv only when it is an ibq41be; any other owner is ignored.
	/// </summary>
	public ibq41db(Object owner,Object parent) :base(parent) {
		if (owner is ibq41be) {
			this.kv= (ibq41be) (owner);
		}
		this.c6();
	}
	public int d() {
		int result = this.applyTo;
		return result;
	}
	/// <summary>
	/// Accepts only 0, 1 or 2; any other value throws error 104 and leaves applyTo unchanged.
	/// </summary>
	public void  a(int value) {
		if (value != 0 && value != 1 && value != 2) {
			throw new ComponentException(104, nsoftware.core.j2cs.ibq41n.a("Bad value for enumerated field ApplyTo."));
		}
		applyTo= value;
	}
	/// <summary>
	/// The getters below each read one field object; reference fields expose two values through a()
	/// and b(), which the setters further down write through a(value) and b(value).
	/// </summary>
	public nsoftware.core.j2cs.ibq41n b() {
		nsoftware.core.j2cs.ibq41n result = id.a();
		return result;
	}
	public nsoftware.core.j2cs.ibq41n f() {
		nsoftware.core.j2cs.ibq41n result = refNumber.a();
		return result;
	}
	public nsoftware.core.j2cs.ibq41n c() {
		nsoftware.core.j2cs.ibq41n result = transactionDate.a();
		return result;
	}
	public nsoftware.core.j2cs.ibq41n p() {
		nsoftware.core.j2cs.ibq41n result = customer.a();
		return result;
	}
	public nsoftware.core.j2cs.ibq41n o() {
		nsoftware.core.j2cs.ibq41n result = customer.b();
		return result;
	}
	public nsoftware.core.j2cs.ibq41n k() {
		nsoftware.core.j2cs.ibq41n result = arAccount.a();
		return result;
	}
	public nsoftware.core.j2cs.ibq41n i() {
		nsoftware.core.j2cs.ibq41n result = arAccount.b();
		return result;
	}
	public nsoftware.core.j2cs.ibq41n n() {
		nsoftware.core.j2cs.ibq41n result = memo.a();
		return result;
	}
	public int j() {
		int result = amount.a();
		return result;
	}
	public nsoftware.core.j2cs.ibq41n e() {
		nsoftware.core.j2cs.ibq41n result = depositToAccount.a();
		return result;
	}
	
	public nsoftware.core.j2cs.ibq41n a() {
		nsoftware.core.j2cs.ibq41n result = depositToAccount.b();
		return result;
	}
	
	public nsoftware.core.j2cs.ibq41n m() {
		nsoftware.core.j2cs.ibq41n result = paymentMethod.a();
		return result;
	}
	public nsoftware.core.j2cs.ibq41n g() {
		nsoftware.core.j2cs.ibq41n result = paymentMethod.b();
		return result;
	}
	public int h() {
		int result = unusedPayment.a();
		return result;
	}
	
	public nsoftware.core.j2cs.ibq41n l() {
		nsoftware.core.j2cs.ibq41n result =creditCardTxnInfo.az();
		return result;
	}
	
	
	
	/// <summary>
	/// Each setter writes straight into its field object, so it only works after c6 has created
	/// that object.
	/// </summary>
	public void h(nsoftware.core.j2cs.ibq41n value) {
		refNumber.ab(value);
	}
	public void k(nsoftware.core.j2cs.ibq41n value) {
		transactionDate.ab(value);
	}
	public void l(nsoftware.core.j2cs.ibq41n value) {
		customer.b(value);
	}
	public void g(nsoftware.core.j2cs.ibq41n value) {
		customer.a(value);
	}
	public void i(nsoftware.core.j2cs.ibq41n value) {
		arAccount.b(value);
	}
	public void j(nsoftware.core.j2cs.ibq41n value) {
		arAccount.a(value);
	}
	public void d(nsoftware.core.j2cs.ibq41n value) {
		memo.b(value);
	}
	public void b(int value) {
		amount.a(value);
	}
	
	public void n(nsoftware.core.j2cs.ibq41n value) {
		depositToAccount.b(value);
	}
	public void a(nsoftware.core.j2cs.ibq41n value) {
		depositToAccount.a(value);
	}
	public void m(nsoftware.core.j2cs.ibq41n value) {
		paymentMethod.b(value);
	}
	public void f(nsoftware.core.j2cs.ibq41n value) {
		paymentMethod.a(value);
	}
	
	/// <summary>
	/// Replaces the credit card info from a single string; l reads it back through az, and dc uses
	/// this pair for the CreditCardTxnInfo setting.
	/// </summary>
	public void e(nsoftware.core.j2cs.ibq41n value) {
		creditCardTxnInfo.a(value);
	}



	/// <summary>
	/// For each setting, a true property.a() returns the current value; otherwise property.b() is
	/// stored and the method falls through to return an empty string. Names not matched here go to
	/// the base class.
	/// </summary>
	protected internal override nsoftware.core.j2cs.ibq41n dc(ConfigSetting property) {
		nsoftware.core.j2cs.ibq41n result;
		if (property.a(nsoftware.core.j2cs.ibq41n.a("AppliedToTransactionDetails"))) {
			if (!property.a()) {
				appliedToTransactionDetails= property.b();
			}
			else {
				result= this.appliedToTransactionDetails;
				return result;
			}
		}
		else if (property.a(nsoftware.core.j2cs.ibq41n.a("AppliedToTransactions.Count"))) {
			if (property.a()) {
				// Only reading is handled here; setting AppliedToTransactions.Count goes to the
				// base class.
				result= nsoftware.core.j2cs.ibq41n.a("" + appliedToTransactions.m());
				return result;
			}
			result= base.dc(property);
			return result;
		}
    	else if(property.a(ibq41n.a("CreditCardTxnInfo"))) {
    		if(!property.a()) {
				e(property.b());
			}
			else {
				result = this.l();
				return result;
			}
    	}
    	else if(property.f().g("CreditCardTxnInfo/CreditCardTxnInputInfo/")) {
    		if(!property.a()) {
				// 41 is the length of the prefix tested above, so the rest of the name is the
				// child key; for example CreditCardTxnInfo/CreditCardTxnInputInfo/X passes X.
				this.creditCardTxnInfo.b(nsoftware.core.j2cs.ibq41n.a(property.f().a(41)), property.b());
			}
			else {
				return this.creditCardTxnInfo.m(nsoftware.core.j2cs.ibq41n.a(property.f().a(41)));
			}
    	}
    	else if(property.f().g("CreditCardTxnInfo/CreditCardTxnResultInfo/")) {
    		if(!property.a()) {
				// 42 is the length of the CreditCardTxnInfo/CreditCardTxnResultInfo/ prefix, so
				// only the child key is passed on.
				this.creditCardTxnInfo.b(nsoftware.core.j2cs.ibq41n.a(property.f().a(42)),property.b());
			}
			else {
				result = this.creditCardTxnInfo.m(nsoftware.core.j2cs.ibq41n.a(property.f().a(42)));
				return result;
			}
    	}
		else {
			result = base.dc(property);
			return result;
		}

		// Reached after any value has been stored, so every setting write returns an empty string.
		result = nsoftware.core.j2cs.ibq41n.a("");
		return result;
	}
	
	/// <summary>
	/// Only the first AppliedToTxnRet block is used; if the XML has none, slot 17 is left
	/// untouched.
	/// </summary>
	protected internal override void ci(nsoftware.core.j2cs.ibq41n xml) {
		int start = xml.f("<AppliedToTxnRet>");
		if (start == -1) {
			return;
		}
		nsoftware.core.j2cs.ibq41n endTag = nsoftware.core.j2cs.ibq41n.a("</AppliedToTxnRet>");
		// end points just past the closing tag. For example, in
		// <a><AppliedToTxnRet>x</AppliedToTxnRet>, start is 3, the closing tag begins at 21 and is
		// 18 long, so end is 39.
		int end = xml.d(nsoftware.core.j2cs.ibq41n.a(endTag)) + endTag.b();
		// This test holds only when d reports the closing tag at position 0, and in that case
		// error 901 is thrown with the XML attached.
		if (end == endTag.b()) {
			throw new ComponentException(901, nsoftware.core.j2cs.ibq41n.a("Malformed XML : AppliedToTxnRet"), xml);
		}
		base.k[17].cb(nsoftware.core.j2cs.ibq41n.a(xml.a(start, end)));
	}
	/// <summary>
	/// The index selects which entry of the AppliedToTransactions list receives the value; every
	/// other name is handled by the base class.
	/// </summary>
	internal override nsoftware.core.j2cs.ibq41n ch(nsoftware.core.j2cs.ibq41n name,nsoftware.core.j2cs.ibq41n value,int index) {
		nsoftware.core.j2cs.ibq41n result;
		if (name.c("AppliedToTransactions")) {
			result= appliedToTransactions.a(index, value);
		}
		else {
			result= base.ch(name, value, index);
		}
		return result;
	}
}
}
