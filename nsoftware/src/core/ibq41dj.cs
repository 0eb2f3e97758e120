/*
 * Holds one record of pay settings as an aggregate of seven child elements: a pay period code, a
 * class reference, a list of earnings rows, a time-data mode with a matching flag, and two groups
 * of sick and vacation hours. The constructor builds the children, adds them in a fixed order to
 * the base element array and registers the enum codes. Every other method hands off to one child.
 * Earnings rows are reached by index and column name. Hour values are reached by subfield name.
 * AltBeginTag and AltEndTag build a tag pair from ac().
 */
using System;
using nsoftware.core.j2cs;


namespace nsoftware.core {
	
	class ibq41dj : Aggregate {
		internal EnumField rz;
		internal ListReferenceField sa;
		internal ibq41dw sb;
		internal EnumField sd;
		internal BoolField se;
		internal ibq41bl sf;
		internal ibq41bl sg;
		internal ibq41dj(Object owner, ibq41n name, ibq41n tag, int option1, int option2, int option3) : base(owner, name, tag, option1, option2, option3) {			
			rz = new EnumField(owner, 0, ibq41n.a("PayPeriod"), ibq41n.a("PayPeriod"), 1, 1, 2, 7);
			sa = new ListReferenceField(owner, ibq41n.a(""), ibq41n.a("PayrollClass"), ibq41n.a("ClassRef"), 1, 1, 2);
			sb = new ibq41dw(owner, ibq41n.a("Earnings"), ibq41n.a("Earnings"), 1, 1, 2);
			sd = new EnumField(owner, 0, ibq41n.a("UseTimeDataToCreatePaychecks"), ibq41n.a("UseTimeDataToCreatePaychecks"), 1, 1, 2, 2);
			sf = new ibq41bl(owner, ibq41n.a("SickHours"), ibq41n.a("SickHours"), 1, 1, 2);
			sg = new ibq41bl(owner, ibq41n.a("VacationHours"), ibq41n.a("VacationHours"), 1, 1, 2);
			se = new BoolField(owner, false, ibq41n.a("IsUsingTimeDataToCreatePaychecks"), ibq41n.a("IsUsingTimeDataToCreatePaychecks"), 1, 1, 2);
			// The array holds exactly the seven children, and pv ends at 7 after the assignments
			// below; adding a child means growing this size and adding one more assignment, in the
			// order the base uses.
			base.a = new QBElement[7];
			pv = 0;
			QBElement item;
			item = rz;
			int slot;
			base.a[slot = pv++] = item;
			item = sa;
			base.a[slot = pv++] = item;
			item = sb;
			base.a[slot = pv++] = item;
			item = sd;
			base.a[slot = pv++] = item;
			item = se;
			base.a[slot = pv++] = item;
			item = sf;
			base.a[slot = pv++] = item;
			item = sg;
			base.a[slot = pv++] = item;
			p(ibq41n.a("2.0"));
			ad();
			se.n(ibq41n.a("2.1"));
			sd.p(ibq41n.a("3.0"));
			// These codes 0 to 2 are the same values that e(int) switches on, so the two lists
			// must stay in step.
			sd.a(ibq41n.a("NotSet"), 0);
			sd.a(ibq41n.a("UseTimeData"), 1);
			sd.a(ibq41n.a("DoNotUseTimeData"), 2);
			// For example, g(3) stores the Biweekly code in rz, and m() then returns 3.
			rz.a(ibq41n.a("NotSet"), 0);
			rz.a(ibq41n.a("Daily"), 1);
			rz.a(ibq41n.a("Weekly"), 2);
			rz.a(ibq41n.a("Biweekly"), 3);
			rz.a(ibq41n.a("Semimonthly"), 4);
			rz.a(ibq41n.a("Monthly"), 5);
			rz.a(ibq41n.a("Quarterly"), 6);
			rz.a(ibq41n.a("Yearly"), 7);
		}
		
		/// <summary>
		/// After the base handles the value, the same value is passed on to the earnings list sb.
		/// </summary>
		override internal void cb(ibq41n value) {
			base.cb(value);
			sb.cb(value);
		}

		internal int a() {
			int result = sb.m();
			return result;
		}

		internal bool f() {
			bool result = sb.a();
			return result;
		}

		/// <summary>
		/// Any exception from sb is caught and an empty string returned, so a caller cannot tell a
		/// failed lookup from an empty wage reference; h(int) below behaves the same way.
		/// </summary>
		internal ibq41n b(int index) {
			try {
				return sb.b(index, ibq41n.a("PayrollItemWageRef"));
			}
			catch (Exception) {
				return ibq41n.a("");
			}
		}

		internal ibq41n h(int index) {
			try {
				return sb.f(index, ibq41n.a("PayrollItemWageRef"));
			}
			catch (Exception) {
				return ibq41n.a("");
			}
		}

		/// <summary>
		/// On any exception this returns 0, which looks the same as a stored rate of 0; a(int) does
		/// the same for RatePercent.
		/// </summary>
		internal int c(int index) {
			try {
				return sb.h(index, ibq41n.a("Rate"));
			}
			catch (Exception) {
				return 0;
			}
		}

		internal int a(int index) {
			try {
				return sb.h(index, ibq41n.a("RatePercent"));
			}
			catch (Exception) {
				return 0;
			}
		}

		internal void d(int count) {
			((ibq41du)sb).a(count);
		}

		internal void a(bool value) {
			sb.a(value);
		}

		internal void a(int index, ibq41n value) {
			sb.e(index, ibq41n.a("PayrollItemWageRef"), value);
		}

		internal void b(int index, ibq41n value) {
			sb.c(index, ibq41n.a("PayrollItemWageRef"), value);
		}

		/// <summary>
		/// RatePercent on the row is blanked before Rate is written, so at most one of the two is
		/// set through these setters; a(int, int) below does the reverse.
		/// </summary>
		internal void b(int index, int rate) {
			sb.a(index, ibq41n.a("RatePercent"), ibq41n.a(""));
			sb.c(index, ibq41n.a("Rate"), rate);
		}

		internal void a(int index, int ratePercent) {
			sb.a(index, ibq41n.a("Rate"), ibq41n.a(""));
			sb.c(index, ibq41n.a("RatePercent"), ratePercent);
		}

		internal int m() {
			int result = rz.b();
			return result;
		}

		internal ibq41n n() {
			ibq41n result = sa.b();
			return result;
		}

		internal ibq41n l() {
			ibq41n result = sa.a();
			return result;
		}

		internal int d() {
			int result = sd.b();
			return result;
		}

		internal ibq41n q() {
			ibq41n result = sf.a(ibq41n.a("HoursAvailable"));
			return result;
		}

		internal int k() {
			int result = sf.a();
			return result;
		}

		internal ibq41n e() {
			ibq41n result = sf.a(ibq41n.a("HoursAccrued"));
			return result;
		}

		internal ibq41n o() {
			ibq41n result = sf.a(ibq41n.a("MaximumHours"));
			return result;
		}

		/// <summary>
		/// Only the first character of the stored text is tested, e.g. "0" gives false and "1"
		/// gives true.
		/// </summary>
		internal bool c() {
			bool result = sf.m(ibq41n.a("HoursResetEachYear")).b(0) != '0';
			return result;
		}

		internal ibq41n p() {
			ibq41n result = sf.a(ibq41n.a("HoursUsed"));
			return result;
		}

		/// <summary>
		/// AccrualStartDate and HoursResetEachYear are read with m() and written with b(), while
		/// the other hour subfields use a() for both reading and writing; the vacation group sg
		/// follows the same split.
		/// </summary>
		internal ibq41n g() {
			ibq41n result = sf.m(ibq41n.a("AccrualStartDate"));
			return result;
		}

		internal ibq41n h() {
			ibq41n result = sg.a(ibq41n.a("HoursAvailable"));
			return result;
		}

		internal int j() {
			int result = sg.a();
			return result;
		}

		internal ibq41n i() {
			ibq41n result = sg.a(ibq41n.a("HoursAccrued"));
			return result;
		}

		internal ibq41n s() {
			ibq41n result = sg.a(ibq41n.a("MaximumHours"));
			return result;
		}

		internal bool b() {
			bool result = sg.m(ibq41n.a("HoursResetEachYear")).b(0) != '0';
			return result;
		}

		internal ibq41n t() {
			ibq41n result = sg.a(ibq41n.a("HoursUsed"));
			return result;
		}

		internal ibq41n r() {
			ibq41n result = sg.m(ibq41n.a("AccrualStartDate"));
			return result;
		}

		internal void g(int payPeriod) {
			rz.a(payPeriod);
		}

		internal void d(ibq41n value) {
			sa.a(value);
		}

		internal void i(ibq41n value) {
			sa.b(value);
		}

		/// <summary>
		/// Stores the mode, then sets the se flag to match it: 1 sets true, 2 sets false, and 0
		/// sets false and then also calls se.b() with no argument; any other value leaves se as it
		/// was.
		/// </summary>
		internal void e(int mode) {
			sd.a(mode);
			switch (mode) {
				case 0:
					se.b(false);
					se.b();
					break;
				case 1:
					se.b(true);
					break;
				case 2:
					se.b(false);
					break;
			}
		}

		internal void h(ibq41n value) {
			sf.a(ibq41n.a("HoursAvailable"), value);
		}

		internal void f(int value) {
			sf.a(value);
		}

		internal void g(ibq41n value) {
			sf.a(ibq41n.a("HoursAccrued"), value);
		}

		internal void f(ibq41n value) {
			sf.a(ibq41n.a("MaximumHours"), value);
		}

		/// <summary>
		/// The bool is written as the text "true" or "false"; c() reads it back by its first
		/// character only.
		/// </summary>
		internal void b(bool value) {
			sf.b(ibq41n.a("HoursResetEachYear"), ibq41n.a(value ? "true" : "false"));
		}

		internal void e(ibq41n value) {
			sf.a(ibq41n.a("HoursUsed"), value);
		}

		internal void l(ibq41n value) {
			sf.b(ibq41n.a("AccrualStartDate"), value);
		}

		internal void k(ibq41n value) {
			sg.a(ibq41n.a("HoursAvailable"), value);
		}

		internal void i(int value) {
			sg.a(value);
		}

		internal void a(ibq41n value) {
			sg.a(ibq41n.a("HoursAccrued"), value);
		}

		internal void j(ibq41n value) {
			sg.a(ibq41n.a("MaximumHours"), value);
		}

		internal void c(bool value) {
			sg.b(ibq41n.a("HoursResetEachYear"), ibq41n.a(value ? "true" : "false"));
		}

		internal void b(ibq41n value) {
			sg.a(ibq41n.a("HoursUsed"), value);
		}

		internal void c(ibq41n value) {
			sg.b(ibq41n.a("AccrualStartDate"), value);
		}

		/// <summary>
		/// Wraps ac() in "&lt;" and "Mod&gt;", e.g. when ac() returns "X" the result is
		/// "&lt;XMod&gt;".
		/// </summary>
		override public ibq41n AltBeginTag() {
			ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a("<"), ac()), ibq41n.a("Mod>"));
			return result;
		}

		/// <summary>
		/// Must match AltBeginTag(). For the same "X", the result is "&lt;/XMod&gt;".
		/// </summary>
		override public ibq41n AltEndTag() {
			ibq41n result = ibq41n.a(ibq41n.a(ibq41n.a("</"), ac()), ibq41n.a("Mod>"));
			return result;
		}
	}


}
