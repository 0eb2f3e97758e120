/*
 * Adds members to eight engine classes (BillCore, Rcccharge, VendorcreditCore, CreditmemoImpl,
 * PurchaseorderCore, DepositCore, TimetrackingCore and AccountEngine), and each member only
 * forwards to one of the class's own short-named members. Control goes one way: a wrapper passes
 * its arguments through unchanged and returns the target's result, and it keeps no state of its
 * own. One short name often serves several wrappers. C# overload resolution picks the target by
 * argument count and static type, so an int index and an ibq41n text can reach different members.
 * Some targets are reachable only through an interface-typed reference, and VendorcreditCore also
 * exposes its stored field objects under short property names.
 */
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>The members Bill calls on its engine, under the names Bill.cs uses.</summary>
	internal partial class BillCore
	{
		/// <summary>
		/// Every wrapper in this block is a single statement with no defaulting, range check or
		/// conversion. An out-of-range line index given to an indexed getter reaches the target
		/// exactly as passed.
		/// </summary>
		internal void add() { ai(); }
		/// <summary>
		/// axmExport calls the no-argument ae(), while getLinkedTxnId(int) further down calls
		/// ae(int). The int argument alone picks the overload.
		/// </summary>
		internal ibq41n axmExport() { return ae(); }
		/// <summary>
		/// axmImport(text) binds to am(ibq41n), getItemCount() binds to am() and
		/// getItemDescription(int) binds to am(int). Only argument count and static type separate
		/// these three routes through am.
		/// </summary>
		internal void axmImport(ibq41n p0) { am(p0); }
		/// <summary>
		/// cancel forwards to ao(). Nothing here checks whether there is anything to cancel.
		/// </summary>
		internal void cancel() { ao(); }
		internal ibq41n checkRequestStatus(ibq41n p0) { return ar(p0); }
		/// <summary>
		/// closeQBConnection calls b4() and openQBConnection calls b1(). The wrappers impose no
		/// order between them, so any need to open a connection before a request is up to those
		/// targets.
		/// </summary>
		internal void closeQBConnection() { b4(); }
		/// <summary>
		/// config returns whatever bj gives back for the text it is handed. The argument is neither
		/// trimmed nor checked here.
		/// </summary>
		internal ibq41n config(ibq41n p0) { return bj(p0); }
		internal void delete() { a7(); }
		/// <summary>
		/// get(text) calls b(ibq41n), getExpenseCustomerId(int) calls b(int) and getTermsName()
		/// calls b(). Retyping a parameter of any b overload can change which b a wrapper binds to,
		/// or stop it compiling.
		/// </summary>
		internal void get(ibq41n p0) { b(p0); }
		/// <summary>
		/// The int getters, such as getAmount, getExpenseAmount and getItemCost, return the
		/// target's int unchanged. No unit conversion is applied at this layer.
		/// </summary>
		internal int getAmount() { return k(); }
		internal ibq41n getCustomField(ibq41n p0) { return al(p0); }
		/// <summary>
		/// Indexed getters take the line position as their only argument: getExpenseAccountId(2)
		/// calls a(2) and returns its text unchanged.
		/// </summary>
		internal ibq41n getExpenseAccountId(int p0) { return a(p0); }
		internal ibq41n getExpenseAccountName(int p0) { return c(p0); }
		internal int getExpenseAmount(int p0) { return g(p0); }
		internal ibq41n getExpenseBillableStatus(int p0) { return h(p0); }
		internal ibq41n getExpenseClassId(int p0) { return d(p0); }
		internal ibq41n getExpenseClassName(int p0) { return j(p0); }
		/// <summary>
		/// getExpenseCount() calls l() with no argument. setTransactionDate(text) calls l(ibq41n)
		/// and setItemId(int, text) calls l(int, ibq41n).
		/// </summary>
		internal int getExpenseCount() { return l(); }
		internal ibq41n getExpenseCustomerId(int p0) { return b(p0); }
		internal ibq41n getExpenseCustomerName(int p0) { return f(p0); }
		internal ibq41n getExpenseMemo(int p0) { return e(p0); }
		internal int getItemAmount(int p0) { return ak(p0); }
		internal ibq41n getItemBillableStatus(int p0) { return ab(p0); }
		internal ibq41n getItemClassId(int p0) { return ag(p0); }
		internal ibq41n getItemClassName(int p0) { return w(p0); }
		internal int getItemCost(int p0) { return ac(p0); }
		internal int getItemCount() { return am(); }
		internal ibq41n getItemCustomerId(int p0) { return y(p0); }
		internal ibq41n getItemCustomerName(int p0) { return ah(p0); }
		internal ibq41n getItemDescription(int p0) { return am(p0); }
		internal ibq41n getItemGroupId(int p0) { return r(p0); }
		/// <summary>
		/// Four members share the letter k here: getItemGroupName(int) calls k(int), getAmount
		/// calls k(), setMemo(text) calls k(ibq41n) and setItemClassName(int, text) calls k(int,
		/// ibq41n).
		/// </summary>
		internal ibq41n getItemGroupName(int p0) { return k(p0); }
		internal ibq41n getItemId(int p0) { return p(p0); }
		internal ibq41n getItemName(int p0) { return u(p0); }
		internal int getItemQuantity(int p0) { return al(p0); }
		internal ibq41n getLinkedTxnAmount(int p0) { return s(p0); }
		internal int getLinkedTxnCount() { return an(); }
		internal ibq41n getLinkedTxnDate(int p0) { return aa(p0); }
		internal ibq41n getLinkedTxnId(int p0) { return ae(p0); }
		internal ibq41n getLinkedTxnLinkType(int p0) { return n(p0); }
		internal ibq41n getLinkedTxnRefNumber(int p0) { return o(p0); }
		internal ibq41n getLinkedTxnType(int p0) { return af(p0); }
		/// <summary>
		/// A getter and its setter need not share a letter: getMemo calls i() but setMemo calls
		/// k(ibq41n). getRefNumber calls j() and setRefNumber calls j(ibq41n). Look up each
		/// direction separately before changing one.
		/// </summary>
		internal ibq41n getMemo() { return i(); }
		internal ibq41n getQBAddRequestAggregate() { return a0(); }
		/// <summary>
		/// getQBConnectionMode returns bp() as an int, and setQBConnectionMode passes its int to
		/// an(int). The mode is not range-checked in either direction here.
		/// </summary>
		internal int getQBConnectionMode() { return bp(); }
		internal ibq41n getQBConnectionString() { return b2(); }
		internal ibq41n getQBOpenCompanyFile() { return bn(); }
		internal ibq41n getQBRequestId() { return bi(); }
		internal ibq41n getQBResponseAggregate() { return a6(); }
		internal ibq41n getQBUpdateRequestAggregate() { return a3(); }
		internal ibq41n getQBXMLVersion() { return bz(); }
		internal ibq41n getRefId() { return m(); }
		internal ibq41n getRefNumber() { return j(); }
		internal ibq41n getTransactionDate() { return n(); }
		/// <summary>
		/// isIncludeLinkedTxns reads the no-argument ar(), while checkRequestStatus(text) calls
		/// ar(ibq41n). The matching setter is c(bool), separate from getTermsId's c() and
		/// getExpenseAccountName's c(int).
		/// </summary>
		internal bool isIncludeLinkedTxns() { return ar(); }
		internal void openQBConnection() { b1(); }
		/// <summary>
		/// reset forwards to da(). Nothing is cleared at this layer.
		/// </summary>
		internal void reset() { da(); }
		/// <summary>
		/// setCustomField(text, text) and setExpenseAccountId(int, text) both write b(p0, p1), and
		/// so does setItemQuantity(int, int). Because the argument types differ, these are three
		/// different overloads.
		/// </summary>
		internal void setCustomField(ibq41n p0, ibq41n p1) { b(p0, p1); }
		internal void setExpenseAccountId(int p0, ibq41n p1) { b(p0, p1); }
		internal void setExpenseAccountName(int p0, ibq41n p1) { h(p0, p1); }
		/// <summary>
		/// setExpenseAmount(int, int) and setExpenseClassId(int, text) both call a(p0, p1). The
		/// second argument's static type picks the overload, so setExpenseAmount(0, 1500) binds to
		/// a(int, int).
		/// </summary>
		internal void setExpenseAmount(int p0, int p1) { a(p0, p1); }
		internal void setExpenseBillableStatus(int p0, ibq41n p1) { e(p0, p1); }
		internal void setExpenseClassId(int p0, ibq41n p1) { a(p0, p1); }
		internal void setExpenseClassName(int p0, ibq41n p1) { c(p0, p1); }
		/// <summary>
		/// Count setters such as setExpenseCount and setItemCount pass the new count straight on.
		/// Nothing here resizes or clears lines; whatever a new count does is decided by i(int) or
		/// m(int).
		/// </summary>
		internal void setExpenseCount(int p0) { i(p0); }
		internal void setExpenseCustomerId(int p0, ibq41n p1) { d(p0, p1); }
		internal void setExpenseCustomerName(int p0, ibq41n p1) { g(p0, p1); }
		internal void setExpenseMemo(int p0, ibq41n p1) { f(p0, p1); }
		internal void setItemAmount(int p0, int p1) { e(p0, p1); }
		internal void setItemBillableStatus(int p0, ibq41n p1) { r(p0, p1); }
		internal void setItemClassId(int p0, ibq41n p1) { n(p0, p1); }
		internal void setItemClassName(int p0, ibq41n p1) { k(p0, p1); }
		internal void setItemCost(int p0, int p1) { g(p0, p1); }
		internal void setItemCount(int p0) { m(p0); }
		internal void setItemCustomerId(int p0, ibq41n p1) { u(p0, p1); }
		internal void setItemCustomerName(int p0, ibq41n p1) { m(p0, p1); }
		internal void setItemDescription(int p0, ibq41n p1) { j(p0, p1); }
		internal void setItemGroupId(int p0, ibq41n p1) { o(p0, p1); }
		internal void setItemGroupName(int p0, ibq41n p1) { w(p0, p1); }
		internal void setItemId(int p0, ibq41n p1) { l(p0, p1); }
		internal void setItemName(int p0, ibq41n p1) { t(p0, p1); }
		internal void setItemQuantity(int p0, int p1) { b(p0, p1); }
		internal void setMemo(ibq41n p0) { k(p0); }
		internal void setQBConnectionMode(int p0) { an(p0); }
		internal void setQBConnectionString(ibq41n p0) { au(p0); }
		internal void setQBRequestId(ibq41n p0) { at(p0); }
		/// <summary>
		/// setQBResponseAggregate hands its text to db(ibq41n) unchanged. It is the only wrapper in
		/// this class that forwards to db.
		/// </summary>
		internal void setQBResponseAggregate(ibq41n p0) { db(p0); }
		internal void setQBXMLVersion(ibq41n p0) { ak(p0); }
		internal void setRefNumber(ibq41n p0) { j(p0); }
		internal void setTransactionDate(ibq41n p0) { l(p0); }
		/// <summary>
		/// update calls the no-argument aj(). BillCore and PurchaseorderCore are the only classes
		/// here with an update wrapper.
		/// </summary>
		internal void update() { aj(); }
		internal void webExport() { a4(); }
		/// <summary>
		/// The accounts-payable and vendor members also cross letters: getAPAccountId calls h() but
		/// setAPAccountId calls g(ibq41n), and setVendorId reuses h as h(ibq41n).
		/// </summary>
		internal ibq41n getAPAccountId() { return h(); }
		internal ibq41n getAPAccountName() { return e(); }
		internal ibq41n getVendorId() { return f(); }
		internal ibq41n getVendorName() { return g(); }
		internal void setAPAccountId(ibq41n p0) { g(p0); }
		internal void setAPAccountName(ibq41n p0) { i(p0); }
		internal void setVendorId(ibq41n p0) { h(p0); }
		internal void setVendorName(ibq41n p0) { f(p0); }
		/// <summary>
		/// getDueDate calls a() and setDueDate calls e(ibq41n), while setTermsName calls a(ibq41n).
		/// So a() and a(ibq41n) serve different properties here.
		/// </summary>
		internal ibq41n getDueDate() { return a(); }
		internal void setDueDate(ibq41n p0) { e(p0); }
		internal ibq41n getTermsId() { return c(); }
		internal void setTermsId(ibq41n p0) { d(p0); }
		internal ibq41n getTermsName() { return b(); }
		internal void setTermsName(ibq41n p0) { a(p0); }
		/// <summary>
		/// getIsPaid exposes d() as a bool and has no setter wrapper in this class.
		/// </summary>
		internal bool getIsPaid() { return d(); }
		internal void setIncludeLinkedTxns(bool p0) { c(p0); }
		/// <summary>
		/// suppressEventExceptions returns c9() directly. Each of the other seven classes in this
		/// file also forwards a no-argument bool wrapper to c9(), each under a different name, so
		/// trace it by target rather than by wrapper name.
		/// </summary>
		internal bool suppressEventExceptions() { return c9(); }
	}

	/// <summary>The members Cccharge calls on its engine, under the names Cccharge.cs uses.</summary>
	internal partial class Rcccharge
	{
		/// <summary>
		/// Rcccharge uses capitalised verbs and get_/set_ prefixes. For the shared operations its
		/// targets match BillCore's: AXMExport calls ae() and Add calls ai().
		/// </summary>
		internal ibq41n AXMExport() { return ae(); }
		internal void AXMImport(ibq41n p0) { am(p0); }
		internal void Add() { ai(); }
		internal void Cancel() { ao(); }
		internal ibq41n CheckRequestStatus(ibq41n p0) { return ar(p0); }
		internal void CloseQBConnection() { b4(); }
		internal ibq41n Config(ibq41n p0) { return bj(p0); }
		internal void Delete() { a7(); }
		internal void Get(ibq41n p0) { b(p0); }
		internal ibq41n GetCustomField(ibq41n p0) { return al(p0); }
		internal void OpenQBConnection() { b1(); }
		internal void Reset() { da(); }
		internal void SetCustomField(ibq41n p0, ibq41n p1) { b(p0, p1); }
		internal void WebExport() { a4(); }
		/// <summary>
		/// The account and payee properties cross letters. get_AccountId calls a() but
		/// set_AccountId calls e(ibq41n), and set_PayeeId calls a(ibq41n) while get_PayeeId calls
		/// c().
		/// </summary>
		internal ibq41n get_AccountId() { return a(); }
		internal ibq41n get_AccountName() { return b(); }
		internal int get_Amount() { return k(); }
		/// <summary>
		/// get_EventMask is Rcccharge's name for c9(). Despite the get_ prefix, there is no
		/// matching set_EventMask.
		/// </summary>
		internal bool get_EventMask() { return c9(); }
		internal ibq41n get_ExpenseAccountId(int p0) { return a(p0); }
		internal ibq41n get_ExpenseAccountName(int p0) { return c(p0); }
		internal int get_ExpenseAmount(int p0) { return g(p0); }
		internal ibq41n get_ExpenseBillableStatus(int p0) { return h(p0); }
		internal ibq41n get_ExpenseClassId(int p0) { return d(p0); }
		internal ibq41n get_ExpenseClassName(int p0) { return j(p0); }
		/// <summary>
		/// get_ExpenseCount() calls l(), while set_ExpenseCount(int) calls i(int). Count reads and
		/// writes go to different members.
		/// </summary>
		internal int get_ExpenseCount() { return l(); }
		internal ibq41n get_ExpenseCustomerId(int p0) { return b(p0); }
		internal ibq41n get_ExpenseCustomerName(int p0) { return f(p0); }
		internal ibq41n get_ExpenseMemo(int p0) { return e(p0); }
		internal int get_ItemAmount(int p0) { return ak(p0); }
		internal ibq41n get_ItemBillableStatus(int p0) { return ab(p0); }
		internal ibq41n get_ItemClassId(int p0) { return ag(p0); }
		internal ibq41n get_ItemClassName(int p0) { return w(p0); }
		internal int get_ItemCost(int p0) { return ac(p0); }
		/// <summary>
		/// get_ItemCount() and get_ItemDescription(int) both route through am, separated only by
		/// the int argument. AXMImport(text) uses a third overload, am(ibq41n).
		/// </summary>
		internal int get_ItemCount() { return am(); }
		internal ibq41n get_ItemCustomerId(int p0) { return y(p0); }
		internal ibq41n get_ItemCustomerName(int p0) { return ah(p0); }
		internal ibq41n get_ItemDescription(int p0) { return am(p0); }
		internal ibq41n get_ItemGroupId(int p0) { return r(p0); }
		internal ibq41n get_ItemGroupName(int p0) { return k(p0); }
		internal ibq41n get_ItemId(int p0) { return p(p0); }
		internal ibq41n get_ItemName(int p0) { return u(p0); }
		internal int get_ItemQuantity(int p0) { return al(p0); }
		internal ibq41n get_Memo() { return i(); }
		internal ibq41n get_PayeeId() { return c(); }
		internal ibq41n get_PayeeName() { return d(); }
		internal ibq41n get_QBAddRequestAggregate() { return a0(); }
		internal int get_QBConnectionMode() { return bp(); }
		internal ibq41n get_QBConnectionString() { return b2(); }
		internal ibq41n get_QBOpenCompanyFile() { return bn(); }
		internal ibq41n get_QBRequestId() { return bi(); }
		internal ibq41n get_QBResponseAggregate() { return a6(); }
		internal ibq41n get_QBXMLVersion() { return bz(); }
		internal ibq41n get_RefId() { return m(); }
		internal ibq41n get_RefNumber() { return j(); }
		internal ibq41n get_TransactionDate() { return n(); }
		/// <summary>
		/// set_AccountId(text) binds to e(ibq41n). set_ExpenseBillableStatus(int, text) and
		/// set_ItemAmount(int, int) reach two different two-argument e overloads.
		/// </summary>
		internal void set_AccountId(ibq41n p0) { e(p0); }
		internal void set_AccountName(ibq41n p0) { d(p0); }
		internal void set_ExpenseAccountId(int p0, ibq41n p1) { b(p0, p1); }
		internal void set_ExpenseAccountName(int p0, ibq41n p1) { h(p0, p1); }
		/// <summary>
		/// set_ExpenseAmount(int, int) and set_ExpenseClassId(int, text) share the call a(p0, p1),
		/// and set_PayeeId(text) uses a(ibq41n). Three a overloads serve unrelated properties.
		/// </summary>
		internal void set_ExpenseAmount(int p0, int p1) { a(p0, p1); }
		internal void set_ExpenseBillableStatus(int p0, ibq41n p1) { e(p0, p1); }
		internal void set_ExpenseClassId(int p0, ibq41n p1) { a(p0, p1); }
		internal void set_ExpenseClassName(int p0, ibq41n p1) { c(p0, p1); }
		internal void set_ExpenseCount(int p0) { i(p0); }
		internal void set_ExpenseCustomerId(int p0, ibq41n p1) { d(p0, p1); }
		internal void set_ExpenseCustomerName(int p0, ibq41n p1) { g(p0, p1); }
		internal void set_ExpenseMemo(int p0, ibq41n p1) { f(p0, p1); }
		internal void set_ItemAmount(int p0, int p1) { e(p0, p1); }
		internal void set_ItemBillableStatus(int p0, ibq41n p1) { r(p0, p1); }
		internal void set_ItemClassId(int p0, ibq41n p1) { n(p0, p1); }
		internal void set_ItemClassName(int p0, ibq41n p1) { k(p0, p1); }
		internal void set_ItemCost(int p0, int p1) { g(p0, p1); }
		internal void set_ItemCount(int p0) { m(p0); }
		internal void set_ItemCustomerId(int p0, ibq41n p1) { u(p0, p1); }
		internal void set_ItemCustomerName(int p0, ibq41n p1) { m(p0, p1); }
		internal void set_ItemDescription(int p0, ibq41n p1) { j(p0, p1); }
		internal void set_ItemGroupId(int p0, ibq41n p1) { o(p0, p1); }
		internal void set_ItemGroupName(int p0, ibq41n p1) { w(p0, p1); }
		internal void set_ItemId(int p0, ibq41n p1) { l(p0, p1); }
		internal void set_ItemName(int p0, ibq41n p1) { t(p0, p1); }
		/// <summary>
		/// set_ItemQuantity(int, int) and set_ExpenseAccountId(int, text) both call b(p0, p1).
		/// set_ItemQuantity(1, 3) binds to b(int, int), because both arguments are int.
		/// </summary>
		internal void set_ItemQuantity(int p0, int p1) { b(p0, p1); }
		internal void set_Memo(ibq41n p0) { k(p0); }
		internal void set_PayeeId(ibq41n p0) { a(p0); }
		internal void set_PayeeName(ibq41n p0) { f(p0); }
		/// <summary>
		/// Rcccharge has both directions for the connection mode: get_QBConnectionMode calls bp()
		/// and set_QBConnectionMode calls an(int). TimetrackingCore and DepositCore reach an only
		/// through an interface.
		/// </summary>
		internal void set_QBConnectionMode(int p0) { an(p0); }
		internal void set_QBConnectionString(ibq41n p0) { au(p0); }
		internal void set_QBRequestId(ibq41n p0) { at(p0); }
		internal void set_QBResponseAggregate(ibq41n p0) { db(p0); }
		internal void set_QBXMLVersion(ibq41n p0) { ak(p0); }
		internal void set_RefNumber(ibq41n p0) { j(p0); }
		internal void set_TransactionDate(ibq41n p0) { l(p0); }
	}

	/// <summary>The members Vendorcredit calls on its engine, under the names Vendorcredit.cs uses.</summary>
	internal partial class VendorcreditCore
	{
		/// <summary>
		/// VendorcreditCore capitalises AXMExport and AXMImport but keeps its other verbs
		/// lowercase. For each shared verb it uses the same target letters as BillCore.
		/// </summary>
		internal ibq41n AXMExport() { return ae(); }
		internal void AXMImport(ibq41n p0) { am(p0); }
		internal void add() { ai(); }
		internal void cancel() { ao(); }
		internal ibq41n checkRequestStatus(ibq41n p0) { return ar(p0); }
		internal void closeQBConnection() { b4(); }
		internal ibq41n config(ibq41n p0) { return bj(p0); }
		internal void delete() { a7(); }
		internal void get(ibq41n p0) { b(p0); }
		internal int getAmount() { return k(); }
		internal ibq41n getCustomField(ibq41n p0) { return al(p0); }
		/// <summary>
		/// The named expense getters cover account id and name, class id and name, customer id and
		/// memo. getExpenseAmount, getExpenseCustomerName and getExpenseBillableStatus exist only
		/// as IExpenseLines members at the end of the file.
		/// </summary>
		internal ibq41n getExpenseAccountId(int p0) { return a(p0); }
		internal ibq41n getExpenseAccountName(int p0) { return c(p0); }
		internal ibq41n getExpenseClassId(int p0) { return d(p0); }
		internal ibq41n getExpenseClassName(int p0) { return j(p0); }
		internal int getExpenseCount() { return l(); }
		internal ibq41n getExpenseCustomerId(int p0) { return b(p0); }
		internal ibq41n getExpenseMemo(int p0) { return e(p0); }
		/// <summary>
		/// getIncludeLinkedTxns reads ar() and setIncludeLinkedTxns writes c(bool). These are the
		/// same targets BillCore reaches through isIncludeLinkedTxns.
		/// </summary>
		internal bool getIncludeLinkedTxns() { return ar(); }
		internal int getItemAmount(int p0) { return ak(p0); }
		internal ibq41n getItemBillableStatus(int p0) { return ab(p0); }
		internal ibq41n getItemClassId(int p0) { return ag(p0); }
		internal ibq41n getItemClassName(int p0) { return w(p0); }
		/// <summary>
		/// getItemCost has no plain setter here. setItemCost, setItemAmount and setItemQuantity are
		/// reachable only through IItemLines, and so is getItemGroupName.
		/// </summary>
		internal int getItemCost(int p0) { return ac(p0); }
		internal int getItemCount() { return am(); }
		internal ibq41n getItemCustomerId(int p0) { return y(p0); }
		internal ibq41n getItemCustomerName(int p0) { return ah(p0); }
		internal ibq41n getItemDescription(int p0) { return am(p0); }
		internal ibq41n getItemGroupId(int p0) { return r(p0); }
		internal ibq41n getItemId(int p0) { return p(p0); }
		internal ibq41n getItemName(int p0) { return u(p0); }
		internal int getItemQuantity(int p0) { return al(p0); }
		internal ibq41n getLinkedTxnAmount(int p0) { return s(p0); }
		internal int getLinkedTxnCount() { return an(); }
		internal ibq41n getLinkedTxnDate(int p0) { return aa(p0); }
		internal ibq41n getLinkedTxnId(int p0) { return ae(p0); }
		internal ibq41n getLinkedTxnLinkType(int p0) { return n(p0); }
		internal ibq41n getLinkedTxnRefNumber(int p0) { return o(p0); }
		internal ibq41n getLinkedTxnType(int p0) { return af(p0); }
		internal ibq41n getMemo() { return i(); }
		internal ibq41n getQBAddRequestAggregate() { return a0(); }
		internal int getQBConnectionMode() { return bp(); }
		internal ibq41n getQBConnectionString() { return b2(); }
		internal ibq41n getQBOpenCompanyFile() { return bn(); }
		internal ibq41n getQBRequestId() { return bi(); }
		internal ibq41n getQBResponseAggregate() { return a6(); }
		internal ibq41n getQBXMLVersion() { return bz(); }
		internal ibq41n getRefId() { return m(); }
		internal ibq41n getRefNumber() { return j(); }
		internal ibq41n getTransactionDate() { return n(); }
		/// <summary>
		/// isRequireDefined is this class's name for c9(). Its body does nothing more than return
		/// that bool.
		/// </summary>
		internal bool isRequireDefined() { return c9(); }
		internal void openQBConnection() { b1(); }
		internal void reset() { da(); }
		internal void setCustomField(ibq41n p0, ibq41n p1) { b(p0, p1); }
		internal void setExpenseAccountId(int p0, ibq41n p1) { b(p0, p1); }
		internal void setExpenseAccountName(int p0, ibq41n p1) { h(p0, p1); }
		internal void setExpenseAmount(int p0, int p1) { a(p0, p1); }
		/// <summary>
		/// setExpenseBillableStatus(int, text) calls e(int, ibq41n). Its matching getter exists
		/// only as IExpenseLines.getExpenseBillableStatus, which calls h(int).
		/// </summary>
		internal void setExpenseBillableStatus(int p0, ibq41n p1) { e(p0, p1); }
		internal void setExpenseClassId(int p0, ibq41n p1) { a(p0, p1); }
		internal void setExpenseClassName(int p0, ibq41n p1) { c(p0, p1); }
		internal void setExpenseCount(int p0) { i(p0); }
		internal void setExpenseCustomerId(int p0, ibq41n p1) { d(p0, p1); }
		internal void setExpenseCustomerName(int p0, ibq41n p1) { g(p0, p1); }
		internal void setExpenseMemo(int p0, ibq41n p1) { f(p0, p1); }
		internal void setIncludeLinkedTxns(bool p0) { c(p0); }
		internal void setItemBillableStatus(int p0, ibq41n p1) { r(p0, p1); }
		internal void setItemClassId(int p0, ibq41n p1) { n(p0, p1); }
		internal void setItemClassName(int p0, ibq41n p1) { k(p0, p1); }
		internal void setItemCount(int p0) { m(p0); }
		internal void setItemCustomerId(int p0, ibq41n p1) { u(p0, p1); }
		internal void setItemCustomerName(int p0, ibq41n p1) { m(p0, p1); }
		internal void setItemDescription(int p0, ibq41n p1) { j(p0, p1); }
		internal void setItemGroupId(int p0, ibq41n p1) { o(p0, p1); }
		internal void setItemGroupName(int p0, ibq41n p1) { w(p0, p1); }
		internal void setItemId(int p0, ibq41n p1) { l(p0, p1); }
		internal void setItemName(int p0, ibq41n p1) { t(p0, p1); }
		internal void setMemo(ibq41n p0) { k(p0); }
		internal void setQBConnectionMode(int p0) { an(p0); }
		internal void setQBConnectionString(ibq41n p0) { au(p0); }
		internal void setQBRequestId(ibq41n p0) { at(p0); }
		internal void setQBResponseAggregate(ibq41n p0) { db(p0); }
		internal void setQBXMLVersion(ibq41n p0) { ak(p0); }
		internal void setRefNumber(ibq41n p0) { j(p0); }
		internal void setTransactionDate(ibq41n p0) { l(p0); }
		internal void webExport() { a4(); }
		/// <summary>
		/// The accounts-payable and vendor members repeat BillCore's letters exactly.
		/// getAPAccountId calls h(), setAPAccountId calls g(ibq41n), getVendorId calls f() and
		/// setVendorId calls h(ibq41n).
		/// </summary>
		internal ibq41n getAPAccountId() { return h(); }
		internal ibq41n getAPAccountName() { return e(); }
		internal ibq41n getVendorId() { return f(); }
		internal ibq41n getVendorName() { return g(); }
		internal void setAPAccountId(ibq41n p0) { g(p0); }
		internal void setAPAccountName(ibq41n p0) { i(p0); }
		internal void setVendorId(ibq41n p0) { h(p0); }
		internal void setVendorName(ibq41n p0) { f(p0); }
	}

	/// <summary>The members Creditmemo calls on its engine, under the names Creditmemo.cs uses.</summary>
	internal partial class CreditmemoImpl
	{
		/// <summary>
		/// CreditmemoImpl capitalises the shared verbs but keeps config and the property accessors
		/// lowercase. It has no Update wrapper, so nothing here calls the no-argument aj();
		/// getItemRate uses aj(int) instead.
		/// </summary>
		internal ibq41n AXMExport() { return ae(); }
		internal void AXMImport(ibq41n p0) { am(p0); }
		internal void Add() { ai(); }
		internal void Cancel() { ao(); }
		internal ibq41n CheckRequestStatus(ibq41n p0) { return ar(p0); }
		internal void CloseQBConnection() { b4(); }
		internal void Delete() { a7(); }
		internal void Get(ibq41n p0) { b(p0); }
		internal ibq41n GetCustomField(ibq41n p0) { return al(p0); }
		internal void OpenQBConnection() { b1(); }
		internal void Reset() { da(); }
		internal void SetCustomField(ibq41n p0, ibq41n p1) { b(p0, p1); }
		internal void WebExport() { a4(); }
		internal ibq41n config(ibq41n p0) { return bj(p0); }
		/// <summary>
		/// This class's header letters differ from BillCore's even for similar names. getRefNumber
		/// calls u() and getMemo calls t() here, whereas BillCore uses j() and i(), so never copy a
		/// letter from one class to another.
		/// </summary>
		internal ibq41n getARAccountId() { return j(); }
		internal ibq41n getARAccountName() { return h(); }
		internal ibq41n getBillingAddress() { return q(); }
		internal ibq41n getCustomerId() { return n(); }
		internal ibq41n getCustomerMessageId() { return v(); }
		internal ibq41n getCustomerMessageName() { return z(); }
		internal ibq41n getCustomerName() { return ab(); }
		internal ibq41n getDueDate() { return p(); }
		internal bool getIncludeLinkedTxns() { return ar(); }
		/// <summary>
		/// getIsPending reads i() and getIsToBePrinted reads m(), both as bools. Their setters,
		/// near the end of this block, call a(bool) and b(bool).
		/// </summary>
		internal bool getIsPending() { return i(); }
		internal bool getIsToBePrinted() { return m(); }
		internal int getItemAmount(int p0) { return ak(p0); }
		internal ibq41n getItemClassId(int p0) { return ag(p0); }
		internal ibq41n getItemClassName(int p0) { return w(p0); }
		internal int getItemCount() { return am(); }
		internal ibq41n getItemDescription(int p0) { return am(p0); }
		internal ibq41n getItemGroupId(int p0) { return r(p0); }
		internal ibq41n getItemGroupName(int p0) { return k(p0); }
		internal ibq41n getItemId(int p0) { return p(p0); }
		internal ibq41n getItemName(int p0) { return u(p0); }
		/// <summary>
		/// The price-level, rate, service-date and tax-code line members appear here but not in
		/// BillCore. setItemRatePercent(int, int) calls f(int, int), while setARAccountId(text)
		/// calls f(ibq41n).
		/// </summary>
		internal ibq41n getItemPriceLevelId(int p0) { return z(p0); }
		internal ibq41n getItemPriceLevelName(int p0) { return ad(p0); }
		internal int getItemQuantity(int p0) { return al(p0); }
		internal int getItemRate(int p0) { return aj(p0); }
		/// <summary>
		/// getItemRatePercent(int) calls l(int), setCustomerMessageName(text) calls l(ibq41n) and
		/// getSubtotal() calls l(). The argument type alone keeps these apart.
		/// </summary>
		internal int getItemRatePercent(int p0) { return l(p0); }
		internal ibq41n getItemServiceDate(int p0) { return x(p0); }
		internal ibq41n getItemTaxCodeId(int p0) { return ai(p0); }
		internal ibq41n getItemTaxCodeName(int p0) { return v(p0); }
		internal ibq41n getLinkedTxnAmount(int p0) { return s(p0); }
		internal int getLinkedTxnCount() { return an(); }
		internal ibq41n getLinkedTxnDate(int p0) { return aa(p0); }
		internal ibq41n getLinkedTxnId(int p0) { return ae(p0); }
		internal ibq41n getLinkedTxnLinkType(int p0) { return n(p0); }
		internal ibq41n getLinkedTxnRefNumber(int p0) { return o(p0); }
		internal ibq41n getLinkedTxnType(int p0) { return af(p0); }
		internal ibq41n getMemo() { return t(); }
		internal ibq41n getPONumber() { return e(); }
		internal ibq41n getQBAddRequestAggregate() { return a0(); }
		internal int getQBConnectionMode() { return bp(); }
		internal ibq41n getQBConnectionString() { return b2(); }
		internal ibq41n getQBOpenCompanyFile() { return bn(); }
		internal ibq41n getQBRequestId() { return bi(); }
		internal ibq41n getQBResponseAggregate() { return a6(); }
		internal ibq41n getQBXMLVersion() { return bz(); }
		internal ibq41n getRefId() { return y(); }
		internal ibq41n getRefNumber() { return u(); }
		internal ibq41n getSalesRepId() { return x(); }
		internal ibq41n getSalesRepName() { return w(); }
		/// <summary>
		/// getSalesTaxTotal, getSubtotal and getTotalAmount are read-only here. They return r(),
		/// l() and a() as ints, and none has a setter wrapper.
		/// </summary>
		internal int getSalesTaxTotal() { return r(); }
		internal ibq41n getShipDate() { return k(); }
		internal ibq41n getShipMethodId() { return ad(); }
		internal ibq41n getShipMethodName() { return o(); }
		internal ibq41n getShippingAddress() { return ak(); }
		internal int getSubtotal() { return l(); }
		internal ibq41n getTaxItemId() { return ag(); }
		internal ibq41n getTaxItemName() { return aa(); }
		internal ibq41n getTermsId() { return g(); }
		internal ibq41n getTermsName() { return f(); }
		internal ibq41n getTransactionDate() { return s(); }
		/// <summary>
		/// A setter rarely shares a letter with its getter in this class. getARAccountId calls j()
		/// but setARAccountId calls f(ibq41n); getCustomerId and setCustomerId are one of the few
		/// pairs that both use n.
		/// </summary>
		internal void setARAccountId(ibq41n p0) { f(p0); }
		internal void setARAccountName(ibq41n p0) { a(p0); }
		internal void setBillingAddress(ibq41n p0) { r(p0); }
		internal void setCustomerId(ibq41n p0) { n(p0); }
		internal void setCustomerMessageId(ibq41n p0) { v(p0); }
		internal void setCustomerMessageName(ibq41n p0) { l(p0); }
		internal void setCustomerName(ibq41n p0) { j(p0); }
		internal void setDueDate(ibq41n p0) { y(p0); }
		/// <summary>
		/// setItemAmount(int, int) calls e(int, int) and setTermsName(text) calls e(ibq41n).
		/// getPONumber calls the no-argument e().
		/// </summary>
		internal void setItemAmount(int p0, int p1) { e(p0, p1); }
		internal void setItemClassId(int p0, ibq41n p1) { n(p0, p1); }
		internal void setItemClassName(int p0, ibq41n p1) { k(p0, p1); }
		internal void setItemCount(int p0) { m(p0); }
		internal void setItemDescription(int p0, ibq41n p1) { j(p0, p1); }
		internal void setItemGroupId(int p0, ibq41n p1) { o(p0, p1); }
		internal void setItemGroupName(int p0, ibq41n p1) { w(p0, p1); }
		internal void setItemId(int p0, ibq41n p1) { l(p0, p1); }
		internal void setItemName(int p0, ibq41n p1) { t(p0, p1); }
		internal void setItemPriceLevelId(int p0, ibq41n p1) { i(p0, p1); }
		internal void setItemPriceLevelName(int p0, ibq41n p1) { p(p0, p1); }
		internal void setItemQuantity(int p0, int p1) { b(p0, p1); }
		internal void setItemRate(int p0, int p1) { c(p0, p1); }
		internal void setItemRatePercent(int p0, int p1) { f(p0, p1); }
		internal void setItemServiceDate(int p0, ibq41n p1) { s(p0, p1); }
		internal void setItemTaxCodeId(int p0, ibq41n p1) { v(p0, p1); }
		internal void setItemTaxCodeName(int p0, ibq41n p1) { q(p0, p1); }
		internal void setMemo(ibq41n p0) { s(p0); }
		internal void setPONumber(ibq41n p0) { d(p0); }
		internal void setQBConnectionMode(int p0) { an(p0); }
		internal void setQBConnectionString(ibq41n p0) { au(p0); }
		internal void setQBRequestId(ibq41n p0) { at(p0); }
		internal void setQBResponseAggregate(ibq41n p0) { db(p0); }
		internal void setQBXMLVersion(ibq41n p0) { ak(p0); }
		/// <summary>
		/// setRefNumber(text) goes to q(ibq41n) and setItemTaxCodeName(int, text) goes to q(int,
		/// ibq41n). getBillingAddress calls the no-argument q().
		/// </summary>
		internal void setRefNumber(ibq41n p0) { q(p0); }
		internal void setSalesRepId(ibq41n p0) { t(p0); }
		internal void setSalesRepName(ibq41n p0) { z(p0); }
		internal void setShipDate(ibq41n p0) { w(p0); }
		internal void setShipMethodId(ibq41n p0) { x(p0); }
		internal void setShipMethodName(ibq41n p0) { k(p0); }
		internal void setShippingAddress(ibq41n p0) { m(p0); }
		internal void setTaxItemId(ibq41n p0) { i(p0); }
		internal void setTaxItemName(ibq41n p0) { o(p0); }
		internal void setTermsId(ibq41n p0) { g(p0); }
		internal void setTermsName(ibq41n p0) { e(p0); }
		internal void setTransactionDate(ibq41n p0) { u(p0); }
		/// <summary>
		/// fireDefault returns c9(), the target the other engine classes reach under other names.
		/// </summary>
		internal bool fireDefault() { return c9(); }
		internal int getTotalAmount() { return a(); }
		internal void setIncludeLinkedTxns(bool p0) { c(p0); }
		internal void setIsPending(bool p0) { a(p0); }
		internal void setIsToBePrinted(bool p0) { b(p0); }
	}

	/// <summary>The members Purchaseorder calls on its engine, under the names Purchaseorder.cs uses.</summary>
	internal partial class PurchaseorderCore
	{
		/// <summary>
		/// PurchaseorderCore prefixes each operation with Do_, but forwards to the same letters as
		/// the other classes: Do_Add calls ai() and Do_Update calls aj(). It has no Cancel wrapper,
		/// so it never calls ao().
		/// </summary>
		internal ibq41n Do_AXMExport() { return ae(); }
		internal void Do_AXMImport(ibq41n p0) { am(p0); }
		internal void Do_Add() { ai(); }
		internal ibq41n Do_CheckRequestStatus(ibq41n p0) { return ar(p0); }
		internal void Do_CloseQBConnection() { b4(); }
		internal ibq41n Do_Config(ibq41n p0) { return bj(p0); }
		internal void Do_Delete() { a7(); }
		internal void Do_Get(ibq41n p0) { b(p0); }
		internal ibq41n Do_GetCustomField(ibq41n p0) { return al(p0); }
		internal void Do_OpenQBConnection() { b1(); }
		internal void Do_Reset() { da(); }
		internal void Do_SetCustomField(ibq41n p0, ibq41n p1) { b(p0, p1); }
		internal void Do_Update() { aj(); }
		internal void Do_WebExport() { a4(); }
		/// <summary>
		/// GetBypassEventThrow is this class's name for c9().
		/// </summary>
		internal bool GetBypassEventThrow() { return c9(); }
		internal bool GetIncludeLinkedTxns() { return ar(); }
		internal int GetItemAmount(int p0) { return ak(p0); }
		internal ibq41n GetItemClassId(int p0) { return ag(p0); }
		internal ibq41n GetItemClassName(int p0) { return w(p0); }
		internal int GetItemCount() { return am(); }
		internal ibq41n GetItemCustomerId(int p0) { return y(p0); }
		internal ibq41n GetItemCustomerName(int p0) { return ah(p0); }
		internal ibq41n GetItemDescription(int p0) { return am(p0); }
		internal ibq41n GetItemGroupId(int p0) { return r(p0); }
		internal ibq41n GetItemGroupName(int p0) { return k(p0); }
		internal ibq41n GetItemId(int p0) { return p(p0); }
		internal ibq41n GetItemName(int p0) { return u(p0); }
		internal int GetItemQuantity(int p0) { return al(p0); }
		/// <summary>
		/// GetItemRate(int) calls aj(int), an overload separate from the no-argument aj() behind
		/// Do_Update.
		/// </summary>
		internal int GetItemRate(int p0) { return aj(p0); }
		internal int GetItemRatePercent(int p0) { return l(p0); }
		internal ibq41n GetItemServiceDate(int p0) { return x(p0); }
		internal ibq41n GetLinkedTxnAmount(int p0) { return s(p0); }
		internal int GetLinkedTxnCount() { return an(); }
		internal ibq41n GetLinkedTxnDate(int p0) { return aa(p0); }
		internal ibq41n GetLinkedTxnId(int p0) { return ae(p0); }
		internal ibq41n GetLinkedTxnLinkType(int p0) { return n(p0); }
		internal ibq41n GetLinkedTxnRefNumber(int p0) { return o(p0); }
		internal ibq41n GetLinkedTxnType(int p0) { return af(p0); }
		internal ibq41n GetQBAddRequestAggregate() { return a0(); }
		internal int GetQBConnectionMode() { return bp(); }
		internal ibq41n GetQBConnectionString() { return b2(); }
		internal ibq41n GetQBOpenCompanyFile() { return bn(); }
		internal ibq41n GetQBRequestId() { return bi(); }
		internal ibq41n GetQBResponseAggregate() { return a6(); }
		internal ibq41n GetQBUpdateRequestAggregate() { return a3(); }
		internal ibq41n GetQBXMLVersion() { return bz(); }
		internal void SetIncludeLinkedTxns(bool p0) { c(p0); }
		internal void SetItemAmount(int p0, int p1) { e(p0, p1); }
		internal void SetItemClassId(int p0, ibq41n p1) { n(p0, p1); }
		internal void SetItemClassName(int p0, ibq41n p1) { k(p0, p1); }
		internal void SetItemCount(int p0) { m(p0); }
		internal void SetItemCustomerId(int p0, ibq41n p1) { u(p0, p1); }
		internal void SetItemCustomerName(int p0, ibq41n p1) { m(p0, p1); }
		internal void SetItemDescription(int p0, ibq41n p1) { j(p0, p1); }
		internal void SetItemGroupId(int p0, ibq41n p1) { o(p0, p1); }
		internal void SetItemGroupName(int p0, ibq41n p1) { w(p0, p1); }
		internal void SetItemId(int p0, ibq41n p1) { l(p0, p1); }
		internal void SetItemName(int p0, ibq41n p1) { t(p0, p1); }
		internal void SetItemQuantity(int p0, int p1) { b(p0, p1); }
		internal void SetItemRate(int p0, int p1) { c(p0, p1); }
		internal void SetItemRatePercent(int p0, int p1) { f(p0, p1); }
		internal void SetItemServiceDate(int p0, ibq41n p1) { s(p0, p1); }
		/// <summary>
		/// This class exposes SetQBConnectionMode as a plain method that passes the int to an(int).
		/// TimetrackingCore and DepositCore reach an only through an interface member.
		/// </summary>
		internal void SetQBConnectionMode(int p0) { an(p0); }
		internal void SetQBConnectionString(ibq41n p0) { au(p0); }
		internal void SetQBRequestId(ibq41n p0) { at(p0); }
		internal void SetQBResponseAggregate(ibq41n p0) { db(p0); }
		internal void SetQBXMLVersion(ibq41n p0) { ak(p0); }
		/// <summary>
		/// The header members below name their parameter value instead of p0, but they still
		/// forward it unchanged. Getters and setters cross letters: GetDueDate calls a(),
		/// SetDueDate calls k(ibq41n) and SetVendorName calls a(ibq41n).
		/// </summary>
		internal ibq41n GetDueDate() { return a(); }
		internal ibq41n GetExpectedDate() { return m(); }
		/// <summary>
		/// GetIsToBePrinted reads s() as a bool. SetTransactionDate(text) calls s(ibq41n),
		/// GetLinkedTxnAmount(int) calls s(int) and SetItemServiceDate(int, text) calls s(int,
		/// ibq41n).
		/// </summary>
		internal bool GetIsToBePrinted() { return s(); }
		internal ibq41n GetMemo() { return q(); }
		internal ibq41n GetRefId() { return r(); }
		internal ibq41n GetRefNumber() { return k(); }
		internal ibq41n GetShipMethodId() { return d(); }
		internal ibq41n GetShipMethodName() { return i(); }
		internal ibq41n GetShipToId() { return n(); }
		internal ibq41n GetShipToName() { return b(); }
		internal ibq41n GetShippingAddress() { return c(); }
		internal ibq41n GetTermsId() { return g(); }
		internal ibq41n GetTermsName() { return l(); }
		/// <summary>
		/// GetTotalAmount returns j() as an int and has no setter. SetExpectedDate(text) calls
		/// j(ibq41n), which is a different overload.
		/// </summary>
		internal int GetTotalAmount() { return j(); }
		internal ibq41n GetTransactionDate() { return f(); }
		internal ibq41n GetVendorAddress() { return p(); }
		internal ibq41n GetVendorId() { return h(); }
		internal ibq41n GetVendorMessage() { return o(); }
		internal ibq41n GetVendorName() { return e(); }
		internal void SetDueDate(ibq41n value) { k(value); }
		internal void SetExpectedDate(ibq41n value) { j(value); }
		/// <summary>
		/// SetIsToBePrinted(bool) binds to a(bool) and SetVendorName(text) binds to a(ibq41n). The
		/// parameter's static type is what keeps the two apart.
		/// </summary>
		internal void SetIsToBePrinted(bool value) { a(value); }
		internal void SetMemo(ibq41n value) { q(value); }
		internal void SetRefNumber(ibq41n value) { d(value); }
		internal void SetShipMethodId(ibq41n value) { h(value); }
		internal void SetShipMethodName(ibq41n value) { o(value); }
		internal void SetShipToId(ibq41n value) { e(value); }
		internal void SetShipToName(ibq41n value) { r(value); }
		internal void SetShippingAddress(ibq41n value) { l(value); }
		internal void SetTermsId(ibq41n value) { g(value); }
		internal void SetTermsName(ibq41n value) { m(value); }
		internal void SetTransactionDate(ibq41n value) { s(value); }
		internal void SetVendorAddress(ibq41n value) { n(value); }
		internal void SetVendorId(ibq41n value) { f(value); }
		internal void SetVendorMessage(ibq41n value) { i(value); }
		internal void SetVendorName(ibq41n value) { a(value); }
	}

	/// <summary>The members Deposit calls on its engine, under the names Deposit.cs uses.</summary>
	internal partial class DepositCore
	{
		/// <summary>
		/// DepositCore capitalises every wrapper and forwards the shared operations to the same
		/// letters as the other classes. It has no SetQBConnectionMode method, so an(int) is
		/// reached only through IQBConnection at the end of the file.
		/// </summary>
		internal ibq41n AXMExport() { return ae(); }
		internal void AXMImport(ibq41n p0) { am(p0); }
		internal void Add() { ai(); }
		internal void Cancel() { ao(); }
		internal ibq41n CheckRequestStatus(ibq41n p0) { return ar(p0); }
		internal void CloseQBConnection() { b4(); }
		internal ibq41n Config(ibq41n p0) { return bj(p0); }
		internal void Delete() { a7(); }
		internal void Get(ibq41n p0) { b(p0); }
		internal ibq41n GetCustomField(ibq41n p0) { return al(p0); }
		internal ibq41n GetQBAddRequestAggregate() { return a0(); }
		internal int GetQBConnectionMode() { return bp(); }
		internal ibq41n GetQBConnectionString() { return b2(); }
		internal ibq41n GetQBOpenCompanyFile() { return bn(); }
		internal ibq41n GetQBRequestId() { return bi(); }
		internal ibq41n GetQBResponseAggregate() { return a6(); }
		internal ibq41n GetQBXMLVersion() { return bz(); }
		internal void OpenQBConnection() { b1(); }
		internal void Reset() { da(); }
		internal void SetCustomField(ibq41n p0, ibq41n p1) { b(p0, p1); }
		internal void SetQBConnectionString(ibq41n p0) { au(p0); }
		internal void SetQBRequestId(ibq41n p0) { at(p0); }
		internal void SetQBResponseAggregate(ibq41n p0) { db(p0); }
		/// <summary>
		/// SuppressEventErrors is this class's name for c9().
		/// </summary>
		internal bool SuppressEventErrors() { return c9(); }
		internal void WebExport() { a4(); }
		/// <summary>
		/// GetDepositLineCount() calls i(), while SetDepositLineCount(int) calls j(int).
		/// SetCashBackAmount(int) and SetDepositToAccountName(text) both call i(value), which binds
		/// to i(int) and i(ibq41n) respectively.
		/// </summary>
		internal int GetDepositLineCount() { return i(); }
		internal ibq41n GetDepositToAccountId() { return c(); }
		internal ibq41n GetDepositToAccountName() { return g(); }
		internal ibq41n GetMemo() { return e(); }
		internal ibq41n GetRefId() { return m(); }
		internal ibq41n GetTransactionDate() { return d(); }
		/// <summary>
		/// GetTotalDeposit returns b() as an int and has no setter wrapper, so it is read-only from
		/// this layer.
		/// </summary>
		internal int GetTotalDeposit() { return b(); }
		internal ibq41n GetCashBackId() { return j(); }
		internal ibq41n GetCashBackAccountName() { return k(); }
		internal ibq41n GetCashBackAccountId() { return f(); }
		internal ibq41n GetCashBackMemo() { return l(); }
		/// <summary>
		/// GetCashBackAmount reads h() as an int, while SetCashBackAmount writes through i(int).
		/// GetDepositLineEntityName(int) calls h(int).
		/// </summary>
		internal int GetCashBackAmount() { return h(); }
		internal void SetDepositToAccountId(ibq41n value) { a(value); }
		internal void SetDepositToAccountName(ibq41n value) { i(value); }
		internal void SetMemo(ibq41n value) { e(value); }
		internal void SetTransactionDate(ibq41n value) { h(value); }
		internal void SetCashBackAccountName(ibq41n value) { d(value); }
		internal void SetCashBackAccountId(ibq41n value) { g(value); }
		internal void SetCashBackMemo(ibq41n value) { f(value); }
		internal void SetCashBackAmount(int value) { i(value); }
		internal void SetDepositLineCount(int value) { j(value); }
		/// <summary>
		/// SetQBXMLVersion forwards to ak(ibq41n), the target that every class in this file uses
		/// for its version setter.
		/// </summary>
		internal void SetQBXMLVersion(ibq41n value) { ak(value); }
		/// <summary>
		/// Deposit-line getters take only the line index, so GetDepositLineMemo(0) calls l(0). The
		/// matching setters take (index, value) and go to two-argument overloads such as j(int,
		/// ibq41n).
		/// </summary>
		internal ibq41n GetDepositLinePaymentId(int index) { return e(index); }
		internal ibq41n GetDepositLineId(int index) { return g(index); }
		internal ibq41n GetDepositLineEntityName(int index) { return h(index); }
		internal ibq41n GetDepositLineEntityId(int index) { return f(index); }
		internal ibq41n GetDepositLineAccountName(int index) { return m(index); }
		internal ibq41n GetDepositLineAccountId(int index) { return k(index); }
		internal ibq41n GetDepositLineMemo(int index) { return l(index); }
		internal ibq41n GetDepositLineCheckNumber(int index) { return c(index); }
		internal ibq41n GetDepositLinePaymentMethodName(int index) { return b(index); }
		internal ibq41n GetDepositLinePaymentMethodId(int index) { return d(index); }
		internal ibq41n GetDepositLineClassName(int index) { return n(index); }
		internal ibq41n GetDepositLineClassId(int index) { return a(index); }
		/// <summary>
		/// GetDepositLineAmount(int) returns o(int) as an int. Its setter,
		/// SetDepositLineAmount(int, int), calls a(int, int), while
		/// SetDepositLinePaymentMethodName(int, text) calls a(int, ibq41n).
		/// </summary>
		internal int GetDepositLineAmount(int index) { return o(index); }
		internal void SetDepositLinePaymentId(int index, ibq41n value) { e(index, value); }
		internal void SetDepositLineEntityName(int index, ibq41n value) { h(index, value); }
		/// <summary>
		/// SetDepositLineEntityId(int, text) calls c(int, ibq41n), but GetDepositLineEntityId(int)
		/// calls f(int). Index-based getters and setters pair no more reliably than the header
		/// ones.
		/// </summary>
		internal void SetDepositLineEntityId(int index, ibq41n value) { c(index, value); }
		internal void SetDepositLineAccountName(int index, ibq41n value) { b(index, value); }
		internal void SetDepositLineAccountId(int index, ibq41n value) { i(index, value); }
		internal void SetDepositLineMemo(int index, ibq41n value) { j(index, value); }
		internal void SetDepositLineCheckNumber(int index, ibq41n value) { g(index, value); }
		internal void SetDepositLinePaymentMethodName(int index, ibq41n value) { a(index, value); }
		internal void SetDepositLinePaymentMethodId(int index, ibq41n value) { f(index, value); }
		internal void SetDepositLineClassName(int index, ibq41n value) { d(index, value); }
		internal void SetDepositLineClassId(int index, ibq41n value) { k(index, value); }
		internal void SetDepositLineAmount(int index, int value) { a(index, value); }
	}

	/// <summary>The members Timetracking calls on its engine, under the names Timetracking.cs uses.</summary>
	internal partial class TimetrackingCore
	{
		/// <summary>
		/// TimetrackingCore has no Cancel, Update or plain connection-mode setter. Its shared
		/// operations forward to the same letters as the other classes.
		/// </summary>
		internal ibq41n AXMExport() { return ae(); }
		internal void AXMImport(ibq41n p0) { am(p0); }
		internal void Add() { ai(); }
		internal ibq41n CheckRequestStatus(ibq41n p0) { return ar(p0); }
		internal void CloseQBConnection() { b4(); }
		internal void Delete() { a7(); }
		internal void Get(ibq41n p0) { b(p0); }
		internal ibq41n GetCustomField(ibq41n p0) { return al(p0); }
		internal void OpenQBConnection() { b1(); }
		internal void Reset() { da(); }
		internal void SetCustomField(ibq41n p0, ibq41n p1) { b(p0, p1); }
		internal void WebExport() { a4(); }
		internal ibq41n config(ibq41n p0) { return bj(p0); }
		internal ibq41n getQBAddRequestAggregate() { return a0(); }
		internal int getQBConnectionMode() { return bp(); }
		internal ibq41n getQBConnectionString() { return b2(); }
		internal ibq41n getQBOpenCompanyFile() { return bn(); }
		internal ibq41n getQBRequestId() { return bi(); }
		internal ibq41n getQBResponseAggregate() { return a6(); }
		internal ibq41n getQBXMLVersion() { return bz(); }
		/// <summary>
		/// isEventErrorIgnored is this class's name for c9().
		/// </summary>
		internal bool isEventErrorIgnored() { return c9(); }
		internal void setQBConnectionString(ibq41n p0) { au(p0); }
		internal void setQBRequestId(ibq41n p0) { at(p0); }
		internal void setQBResponseAggregate(ibq41n p0) { db(p0); }
		internal void setQBXMLVersion(ibq41n p0) { ak(p0); }
		internal ibq41n getCustomerId() { return j(); }
		internal ibq41n getCustomerName() { return m(); }
		/// <summary>
		/// getDuration returns text from l(), and setDuration passes text to h(ibq41n). The
		/// duration is neither parsed nor formatted at this layer.
		/// </summary>
		internal ibq41n getDuration() { return l(); }
		internal ibq41n getEmployeeId() { return n(); }
		internal ibq41n getEmployeeName() { return a(); }
		/// <summary>
		/// getIsBillable reads h() and getIsBilled reads k(), both as bools. Only isBillable has a
		/// setter, a(bool), which shares its letter with setEmployeeName's a(ibq41n).
		/// </summary>
		internal bool getIsBillable() { return h(); }
		internal bool getIsBilled() { return k(); }
		internal ibq41n getNotes() { return e(); }
		internal ibq41n getPayrollWageItemId() { return g(); }
		internal ibq41n getPayrollWageItemName() { return i(); }
		internal ibq41n getRefId() { return c(); }
		internal ibq41n getServiceItemId() { return f(); }
		internal ibq41n getServiceItemName() { return b(); }
		internal ibq41n getTransactionDate() { return d(); }
		internal void setCustomerId(ibq41n value) { g(value); }
		internal void setCustomerName(ibq41n value) { m(value); }
		internal void setDuration(ibq41n value) { h(value); }
		internal void setEmployeeId(ibq41n value) { k(value); }
		internal void setEmployeeName(ibq41n value) { a(value); }
		internal void setIsBillable(bool value) { a(value); }
		internal void setNotes(ibq41n value) { i(value); }
		internal void setPayrollWageItemId(ibq41n value) { f(value); }
		internal void setPayrollWageItemName(ibq41n value) { e(value); }
		internal void setServiceItemId(ibq41n value) { d(value); }
		internal void setServiceItemName(ibq41n value) { l(value); }
		internal void setTransactionDate(ibq41n value) { j(value); }
	}

	/// <summary>The members Account calls on its engine, under the names Account.cs uses.</summary>
	internal partial class AccountEngine
	{
		/// <summary>
		/// AccountEngine is the only class here with a GetByName wrapper, which calls c(ibq41n). It
		/// exposes the record's values as C# properties rather than get/set method pairs.
		/// </summary>
		internal ibq41n AXMExport() { return ae(); }
		internal void AXMImport(ibq41n p0) { am(p0); }
		internal void Add() { ai(); }
		internal ibq41n CheckRequestStatus(ibq41n p0) { return ar(p0); }
		internal void CloseQBConnection() { b4(); }
		internal ibq41n Config(ibq41n p0) { return bj(p0); }
		internal void Delete() { a7(); }
		internal void Get(ibq41n p0) { b(p0); }
		internal void GetByName(ibq41n p0) { c(p0); }
		internal ibq41n GetCustomField(ibq41n p0) { return al(p0); }
		internal void OpenQBConnection() { b1(); }
		internal void Reset() { da(); }
		internal void SetCustomField(ibq41n p0, ibq41n p1) { b(p0, p1); }
		internal void WebExport() { a4(); }
		/// <summary>
		/// fireThrow is this class's name for c9().
		/// </summary>
		internal bool fireThrow() { return c9(); }
		/// <summary>
		/// The connection mode is a pair of plain methods here, forwarding to an(int) and bp().
		/// </summary>
		internal void setQBConnectionMode(int p0) { an(p0); }
		internal int getQBConnectionMode() { return bp(); }
		/// <summary>
		/// RefId, Balance, QBAddRequestAggregate and QBOpenCompanyFile have only a get accessor, so
		/// assigning to them does not compile.
		/// </summary>
		internal ibq41n RefId { get { return j(); } }
		/// <summary>
		/// IsActive, AccountNumber and AccountType all set through a(value), with bool, ibq41n and
		/// int arguments. The property's type decides which a overload each setter calls, and
		/// BankNumber's getter uses yet another, the no-argument a().
		/// </summary>
		internal bool IsActive { get { return g(); } set { a(value); } }
		internal ibq41n ParentName { get { return i(); } set { e(value); } }
		internal ibq41n ParentId { get { return l(); } set { h(value); } }
		internal ibq41n AccountName { get { return k(); } set { d(value); } }
		internal ibq41n AccountNumber { get { return e(); } set { a(value); } }
		internal ibq41n BankNumber { get { return a(); } set { i(value); } }
		internal int Balance { get { return d(); } }
		/// <summary>
		/// OpeningBalance reads b() and writes b(int), one of the few properties whose getter and
		/// setter share a letter. Description, by contrast, reads h() and writes f(ibq41n).
		/// </summary>
		internal int OpeningBalance { get { return b(); } set { b(value); } }
		internal ibq41n OpeningBalanceDate { get { return c(); } set { g(value); } }
		internal ibq41n Description { get { return h(); } set { f(value); } }
		internal int AccountType { get { return f(); } set { a(value); } }
		internal ibq41n QBAddRequestAggregate { get { return a0(); } }
		internal ibq41n QBConnectionString { get { return b2(); } set { au(value); } }
		internal ibq41n QBOpenCompanyFile { get { return bn(); } }
		internal ibq41n QBRequestId { get { return bi(); } set { at(value); } }
		internal ibq41n QBResponseAggregate { get { return a6(); } set { db(value); } }
		internal ibq41n QBXMLVersion { get { return bz(); } set { ak(value); } }
	}

	/// <summary>The fields of the vendor-transaction base under the names VendorcreditCore.cs uses.</summary>
	internal partial class VendorcreditCore
	{
		/// <summary>
		/// Each property returns its backing field as is. Only nw has a setter, so it is the only
		/// one through which a stored field can be reassigned.
		/// </summary>
		internal TextField np { get { return idField; } }
		internal TextField nr { get { return timeCreatedField; } }
		internal TextField ns { get { return timeModifiedField; } }
		internal TextField nt { get { return editSequenceField; } }
		internal IntField nq { get { return txnNumberField; } }
		internal DateField nu { get { return txnDateField; } }
		/// <summary>
		/// Assigning nw stores the given MoneyField in amountField. The setter does no check, so
		/// whatever is passed, null included, is stored.
		/// </summary>
		internal MoneyField nw { get { return amountField; } set { amountField = value; } }
		internal TextField nx { get { return refNumberField; } }
		internal TextField nv { get { return memoField; } }
		internal ExpenseLineList ny { get { return expensesField; } }
	}

	/// <summary>The line interfaces Vendorcredit casts its engine to.</summary>
	internal partial class VendorcreditCore : IExpenseLines, IItemLines
	{
		/// <summary>
		/// Explicit interface members can be called only through an IExpenseLines or IItemLines
		/// reference. Code holding a VendorcreditCore variable must convert it to the interface
		/// type before calling them.
		/// </summary>
		int IExpenseLines.getExpenseAmount(int index) { return g(index); }
		ibq41n IExpenseLines.getExpenseCustomerName(int index) { return f(index); }
		ibq41n IExpenseLines.getExpenseBillableStatus(int index) { return h(index); }
		/// <summary>
		/// setItemAmount(0, 500) calls e(0, 500), which binds to e(int, int). That is not the
		/// e(int, ibq41n) behind setExpenseBillableStatus.
		/// </summary>
		void IItemLines.setItemAmount(int index, int value) { e(index, value); }
		void IItemLines.setItemCost(int index, int value) { g(index, value); }
		/// <summary>
		/// getItemGroupName calls k(int). The named setItemClassName(int, text) calls k(int,
		/// ibq41n), and setMemo calls k(ibq41n).
		/// </summary>
		ibq41n IItemLines.getItemGroupName(int index) { return k(index); }
		void IItemLines.setItemQuantity(int index, int value) { b(index, value); }
	}

	/// <summary>The connection interface Timetracking casts its engine to.</summary>
	internal partial class TimetrackingCore : QBConnectionBase
	{
		/// <summary>
		/// This explicit member is TimetrackingCore's only route to an(int) in this file. A caller
		/// must hold the object as a QBConnectionBase to use it.
		/// </summary>
		void QBConnectionBase.setQBConnectionMode(int mode) { an(mode); }
	}

	/// <summary>The connection interface Deposit casts its engine to.</summary>
	internal partial class DepositCore : IQBConnection
	{
		/// <summary>
		/// DepositCore likewise reaches an(int) only through this IQBConnection member. A call on a
		/// DepositCore-typed variable needs a conversion to IQBConnection first.
		/// </summary>
		void IQBConnection.SetQBConnectionMode(int mode) { an(mode); }
	}
}
