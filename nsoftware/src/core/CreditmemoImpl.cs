/*
 * Describes the CreditMemo element. c6 replaces the base field table with 36 slots, building the
 * total, credit-remaining, linked-transaction and template elements and placing them among
 * inherited ones. The constructor runs c6 once, after the base constructor, and a() reads the
 * total back as an integer.
 */
using nsoftware.core.j2cs;
namespace nsoftware.core
{
using System.Runtime.CompilerServices;

	internal partial class CreditmemoImpl : ibq41da
	{
		internal override ibq41n c1()
		{
			ibq41n result = ibq41n.a("CreditMemo");
			return result;
		}

		/// <summary>
		/// 30 is the slot that c6 gives to the line-item list ((ibq41e5)this).a.
		/// </summary>
		internal override int b7()
		{
			int result = 30;
			return result;
		}

		internal override int b6()
		{
			int result = -1;
			return result;
		}

		protected internal override void c6()
		{
			// Runs before k is allocated, so any table that base.c6 leaves is replaced by the one
			// built here.
			base.c6();
			((QBProtocol) this).k = new QBElement[36];
			// Every slot from 0 to 35 is filled exactly once. The slot number, not the order of
			// these statements, fixes each element's position, so a new element needs a free slot
			// and a larger array and l.
			checked
			{
				((QBProtocol) this).l = (short) 36;
				pu = new MoneyField(this, (short) 0, ibq41n.a("TotalAmount"), ibq41n.a("TotalAmount"), 2, 2, 0);
				b = new MoneyField(this, (short) 0, ibq41n.a("CreditRemaining"), ibq41n.a("CreditRemaining"), 2, 2, 0);
				nn = new LinkedTransactionList(this, ibq41n.a("LinkedTxnList"), ibq41n.a("LinkedTxn"), 2, 2, 0);
				no = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Template"), ibq41n.a("TemplateRef"), 1, 1, 2);
				// Only the template reference gets this version marker here.
				no.p(ibq41n.a("3.0"));
				((SalesLineItems) (object) (((ibq41e5) this).a)).c(ibq41n.a("CreditMemoLine"));
				((SalesLineItems) (object) (((ibq41e5) this).a)).d(ibq41n.a("CreditMemoLineGroup"));
				((QBProtocol) this).k[0] = ((ibq41cb) this).a;
				((QBProtocol) this).k[1] = ((ibq41cb) this).c;
				((QBProtocol) this).k[2] = ((ibq41cb) this).d;
				((QBProtocol) this).k[3] = ((ibq41cb) this).e;
				((QBProtocol) this).k[4] = pb;
				((QBProtocol) this).k[5] = ((ibq41cb) this).f;
				((QBProtocol) this).k[7] = ps;
				((QBProtocol) this).k[10] = ((ibq41cb) this).g;
				((QBProtocol) this).k[9] = ((ibq41cb) this).h;
				((QBProtocol) this).k[19] = pc;
				((QBProtocol) this).k[16] = pd;
				((QBProtocol) this).k[30] = ((ibq41e5) this).a;
				((QBProtocol) this).k[12] = pe;
				((QBProtocol) this).k[11] = pf;
				((QBProtocol) this).k[20] = pg;
				((QBProtocol) this).k[21] = ph;
				((QBProtocol) this).k[22] = pi;
				((QBProtocol) this).k[24] = pj;
				((QBProtocol) this).k[25] = pu;
				((QBProtocol) this).k[26] = pk;
				((QBProtocol) this).k[27] = pl;
				((QBProtocol) this).k[28] = pm;
				((QBProtocol) this).k[17] = pn;
				((QBProtocol) this).k[13] = pt;
				((QBProtocol) this).k[14] = base.b;
				((QBProtocol) this).k[15] = c;
				((QBProtocol) this).k[29] = po;
				((QBProtocol) this).k[23] = pp;
				((QBProtocol) this).k[18] = pq;
				((QBProtocol) this).k[6] = pr;
				((QBProtocol) this).k[31] = nn;
				((QBProtocol) this).k[32] = ((ibq41ex) this).b;
				((QBProtocol) this).k[33] = nb;
				((QBProtocol) this).k[34] = ((ibq41ex) this).d;
				((QBProtocol) this).k[8] = no;
				((QBProtocol) this).k[35] = b;
			}
		}

		public CreditmemoImpl(object component, object parent) : base(parent)
		{
			// kv is assigned only when the component has the iCreditmemo type.
			if (component is iCreditmemo)
			{
				kv = (iCreditmemo) component;
			}
			c6();
		}

		public int a()
		{
			int result = this.pu.a();
			return result;
		}

		internal MoneyField pu;

		/// <summary>
		/// This CreditRemaining field hides the inherited b. Slot 14 takes base.b and slot 35 takes
		/// this one.
		/// </summary>
		internal MoneyField b;
	}
}
