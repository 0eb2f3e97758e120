/*
 * Sends one HTTP request per call from the settings stored by the setters, which hold only values
 * until Transfer reads them all. URL, post data, headers, timeout, proxy or firewall, and client
 * certificate must be set before Perform(2), ar or Get. Transfer keeps the live request in current
 * so bi can abort it, and it clears responseBody first. The platform calls ValidateServer during
 * the TLS handshake, which records the server certificate and lets the owner override the verdict.
 * Every failure is rethrown as ComponentException or CertificateException.
 */
using System;
using System.IO;
using System.Net;
using System.Net.Security;
using System.Security.Cryptography.X509Certificates;
using System.Text;

using nsoftware.core.j2cs;

namespace nsoftware.core {
    /// <summary>
    /// The HTTP engine on System.Net: a URL, post data, a timeout, the response
    /// body, GET and POST, firewall and proxy, the client certificate and the server certificate, which
    /// the owner (an ibq41ew) may accept through cd. An HTTP error status throws ComponentException with the status
    /// code and line; the body stays readable.
    /// </summary>
    internal class HttpEngine : ibq41e0 {
        /// <summary>
        /// Null when the owner is not an ibq41ew; ValidateServer then sends no notifications.
        /// </summary>
        private ibq41ew events;
        private String url = "";
        private byte[] postData = new byte[0];
        private String contentType = "";
        /// <summary>
        /// Read only by Get: 0 sends GET and anything else POST.
        /// </summary>
        private int method = 0;
        private bool persistent = true;
        private int followRedirects = 1;
        private byte[] responseBody = new byte[0];
        /// <summary>
        /// Set only while Transfer runs, so bi aborts nothing when no transfer is in progress.
        /// </summary>
        private HttpWebRequest current;

        private String firewallHost = "";
        private String firewallPassword = "";
        private int firewallPort = 0;
        private int firewallType = 0;
        private String firewallUser = "";
        private String proxyAuthorization = "";
        private String proxyPassword = "";
        private int proxyPort = 0;
        private int proxySsl = 0;
        private String proxyServer = "";
        private String proxyUser = "";

        private byte[] acceptServerCert = new byte[0];
        private byte[] certEncoded = new byte[0];
        private byte[] certStore = new byte[0];
        private String certStorePassword = "";
        private int certStoreType = 0;
        private String certSubject = "";
        private byte[] serverCert = new byte[0];
        private String serverCertStatus = "";

        // Request headers the subclasses set: Accept, Authorization and the other header lines.
        protected internal String accept = "";
        protected internal String user = "";
        protected internal String password = "";
        protected internal String otherHeaders = "";

        public HttpEngine(Object owner, Object parent) : base(owner) {
            events = owner as ibq41ew;
        }

        // Descriptive names (the merchant-service engine).

        /// <summary>2 posts the post data to the URL; 4 resets the engine.</summary>
        public void Perform(int action) {
            // Actions other than 2 and 4 do nothing.
            switch (action) {
                case 2:
                    Transfer("POST");
                    break;
                // Clears only the per-request state; firewall, proxy, certificates, timeout,
                // redirects and the headers fields survive a reset.
                case 4:
                    url = "";
                    postData = new byte[0];
                    contentType = "";
                    method = 0;
                    persistent = true;
                    responseBody = new byte[0];
                    serverCert = new byte[0];
                    serverCertStatus = "";
                    break;
            }
        }

        public void SetUrl(ibq41n value) { url = Text(value); }
        public void SetContentType(ibq41n value) { contentType = Text(value); }
        /// <summary>
        /// Null becomes an empty array so Transfer can always read its Length.
        /// </summary>
        public void SetPostData(byte[] value) { postData = value ?? new byte[0]; }
        public void SetPersistent(bool value) { persistent = value; }
        public byte[] GetResponseBody() { return responseBody; }
        /// <summary>0 is GET; any other method posts.</summary>
        public void SetMethod(int value) { method = value; }
        public void Get(ibq41n value) { SetUrl(value); Transfer(method == 0 ? "GET" : "POST"); }
        /// <summary>
        /// Seconds, stored in base.c; 0 or less means no limit (see Transfer).
        /// </summary>
        public int GetTimeout() { return base.c; }
        public void SetTimeout(int seconds) { base.c = seconds; }

        /// <summary>
        /// Routes the dc chain through Config so a subclass overrides Config and still falls back
        /// to base.dc.
        /// </summary>
        protected internal override ibq41n dc(ConfigSetting setting) { return Config(setting); }

        /// <summary>The merchant-service engine's settings come here first; the rest go down the dc chain.</summary>
        protected internal virtual JString Config(ConfigSetting setting) { return base.dc(setting); }

        // Short names (the connection engine and the components).

        public void bw(int seconds) { SetTimeout(seconds); }
        public void b(byte[] data) { SetPostData(data); }
        public void f(int follow) { followRedirects = follow; }
        /// <summary>
        /// Always posts, whatever method holds.
        /// </summary>
        public void ar(ibq41n postUrl) { SetUrl(postUrl); Perform(2); }
        public byte[] a7() { return responseBody; }
        /// <summary>
        /// Copied to a local so the null check and Abort see the same request even if Transfer
        /// clears current meanwhile.
        /// </summary>
        public void bi() { HttpWebRequest request = current; if (request != null) request.Abort(); }

        public void be(ibq41n value) { firewallHost = Text(value); }
        public void ba(ibq41n value) { firewallPassword = Text(value); }
        public void m(int value) { firewallPort = value; }
        public void l(int value) { firewallType = value; }
        public void bb(ibq41n value) { firewallUser = Text(value); }
        public void az(ibq41n value) { proxyAuthorization = Text(value); }
        public void @as(ibq41n value) { proxyPassword = Text(value); }
        public void h(int value) { proxyPort = value; }
        public void c(int value) { proxySsl = value; }
        public void ax(ibq41n value) { proxyServer = Text(value); }
        public void ay(ibq41n value) { proxyUser = Text(value); }

        public byte[] cd() { return acceptServerCert; }
        public void f(byte[] value) { acceptServerCert = value ?? new byte[0]; }
        /// <summary>
        /// Copies length bytes from offset first, so later changes to the caller's array do not
        /// reach the stored value.
        /// </summary>
        public void c(byte[] value, int offset, int length) { f(Slice(value, offset, length)); }
        public byte[] ci() { return certEncoded; }
        public void d(byte[] value) { certEncoded = value ?? new byte[0]; }
        public void a(byte[] value, int offset, int length) { d(Slice(value, offset, length)); }
        public byte[] bq() { return certStore; }
        public void bp(byte[] value) { certStore = value ?? new byte[0]; }
        public void b(byte[] value, int offset, int length) { bp(Slice(value, offset, length)); }
        public ibq41n br() { return ibq41n.a(certStorePassword); }
        public void bg(ibq41n value) { certStorePassword = Text(value); }
        public int bs() { return certStoreType; }
        public void k(int value) { certStoreType = value; }
        public ibq41n bu() { return ibq41n.a(certSubject); }
        public void bt(ibq41n value) { certSubject = Text(value); }
        public byte[] cp() { return serverCert; }
        public ibq41n cl() { return ibq41n.a(serverCertStatus); }

        /// <summary>
        /// Null input becomes "", so the fields compared with "" in Transfer are never null.
        /// </summary>
        protected internal static String Text(ibq41n value) { return value == null ? "" : ibq41n.a(value); }

        private static byte[] Slice(byte[] value, int offset, int length) {
            byte[] part = new byte[length];
            Array.Copy(value, offset, part, 0, length);
            return part;
        }

        private void Transfer(String verb) {
            // Cleared first so a failure before any response leaves an empty body rather than the
            // previous one.
            responseBody = new byte[0];
            HttpWebRequest request;
            try {
                request = (HttpWebRequest)WebRequest.Create(url);
            } catch (Exception e) {
                throw new ComponentException(303, ibq41n.a("Invalid URL: " + url + " (" + e.Message + ")."));
            }
            request.Method = verb;
            // Converts seconds to milliseconds for both the connect and the read/write timeout,
            // e.g. 30 becomes 30000.
            request.Timeout = request.ReadWriteTimeout = base.c > 0 ? base.c * 1000 : System.Threading.Timeout.Infinite;
            request.AllowAutoRedirect = followRedirects != 0;
            request.KeepAlive = persistent;
            if (accept != "") request.Accept = accept;
            if (contentType != "") request.ContentType = contentType;
            // Basic credentials are user:password in UTF-8, base64-encoded; user "a" and password
            // "b" give "a:b", sent as "Basic YTpi".
            if (user != "") request.Headers["Authorization"] = "Basic " + Convert.ToBase64String(Encoding.UTF8.GetBytes(user + ":" + password));
            // Each CRLF-separated line must be name:value; a line with no colon, or one starting
            // with a colon, is skipped.
            foreach (String line in otherHeaders.Split(new[] { "\r\n" }, StringSplitOptions.RemoveEmptyEntries)) {
                int colon = line.IndexOf(':');
                if (colon > 0) request.Headers[line.Substring(0, colon).Trim()] = line.Substring(colon + 1).Trim();
            }
            // A proxy server takes precedence, so the firewall settings apply only when no proxy
            // server is set.
            if (proxyServer != "") {
                request.Proxy = new WebProxy((proxySsl != 0 ? "https://" : "http://") + proxyServer + ":" + (proxyPort > 0 ? proxyPort : 80));
                if (proxyUser != "") request.Proxy.Credentials = new NetworkCredential(proxyUser, proxyPassword);
                if (proxyAuthorization != "") request.Headers["Proxy-Authorization"] = proxyAuthorization;
            } else if (firewallHost != "") {
                request.Proxy = new WebProxy(firewallHost, firewallPort > 0 ? firewallPort : 80);
                if (firewallUser != "") request.Proxy.Credentials = new NetworkCredential(firewallUser, firewallPassword);
            }
            // Runs during the handshake for this request only; its return value decides whether
            // the connection proceeds.
            request.ServerCertificateValidationCallback = ValidateServer;
            X509Certificate2 clientCert = ClientCertificate();
            if (clientCert != null) request.ClientCertificates.Add(clientCert);
            // Published before any network call so bi can abort while the request is being written
            // or read.
            current = request;
            try {
                if (verb == "POST") {
                    // The length must be set before the request stream is opened.
                    request.ContentLength = postData.Length;
                    using (Stream stream = request.GetRequestStream()) stream.Write(postData, 0, postData.Length);
                }
                using (HttpWebResponse response = (HttpWebResponse)request.GetResponse()) responseBody = Read(response);
            } catch (WebException e) {
                // A WebException without a response means no HTTP status arrived: timeout maps to
                // 301, cancellation (as after bi) to 302, and anything else to 303.
                HttpWebResponse response = e.Response as HttpWebResponse;
                if (response == null) {
                    if (e.Status == WebExceptionStatus.Timeout) throw new ComponentException(301, ibq41n.a("Timeout."));
                    if (e.Status == WebExceptionStatus.RequestCanceled) throw new ComponentException(302, ibq41n.a("Interrupted."));
                    throw new ComponentException(303, ibq41n.a(e.Message));
                }
                // An HTTP error status keeps its body readable and throws with the status as the
                // code, e.g. 404 gives ComponentException(404, "404 Not Found").
                using (response) {
                    responseBody = Read(response);
                    int status = (int)response.StatusCode;
                    throw new ComponentException(status, ibq41n.a(status + " " + response.StatusDescription));
                }
            } finally {
                // Cleared on every exit path so a later bi cannot abort a finished request.
                current = null;
            }
        }

        private static byte[] Read(HttpWebResponse response) {
            using (Stream stream = response.GetResponseStream())
            using (MemoryStream data = new MemoryStream()) {
                stream.CopyTo(data);
                return data.ToArray();
            }
        }

        /// <summary>
        /// A certificate the platform trusts is accepted; so is one equal to the certificate given to
        /// accept. The owner sees the verdict and may change it.
        /// </summary>
        private bool ValidateServer(Object sender, X509Certificate certificate, X509Chain chain, SslPolicyErrors errors) {
            // Recorded before the verdict so cp and cl show the last server certificate even when
            // it is rejected.
            serverCert = certificate == null ? new byte[0] : certificate.GetRawCertData();
            serverCertStatus = errors == SslPolicyErrors.None ? "OK" : errors.ToString();
            // A one-element array so the owner's cd can change the verdict in place; the value it
            // leaves is what gets returned.
            bool[] accepted = new bool[] { errors == SslPolicyErrors.None || Matches(acceptServerCert, serverCert) };
            if (events != null) {
                events.cc(ibq41n.a("Server certificate: " + (certificate == null ? "" : certificate.Subject) + " (" + serverCertStatus + ")."));
                events.cd(serverCert, ibq41n.a(certificate == null ? "" : certificate.Subject), ibq41n.a(certificate == null ? "" : certificate.Issuer), ibq41n.a(serverCertStatus), accepted);
            }
            return accepted[0];
        }

        /// <summary>The certificate to accept, given as DER bytes or as base64 text (PEM armour allowed).</summary>
        private static bool Matches(byte[] given, byte[] actual) {
            // An empty certificate on either side never matches.
            if (given.Length == 0 || actual.Length == 0) return false;
            // Equal base64 strings mean the DER bytes are identical.
            if (Convert.ToBase64String(given) == Convert.ToBase64String(actual)) return true;
            String text = Encoding.ASCII.GetString(given).Replace("-----BEGIN CERTIFICATE-----", "").Replace("-----END CERTIFICATE-----", "");
            // Splitting on a null separator array splits on whitespace, so joining removes the
            // line breaks from base64 text.
            text = String.Join("", text.Split((char[])null, StringSplitOptions.RemoveEmptyEntries));
            return text == Convert.ToBase64String(actual);
        }

        /// <summary>
        /// The client certificate: the encoded certificate if set; else, by store type, the certificate
        /// with the subject from the user (0) or machine (1) store, or from a PFX file (2) or blob (3, 4).
        /// </summary>
        private X509Certificate2 ClientCertificate() {
            try {
                // An encoded certificate wins over any store setting, and certStorePassword also
                // opens it.
                if (certEncoded.Length > 0) return new X509Certificate2(certEncoded, certStorePassword);
                if (certStore.Length == 0) return null;
                switch (certStoreType) {
                    case 0:
                    case 1:
                        if (certSubject == "") return null;
                        // For store types 0 and 1, certStore holds the store name as UTF-8 text.
                        X509Store store = new X509Store(Encoding.UTF8.GetString(certStore), certStoreType == 0 ? StoreLocation.CurrentUser : StoreLocation.LocalMachine);
                        try {
                            store.Open(OpenFlags.ReadOnly);
                        } catch (Exception) {
                            throw new CertificateException(10271);
                        }
                        try {
                            foreach (X509Certificate2 cert in store.Certificates)
                                if (certSubject == "*" || cert.Subject.IndexOf(certSubject, StringComparison.OrdinalIgnoreCase) >= 0) return cert;
                        } finally {
                            store.Close();
                        }
                        // Reached only when the store was opened but no certificate matched.
                        throw new CertificateException(10272);
                    case 2:
                        // For type 2, certStore holds a PFX file path as UTF-8 text.
                        return new X509Certificate2(Encoding.UTF8.GetString(certStore), certStorePassword);
                    default:
                        // Every other type reads certStore as certificate bytes.
                        return new X509Certificate2(certStore, certStorePassword);
                }
            } catch (System.Security.Cryptography.CryptographicException e) {
                // Certificate loading errors become code 10271 carrying the platform's message.
                throw new CertificateException(10271, ibq41n.a(e.Message));
            }
        }
    }
}
