/*
 * Models one list record whose field set depends on a list type from 0 to 9, and a(int) gives each
 * type a name. c6 builds the field objects and registers them in the inherited array k. h then
 * resets each optional field's f value and adjusts it for the current type. The getters and
 * setters forward to those field objects, with e and a(value) choosing between name and initial.
 * The overrides c9, b, c and dd refuse to run while the type is unset, and db takes the type from
 * the parsed document path before passing the value to the base class.
 */
using System;
using System.ComponentModel;

namespace nsoftware.core {
	internal class ibq41f : nsoftware.core.ibq41aj {
		
		private nsoftware.core.TextField listId;
		
		private nsoftware.core.TextField timeCreated;
		
		private nsoftware.core.TextField timeModified;
		
		private nsoftware.core.TextField editSequence;
		
		private nsoftware.core.TextField name;
		
		private nsoftware.core.TextField fullName;
		
		private nsoftware.core.BoolField isActive;
		
		private nsoftware.core.IntField sublevel;
		
		private nsoftware.core.ListReferenceField parent;

		/// <summary>
		/// Starts at 0, the unset type, which c9, b(value), c(value) and dd all reject; only b(int)
		/// and db change it afterwards.
		/// </summary>
		private int listType = 0;
		
		private nsoftware.core.BoolField isTaxable;
		
		private nsoftware.core.TextField description;
		
		private nsoftware.core.ListReferenceField salesRepEntity;
		
		private nsoftware.core.TextField initial;
		
		private nsoftware.core.TextField wageType;
		
		private nsoftware.core.ListReferenceField expenseAccount;
		
		public ibq41f(Object container, Object owner) : base(owner) {
			// container is stored in kv only when it is an ibq41c; any other object leaves kv
			// untouched before c6 builds the fields.
			if (container is nsoftware.core.ibq41c)
			{
				kv = (nsoftware.core.ibq41c)container;
			}
			c6();
		}
		
		protected internal override void c6() {
			// Sized for exactly the fifteen fields added below, and l ends at 15, so adding a
			// field needs a larger array as well as another entry.
			base.k = new nsoftware.core.QBElement[15];
			
			listId = new nsoftware.core.TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Id"), j2cs.ibq41n.a("ListID"), 2, 0, 2);
			
			timeCreated = new nsoftware.core.TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TimeCreated"), j2cs.ibq41n.a("TimeCreated"), 2, 2, 0);
			
			timeModified = new nsoftware.core.TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("TimeModified"), j2cs.ibq41n.a("TimeModified"), 2, 2, 0);
			
			editSequence = new nsoftware.core.TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("EditSequence"), j2cs.ibq41n.a("EditSequence"), 2, 0, 2);
			
			name = new nsoftware.core.TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Name"), j2cs.ibq41n.a("Name"), 0, 2, 2);
			
			fullName = new nsoftware.core.TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("FullName"), j2cs.ibq41n.a("FullName"), 2, 2, 0);
			
			// isActive is the only field built with a true default; isTaxable and sublevel start
			// at false and 0.
			isActive = new nsoftware.core.BoolField(this, true, j2cs.ibq41n.a("IsActive"), j2cs.ibq41n.a("IsActive"), 1, 1, 2);

			parent = new nsoftware.core.ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Parent"), j2cs.ibq41n.a("ParentRef"), 2, 2, 2);

			sublevel = new nsoftware.core.IntField(this, 0, j2cs.ibq41n.a("Sublevel"), j2cs.ibq41n.a("Sublevel"), 2, 2, 0);
			
			isTaxable = new nsoftware.core.BoolField(this, false, j2cs.ibq41n.a("IsTaxable"), j2cs.ibq41n.a("IsTaxable"), 2, 2, 2);
			
			description = new nsoftware.core.TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Description"), j2cs.ibq41n.a("Desc"), 2, 2, 2);
			
			salesRepEntity = new nsoftware.core.ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("SalesRepEntity"), j2cs.ibq41n.a("SalesRepEntityRef"), 2, 1, 2);
			
			initial = new nsoftware.core.TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("Initial"), j2cs.ibq41n.a("Initial"), 2, 1, 2);
			
			wageType = new nsoftware.core.TextField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("WageType"), j2cs.ibq41n.a("WageType"), 2, 2, 2);
			
			expenseAccount = new nsoftware.core.ListReferenceField(this, j2cs.ibq41n.a(""), j2cs.ibq41n.a("ExpenseAccount"), j2cs.ibq41n.a("ExpenseAccountRef"), 2, 2, 2);
			
			base.l = 0;
			
			base.k[base.l++] = listId;
			
			base.k[base.l++] = timeCreated;
			
			base.k[base.l++] = timeModified;
			
			base.k[base.l++] = editSequence;
			
			base.k[base.l++] = name;
			
			base.k[base.l++] = fullName;
			
			// The array order differs from construction order: initial is placed after fullName,
			// and sublevel comes last.
			base.k[base.l++] = initial;
			
			base.k[base.l++] = isActive;
			
			base.k[base.l++] = parent;
			
			base.k[base.l++] = wageType;
			
			base.k[base.l++] = expenseAccount;
			
			base.k[base.l++] = isTaxable;
			
			base.k[base.l++] = description;
			
			base.k[base.l++] = salesRepEntity;
			
			base.k[base.l++] = sublevel;
		}
		
		/// <summary>
		/// Every call first restores the same baseline values, so no value set for an earlier list
		/// type survives a type change, and then the switch overrides them. For example, type 8
		/// gives name 2 and gives initial and salesRepEntity 0, while types 4, 7 and 0 keep the
		/// baseline.
		/// </summary>
		internal void h() {
			name.f = 0;
			
			initial.f = 2;
			
			parent.f = 2;
			
			isTaxable.f = 2;
			
			description.f = 2;
			
			salesRepEntity.f = 2;
			
			wageType.f = 2;
			
			expenseAccount.f = 2;

			switch (i()) {
				case 6:
					isTaxable.f = 0;
					
					description.f = 1;
					
					break;
				case 1:
				case 2:
				case 3:
				case 9:
					parent.f = 1;
					
					break;
				case 4:
				case 7:
				case 0:
					break;
				case 5:
					wageType.f = 0;
					
					expenseAccount.f = 0;
					
					break;
				case 8:
					name.f = 2;
					
					initial.f = 0;
					
					salesRepEntity.f = 0;
					
					break;
			}
		}
		
		public j2cs.ibq41n m() {
			j2cs.ibq41n result = listId.a();
			return result;
		}
		
		public bool j() {
			bool result = isActive.a();
			return result;
		}
		
		public j2cs.ibq41n n() {
			j2cs.ibq41n result = parent.b();
			return result;
		}
		
		public j2cs.ibq41n l() {
			j2cs.ibq41n result = parent.a();
			return result;
		}
		
		/// <summary>
		/// For type 8 the record's name is read from initial, and every other type reads name,
		/// which matches the fields that h enables.
		/// </summary>
		public j2cs.ibq41n e() {
			j2cs.ibq41n result;
			if (i() == 8) {
				result = initial.a();
			}
			else {
				result = name.a();
			}
			return result;
		}
		
		public int i() {
			int result = listType;
			return result;
		}
		
		public j2cs.ibq41n f() {
			j2cs.ibq41n result = salesRepEntity.a();
			return result;
		}
		
		public j2cs.ibq41n d() {
			j2cs.ibq41n result = salesRepEntity.b();
			return result;
		}
		
		public bool g() {
			bool result = isTaxable.a();
			return result;
		}
		
		public j2cs.ibq41n a() {
			j2cs.ibq41n result = description.a();
			return result;
		}
		
		public j2cs.ibq41n c() {
			j2cs.ibq41n result = wageType.a();
			return result;
		}
		
		public j2cs.ibq41n b() {
			j2cs.ibq41n result = expenseAccount.a();
			return result;
		}
		
		public j2cs.ibq41n k() {
			j2cs.ibq41n result = expenseAccount.b();
			return result;
		}
		
		public void b(bool value) {
			isActive.b(value);
		}
		
		public void j(j2cs.ibq41n value) {
			parent.a(value);
		}
		
		public void g(j2cs.ibq41n value) {
			parent.b(value);
		}
		
		/// <summary>
		/// Writes the same value to both initial and name, so e returns it whatever the list type
		/// is when it is read.
		/// </summary>
		public void a(j2cs.ibq41n value) {
			initial.ab(value);
			
			name.ab(value);
		}
		
		public void e(j2cs.ibq41n value) {
			salesRepEntity.b(value);
		}
		
		public void h(j2cs.ibq41n value) {
			salesRepEntity.a(value);
		}
		
		public void a(bool value) {
			isTaxable.b(value);
		}
		
		public void f(j2cs.ibq41n value) {
			description.ab(value);
		}
		
		public void i(j2cs.ibq41n value) {
			wageType.ab(value);
		}
		
		public void k(j2cs.ibq41n value) {
			expenseAccount.a(value);
		}
		
		public void d(j2cs.ibq41n value) {
			expenseAccount.b(value);
		}
		
		/// <summary>
		/// Accepts 0 through 9, the same range that a(int) names. For example, -1 or 10 throws code
		/// 104 and leaves the current type unchanged.
		/// </summary>
		public void b(int value) {
			if (value < 0 || value >= 10)
			{
				throw new nsoftware.core.ComponentException(104, j2cs.ibq41n.a("Illegal value for ListType."));
			}
			
			listType = value;
		}

		internal override j2cs.ibq41n c1() {
			j2cs.ibq41n result = a(i());
			return result;
		}
		
		/// <summary>
		/// Values outside 0 to 9 fall to the default and give the same text as 0, so c1 never
		/// returns an empty name.
		/// </summary>
		internal j2cs.ibq41n a(int value) {
			j2cs.ibq41n result;

			int t = value;

			switch (t) {
				case 0:
					result = j2cs.ibq41n.a("ERROR: Not Set");
					break;
				case 1:
					result = j2cs.ibq41n.a("Class");
					break;
				case 2:
					result = j2cs.ibq41n.a("CustomerType");
					break;
				case 8:
					result = j2cs.ibq41n.a("SalesRep");
					break;
				case 3:
					result = j2cs.ibq41n.a("JobType");
					break;
				case 4:
					result = j2cs.ibq41n.a("PaymentMethod");
					break;
				case 5:
					result = j2cs.ibq41n.a("PayrollItemWage");
					break;
				case 6:
					result = j2cs.ibq41n.a("SalesTaxCode");
					break;
				case 7:
					result = j2cs.ibq41n.a("ShipMethod");
					break;
				case 9:
					result = j2cs.ibq41n.a("VendorType");
					break;
				default:
					result = j2cs.ibq41n.a("ERROR: Not Set");
					break;
			}
			return result;
		}
		
		protected internal override j2cs.ibq41n c9(int value) {
			// h runs before the checks so the field values match the current type. Type 5 also
			// depends on ap accepting "2.0", otherwise code 752 is thrown.
			h();

			if (i() == 0) {
				throw new nsoftware.core.ComponentException(999, j2cs.ibq41n.a("You must set the ListType before attempting this transaction."));
			}
			if (i() == 5 && !ap(j2cs.ibq41n.a("2.0"))) {
				throw new nsoftware.core.ComponentException(752, j2cs.ibq41n.a("QBXMLVersion must be 2.0 or greater to add a PayrollItemWage."));
			}
			j2cs.ibq41n result = base.c9(value);
			return result;
		}

		public override void b(j2cs.ibq41n value) {
			// Applies the same two guards as c9, but it does not call h first, so the field values
			// stay as they were last set.
			if (i() == 0) {
				throw new nsoftware.core.ComponentException(999, j2cs.ibq41n.a("You must set the ListType before attempting this transaction."));
			}
			if (i() == 5 && !ap(j2cs.ibq41n.a("2.0"))) {
				throw new nsoftware.core.ComponentException(752, j2cs.ibq41n.a("QBXMLVersion must be 2.0 or greater for PayrollItemWage."));
			}
			base.b(value);
		}

		public override void c(j2cs.ibq41n value) {
			if (i() == 0) {
				throw new nsoftware.core.ComponentException(999, j2cs.ibq41n.a("You must set the ListType before attempting this transaction."));
			}
			if (i() == 5 && !ap(j2cs.ibq41n.a("2.0"))) {
				throw new nsoftware.core.ComponentException(752, j2cs.ibq41n.a("QBXMLVersion must be 2.0 or greater for PayrollItemWage."));
			}
			base.c(value);
		}

		protected internal override void dd() {
			// Only type 8 passes, and only when ap accepts "3.0". Any other type throws the first
			// exception before the second condition is evaluated.
			h();

			if (i() != 8) {
				throw new nsoftware.core.ComponentException(999, j2cs.ibq41n.a("Updates only supported for the SalesRep ListType."));
			}
			if (!ap(j2cs.ibq41n.a("3.0"))) {
				throw new nsoftware.core.ComponentException(752, j2cs.ibq41n.a("QBXMLVersion must be 3.0 or higher to modify SalesReps."));
			}
		}

		public override void db(j2cs.ibq41n value) {
			// Input containing "<QBXML>" is first replaced by the result of b(value, 0), and that
			// result is what gets parsed and then handed to the base class.
			if (value.f("<QBXML>") != -1) {
				value = b(value, 0);
			}

			nsoftware.core.XmlParser parser = new nsoftware.core.XmlParser(null, this);

			j2cs.ibq41n path = j2cs.ibq41n.a("");

			try
			{
				parser.d(true);
				parser.q(value);
				parser.m(j2cs.ibq41n.a("/"));
				
				path = parser.o();
			}
			catch (nsoftware.core.ibq41ea)
			{
				// If parsing throws ibq41ea, the list type keeps its earlier value and the value
				// still reaches the base class.
				base.db(value);
				return;
			}

			// Cuts the path at "Ret" so the remaining text can be matched against type names. A
			// path without "Ret" is kept whole.
			int retIndex = path.d("Ret");
			if (retIndex != -1) {
				path = j2cs.ibq41n.a(path.a(0, retIndex));
			}

			// Resetting to 0 first means a path that matches no type name leaves the type unset,
			// so later transactions throw until it is set.
			b(0);

			// Every index whose name path.c accepts is applied in turn, so when several names
			// match, the highest matching index decides the type.
			for (int index = 0; index < 10; index++) {
				if (path.c(j2cs.ibq41n.a(this.a(index)))) {
					b(index);
				}
			}
			
			base.db(value);
		}

		internal override j2cs.ibq41n c3() {
			// For type 1 the pieces are "</ListID></", "Class" and "QueryRq>"; for an unset type
			// the middle piece becomes "ERROR: Not Set".
			j2cs.ibq41n result = j2cs.ibq41n.a(j2cs.ibq41n.a(j2cs.ibq41n.a("</ListID></"), c1()), j2cs.ibq41n.a("QueryRq>"));
			return result;
		}

		internal override j2cs.ibq41n al() {
			// Built like c3 but with "</FullName></" in place of "</ListID></", so both follow
			// whatever type c1 reports at the time of the call.
			j2cs.ibq41n result = j2cs.ibq41n.a(j2cs.ibq41n.a(j2cs.ibq41n.a("</FullName></"), c1()), j2cs.ibq41n.a("QueryRq>"));
			return result;
		}
	} //ibq41f
} //nsoftware.core
