/*
 * Runs request work on a dedicated STA worker thread that shares state with the caller through
 * fields. Each public a overload copies its arguments into fields, starts the worker and sets q to
 * an operation code. It then blocks in WaitForWorker until the worker's loop in i() resets q to 0,
 * and hands back the worker's result from aeu. Codes 1, 3 and 4 drive the request processor
 * through send, open-session and close-session steps. Codes 2 and 5 post the request over HTTP.
 * While a session ticket is held, the worker thread stays alive so later calls reuse it.
 */
using System;

using nsoftware.core.j2cs;

namespace nsoftware.core {
internal class ibq41cz : ibq41ew {
/// <summary>
/// Request payload, sent by h, l and f and used to compute the MIC header in l.
/// </summary>
internal ibq41n aen;
internal int aeo;
internal ibq41n aep;
internal ibq41n aeq;
internal ibq41n aer;
internal int aes;
internal int aet;
internal ibq41n aeu;
internal bool aew;
internal ibq41e0 aey;
/// <summary>
/// qbXML version text, which EnsureProcessor checks to pick the processor type.
/// </summary>
internal ibq41n aev=ibq41n.a("");
internal ibq41n aex=ibq41n.a("");
internal byte[] n;
internal Object o;
internal ibq41n r;
internal ibq41n s;
internal ibq41n t;
/// <summary>
/// Timeout passed to the HTTP clients; 0 means the default of 30.
/// </summary>
internal int u;
internal System.Threading.Thread v;
internal ibq41n m=ibq41n.a("");
/// <summary>
/// Keeps the worker loop in i() running; clearing it lets the thread exit after its next wait of up
/// to 100 ms.
/// </summary>
internal bool p=false;
/// <summary>
/// Pending operation code: 0 is idle, 1 sends, 2 posts to the remote URL in r, 3 opens a session, 4
/// closes it and 5 posts to the URL in m.
/// </summary>
internal int q=0;
private ibq41q requestProcessor=null;
/// <summary>
/// Session ticket from the request processor; the empty string means no session is open.
/// </summary>
private String ticket="";
private String lastError="";
public ibq41cz(Object owner) {
o=owner;
}
public ibq41n k() {ibq41n result;
result=ibq41n.a(ticket);
return result;
}
/// <summary>
/// q is cleared before the thread starts so the worker loop cannot act on a stale code from an
/// earlier call.
/// </summary>
private void StartWorker() {q=0;
p=true;
v=new System.Threading.Thread(new System.Threading.ThreadStart(i));
v.ApartmentState=System.Threading.ApartmentState.STA;
v.Start();
}
/// <summary>
/// Wakes the worker and polls until it clears q. aey.ba(100) is called while the monitor on o is
/// held, so the worker can only take the monitor while that call or JavaMonitor.Wait releases it.
/// </summary>
private ibq41n WaitForWorker() {ibq41n result;
System.Threading.Monitor.Enter(o);try {
JavaMonitor.NotifyAll(o);while (q != 0) {
aey.ba(100);
}
}
finally{System.Threading.Monitor.Exit(o);}
// aew is set by e(), so a cancelled call reports an error text instead of the worker's result.
if (aew) {
result=ibq41n.a("Error: " + (12345));
}
else {
result=aeu;
}
return result;
}
private void SetOwner(Object owner) {
if (owner is ibq41e0) {aey=(ibq41e0)(owner);
}
else {
aey=null;
}
}
private void Log(ibq41n message) {
if (aey != null && aey is ibq41ep) {
((ibq41ep)(aey)).aq(message);
}
}
private bool IsVerbose() {bool result;
if (aey != null && aey is ibq41ep) {result=((ibq41ep)(aey)).bk();
}
else {
result=false;
}
return result;
}
/// <summary>
/// Code 5: plain post of the request to url through f.
/// </summary>
public ibq41n a(ibq41n request, ibq41n url, Object owner) {ibq41n result;
aew=false;
aen=request;
m=url;
SetOwner(owner);
StartWorker();
q=5;
WaitForWorker();
p=false;
result=aeu;
return result;
}
/// <summary>
/// Code 2: post to a remote URL through l with credentials, application identity and an accepted
/// server certificate.
/// </summary>
public ibq41n a(ibq41n request, int interactionType, ibq41n url, ibq41n user, ibq41n password, int timeout, ibq41n applicationId, ibq41n applicationName, ibq41n companyFile, int connectionMode, int closeDelay, ibq41n qbxmlVersion, byte[] serverCertificate, Object owner) {ibq41n result;
aew=false;
aen=request;
aeo=interactionType;
r=url;
s=user;
t=password;
u=timeout;
aep=applicationId;
aeq=applicationName;
aer=companyFile;
aes=connectionMode;
aet=closeDelay;
aev=qbxmlVersion;
n=serverCertificate;
SetOwner(owner);
StartWorker();
q=2;
WaitForWorker();
p=false;
result=aeu;
return result;
}
/// <summary>
/// Local request processor path, with codes 3 and 4 for types 101 and 102 and code 1 for the rest.
/// The worker is started only when no ticket is held. It is stopped afterwards only if no ticket
/// remains, so an open session keeps its thread for the calls that follow.
/// </summary>
public ibq41n a(ibq41n request, int interactionType, ibq41n applicationId, ibq41n applicationName, ibq41n companyFile, int connectionMode, int closeDelay, ibq41n qbxmlVersion, Object owner) {ibq41n result;
aew=false;
aen=request;
aeo=interactionType;
aep=applicationId;
aeq=applicationName;
aer=companyFile;
aes=connectionMode;
aet=closeDelay;
aev=qbxmlVersion;
SetOwner(owner);
if (ticket.Equals("")) {
StartWorker();
}
if (interactionType == 101) {
q=3;
}
else if (interactionType == 102) {
q=4;
}
else {
q=1;
}
WaitForWorker();
if (ticket.Equals("")) {
p=false;
}
result=aeu;
return result;
}
/// <summary>
/// Cancels the call in progress by flagging it and interrupting the worker thread.
/// </summary>
public void e() {
aew=true;
v.Interrupt();
}
/// <summary>
/// Worker body. It holds the monitor on o except while waiting, runs one operation per nonzero q
/// and stores its result in aeu, except for code 4, which has none. It then clears q and notifies,
/// which ends the caller's poll.
/// </summary>
public void i() {
Object monitor;
System.Threading.Monitor.Enter(monitor=o);try {
while (p) {
if (q != 0) {switch (q) {
case 1:
aeu=h();
break;
case 2:
aeu=l();
break;
case 3:
aeu=g();
break;
case 4:
j();
break;
case 5:
aeu=f();
break;
}
q=0;
}
JavaMonitor.NotifyAll(o);JavaMonitor.Wait(o,100);
}
}
finally{System.Threading.Monitor.Exit(monitor);}
}
/// <summary>
/// Ranks the current processor (0 none, 1 RequestProcessorClient, 2 RequestProcessorClientAlt)
/// against the rank needed for aev. For example, rank 1 with rank 2 needed closes the session
/// through j() and then creates RequestProcessorClientAlt. A processor of equal or higher rank is
/// kept as is.
/// </summary>
private void EnsureProcessor() {int current=0;
if (requestProcessor == null) {current=0;}
else if (requestProcessor is RequestProcessorClient) {current=1;}
else if (requestProcessor is RequestProcessorClientAlt) {current=2;}
int required=1;
if (ibq41ep.b(aev,ibq41n.a("3.0"))) {required=2;}
if (current >= required) {
return;
}
if (requestProcessor != null) {j();}
if (required == 1) {requestProcessor=new RequestProcessorClient();}
else if (required == 2) {requestProcessor=new RequestProcessorClientAlt();}
}
/// <summary>
/// Opens the connection, then the company-file session, and stores its ticket. Success returns the
/// empty value. Failure returns "Error: " plus the processor's av() code, also kept in lastError,
/// and drops the processor so the next EnsureProcessor creates a new one.
/// </summary>
public ibq41n g() {ibq41n result;
EnsureProcessor();
lastError="";
requestProcessor.ap(aep, aeq);
if (requestProcessor.av() != 0) {
lastError="Error: " + (requestProcessor.av());
requestProcessor=null;
result=ibq41n.a(lastError);
}
else {
Log(ibq41n.a("Connection to QuickBooks opened."));
ticket=ibq41n.a(requestProcessor.aq(aer, aes));
if (requestProcessor.av() != 0) {
lastError="Error: " + (requestProcessor.av());
// The connection was already opened, so it is closed before the processor is dropped.
requestProcessor.at();
requestProcessor=null;
result=ibq41n.a(lastError);
}
else {
Log(ibq41n.a("Session with company file opened."));
result=ibq41n.a("");
}
}
return result;
}
/// <summary>
/// Ends the session, then the connection, and clears the ticket. It then waits aet milliseconds
/// when that value is positive and finally calls ao(). Without a ticket it returns at once.
/// </summary>
public void j() {
if (ticket.Equals("")) {
return;
}
lastError="";
requestProcessor.@as(ibq41n.a(ticket));
Log(ibq41n.a("Session with company file closed."));
requestProcessor.at();
Log(ibq41n.a("Connection to QuickBooks closed."));
ticket="";
if (aet > 0) {
System.Threading.Thread.Sleep(aet);
}
requestProcessor.ao();
}
/// <summary>
/// Sends one request. When no session was open on entry, closeAfter makes this a one-shot call that
/// opens a session through g() and closes it through j() after the response.
/// </summary>
public ibq41n h() {ibq41n result;
String response="";
// Interaction type 1 discards the company file, so the session is opened without one.
bool closeAfter=ticket.Equals("");if (aeo == 1) {
aer=ibq41n.a("");
}
EnsureProcessor();
// g() returns the empty value on success, so any other result ends the call with lastError.
if (ticket.Equals("") && !g().c("")) {
return ibq41n.a(lastError);
}
Log(ibq41n.a("Posting data to QuickBooks request processor."));
switch (aeo) {
case 0:
if (IsVerbose()) {Log(aen);
}
response=ibq41n.a(requestProcessor.ar(ibq41n.a(ticket),aen));
break;
case 1:
response=ibq41n.a(requestProcessor.au(ibq41n.a(ticket)));
break;
default:
response="";
break;
}
Log(ibq41n.a("Response received from QuickBooks request processor."));
// A nonzero processor error code replaces whatever response text was returned.
if (requestProcessor.av() != 0) {
response="Error: " + (requestProcessor.av());
}
if (closeAfter) {
j();
}if (IsVerbose()) {Log(ibq41n.a(response));
}
result=ibq41n.a(response);
return result;
}
/// <summary>
/// Posts the request to the remote URL in r with AcctSync headers, credentials and the owner's
/// connection settings. It returns the UTF-8 response or, on an ibq41ea failure, "Error: -4", with
/// the detail kept in aex.
/// </summary>
internal ibq41n l() {
ibq41el client;
ibq41n headers;
byte[] data;
ibq41n message;
ibq41n prefix;
int index;
try {
client=new ibq41el(this,new Object());
// Failures of this call are ignored so the post still goes ahead.
try {client.bd(ibq41n.a("*"));
}
catch (ibq41ea) {}
client.a2(s);
client.a4(t);
client.bw(((u != 0)?u:30));
headers=ibq41n.a("");
// Each header line ends in CRLF except the MIC line, which is appended last.
headers=ibq41n.a(headers,ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("X-AcctSyncVersion: "),ibq41d2.h),ibq41n.a("\r\n"))));
headers=ibq41n.a(headers,ibq41n.a("X-AcctSyncInteractionType: " + (aeo) + "\r\n"));
if (aep != null && !aep.c("")) {
headers=ibq41n.a(headers,ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("X-AcctSyncApplicationId: "),aep),ibq41n.a("\r\n"))));
}
headers=ibq41n.a(headers,ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("X-AcctSyncApplicationName: "),aeq),ibq41n.a("\r\n"))));
if (aer != null && !aer.c("")) {
headers=ibq41n.a(headers,ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("X-AcctSyncCompanyFile: "),aer),ibq41n.a("\r\n"))));
}
headers=ibq41n.a(headers,ibq41n.a("X-AcctSyncConnectionMode: " + (aes) + "\r\n"));
headers=ibq41n.a(headers,ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("X-QBXMLVersion: "),aev),ibq41n.a("\r\n"))));
headers=ibq41n.a(headers,ibq41n.a("X-AcctSyncMIC: " + (ibq41cc.a(aen))));
client.a3(headers);
if (aey != null && aey is ibq41ep) {
client.be(((ibq41ep)(aey)).aj);
client.ba(((ibq41ep)(aey)).lg);
client.m(((ibq41ep)(aey)).al);
client.l(((ibq41ep)(aey)).am);
client.bb(((ibq41ep)(aey)).lh);
client.az(((ibq41ep)(aey)).ao);
client.@as(((ibq41ep)(aey)).li);
client.h(((ibq41ep)(aey)).lj);
client.c(((ibq41ep)(aey)).lk);
client.ax(((ibq41ep)(aey)).ll);
client.ay(((ibq41ep)(aey)).lm);
}
client.b(ibq41c8.b(aen));
client.f(0);
Log(ibq41n.a("Posting data to Remote Connector."));
if (IsVerbose()) {
Log(aen);
}
client.ar(r);
Log(ibq41n.a("Response received from Remote Connector."));
data=client.a7();
if (IsVerbose()) {Log(ibq41n.a("" + (data)));
}
// A trailing CRLF is stripped: a 10-byte body ending in 13, 10 decodes as its first 8 bytes.
if (data.Length > 1 && data[data.Length - 1] == 10 && data[data.Length - 2] == 13) {
return ibq41n.a(System.Text.Encoding.UTF8.GetString(data,0,data.Length - 2));
}
return ibq41n.a(System.Text.Encoding.UTF8.GetString(data));
}
catch (ibq41ea ex) {message=ex.c0();
// The server's "517 Server Error: " prefix is cut out of the message wherever it occurs, leaving
// the text on both sides.
prefix=ibq41n.a("517 Server Error: ");
index=message.f(ibq41n.a(prefix));
if (index != -1) {
message=ibq41n.a(message.a(0,index) + message.a(index + prefix.b()));
}
aex=message;
return ibq41n.a("Error: -4");
}
}
/// <summary>
/// Posts the request to the URL in m with the owner's connection settings. On an ibq41ea failure it
/// stores the message plus up to 500 characters of the response body in aex and returns "Error:
/// -4".
/// </summary>
internal ibq41n f() {
ibq41ab client=null;
try {
if (IsVerbose()) {Log(ibq41n.a("Posting Data."));
Log(aen);
}
client=new ibq41ab(this,new Object());
client.b(ibq41c8.b(aen));
client.f(0);
client.bw(((u != 0)?u:30));
client.aw(ibq41n.a(""));
if (aey != null && aey is ibq41ep) {
client.be(((ibq41ep)(aey)).aj);
client.ba(((ibq41ep)(aey)).lg);
client.m(((ibq41ep)(aey)).al);
client.l(((ibq41ep)(aey)).am);
client.bb(((ibq41ep)(aey)).lh);
client.az(((ibq41ep)(aey)).ao);
client.@as(((ibq41ep)(aey)).li);
client.h(((ibq41ep)(aey)).lj);
client.c(((ibq41ep)(aey)).lk);
client.ax(((ibq41ep)(aey)).ll);
client.ay(((ibq41ep)(aey)).lm);
}
client.ar(m);
if (IsVerbose()) {
Log(ibq41n.a("Received Response."));
Log(ibq41c8.b(client.a7()));
}
return ibq41n.a(System.Text.Encoding.UTF8.GetString(client.a7()));
}
catch (ibq41ea ex) {ibq41n body=ibq41c8.b(client.a7());
if (body.b() > 500) {
body=ibq41n.a(body.a(0,500));
}
aex=ibq41n.a(ibq41n.a(ex.c0(),ibq41n.a(": ")),body);
return ibq41n.a("Error: -4");
}
}
public void cc(ibq41n message) {
}
/// <summary>
/// Accepts a server certificate only when a certificate was supplied and ibq41c8.a matches it with
/// the received one; otherwise accept[0] is left as the caller set it.
/// </summary>
public void cd(byte[] certificate, ibq41n subject, ibq41n issuer, ibq41n status, bool[] accept) {
if (n != null && ibq41c8.a(certificate, n)) {
accept[0]=true;
}
}
}
}
