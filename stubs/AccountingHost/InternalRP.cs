// Stand-in for the accounting desktop program's request processor (the COM classes and interfaces of namespace InternalRP).
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using AccountingHost;

namespace InternalRP {
    /// <summary>How a session opens the company file: single user, multi user, or whichever is open.</summary>
    public enum ibq41g { a, b, c }

    /// <summary>The request processor: b opens the connection, a(file, mode) begins a session, a(ticket, request)
    /// processes a request, a(ticket) ends the session, a() closes the connection, b(ticket) names the file.</summary>
    public interface ibq41k {
        void b(string applicationId, string applicationName);
        string a(string companyFile, ibq41g mode);
        string a(string ticket, string request);
        void a(string ticket);
        void a();
        string b(string ticket);
    }

    /// <summary>The second request processor; same calls as ibq41k.</summary>
    public interface ibq41m {
        void b(string applicationId, string applicationName);
        string a(string companyFile, ibq41g mode);
        string a(string ticket, string request);
        void a(string ticket);
        void a();
        string b(string ticket);
    }

    public class ibq41b : RequestProcessor, ibq41k { }

    public class ibq41a : RequestProcessor, ibq41m { }

    /// <summary>One connection to the program. Failures raise COMException with the program's HRESULT.</summary>
    public class RequestProcessor {
        // The file the program has open; it stays open after the last session ends.
        static string openFile = Environment.GetEnvironmentVariable("ACCOUNTINGHOST_COMPANYFILE");
        static int activeSessions;
        static readonly object programLock = new object();

        bool connected;
        string ticket = "";
        string sessionFile = "";

        public static void Fail(uint hresult, string message) {
            throw new COMException(message, unchecked((int)hresult));
        }

        public void b(string applicationId, string applicationName) {
            if (connected) Fail(0x80040412, "OpenConnection was already called on this connection.");
            if (string.IsNullOrEmpty(applicationName)) Fail(0x80040425, "Invalid parameter: the application name is empty.");
            connected = true;
        }

        public string a(string companyFile, ibq41g mode) {
            lock (programLock) {
                if (!connected) Fail(0x8004040F, "The connection was not opened.");
                if (ticket != "") Fail(0x80040411, "A session is already open on this connection.");
                string file = string.IsNullOrEmpty(companyFile) ? openFile : companyFile;
                if (string.IsNullOrEmpty(file)) Fail(0x80040417, "No company file is open and none was given.");
                if (openFile != null && activeSessions > 0 && !string.Equals(openFile, file, StringComparison.OrdinalIgnoreCase))
                    Fail(0x8004040A, "A different company file is open.");
                openFile = file;
                activeSessions++;
                sessionFile = file;
                ticket = "{" + Guid.NewGuid().ToString().ToUpperInvariant() + "}";
                return ticket;
            }
        }

        public string a(string ticket, string request) {
            CheckSession(ticket);
            return Company.Open(sessionFile).Process(request);
        }

        public void a(string ticket) {
            CheckSession(ticket);
            lock (programLock) {
                activeSessions--;
                this.ticket = "";
                sessionFile = "";
            }
        }

        public void a() {
            if (!connected) Fail(0x8004040D, "The connection is not open.");
            if (ticket != "") a(ticket);
            connected = false;
        }

        public string b(string ticket) {
            CheckSession(ticket);
            return sessionFile;
        }

        void CheckSession(string given) {
            if (!connected) Fail(0x8004040D, "The connection is not open.");
            if (ticket == "" || given != ticket) Fail(0x8004040C, "The session ticket is not that of an open session.");
        }
    }
}
