/*
 * Exposes the merchant-service engine's descriptive methods under short names, and every member
 * only forwards one call to the same engine state. Getter and setter names seldom match for one
 * property, and a name shared by a getter and a setter overload often touches two different
 * properties, so check the target before changing a caller. Most members read or write stored
 * values, but several start a network request.
 */
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>The merchant-service engine's members under the names Qbmsauthorize calls.</summary>
	internal partial class QBMerchantSvcsEngine
	{
		internal ibq41n ab() { return GetApplicationId(); }
		internal void x(ibq41n value) { SetApplicationId(value); }
		internal ibq41n p() { return GetApplicationLogin(); }
		internal void l(ibq41n value) { SetApplicationLogin(value); }
		internal ibq41n am() { return GetApplicationVersion(); }
		internal void aj(ibq41n value) { SetApplicationVersion(value); }
		/// <summary>
		/// r() reads CardExpMonth, while the overload r(value) below sets NameOnCard.
		/// </summary>
		internal ibq41n r() { return GetCardExpMonth(); }
		/// <summary>
		/// Goes through the month validation, so it can throw error 501 or a parse exception, and
		/// it stores a two-digit form.
		/// </summary>
		internal void ao(ibq41n value) { SetCardExpMonth(value); }
		internal ibq41n n() { return GetCardExpYear(); }
		/// <summary>
		/// Rejects any non-empty value whose length is not 4 with error 501.
		/// </summary>
		internal void ac(ibq41n value) { SetCardExpYear(value); }
		internal ibq41n o() { return GetCardNumber(); }
		internal void s(ibq41n value) { SetCardNumber(value); }
		internal ibq41n an() { return GetCardSecurityCode(); }
		internal void af(ibq41n value) { SetCardSecurityCode(value); }
		internal ibq41n aa() { return GetCommercialCardCode(); }
		internal void k(ibq41n value) { SetCommercialCardCode(value); }
		internal ibq41n av() { return GetConnectionTicket(); }
		internal void ag(ibq41n value) { SetConnectionTicket(value); }
		/// <summary>
		/// ag() builds a result XML fragment from current values rather than reading one field;
		/// ag(value) above sets the connection ticket.
		/// </summary>
		internal ibq41n ag() { return BuildTxnInfoXml(); }
		internal ibq41n j() { return GetUserData(); }
		internal void h(ibq41n value) { SetUserData(value); }
		internal ibq41n i() { return GetNameOnCard(); }
		internal void r(ibq41n value) { SetNameOnCard(value); }
		internal ibq41n w() { return GetPostalCode(); }
		internal void j(ibq41n value) { SetPostalCode(value); }
		internal ibq41n t() { return GetAvsStreet(); }
		internal void ap(ibq41n value) { SetAvsStreet(value); }
		internal ibq41n a1() { return GetAvsZip(); }
		internal void m(ibq41n value) { SetAvsZip(value); }
		internal ibq41n ao() { return GetAuthorizationCode(); }
		internal void y(ibq41n value) { SetAuthorizationCode(value); }
		internal ibq41n k() { return GetTxnAuthorizationStamp(); }
		internal void am(ibq41n value) { SetTxnAuthorizationStamp(value); }
		internal ibq41n ak() { return GetTxnAuthorizationTime(); }
		internal void aa(ibq41n value) { SetTxnAuthorizationTime(value); }
		internal void f(ibq41n value) { SetReconBatchId(value); }
		internal ibq41n @as() { return GetReconBatchId(); }
		internal ibq41n ap() { return GetCardSecurityCodeMatch(); }
		internal void i(ibq41n value) { SetCardSecurityCodeMatch(value); }
		/// <summary>
		/// x() reads the result code, while x(value) sets the application id.
		/// </summary>
		internal ibq41n x() { return GetResultCode(); }
		internal void v(ibq41n value) { SetResultCode(value); }
		internal ibq41n v() { return GetPaymentGroupingCode(); }
		internal void u(ibq41n value) { SetPaymentGroupingCode(value); }
		internal ibq41n a0() { return GetMerchantAccountNumber(); }
		internal void ah(ibq41n value) { SetMerchantAccountNumber(value); }
		internal ibq41n l() { return GetResultMessage(); }
		internal void z(ibq41n value) { SetResultMessage(value); }
		internal ibq41n u() { return GetPaymentStatus(); }
		internal void ae(ibq41n value) { SetPaymentStatus(value); }
		internal ibq41n az() { return GetTransactionId(); }
		internal void an(ibq41n value) { SetTransactionId(value); }
		internal ibq41n q() { return GetSalesTaxAmount(); }
		internal void o(ibq41n value) { SetSalesTaxAmount(value); }
		internal ibq41n au() { return GetSessionTicket(); }
		internal void q(ibq41n value) { SetSessionTicket(value); }
		internal ibq41n ay() { return GetCardAddress(); }
		internal void al(ibq41n value) { SetCardAddress(value); }
		internal ibq41n aw() { return GetAmount(); }
		internal void n(ibq41n value) { SetAmount(value); }
		/// <summary>
		/// t and g send requests: t(value) passes an authorization code to VoiceAuthorize and
		/// g(value) passes a transaction id to VoidTransaction.
		/// </summary>
		internal void t(ibq41n value) { VoiceAuthorize(value); }
		internal void g(ibq41n value) { VoidTransaction(value); }
		internal bool ad() { return IsECommerce(); }
		internal void b(bool value) { SetECommerce(value); }
		internal bool z() { return IsRecurring(); }
		internal void a(bool value) { SetRecurring(value); }
		/// <summary>
		/// These four each clear earlier results and send a request; the two-argument a also
		/// overwrites the stored amount with captureAmount.
		/// </summary>
		internal void at() { Authorize(); }
		internal void s() { Charge(); }
		internal void a(ibq41n transId, ibq41n captureAmount) { Capture(transId, captureAmount); }
		internal void ar() { Refund(); }
	}
}
