/*
 * Runs one add, fetch-by-Id, fetch-by-name, update and delete sequence over seven list components.
 * Each component is described by a Job entry that adapts its typed engine to QBProtocol through
 * delegates. The theory picks a Job from the jobs table by key and builds a fresh engine through
 * Engine for every step, so the steps share no engine state, only the Id and the name. The
 * remaining tests use the same table to check the statuses raised for a missing name or a blank
 * Id, update gating by list type and version, a conflicting update from a stale copy, and the
 * price-level version floor.
 */
using System;
using System.Collections.Generic;
using nsoftware.core;
using nsoftware.core.j2cs;
using Xunit;

namespace nsoftware.Tests {
    /// <summary>
    /// List records: each component's engine, constructed directly (behind the licence check)
    /// and set through the members its component's properties call, adds a record to the desktop
    /// program's request processor, gets it back by Id and by name, updates it and deletes it.
    /// </summary>
    public class ListJobTests {
        /// <summary>
        /// Handed to every engine built by Engine; all theory cases share this one company file,
        /// which is why each record name gets a random suffix.
        /// </summary>
        const string Connection = "CompanyFile=\"C:\\Jobs\\Lists.QBW\" ApplicationName=\"List jobs\"";

        /// <summary>
        /// Convert between string and ibq41n through the ibq41n.a overloads, so the delegates in
        /// the table can take and return plain strings.
        /// </summary>
        static string S(ibq41n value) { return ibq41n.a(value); }
        static ibq41n N(string value) { return ibq41n.a(value); }

        /// <summary>How a component reaches its engine: the engine it creates, its name property, and
        /// one other property its Update sends (null where the component has no Update).</summary>
        class Job {
            public Func<QBProtocol> Create;
            public Action<QBProtocol, string> SetName;
            public Func<QBProtocol, string> Name;
            /// <summary>
            /// The theory requires this to be non-empty after the first engine's ai call, and
            /// compares it with the Id of the engine loaded by name.
            /// </summary>
            public Func<QBProtocol, string> Id;
            /// <summary>
            /// Null only for Account, which makes the theory skip the update step; Changed and
            /// Expected are then not used by the theory.
            /// </summary>
            public Action<QBProtocol> Change;
            public Func<QBProtocol, string> Changed;
            /// <summary>
            /// The text Changed must return after the update; for Pricelevel and Qblists this is
            /// the ToString of a value, hence "False".
            /// </summary>
            public string Expected;
        }

        /// <summary>
        /// Casts the engine back to T inside each lambda; the cast holds because Create returns the
        /// T built by create. A null change stays null instead of becoming a lambda, which is how
        /// the theory detects that a component has no update.
        /// </summary>
        static Job Of<T>(Func<T> create, Action<T, string> setName, Func<T, string> name, Func<T, string> id,
                         Action<T> change, Func<T, string> changed, string expected) where T : QBProtocol {
            return new Job {
                Create = () => create(), SetName = (e, v) => setName((T)e, v), Name = e => name((T)e), Id = e => id((T)e),
                Change = change == null ? (Action<QBProtocol>)null : e => change((T)e), Changed = e => changed((T)e), Expected = expected
            };
        }

        /// <summary>
        /// Keys must match the theory's InlineData strings, or the lookup throws
        /// KeyNotFoundException. The Account, Item and Qblists creators set values on the engine
        /// before returning it (AccountType = 1, e(1), b(8) with a rep name), so every engine
        /// Engine builds for them starts with those values.
        /// </summary>
        static readonly Dictionary<string, Job> jobs = new Dictionary<string, Job> {
            { "Customer", Of(() => new ibq41ca(null, new object()), (e, v) => e.ae(N(v)), e => S(e.an()), e => S(e.e()),
                e => e.h(N("555-1212")), e => S(e.z()), "555-1212") },
            { "Vendor", Of(() => new ibq41e3(null, new object()), (e, v) => e.a(N(v)), e => S(e.d()), e => S(e.v()),
                e => e.o(N("555-1313")), e => S(e.u()), "555-1313") },
            { "Employee", Of(() => new ibq41an(null, new object()), (e, v) => e.j(N(v)), e => S(e.c()), e => S(e.ad()),
                e => e.g(N("555-1414")), e => S(e.ab()), "555-1414") },
            { "Account", Of(() => { var e = new AccountEngine(null, new object()); e.AccountType = 1; return e; },
                (e, v) => e.AccountName = N(v), e => S(e.AccountName), e => S(e.RefId),
                null, e => S(e.Description), "") },
            { "Pricelevel", Of(() => new ibq41dd(null, new object()), (e, v) => e.d(N(v)), e => S(e.b()), e => S(e.f()),
                e => e.a(false), e => e.d().ToString(), "False") },
            // Of the list types only sales reps (8) take an Update; a sales rep is named by its initials.
            { "Qblists", Of(() => { var e = new ibq41f(null, new object()); e.b(8); e.e(N("Rep Employee")); return e; }, (e, v) => e.a(N(v)), e => S(e.e()),
                e => S(e.m()), e => e.b(false), e => e.j().ToString(), "False") },
            { "Item", Of(() => { var e = new ibq41ce(null, new object()); e.e(1); return e; }, (e, v) => e.k(N(v)), e => S(e.h()),
                e => S(e.aa()), e => e.j(N("Install")), e => S(e.v()), "Install") },
        };

        /// <summary>
        /// The cast to ibq41ep assumes every engine in the table derives from it; any other type
        /// would throw InvalidCastException here.
        /// </summary>
        static QBProtocol Engine(Job job) {
            QBProtocol engine = job.Create();
            ((ibq41ep)engine).au(N(Connection));
            return engine;
        }

        [Theory]
        [InlineData("Customer")]
        [InlineData("Vendor")]
        [InlineData("Employee")]
        [InlineData("Account")]
        [InlineData("Pricelevel")]
        [InlineData("Qblists")]
        [InlineData("Item")]
        public void ListRecord_AddGetGetByNameUpdateDelete(string component) {
            Job job = jobs[component];
            // Eight hex digits of a new Guid keep names apart in the shared file, for example
            // "Vendor 3f2a9c1b".
            string name = component + " " + Guid.NewGuid().ToString("N").Substring(0, 8);
            QBProtocol added = Engine(job);
            job.SetName(added, name);
            added.ai();
            // The Id is read from the same engine that ran ai, so the test expects ai to leave the
            // new record's Id in that engine.
            string id = job.Id(added);
            Assert.False(string.IsNullOrEmpty(id));

            // A second engine given only the Id; matching its name shows that the value came back
            // from the file and not from shared engine state.
            QBProtocol got = Engine(job);
            got.b(N(id));
            Assert.Equal(name, job.Name(got));

            // Lookup by name goes through the ibq41aj cast, so every list engine in the table must
            // derive from ibq41aj.
            QBProtocol byName = Engine(job);
            ((ibq41aj)byName).c(N(name));
            Assert.Equal(id, job.Id(byName));

            if (job.Change != null) {
                // The change is applied to the engine loaded by name. A third engine then reloads
                // the record by Id, so the assertion sees the stored value rather than the local
                // one.
                job.Change(byName);
                byName.aj();
                QBProtocol again = Engine(job);
                again.b(N(id));
                Assert.Equal(job.Expected, job.Changed(again));
            }

            // The record is removed through byName; a fresh engine given the same Id must then
            // fail with 702.
            byName.a7();
            ComponentException gone = Assert.Throws<ComponentException>(() => Engine(job).b(N(id)));
            Assert.Equal(702, gone.q());
        }

        [Fact]
        public void ListRecord_RequiredFieldsAndIdsAreCheckedBeforeSending() {
            ibq41ca customer = (ibq41ca)Engine(jobs["Customer"]);
            // This engine has a connection but no name, so ai must refuse with 201 and name
            // CustomerName. A blank Id given to b, or an empty one given to c, yields 110.
            ComponentException noName = Assert.Throws<ComponentException>(() => customer.ai());
            Assert.Equal(201, noName.q());
            Assert.Contains("CustomerName", noName.Message);
            Assert.Equal(110, Assert.Throws<ComponentException>(() => customer.b(N(" "))).q());
            Assert.Equal(110, Assert.Throws<ComponentException>(() => customer.c(N(""))).q());
        }

        [Fact]
        public void ListRecord_UpdateGates() {
            // Accounts are never updated; of the other lists only sales reps are, from version 3.0.
            Assert.Equal(421, Assert.Throws<ComponentException>(() => Engine(jobs["Account"]).aj()).q());
            // Built without Engine, so it has no connection string; with b(3) its aj is expected
            // to raise 999. The sales-rep engine, whose version is set to 2.0, raises 752 instead.
            var jobType = new ibq41f(null, new object());
            jobType.b(3);
            Assert.Equal(999, Assert.Throws<ComponentException>(() => jobType.aj()).q());
            QBProtocol salesRep = Engine(jobs["Qblists"]);
            salesRep.ak(N("2.0"));
            Assert.Equal(752, Assert.Throws<ComponentException>(() => salesRep.aj()).q());
        }

        [Fact]
        public void ListRecord_UpdateOfAnOutdatedCopyIsRefusedWithTheMappedStatus() {
            // Two copies of one record: once the first is updated, the second's edit sequence is out
            // of date; the host's status 3200 reaches the caller as 811.
            Job job = jobs["Customer"];
            string name = "Customer " + Guid.NewGuid().ToString("N").Substring(0, 8);
            QBProtocol added = Engine(job);
            job.SetName(added, name);
            added.ai();
            // Both copies load the record before either update, so they hold the same state; only
            // second's aj may throw, so the order of the two aj calls matters.
            QBProtocol first = Engine(job), second = Engine(job);
            first.b(N(job.Id(added)));
            second.b(N(job.Id(added)));
            job.Change(first);
            first.aj();
            job.Change(second);
            Assert.Equal(811, Assert.Throws<ComponentException>(() => second.aj()).q());
        }

        [Theory]
        [InlineData("5.0", 0)]
        [InlineData("3.0", 752)]
        public void Pricelevel_TakesQBXMLVersion4AndHigher(string version, int status) {
            // Record.Exception returns null when ak accepts the version, which the assertion maps
            // to 0: 5.0 gives 0, and 3.0 is refused with 752.
            Exception refused = Record.Exception(() => new ibq41dd(null, new object()).ak(N(version)));
            Assert.Equal(status, refused == null ? 0 : ((ComponentException)refused).q());
        }
    }
}
