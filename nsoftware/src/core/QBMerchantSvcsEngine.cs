/*
 * Talks to a merchant card-processing service by posting XML over HTTP through the HttpEngine
 * base. Callers set card, amount and application values through setters; each operation
 * (Authorize, Charge, Capture, VoidTransaction, Refund, VoiceAuthorize) clears the previous
 * results, builds a signon block through AppendSignon, appends its own message and hands the text
 * to SendRequest. AppendSignon may first run a separate request to obtain a session ticket, which
 * is kept and reused by later operations. SendRequest posts the text, parses the reply into one
 * shared XmlParser, checks status attributes and fills the result fields the getters expose.
 */
namespace nsoftware.core {
    internal partial class QBMerchantSvcsEngine : HttpEngine {
        /// <summary>
        /// Input values set by callers; they persist across operations until changed or until
        /// Reset, except that Refund and Capture overwrite some of them.
        /// </summary>
        private nsoftware.core.j2cs.JString applicationId;
        private nsoftware.core.j2cs.JString applicationLogin;
        private nsoftware.core.j2cs.JString applicationVersion;
        private nsoftware.core.j2cs.JString cardExpMonth;
        private nsoftware.core.j2cs.JString cardExpYear;
        private nsoftware.core.j2cs.JString cardNumber;
        private nsoftware.core.j2cs.JString cardSecurityCode;
        private nsoftware.core.j2cs.JString commercialCardCode;
        private nsoftware.core.j2cs.JString nameOnCard;
        private nsoftware.core.j2cs.JString postalCode;
        private nsoftware.core.j2cs.JString salesTaxAmount;
        /// <summary>
        /// Together with sessionTicket and connectionTicket this decides in AppendSignon how a
        /// session ticket is obtained.
        /// </summary>
        private nsoftware.core.j2cs.JString preliminarySessionTicket;
        private nsoftware.core.j2cs.JString sessionTicket;
        private nsoftware.core.j2cs.JString connectionTicket;
        private nsoftware.core.j2cs.JString cardAddress;
        private nsoftware.core.j2cs.JString amount;
        private nsoftware.core.j2cs.JString userField;
        private nsoftware.core.j2cs.JString userData;
        /// <summary>
        /// Both addresses are set by Reset and can be changed through Config.
        /// </summary>
        private nsoftware.core.j2cs.JString serverUrl;
        private nsoftware.core.j2cs.JString sessionTicketUpdateUrl;
        /// <summary>
        /// One parser instance serves every request, so parsed reply data is only valid until the
        /// next request resets it.
        /// </summary>
        private XmlParser xml;
        /// <summary>
        /// Raw reply text of the last request; blanked at the start of each send and by
        /// ClearResults.
        /// </summary>
        private nsoftware.core.j2cs.JString responseXml;
        /// <summary>
        /// Result fields filled by ReadTransactionResult from the reply and blanked by ClearResults
        /// at the start of each operation.
        /// </summary>
        private nsoftware.core.j2cs.JString authorizationCode;
        private nsoftware.core.j2cs.JString txnAuthorizationStamp;
        private nsoftware.core.j2cs.JString txnAuthorizationTime;
        private nsoftware.core.j2cs.JString avsStreet;
        private nsoftware.core.j2cs.JString avsZip;
        private nsoftware.core.j2cs.JString reconBatchId;
        private nsoftware.core.j2cs.JString cardSecurityCodeMatch;
        private nsoftware.core.j2cs.JString paymentGroupingCode;
        private nsoftware.core.j2cs.JString merchantAccountNumber;
        private nsoftware.core.j2cs.JString paymentStatus;
        private nsoftware.core.j2cs.JString transactionId;
        private nsoftware.core.j2cs.JString resultMessage;
        private nsoftware.core.j2cs.JString resultCode;
        /// <summary>
        /// Stays null unless the constructor's owner is a ComponentOwner; while null, status and
        /// warning events are dropped.
        /// </summary>
        private ComponentOwner owner = null;
        /// <summary>
        /// This initial value is replaced when the constructor calls Reset.
        /// </summary>
        private nsoftware.core.j2cs.JString dtdUrl = nsoftware.core.j2cs.JString.Of("http://merchantaccount.ptc.quickbooks.com/dtds/qbmsxml10.dtd");
        /// <summary>
        /// Changed only through Config; when true, masked request and reply text are sent out as
        /// status events.
        /// </summary>
        private bool debugTrace = false;
        /// <summary>
        /// Every card message writes IsECommerce from this flag, as true or false.
        /// </summary>
        private bool isECommerce = true;
        /// <summary>
        /// Written to the request only when true; Refund turns it off.
        /// </summary>
        private bool isRecurring = false;
        /// <summary>
        /// Creates the shared parser and then runs Reset; a ComponentException from either is
        /// caught, so construction finishes even if some fields keep their initial values.
        /// </summary>
        public QBMerchantSvcsEngine(object owner, object parent) : base(owner, parent) {
            if (owner is ComponentOwner) {
                this.owner = (ComponentOwner)owner;
            }
            try {
                xml = new XmlParser(null, this);
                Reset();
            } catch (ComponentException) {
            }
        }
        /// <summary>
        /// Restores every input to its default and blanks the results. The server, DTD and
        /// ticket-update addresses return to built-in values, ApplicationVersion becomes 1.0,
        /// ECommerce true and Recurring false. All three tickets are cleared, so the next operation
        /// must obtain a new session ticket. ClearResults relies on the parser created in the
        /// constructor.
        /// </summary>
        public void Reset() {
            debugTrace = false;
            base.Perform(4);
            SetServer(nsoftware.core.j2cs.JString.Of("https://merchantaccount.quickbooks.com/j/AppGateway"));
            dtdUrl = nsoftware.core.j2cs.JString.Of("http://merchantaccount.quickbooks.com/dtds/qbmsxml10.dtd");
            sessionTicketUpdateUrl = nsoftware.core.j2cs.JString.Of("https://login.quickbooks.com/j/qbn/sdkapp/connauth");
            SetApplicationId(nsoftware.core.j2cs.JString.Of(""));
            SetApplicationLogin(nsoftware.core.j2cs.JString.Of(""));
            SetApplicationVersion(nsoftware.core.j2cs.JString.Of("1.0"));
            SetCardExpMonth(nsoftware.core.j2cs.JString.Of(""));
            SetCardExpYear(nsoftware.core.j2cs.JString.Of(""));
            SetCardNumber(nsoftware.core.j2cs.JString.Of(""));
            SetCardSecurityCode(nsoftware.core.j2cs.JString.Of(""));
            SetCommercialCardCode(nsoftware.core.j2cs.JString.Of(""));
            SetNameOnCard(nsoftware.core.j2cs.JString.Of(""));
            SetPostalCode(nsoftware.core.j2cs.JString.Of(""));
            SetSalesTaxAmount(nsoftware.core.j2cs.JString.Of(""));
            SetPreliminarySessionTicket(nsoftware.core.j2cs.JString.Of(""));
            SetSessionTicket(nsoftware.core.j2cs.JString.Of(""));
            SetConnectionTicket(nsoftware.core.j2cs.JString.Of(""));
            SetCardAddress(nsoftware.core.j2cs.JString.Of(""));
            SetAmount(nsoftware.core.j2cs.JString.Of(""));
            ClearResults();
            SetECommerce(true);
            this.SetRecurring(false);
            SetUserField(nsoftware.core.j2cs.JString.Of(""));
            SetUserData(nsoftware.core.j2cs.JString.Of(""));
        }
        public void SetApplicationId(nsoftware.core.j2cs.JString value) {
            applicationId = value;
        }
        public void SetApplicationLogin(nsoftware.core.j2cs.JString value) {
            applicationLogin = value;
        }
        public void SetApplicationVersion(nsoftware.core.j2cs.JString value) {
            applicationVersion = value;
        }
        /// <summary>
        /// Empty input clears the month. Otherwise the text is parsed as an integer, so non-numeric
        /// text makes int.Parse throw a FormatException, and values outside 1 to 12 throw error
        /// 501. The stored form always has two digits: 7 becomes 07, and 012 parses to 12 and is
        /// stored as 12.
        /// </summary>
        public void SetCardExpMonth(nsoftware.core.j2cs.JString value) {
            if (value.Length() == 0) {
                cardExpMonth = nsoftware.core.j2cs.JString.Of("");
            } else {
                int month = int.Parse(nsoftware.core.j2cs.JString.Str(value));
                if (month < 1 || month > 12) {
                    throw new ComponentException(501, nsoftware.core.j2cs.JString.Of("Out of range (CardExpMonth must be between 01 and 12)."));
                }
                if (month < 10) {
                    cardExpMonth = nsoftware.core.j2cs.JString.Of("0" + month);
                } else {
                    cardExpMonth = nsoftware.core.j2cs.JString.Of(month.ToString());
                }
            }
        }
        /// <summary>
        /// Empty input clears the year; any other value must be exactly four characters or error
        /// 501 is thrown. Only the length is checked, so 2030 passes and 30 is rejected.
        /// </summary>
        public void SetCardExpYear(nsoftware.core.j2cs.JString value) {
            if (value.Length() == 0) {
                cardExpYear = nsoftware.core.j2cs.JString.Of("");
            } else {
                if (value.Length() != 4) {
                    throw new ComponentException(501, nsoftware.core.j2cs.JString.Of("Must enter a 4-digit expiration year."));
                }
                cardExpYear = nsoftware.core.j2cs.JString.Concat(nsoftware.core.j2cs.JString.Of(""), value);
            }
        }
        public void SetCardNumber(nsoftware.core.j2cs.JString value) {
            cardNumber = value;
        }
        public void SetCardSecurityCode(nsoftware.core.j2cs.JString value) {
            cardSecurityCode = value;
        }
        public void SetCommercialCardCode(nsoftware.core.j2cs.JString value) {
            commercialCardCode = value;
        }
        public void SetNameOnCard(nsoftware.core.j2cs.JString value) {
            nameOnCard = value;
        }
        public void SetPostalCode(nsoftware.core.j2cs.JString value) {
            postalCode = value;
        }
        public void SetSalesTaxAmount(nsoftware.core.j2cs.JString value) {
            salesTaxAmount = value;
        }
        public void SetPreliminarySessionTicket(nsoftware.core.j2cs.JString value) {
            preliminarySessionTicket = value;
        }
        public void SetSessionTicket(nsoftware.core.j2cs.JString value) {
            sessionTicket = value;
        }
        public void SetConnectionTicket(nsoftware.core.j2cs.JString value) {
            connectionTicket = value;
        }
        public void SetCardAddress(nsoftware.core.j2cs.JString value) {
            cardAddress = value;
        }
        public void SetAmount(nsoftware.core.j2cs.JString value) {
            amount = value;
        }
        public void SetServer(nsoftware.core.j2cs.JString value) {
            serverUrl = value;
        }
        public void SetUserField(nsoftware.core.j2cs.JString value) {
            userField = value;
        }
        public void SetUserData(nsoftware.core.j2cs.JString value) {
            userData = value;
        }
        public void SetECommerce(bool value) {
            isECommerce = value;
        }
        public void SetRecurring(bool value) {
            isRecurring = value;
        }
        public void SetAuthorizationCode(nsoftware.core.j2cs.JString value) {
            authorizationCode = value;
        }
        public void SetTxnAuthorizationStamp(nsoftware.core.j2cs.JString value) {
            txnAuthorizationStamp = value;
        }
        public void SetTxnAuthorizationTime(nsoftware.core.j2cs.JString value) {
            txnAuthorizationTime = value;
        }
        public void SetAvsStreet(nsoftware.core.j2cs.JString value) {
            avsStreet = value;
        }
        public void SetAvsZip(nsoftware.core.j2cs.JString value) {
            avsZip = value;
        }
        public void SetReconBatchId(nsoftware.core.j2cs.JString value) {
            reconBatchId = value;
        }
        public void SetCardSecurityCodeMatch(nsoftware.core.j2cs.JString value) {
            cardSecurityCodeMatch = value;
        }
        public void SetPaymentGroupingCode(nsoftware.core.j2cs.JString value) {
            paymentGroupingCode = value;
        }
        public void SetMerchantAccountNumber(nsoftware.core.j2cs.JString value) {
            merchantAccountNumber = value;
        }
        public void SetPaymentStatus(nsoftware.core.j2cs.JString value) {
            paymentStatus = value;
        }
        public void SetTransactionId(nsoftware.core.j2cs.JString value) {
            transactionId = value;
        }
        public void SetResultMessage(nsoftware.core.j2cs.JString value) {
            resultMessage = value;
        }
        public void SetResultCode(nsoftware.core.j2cs.JString value) {
            resultCode = value;
        }
        public nsoftware.core.j2cs.JString GetApplicationId() {
            nsoftware.core.j2cs.JString value = applicationId;
            return value;
        }
        public nsoftware.core.j2cs.JString GetApplicationLogin() {
            nsoftware.core.j2cs.JString value = applicationLogin;
            return value;
        }
        public nsoftware.core.j2cs.JString GetApplicationVersion() {
            nsoftware.core.j2cs.JString value = applicationVersion;
            return value;
        }
        public nsoftware.core.j2cs.JString GetCardExpMonth() {
            nsoftware.core.j2cs.JString value = cardExpMonth;
            return value;
        }
        public nsoftware.core.j2cs.JString GetCardExpYear() {
            nsoftware.core.j2cs.JString value = cardExpYear;
            return value;
        }
        public nsoftware.core.j2cs.JString GetCardNumber() {
            nsoftware.core.j2cs.JString value = cardNumber;
            return value;
        }
        public nsoftware.core.j2cs.JString GetCardSecurityCode() {
            nsoftware.core.j2cs.JString value = cardSecurityCode;
            return value;
        }
        public nsoftware.core.j2cs.JString GetCommercialCardCode() {
            nsoftware.core.j2cs.JString value = commercialCardCode;
            return value;
        }
        public nsoftware.core.j2cs.JString GetNameOnCard() {
            nsoftware.core.j2cs.JString value = nameOnCard;
            return value;
        }
        public nsoftware.core.j2cs.JString GetPostalCode() {
            nsoftware.core.j2cs.JString value = postalCode;
            return value;
        }
        public nsoftware.core.j2cs.JString GetSalesTaxAmount() {
            nsoftware.core.j2cs.JString value = salesTaxAmount;
            return value;
        }
        public nsoftware.core.j2cs.JString GetPreliminarySessionTicket() {
            nsoftware.core.j2cs.JString value = preliminarySessionTicket;
            return value;
        }
        public nsoftware.core.j2cs.JString GetSessionTicket() {
            nsoftware.core.j2cs.JString value = sessionTicket;
            return value;
        }
        public nsoftware.core.j2cs.JString GetConnectionTicket() {
            nsoftware.core.j2cs.JString value = connectionTicket;
            return value;
        }
        public nsoftware.core.j2cs.JString GetCardAddress() {
            nsoftware.core.j2cs.JString value = cardAddress;
            return value;
        }
        public nsoftware.core.j2cs.JString GetAmount() {
            nsoftware.core.j2cs.JString value = amount;
            return value;
        }
        public nsoftware.core.j2cs.JString GetServer() {
            nsoftware.core.j2cs.JString value = serverUrl;
            return value;
        }
        public nsoftware.core.j2cs.JString GetUserData() {
            nsoftware.core.j2cs.JString value = userData;
            return value;
        }
        public bool IsECommerce() {
            bool value = isECommerce;
            return value;
        }
        public bool IsRecurring() {
            bool value = isRecurring;
            return value;
        }
        public nsoftware.core.j2cs.JString GetAuthorizationCode() {
            nsoftware.core.j2cs.JString value = authorizationCode;
            return value;
        }
        public nsoftware.core.j2cs.JString GetTxnAuthorizationStamp() {
            nsoftware.core.j2cs.JString value = txnAuthorizationStamp;
            return value;
        }
        public nsoftware.core.j2cs.JString GetTxnAuthorizationTime() {
            nsoftware.core.j2cs.JString value = txnAuthorizationTime;
            return value;
        }
        public nsoftware.core.j2cs.JString GetAvsStreet() {
            nsoftware.core.j2cs.JString value = avsStreet;
            return value;
        }
        public nsoftware.core.j2cs.JString GetAvsZip() {
            nsoftware.core.j2cs.JString value = avsZip;
            return value;
        }
        public nsoftware.core.j2cs.JString GetReconBatchId() {
            nsoftware.core.j2cs.JString value = reconBatchId;
            return value;
        }
        public nsoftware.core.j2cs.JString GetCardSecurityCodeMatch() {
            nsoftware.core.j2cs.JString value = cardSecurityCodeMatch;
            return value;
        }
        public nsoftware.core.j2cs.JString GetPaymentGroupingCode() {
            nsoftware.core.j2cs.JString value = paymentGroupingCode;
            return value;
        }
        public nsoftware.core.j2cs.JString GetMerchantAccountNumber() {
            nsoftware.core.j2cs.JString value = merchantAccountNumber;
            return value;
        }
        public nsoftware.core.j2cs.JString GetPaymentStatus() {
            nsoftware.core.j2cs.JString value = paymentStatus;
            return value;
        }
        public nsoftware.core.j2cs.JString GetTransactionId() {
            nsoftware.core.j2cs.JString value = transactionId;
            return value;
        }
        public nsoftware.core.j2cs.JString GetResultMessage() {
            nsoftware.core.j2cs.JString value = resultMessage;
            return value;
        }
        public nsoftware.core.j2cs.JString GetResultCode() {
            nsoftware.core.j2cs.JString value = resultCode;
            return value;
        }
        /// <summary>
        /// ClearResults runs first so results from an earlier call cannot survive a failed one. The
        /// signon is built before the message because AppendSignon may send its own ticket request
        /// and may throw before any message text exists.
        /// </summary>
        public void Authorize() {
            nsoftware.core.j2cs.JStringBuilder request = new nsoftware.core.j2cs.JStringBuilder();
            ClearResults();
            this.AppendSignon(request);
            request.Append("<QBMSXMLMsgsRq><CustomerCreditCardAuthRq>");
            AppendCardData(request);
            request.Append("</CustomerCreditCardAuthRq>");
            request.Append(nsoftware.core.j2cs.JString.Str(GetXmlFooter()));
            Send(request);
        }
        /// <summary>
        /// Same sequence as Authorize with a charge message; the card fields come from
        /// AppendCardData.
        /// </summary>
        public void Charge() {
            nsoftware.core.j2cs.JStringBuilder request = new nsoftware.core.j2cs.JStringBuilder();
            ClearResults();
            this.AppendSignon(request);
            request.Append("<QBMSXMLMsgsRq><CustomerCreditCardChargeRq>");
            AppendCardData(request);
            request.Append("</CustomerCreditCardChargeRq>");
            request.Append(nsoftware.core.j2cs.JString.Str(GetXmlFooter()));
            Send(request);
        }
        /// <summary>
        /// SetAmount stores captureAmount as the engine's amount, so later operations reuse it
        /// unless it is set again. Only the transaction id and amount go in the message, and each
        /// is left out when empty.
        /// </summary>
        public void Capture(nsoftware.core.j2cs.JString transId, nsoftware.core.j2cs.JString captureAmount) {
            nsoftware.core.j2cs.JStringBuilder request = new nsoftware.core.j2cs.JStringBuilder();
            ClearResults();
            SetAmount(captureAmount);
            this.AppendSignon(request);
            request.Append("<QBMSXMLMsgsRq><CustomerCreditCardCaptureRq>");
            AppendElement(request, nsoftware.core.j2cs.JString.Of("CreditCardTransID"), transId);
            AppendElement(request, nsoftware.core.j2cs.JString.Of("Amount"), GetAmount());
            request.Append("</CustomerCreditCardCaptureRq>");
            request.Append(nsoftware.core.j2cs.JString.Str(GetXmlFooter()));
            Send(request);
        }
        /// <summary>
        /// Sends only the transaction id; an empty id is omitted from the message rather than
        /// rejected here.
        /// </summary>
        public void VoidTransaction(nsoftware.core.j2cs.JString transId) {
            nsoftware.core.j2cs.JStringBuilder request = new nsoftware.core.j2cs.JStringBuilder();
            ClearResults();
            this.AppendSignon(request);
            request.Append("<QBMSXMLMsgsRq><CustomerCreditCardTxnVoidRq>");
            AppendElement(request, nsoftware.core.j2cs.JString.Of("CreditCardTransID"), transId);
            request.Append("</CustomerCreditCardTxnVoidRq>");
            request.Append(nsoftware.core.j2cs.JString.Str(GetXmlFooter()));
            Send(request);
        }
        /// <summary>
        /// Blanks the security code, card address, postal code and recurring flag before building,
        /// so AppendCardData omits them. These changes stay in the engine after the call, so a
        /// following Authorize or Charge must set them again.
        /// </summary>
        public void Refund() {
            nsoftware.core.j2cs.JStringBuilder request = new nsoftware.core.j2cs.JStringBuilder();
            ClearResults();
            SetCardSecurityCode(nsoftware.core.j2cs.JString.Of(""));
            SetCardAddress(nsoftware.core.j2cs.JString.Of(""));
            SetPostalCode(nsoftware.core.j2cs.JString.Of(""));
            this.SetRecurring(false);
            this.AppendSignon(request);
            request.Append("<QBMSXMLMsgsRq><CustomerCreditCardRefundRq>");
            AppendCardData(request);
            request.Append("</CustomerCreditCardRefundRq>");
            request.Append(nsoftware.core.j2cs.JString.Str(GetXmlFooter()));
            Send(request);
        }
        /// <summary>
        /// Builds its own field list instead of using AppendCardData: no name, address, postal
        /// code, security code or recurring flag, and authCode is sent as AuthorizationCode. Empty
        /// values are left out; IsECommerce is always written.
        /// </summary>
        public void VoiceAuthorize(nsoftware.core.j2cs.JString authCode) {
            nsoftware.core.j2cs.JStringBuilder request = new nsoftware.core.j2cs.JStringBuilder();
            ClearResults();
            this.AppendSignon(request);
            request.Append("<QBMSXMLMsgsRq><CustomerCreditCardVoiceAuthRq>");
            AppendElement(request, nsoftware.core.j2cs.JString.Of("CreditCardNumber"), GetCardNumber());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("ExpirationMonth"), GetCardExpMonth());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("ExpirationYear"), GetCardExpYear());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("Amount"), GetAmount());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("AuthorizationCode"), authCode);
            AppendElement(request, nsoftware.core.j2cs.JString.Of("CommercialCardCode"), GetCommercialCardCode());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("SalesTaxAmount"), GetSalesTaxAmount());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("IsECommerce"), nsoftware.core.j2cs.JString.Of(IsECommerce() ? "true" : "false"));
            request.Append("</CustomerCreditCardVoiceAuthRq>");
            request.Append(nsoftware.core.j2cs.JString.Str(GetXmlFooter()));
            Send(request);
        }
        /// <summary>
        /// Makes no request; it renders the current input and result values as an XML fragment.
        /// Passing true to AppendElement writes every element even when empty, so an unset card
        /// number still yields an empty CreditCardNumber element and the fragment always holds the
        /// same elements in the same order.
        /// </summary>
        public nsoftware.core.j2cs.JString BuildTxnInfoXml() {
            nsoftware.core.j2cs.JStringBuilder info = new nsoftware.core.j2cs.JStringBuilder();
            info.Append("<CreditCardTxnInfo><CreditCardTxnInputInfo>");
            AppendElement(info, nsoftware.core.j2cs.JString.Of("CreditCardNumber"), GetCardNumber(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("ExpirationMonth"), GetCardExpMonth(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("ExpirationYear"), GetCardExpYear(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("NameOnCard"), GetNameOnCard(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("CreditCardAddress"), GetCardAddress(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("CreditCardPostalCode"), GetPostalCode(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("CommercialCardCode"), GetCommercialCardCode(), true);
            info.Append("</CreditCardTxnInputInfo><CreditCardTxnResultInfo>");
            AppendElement(info, nsoftware.core.j2cs.JString.Of("ResultCode"), GetResultCode(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("ResultMessage"), GetResultMessage(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("CreditCardTransID"), GetTransactionId(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("MerchantAccountNumber"), GetMerchantAccountNumber(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("AuthorizationCode"), GetAuthorizationCode(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("AVSStreet"), GetAvsStreet(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("AVSZip"), GetAvsZip(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("ReconBatchID"), GetReconBatchId(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("PaymentGroupingCode"), GetPaymentGroupingCode(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("PaymentStatus"), GetPaymentStatus(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("TxnAuthorizationTime"), GetTxnAuthorizationTime(), true);
            AppendElement(info, nsoftware.core.j2cs.JString.Of("TxnAuthorizationStamp"), GetTxnAuthorizationStamp(), true);
            info.Append("</CreditCardTxnResultInfo></CreditCardTxnInfo>");
            nsoftware.core.j2cs.JString result = info.ToJString();
            return result;
        }
        /// <summary>
        /// Empty values are dropped by AppendElement, so only set fields reach the request.
        /// IsECommerce is always written as true or false, while IsRecurring appears only when the
        /// flag is true.
        /// </summary>
        private void AppendCardData(nsoftware.core.j2cs.JStringBuilder request) {
            AppendElement(request, nsoftware.core.j2cs.JString.Of("CreditCardNumber"), GetCardNumber());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("ExpirationMonth"), GetCardExpMonth());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("ExpirationYear"), GetCardExpYear());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("Amount"), GetAmount());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("NameOnCard"), GetNameOnCard());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("CreditCardAddress"), GetCardAddress());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("CreditCardPostalCode"), GetPostalCode());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("CommercialCardCode"), GetCommercialCardCode());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("SalesTaxAmount"), GetSalesTaxAmount());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("CardSecurityCode"), GetCardSecurityCode());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("IsECommerce"), nsoftware.core.j2cs.JString.Of(IsECommerce() ? "true" : "false"));
            if (IsRecurring()) {
                AppendElement(request, nsoftware.core.j2cs.JString.Of("IsRecurring"), nsoftware.core.j2cs.JString.Of("true"));
            }
        }
        /// <summary>
        /// Resets the parser and turns on DOM building, then blanks the response text and every
        /// result field; input fields are untouched.
        /// </summary>
        private void ClearResults() {
            xml.Reset();
            xml.SetBuildDom(true);
            responseXml = nsoftware.core.j2cs.JString.Of("");
            responseXml = nsoftware.core.j2cs.JString.Of("");
            authorizationCode = nsoftware.core.j2cs.JString.Of("");
            txnAuthorizationStamp = nsoftware.core.j2cs.JString.Of("");
            txnAuthorizationTime = nsoftware.core.j2cs.JString.Of("");
            avsStreet = nsoftware.core.j2cs.JString.Of("");
            avsZip = nsoftware.core.j2cs.JString.Of("");
            reconBatchId = nsoftware.core.j2cs.JString.Of("");
            cardSecurityCodeMatch = nsoftware.core.j2cs.JString.Of("");
            paymentGroupingCode = nsoftware.core.j2cs.JString.Of("");
            merchantAccountNumber = nsoftware.core.j2cs.JString.Of("");
            paymentStatus = nsoftware.core.j2cs.JString.Of("");
            transactionId = nsoftware.core.j2cs.JString.Of("");
            resultMessage = nsoftware.core.j2cs.JString.Of("");
            resultCode = nsoftware.core.j2cs.JString.Of("");
        }
        /// <summary>
        /// Every operation passes true, so the message status is checked and the results are read.
        /// </summary>
        private void Send(nsoftware.core.j2cs.JStringBuilder request) {
            this.SendRequest(request, true);
        }
        /// <summary>
        /// Runs one round trip. The request text is posted as the body to the configured server
        /// with persistence turned off, and the reply body becomes responseXml. With DebugTrace on,
        /// request and reply are reported through status events after masking. A parser
        /// ComponentException becomes error 901 with the parser's text appended. The signon status
        /// is always checked; readTransaction adds the message status check and result reading, and
        /// the session ticket request passes false so its caller reads the ticket itself.
        /// </summary>
        private void SendRequest(nsoftware.core.j2cs.JStringBuilder request, bool readTransaction) {
            responseXml = nsoftware.core.j2cs.JString.Of("");
            this.FireStatus(nsoftware.core.j2cs.JString.Of("Sending data."));
            if (debugTrace) {
                this.FireStatus(MaskSensitive(request.ToJString()));
            }
            // The server is read on each send, so a QBMSServer change applies to the next request.
            SetUrl(GetServer());
            SetContentType(nsoftware.core.j2cs.JString.Of(""));
            base.SetPostData(request.ToJString().GetBytes());
            base.SetPersistent(false);
            base.Perform(2);
            responseXml = new nsoftware.core.j2cs.JString(GetResponseBody());
            this.FireStatus(nsoftware.core.j2cs.JString.Of("Received response."));
            if (debugTrace) {
                this.FireStatus(MaskSensitive(responseXml));
            }
            this.FireStatus(nsoftware.core.j2cs.JString.Of("Parsing XML."));
            xml.Reset();
            try {
                xml.Parse(responseXml);
            } catch (ComponentException ex) {
                throw new ComponentException(901, nsoftware.core.j2cs.JString.Concat(nsoftware.core.j2cs.JString.Of("Error parsing response XML: "), ex.Text));
            }
            // The signon is checked first, so a rejected signon throws before any message result
            // is read.
            CheckStatus(nsoftware.core.j2cs.JString.Of("/QBMSXML/SignonMsgsRs/[1]"));
            if (readTransaction) {
                CheckStatus(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]"));
                ReadTransactionResult();
            }
        }
        /// <summary>
        /// Replaces the contents of the listed elements with four asterisks; the backreference
        /// makes the closing tag match the opening one, so
        /// &lt;CardSecurityCode&gt;123&lt;/CardSecurityCode&gt; becomes
        /// &lt;CardSecurityCode&gt;****&lt;/CardSecurityCode&gt;. The content pattern stops at a
        /// less-than sign, which values written by AppendElement never contain because it escapes
        /// them. An opening tag carrying attributes does not match.
        /// </summary>
        private static nsoftware.core.j2cs.JString MaskSensitive(nsoftware.core.j2cs.JString text) {
            string masked = System.Text.RegularExpressions.Regex.Replace(nsoftware.core.j2cs.JString.Str(text) ?? "",
                "<(CreditCardNumber|CardSecurityCode|SessionTicket|ConnectionTicket|ApplicationLogin)>[^<]*</\\1>", "<$1>****</$1>");
            return nsoftware.core.j2cs.JString.Of(masked);
        }
        /// <summary>
        /// Each value comes from the first child of QBMSXMLMsgsRs, and a missing element gives an
        /// empty string through GetXPathText. The parser is then positioned on that child so its
        /// statusMessage and statusCode attributes fill ResultMessage and ResultCode, each empty
        /// when the attribute read throws.
        /// </summary>
        private void ReadTransactionResult() {
            SetAuthorizationCode(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/AuthorizationCode")));
            SetTxnAuthorizationStamp(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/TxnAuthorizationStamp")));
            SetTxnAuthorizationTime(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/TxnAuthorizationTime")));
            SetAvsStreet(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/AVSStreet")));
            SetAvsZip(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/AVSZip")));
            SetReconBatchId(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/ReconBatchID")));
            SetCardSecurityCodeMatch(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/CardSecurityCodeMatch")));
            SetPaymentGroupingCode(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/PaymentGroupingCode")));
            SetMerchantAccountNumber(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/MerchantAccountNumber")));
            SetPaymentStatus(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/PaymentStatus")));
            SetTransactionId(GetXPathText(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]/CreditCardTransID")));
            xml.SetXPath(nsoftware.core.j2cs.JString.Of("/QBMSXML/QBMSXMLMsgsRs/[1]"));
            try {
                SetResultMessage(xml.GetAttr(nsoftware.core.j2cs.JString.Of("statusMessage")));
            } catch (ComponentException) {
                SetResultMessage(nsoftware.core.j2cs.JString.Of(""));
            }
            try {
                SetResultCode(xml.GetAttr(nsoftware.core.j2cs.JString.Of("statusCode")));
            } catch (ComponentException) {
                SetResultCode(nsoftware.core.j2cs.JString.Of(""));
            }
        }
        /// <summary>
        /// Positions the parser at path, turning any exception into error 901, then scans the
        /// 1-based attributes for statusCode, statusMessage and statusSeverity, matching names
        /// without regard to case. WARNING raises a warning event and returns; ERROR throws, code
        /// 2020 as error 653 and any other code as error 699 with code, colon and message, so code
        /// 2000 with message Bad gives 2000: Bad. Any other severity, including none, returns
        /// without action.
        /// </summary>
        private void CheckStatus(nsoftware.core.j2cs.JString path) {
            nsoftware.core.j2cs.JString statusCode = nsoftware.core.j2cs.JString.Of("");
            nsoftware.core.j2cs.JString statusSeverity = nsoftware.core.j2cs.JString.Of("");
            nsoftware.core.j2cs.JString statusMessage = nsoftware.core.j2cs.JString.Of("");
            try {
                xml.SetXPath(path);
            } catch (System.Exception) {
                throw new ComponentException(901, nsoftware.core.j2cs.JString.Of("Internal error in XML Parser (ParseErrors)"));
            }
            for (int i = 1; i <= xml.GetAttrCount(); i++) {
                if (xml.GetAttrName(i).EqualsIgnoreCase("statusCode")) {
                    statusCode = xml.GetAttrValue(i);
                } else if (xml.GetAttrName(i).EqualsIgnoreCase("statusMessage")) {
                    statusMessage = xml.GetAttrValue(i);
                } else if (xml.GetAttrName(i).EqualsIgnoreCase("statusSeverity")) {
                    statusSeverity = xml.GetAttrValue(i);
                }
            }
            if (statusSeverity.EqualsIgnoreCase("WARNING")) {
                this.FireWarning(int.Parse(nsoftware.core.j2cs.JString.Str(statusCode)), statusMessage);
            } else if (statusSeverity.EqualsIgnoreCase("ERROR")) {
                int code = int.Parse(nsoftware.core.j2cs.JString.Str(statusCode));
                if (code == 2020) {
                    throw new ComponentException(653, nsoftware.core.j2cs.JString.Of("Session authentication required for this connection: you must specify SessionTicket before connecting."));
                }
                throw new ComponentException(699, nsoftware.core.j2cs.JString.Concat(nsoftware.core.j2cs.JString.Concat(nsoftware.core.j2cs.JString.Concat(nsoftware.core.j2cs.JString.Of(""), statusCode), nsoftware.core.j2cs.JString.Of(": ")), statusMessage));
            }
        }
        /// <summary>
        /// The s format gives local time as yyyy-MM-ddTHH:mm:ss with no zone offset; any exception
        /// becomes error 999.
        /// </summary>
        private nsoftware.core.j2cs.JString GetClientDateTime() {
            try {
                System.DateTime now = System.DateTime.Now;
                return nsoftware.core.j2cs.JString.Of(now.ToString("s"));
            } catch (System.Exception) {
                throw new ComponentException(999, nsoftware.core.j2cs.JString.Of("Unable to create date string."));
            }
        }
        /// <summary>
        /// Every request starts with this XML declaration and DOCTYPE, whose DTD address comes from
        /// dtdUrl and can be changed by the DTD config setting; the footer below adds nothing.
        /// </summary>
        private nsoftware.core.j2cs.JString GetXmlHeader() {
            nsoftware.core.j2cs.JStringBuilder header = new nsoftware.core.j2cs.JStringBuilder();
            header.Append("<?xml version=\"1.0\"?>");
            header.Append("<!DOCTYPE QBMSXML PUBLIC '-//INTUIT//DTD QBMSXML QBMS 1.0//EN' '");
            header.Append(nsoftware.core.j2cs.JString.Str(dtdUrl));
            header.Append("'>");
            header.Append("");
            nsoftware.core.j2cs.JString result = header.ToJString();
            return result;
        }
        private nsoftware.core.j2cs.JString GetXmlFooter() {
            nsoftware.core.j2cs.JString footer = nsoftware.core.j2cs.JString.Of("");
            return footer;
        }
        /// <summary>
        /// Ensures a session ticket before writing the signon. With neither a session ticket nor a
        /// preliminary ticket it requests one with a desktop signon; with only a preliminary ticket
        /// it converts that through UpdateSessionTicket. Either path may send a separate request
        /// and reset the shared parser. It then throws error 201 if the ticket or application id is
        /// still empty, and writes the header and signon block. A ticket once obtained is reused by
        /// later calls until it is set again or Reset clears it.
        /// </summary>
        private void AppendSignon(nsoftware.core.j2cs.JStringBuilder request) {
            this.FireStatus(nsoftware.core.j2cs.JString.Of("Generating Signon."));
            if (GetSessionTicket().Length() == 0 && GetPreliminarySessionTicket().Length() == 0) {
                RequestSessionTicket();
            } else if (GetSessionTicket().Length() == 0) {
                this.UpdateSessionTicket();
            }
            if (GetSessionTicket().Length() == 0) {
                throw new ComponentException(201, nsoftware.core.j2cs.JString.Of("You have not connected to QuickBooks Merchant Services."));
            }
            if (GetApplicationId().Length() == 0) {
                throw new ComponentException(201, nsoftware.core.j2cs.JString.Of("Application Id not specified."));
            }
            request.Append(nsoftware.core.j2cs.JString.Str(GetXmlHeader()));
            request.Append("<SignonMsgsRq><SignonTicketRq>");
            AppendElement(request, nsoftware.core.j2cs.JString.Of("ClientDateTime"), GetClientDateTime());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("SessionTicket"), GetSessionTicket());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("Language"), nsoftware.core.j2cs.JString.Of("English"));
            AppendElement(request, nsoftware.core.j2cs.JString.Of("AppID"), GetApplicationId());
            AppendElement(request, nsoftware.core.j2cs.JString.Of("AppVer"), GetApplicationVersion());
            request.Append("</SignonTicketRq></SignonMsgsRq>");
        }
        /// <summary>
        /// Requires an application id and login, each failing with error 201 when empty; an empty
        /// connection ticket is left out of the block.
        /// </summary>
        private nsoftware.core.j2cs.JString BuildDesktopSignon() {
            nsoftware.core.j2cs.JStringBuilder signon = new nsoftware.core.j2cs.JStringBuilder();
            this.FireStatus(nsoftware.core.j2cs.JString.Of("Generating Session Ticket Request."));
            if (GetApplicationId().IsEqual("")) {
                throw new ComponentException(201, nsoftware.core.j2cs.JString.Of("Application Id not specified."));
            }
            if (GetApplicationLogin().IsEqual("")) {
                throw new ComponentException(201, nsoftware.core.j2cs.JString.Of("QBMS Application Login not specified."));
            }
            signon.Append("<SignonMsgsRq><SignonDesktopRq>");
            AppendElement(signon, nsoftware.core.j2cs.JString.Of("ClientDateTime"), GetClientDateTime());
            AppendElement(signon, nsoftware.core.j2cs.JString.Of("ApplicationLogin"), GetApplicationLogin());
            AppendElement(signon, nsoftware.core.j2cs.JString.Of("ConnectionTicket"), GetConnectionTicket());
            AppendElement(signon, nsoftware.core.j2cs.JString.Of("Language"), nsoftware.core.j2cs.JString.Of("English"));
            AppendElement(signon, nsoftware.core.j2cs.JString.Of("AppID"), GetApplicationId());
            AppendElement(signon, nsoftware.core.j2cs.JString.Of("AppVer"), GetApplicationVersion());
            signon.Append("</SignonDesktopRq></SignonMsgsRq>");
            nsoftware.core.j2cs.JString result = signon.ToJString();
            return result;
        }
        /// <summary>
        /// Clears the session ticket first, so a failure leaves it empty and the next operation
        /// tries again. The request holds only the header and desktop signon and is sent with
        /// readTransaction false, so only the signon status is checked; the text read after
        /// selecting the empty path becomes the new session ticket.
        /// </summary>
        private void RequestSessionTicket() {
            nsoftware.core.j2cs.JStringBuilder request = new nsoftware.core.j2cs.JStringBuilder();
            SetSessionTicket(nsoftware.core.j2cs.JString.Of(""));
            this.FireStatus(nsoftware.core.j2cs.JString.Of("Requesting Final Session Ticket."));
            request.Append(nsoftware.core.j2cs.JString.Str(GetXmlHeader()));
            request.Append(nsoftware.core.j2cs.JString.Str(BuildDesktopSignon()));
            request.Append("");
            this.SendRequest(request, false);
            try {
                xml.SetXPath(nsoftware.core.j2cs.JString.Of(""));
            } catch (System.Exception) {
                throw new ComponentException(901, nsoftware.core.j2cs.JString.Of("Internal error in XML Parser (RequestSessionTicket)"));
            }
            SetSessionTicket(xml.GetXText());
        }
        /// <summary>
        /// Needs a preliminary ticket, a connection ticket and an application id, each failing with
        /// error 651. It sends a GET to the ticket-update address with the application id,
        /// connection ticket and preliminary ticket in the query string.
        /// </summary>
        private void UpdateSessionTicket() {
            this.FireStatus(nsoftware.core.j2cs.JString.Of("Updating Session Ticket."));
            if (GetPreliminarySessionTicket().Length() == 0) {
                throw new ComponentException(651, nsoftware.core.j2cs.JString.Of("You do not have a preliminary QBOE session ticket."));
            }
            if (GetConnectionTicket().Length() == 0) {
                throw new ComponentException(651, nsoftware.core.j2cs.JString.Of("You do not have a QBOE connection ticket."));
            }
            if (GetApplicationId().Length() == 0) {
                throw new ComponentException(651, nsoftware.core.j2cs.JString.Of("You have not specified your ApplicationID."));
            }
            nsoftware.core.j2cs.JStringBuilder url = new nsoftware.core.j2cs.JStringBuilder();
            url.Append(nsoftware.core.j2cs.JString.Str(sessionTicketUpdateUrl));
            url.Append("?serviceid=1002&appid=");
            url.Append(nsoftware.core.j2cs.JString.Str(GetApplicationId()));
            url.Append("");
            url.Append(nsoftware.core.j2cs.JString.Str(GetConnectionTicket()));
            url.Append("&sessiontkt=");
            url.Append(nsoftware.core.j2cs.JString.Str(GetPreliminarySessionTicket()));
            base.SetMethod(0);
            Get(url.ToJString());
            nsoftware.core.j2cs.JString status;
            nsoftware.core.j2cs.JString response = new nsoftware.core.j2cs.JString(GetResponseBody());
            // Three status characters plus at least one more are needed; the rest after 000,
            // trimmed, becomes the ticket, so a reply of 000 ABC yields ABC while a bare 000 is
            // rejected as too short.
            if (response.Length() < 4) {
                throw new ComponentException(651, nsoftware.core.j2cs.JString.Of("Unable to connect to QuickBooks Merchant Services. (Could not obtain final session ticket.)"));
            }
            status = nsoftware.core.j2cs.JString.Of(response.Substring(0, 3));
            if (!status.IsEqual("000")) {
                throw new ComponentException(651, nsoftware.core.j2cs.JString.Of("Unable to connect to QuickBooks Merchant Services. (Could not obtain final session ticket.)"));
            }
            SetSessionTicket(nsoftware.core.j2cs.JString.Of(response.Substring(3).Trim()));
        }
        /// <summary>
        /// Returns an empty string when the path cannot be selected, but only a ComponentException
        /// is caught; other exceptions propagate.
        /// </summary>
        private nsoftware.core.j2cs.JString GetXPathText(nsoftware.core.j2cs.JString path) {
            try {
                xml.SetXPath(path);
            } catch (ComponentException) {
                return nsoftware.core.j2cs.JString.Of("");
            }
            return xml.GetXText();
        }
        private static void AppendElement(nsoftware.core.j2cs.JStringBuilder builder, nsoftware.core.j2cs.JString name, nsoftware.core.j2cs.JString value) {
            AppendElement(builder, name, value, false);
        }
        /// <summary>
        /// Writes an opening tag, the value escaped by SecurityElement.Escape and a closing tag, so
        /// A&amp;B is written as A&amp;amp;B. An empty value is skipped unless includeEmpty is
        /// true; the name is written as given.
        /// </summary>
        private static void AppendElement(nsoftware.core.j2cs.JStringBuilder builder, nsoftware.core.j2cs.JString name, nsoftware.core.j2cs.JString value, bool includeEmpty) {
            if (includeEmpty || value.Length() != 0) {
                builder.Append('<');
                builder.Append(nsoftware.core.j2cs.JString.Str(name));
                builder.Append('>');
                builder.Append(System.Security.SecurityElement.Escape(nsoftware.core.j2cs.JString.Str(value)));
                builder.Append("</");
                builder.Append(nsoftware.core.j2cs.JString.Str(name));
                builder.Append(">");
            }
        }
        /// <summary>
        /// Events go out only when an owner was captured in the constructor; the owner is cast to
        /// EventSink on each call.
        /// </summary>
        private void FireStatus(nsoftware.core.j2cs.JString message) {
            if (owner != null) {
                ((EventSink)owner).FireStatus(message);
            }
        }
        private void FireWarning(int code, nsoftware.core.j2cs.JString message) {
            if (owner != null) {
                ((EventSink)owner).FireWarning(code, message);
            }
        }
        /// <summary>
        /// Handles five settings: DebugTrace, DTD, SessionTicketUpdateURL, QBMSServer and Timeout.
        /// A query returns the current value, DebugTrace as True or False; a set stores the new
        /// value and returns an empty string. Any other name goes to the base engine.
        /// </summary>
        protected internal override nsoftware.core.j2cs.JString Config(ConfigSetting setting) {
            if (setting.Is(nsoftware.core.j2cs.JString.Of("DebugTrace"))) {
                if (setting.IsQuery()) {
                    return nsoftware.core.j2cs.JString.Of(debugTrace ? "True" : "False");
                }
                debugTrace = setting.BoolValue();
            } else if (setting.Is(nsoftware.core.j2cs.JString.Of("DTD"))) {
                if (setting.IsQuery()) {
                    return dtdUrl;
                }
                dtdUrl = setting.Value();
            } else if (setting.Is(nsoftware.core.j2cs.JString.Of("SessionTicketUpdateURL"))) {
                if (setting.IsQuery()) {
                    return sessionTicketUpdateUrl;
                }
                sessionTicketUpdateUrl = setting.Value();
            } else if (setting.Is(nsoftware.core.j2cs.JString.Of("QBMSServer"))) {
                if (setting.IsQuery()) {
                    return GetServer();
                }
                SetServer(setting.Value());
            } else if (setting.Is(nsoftware.core.j2cs.JString.Of("Timeout"))) {
                if (setting.IsQuery()) {
                    return nsoftware.core.j2cs.JString.Of(GetTimeout().ToString());
                }
                SetTimeout(setting.IntValue());
            } else {
                return base.Config(setting);
            }
            return nsoftware.core.j2cs.JString.Of("");
        }
    }
}
