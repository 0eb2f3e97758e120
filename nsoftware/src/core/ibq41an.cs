/*
 * Models an employee record as a fixed set of typed fields. Each field is built with this object
 * as owner, a display name and an element name, then registered in the base class's element array
 * in a set order. The constructor stores the owner when it is an ibq41de and then calls c6, which
 * builds every field, sets extra options on some, and fills base.k. The public methods are thin
 * getters and setters that each forward to one field, and the payroll group is reached only
 * through payrollInfo. dc adds one config setting to those the base class handles, and ce requires
 * some name part when the action code is 0.
 */
using nsoftware.core;

namespace nsoftware.core {
	internal class ibq41an : ibq41aj {
		internal TextField listId;
		internal BoolField isActive;
		/// <summary>
		/// Built in c6 from the same five text field instances that fill slots 4 and 6 to 9 of
		/// base.k. It is not itself placed in the array.
		/// </summary>
		internal NameParts fullName;
		internal ibq41ar address;
		internal TextField phone;
		internal TextField mobile;
		internal TextField pager;
		internal TextField pagerPin;
		internal TextField altPhone;
		internal TextField fax;
		internal TextField email;
		internal TextField ssn;
		internal EnumField employeeType;
		internal EnumField gender;
		internal DateField hiredDate;
		internal DateField releasedDate;
		internal DateField birthDate;
		internal TextField accountNumber;
		internal TextField timeCreated;
		internal TextField timeModified;
		internal TextField editSequence;
		internal TextField employeeName;
		internal TextField salutation;
		internal TextField firstName;
		internal TextField middleInitial;
		internal TextField lastName;
		internal TextField printAs;
		internal TextField notes;
		/// <summary>
		/// Backs every payroll getter and setter below and fills the last slot, 27, of base.k.
		/// </summary>
		internal ibq41dj payrollInfo;
		/// <summary>
		/// Returns a new ibq41n holding "Employee" on each call.
		/// </summary>
		internal override nsoftware.core.j2cs.ibq41n c1() {
			nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("Employee");
			return result;
		}

		protected internal override void c6() {
			// The array length and base.l are both 28 and must match the slots filled at the end
			// of this method. Adding or removing a field means changing both numbers and the slot
			// list together.
			base.k = new QBElement[28];
			base.l = 28;
			// Each field gets this object as owner, an empty first string, a display name and an
			// element name, then numeric options. The display and element names differ for some
			// fields: Id/ListID, EmployeeName/Name, MiddleInitial/MiddleName and
			// Address/EmployeeAddress.
			listId = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Id"
				), nsoftware.core.j2cs.ibq41n.a("ListID"), 2, 0, 2);
			timeCreated = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeCreated"
				), nsoftware.core.j2cs.ibq41n.a("TimeCreated"), 2, 2, 0);
			timeModified = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("TimeModified"
				), nsoftware.core.j2cs.ibq41n.a("TimeModified"), 2, 2, 0);
			editSequence = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("EditSequence"
				), nsoftware.core.j2cs.ibq41n.a("EditSequence"), 2, 0, 2, 16);
			employeeName = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("EmployeeName"
				), nsoftware.core.j2cs.ibq41n.a("Name"), 2, 2, 0, 41);
			// Unlike the text fields, isActive is given the value true where the others take an
			// empty string.
			isActive = new BoolField(this, true, nsoftware.core.j2cs.ibq41n.a("IsActive"), nsoftware.core.j2cs.ibq41n.a("IsActive"
				), 1, 1, 2);
			salutation = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Salutation"
				), nsoftware.core.j2cs.ibq41n.a("Salutation"), 1, 1, 2, 15);
			firstName = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("FirstName"
				), nsoftware.core.j2cs.ibq41n.a("FirstName"), 1, 1, 2, 25);
			middleInitial = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("MiddleInitial"
				), nsoftware.core.j2cs.ibq41n.a("MiddleName"), 1, 1, 2, 5);
			lastName = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("LastName"
				), nsoftware.core.j2cs.ibq41n.a("LastName"), 1, 1, 2, 25);
			address = new ibq41ar((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Address"
				), nsoftware.core.j2cs.ibq41n.a("EmployeeAddress"), 1, 1, 2);
			printAs = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("PrintAs"
				), nsoftware.core.j2cs.ibq41n.a("PrintAs"), 1, 1, 2, 41);
			phone = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Phone"
				), nsoftware.core.j2cs.ibq41n.a("Phone"), 1, 1, 2, 21);
			mobile = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Mobile"
				), nsoftware.core.j2cs.ibq41n.a("Mobile"), 1, 1, 2, 21);
			pager = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Pager"
				), nsoftware.core.j2cs.ibq41n.a("Pager"), 1, 1, 2, 21);
			pagerPin = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("PagerPIN"
				), nsoftware.core.j2cs.ibq41n.a("PagerPIN"), 1, 1, 2, 10);
			altPhone = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("AltPhone"
				), nsoftware.core.j2cs.ibq41n.a("AltPhone"), 1, 1, 2, 21);
			fax = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Fax"), 
				nsoftware.core.j2cs.ibq41n.a("Fax"), 1, 1, 2, 21);
			ssn = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("SSN"), 
				nsoftware.core.j2cs.ibq41n.a("SSN"), 1, 2, 2, 15);
			email = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Email"
				), nsoftware.core.j2cs.ibq41n.a("Email"), 1, 1, 2, 99);
			// Starts at 0, which is none of the codes registered further down. The final 4 equals
			// the number of values registered for this field, as the final 2 does for gender.
			employeeType = new EnumField(this, 0, nsoftware.core.j2cs.ibq41n.a("EmployeeType"), nsoftware.core.j2cs.ibq41n.a("EmployeeType"
				), 1, 2, 2, 4);
			gender = new EnumField(this, 0, nsoftware.core.j2cs.ibq41n.a("Gender"), nsoftware.core.j2cs.ibq41n.a("Gender"
				), 1, 2, 2, 2);
			hiredDate = new DateField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("HiredDate"
				), nsoftware.core.j2cs.ibq41n.a("HiredDate"), 1, 2, 2);
			releasedDate = new DateField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("ReleasedDate"
				), nsoftware.core.j2cs.ibq41n.a("ReleasedDate"), 1, 2, 2);
			birthDate = new DateField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("BirthDate"
				), nsoftware.core.j2cs.ibq41n.a("BirthDate"), 1, 1, 2);
			accountNumber = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("AccountNumber"
				), nsoftware.core.j2cs.ibq41n.a("AccountNumber"), 1, 1, 2, 99);
			// Must come after the five name fields are constructed, because it takes them as
			// arguments. Moved above them, it would receive null references.
			fullName = new NameParts(employeeName, salutation, firstName, middleInitial, lastName);
			notes = new TextField((object)this, nsoftware.core.j2cs.ibq41n.a(""), nsoftware.core.j2cs.ibq41n.a("Notes"
				), nsoftware.core.j2cs.ibq41n.a("Notes"), 1, 1, 2);
			payrollInfo = new ibq41dj(this, nsoftware.core.j2cs.ibq41n.a("PayrollInfo"), nsoftware.core.j2cs.ibq41n.a("EmployeePayrollInfo"
				), 1, 1, 2);
			// Extra options are applied only once every field exists. q gets a string for
			// isActive; p gets one for mobile, pager, pagerPin, fax and birthDate; o gets "SIN"
			// for ssn; address gets two true flags.
			isActive.q(nsoftware.core.j2cs.ibq41n.a("3.0"));
			address.c(true);
			address.a(true);
			mobile.p(nsoftware.core.j2cs.ibq41n.a("2.1"));
			pager.p(nsoftware.core.j2cs.ibq41n.a("2.1"));
			pagerPin.p(nsoftware.core.j2cs.ibq41n.a("2.1"));
			fax.p(nsoftware.core.j2cs.ibq41n.a("2.1"));
			birthDate.p(nsoftware.core.j2cs.ibq41n.a("2.0"));
			ssn.o(nsoftware.core.j2cs.ibq41n.a("SIN"));
			// Registers text-to-code pairs: Regular 1, Officer 2, Statutory 3, Owner 4. Gender
			// gets Male 1 and Female 2 below.
			employeeType.a(nsoftware.core.j2cs.ibq41n.a("Regular"), 1);
			employeeType.a(nsoftware.core.j2cs.ibq41n.a("Officer"), 2);
			employeeType.a(nsoftware.core.j2cs.ibq41n.a("Statutory"), 3);
			employeeType.a(nsoftware.core.j2cs.ibq41n.a("Owner"), 4);
			gender.a(nsoftware.core.j2cs.ibq41n.a("Male"), 1);
			gender.a(nsoftware.core.j2cs.ibq41n.a("Female"), 2);
			// Slot order here fixes the order of elements held by the base class. fullName has no
			// slot, while the ibq41ar and ibq41dj objects occupy slots 10 and 27.
			base.k[0] = listId;
			base.k[1] = timeCreated;
			base.k[2] = timeModified;
			base.k[3] = editSequence;
			base.k[4] = employeeName;
			base.k[5] = isActive;
			base.k[6] = salutation;
			base.k[7] = firstName;
			base.k[8] = middleInitial;
			base.k[9] = lastName;
			base.k[10] = address;
			base.k[11] = printAs;
			base.k[12] = phone;
			base.k[13] = mobile;
			base.k[14] = pager;
			base.k[15] = pagerPin;
			base.k[16] = altPhone;
			base.k[17] = fax;
			base.k[18] = ssn;
			base.k[19] = email;
			base.k[20] = employeeType;
			base.k[21] = gender;
			base.k[22] = hiredDate;
			base.k[23] = releasedDate;
			base.k[24] = birthDate;
			base.k[25] = accountNumber;
			base.k[26] = notes;
			base.k[27] = payrollInfo;
		}

		/// <summary>
		/// The context goes to the base constructor. kv is set before c6 runs, so it is already
		/// assigned while the fields are built with this as their owner. An owner of any other type
		/// leaves kv untouched.
		/// </summary>
		public ibq41an(object owner, object context) : base(context) {
			if (owner is ibq41de) {
				kv = (ibq41de)owner;
			}
			c6();
		}

		/// <summary>
		/// Getters and setters from here on each forward to one field, but read and write names do
		/// not pair up. For example, notes is read by g() and written by a(value), while g(value)
		/// writes phone.
		/// </summary>
		public  nsoftware.core.j2cs.ibq41n ad() {
			nsoftware.core.j2cs.ibq41n result = listId.a();
			return result;
		}

		public  bool p() {
			bool result = isActive.a();
			return result;
		}

		/// <summary>
		/// Writes the same field that p() reads.
		/// </summary>
		public void c(bool value) {
			isActive.a(value);
		}

		public  nsoftware.core.j2cs.ibq41n g() {
			nsoftware.core.j2cs.ibq41n result = notes.a();
			return result;
		}

		/// <summary>
		/// Reads through fullName, which combines all five name fields, rather than through
		/// employeeName alone. j(value) writes through the same object.
		/// </summary>
		public  nsoftware.core.j2cs.ibq41n c() {
			nsoftware.core.j2cs.ibq41n result = fullName.a();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n l() {
			nsoftware.core.j2cs.ibq41n result = address.c();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n ab() {
			nsoftware.core.j2cs.ibq41n result = phone.a();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n h() {
			nsoftware.core.j2cs.ibq41n result = altPhone.a();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n am() {
			nsoftware.core.j2cs.ibq41n result = ssn.a();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n k() {
			nsoftware.core.j2cs.ibq41n result = email.a();
			return result;
		}

		public  int d() {
			int result = employeeType.b();
			return result;
		}

		public  int u() {
			int result = gender.b();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n x() {
			nsoftware.core.j2cs.ibq41n result = hiredDate.a();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n aa() {
			nsoftware.core.j2cs.ibq41n result = releasedDate.a();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n n() {
			nsoftware.core.j2cs.ibq41n result = accountNumber.a();
			return result;
		}

		/// <summary>
		/// Notes is written with ab, while the other text setters in this class call b.
		/// </summary>
		public  void a(nsoftware.core.j2cs.ibq41n value) {
			notes.ab(value);
		}

		public  void j(nsoftware.core.j2cs.ibq41n value) {
			fullName.a(value);
		}

		public  void e(nsoftware.core.j2cs.ibq41n value) {
			address.i(value);
		}

		public  void g(nsoftware.core.j2cs.ibq41n value) {
			phone.b(value);
		}

		public  void x(nsoftware.core.j2cs.ibq41n value) {
			altPhone.b(value);
		}

		public  void u(nsoftware.core.j2cs.ibq41n value) {
			ssn.b(value);
		}

		public  void o(nsoftware.core.j2cs.ibq41n value) {
			email.b(value);
		}

		/// <summary>
		/// i(int) sets employeeType, but i(ibq41n) sets releasedDate. Overloads share names across
		/// unrelated fields, so the argument type decides which field changes.
		/// </summary>
		public  void i(int value) {
			employeeType.r(value);
		}

		public  void f(int value) {
			gender.r(value);
		}

		public  void m(nsoftware.core.j2cs.ibq41n value) {
			hiredDate.b(value);
		}

		public  void i(nsoftware.core.j2cs.ibq41n value) {
			releasedDate.b(value);
		}

		public  void d(nsoftware.core.j2cs.ibq41n value) {
			accountNumber.b(value);
		}

		/// <summary>
		/// Every payroll member below passes straight to payrollInfo. Index arguments are forwarded
		/// unchanged, and this class does no range check on them.
		/// </summary>
		public  int a() {
			int result = payrollInfo.a();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n b(int index) {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.b(index);
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n j(int index) {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.h(index);
			return result;
		}

		public  int c(int index) {
			int result = payrollInfo.c(index);
			return result;
		}

		public  int a(int index) {
			int result = payrollInfo.a(index);
			return result;
		}

		public  void d(int value) {
			payrollInfo.d(value);
		}

		/// <summary>
		/// The two-argument setters differ only in value type: an ibq41n goes to one payrollInfo
		/// overload and an int to another.
		/// </summary>
		public  void a(int index, nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.a(index, value);
		}

		public  void b(int index, nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.b(index, value);
		}

		public  void b(int index, int value) {
			payrollInfo.b(index, value);
		}

		public  void a(int index, int value) {
			payrollInfo.a(index, value);
		}

		/// <summary>
		/// The scalar payroll getters each return one payrollInfo member's result unchanged.
		/// </summary>
		public  int t() {
			int result = payrollInfo.m();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n v() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.n();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n s() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.l();
			return result;
		}

		public  int f() {
			int result = payrollInfo.d();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n z() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.q();
			return result;
		}

		public  int r() {
			int result = payrollInfo.k();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n i() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.e();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n w() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.o();
			return result;
		}

		public  bool e() {
			bool result = payrollInfo.c();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n y() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.p();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n j() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.g();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n m() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.h();
			return result;
		}

		public  int q() {
			int result = payrollInfo.j();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n o() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.i();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n ak() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.s();
			return result;
		}

		public  bool b() {
			bool result = payrollInfo.b();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n an() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.t();
			return result;
		}

		public  nsoftware.core.j2cs.ibq41n ag() {
			nsoftware.core.j2cs.ibq41n result = payrollInfo.r();
			return result;
		}

		/// <summary>
		/// Names here do not match the payrollInfo member called. h(int) calls payrollInfo.g and
		/// g(int) calls payrollInfo.f, so check the target before renaming or reordering.
		/// </summary>
		public  void h(int value) {
			payrollInfo.g(value);
		}

		public  void v(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.d(value);
		}

		public  void y(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.i(value);
		}

		public  void e(int value) {
			payrollInfo.e(value);
		}

		public  void s(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.h(value);
		}

		public  void g(int value) {
			payrollInfo.f(value);
		}

		public  void n(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.g(value);
		}

		public  void t(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.f(value);
		}

		/// <summary>
		/// The two bool setters call different members: a(bool) calls payrollInfo.b and b(bool)
		/// calls payrollInfo.c.
		/// </summary>
		public  void a(bool value) {
			payrollInfo.b(value);
		}

		public  void h(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.e(value);
		}

		public  void f(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.l(value);
		}

		public  void r(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.k(value);
		}

		public  void k(int value) {
			payrollInfo.i(value);
		}

		public  void l(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.a(value);
		}

		public  void k(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.j(value);
		}

		public  void b(bool value) {
			payrollInfo.c(value);
		}

		public  void w(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.b(value);
		}

		public  void q(nsoftware.core.j2cs.ibq41n value) {
			payrollInfo.c(value);
		}

		/// <summary>
		/// Handles one extra config name, "ClearEarningsFlag", and passes every other request to
		/// the base class.
		/// </summary>
		protected internal override nsoftware.core.j2cs.ibq41n dc(ConfigSetting request) {
			nsoftware.core.j2cs.ibq41n result;
			if (request.a(nsoftware.core.j2cs.ibq41n.a("ClearEarningsFlag"))) {
				// When request.a() is false, the value from request.g() is handed to payrollInfo.a
				// and an empty string is returned.
				if (!request.a()) {
					payrollInfo.a(request.g());
					result = nsoftware.core.j2cs.ibq41n.a("");
				}
				else {
					// Otherwise reports payrollInfo.f() as the text "True" or "False". An unset
					// flag thus yields "False", never an empty string.
					result = nsoftware.core.j2cs.ibq41n.a(payrollInfo.f() ? "True" : "False");
				}
			}
			else {
				// Any other setting name, including one differing only in letters checked by
				// request.a(name), is resolved by the base class.
				result = base.dc(request);
			}
			return result;
		}

		/// <summary>
		/// Only action 0 is checked; every other action code passes without error. Example: with
		/// action 0 and only lastName reporting a9() true, the chain stops there and nothing is
		/// thrown. If all five name fields report false, ComponentException 201 is thrown.
		/// </summary>
		protected internal override void ce(int action) {
			if (action == 0 && !employeeName.a9() && !salutation.a9() && !firstName.a9() && !middleInitial.a9() && !lastName.a9()) {
				throw new ComponentException(201, nsoftware.core.j2cs.ibq41n.a("You must specify an employee name."));
			}
		}

		/// <summary>
		/// Returns its argument unchanged, so for this record the base class gets back exactly the
		/// value it passed in.
		/// </summary>
		internal override nsoftware.core.j2cs.ibq41n p(nsoftware.core.j2cs.ibq41n value) {
			nsoftware.core.j2cs.ibq41n result = value;
			return result;
		}
	}
}
