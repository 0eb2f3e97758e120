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
			base.c6();
			((ibq41a2) this).k = new QBElement[36];
			checked
			{
				((ibq41a2) this).l = (short) 36;
				pu = new ibq41cr(this, (short) 0, ibq41n.a("TotalAmount"), ibq41n.a("TotalAmount"), 2, 2, 0);
				b = new ibq41cr(this, (short) 0, ibq41n.a("CreditRemaining"), ibq41n.a("CreditRemaining"), 2, 2, 0);
				nn = new LinkedTransactionList(this, ibq41n.a("LinkedTxnList"), ibq41n.a("LinkedTxn"), 2, 2, 0);
				no = new ListReferenceField(this, ibq41n.a(""), ibq41n.a("Template"), ibq41n.a("TemplateRef"), 1, 1, 2);
				no.p(ibq41n.a("3.0"));
				((SalesLineItems) (object) (((ibq41e5) this).a)).c(ibq41n.a("CreditMemoLine"));
				((SalesLineItems) (object) (((ibq41e5) this).a)).d(ibq41n.a("CreditMemoLineGroup"));
				((ibq41a2) this).k[0] = ((ibq41cb) this).a;
				((ibq41a2) this).k[1] = ((ibq41cb) this).c;
				((ibq41a2) this).k[2] = ((ibq41cb) this).d;
				((ibq41a2) this).k[3] = ((ibq41cb) this).e;
				((ibq41a2) this).k[4] = pb;
				((ibq41a2) this).k[5] = ((ibq41cb) this).f;
				((ibq41a2) this).k[7] = ps;
				((ibq41a2) this).k[10] = ((ibq41cb) this).g;
				((ibq41a2) this).k[9] = ((ibq41cb) this).h;
				((ibq41a2) this).k[19] = pc;
				((ibq41a2) this).k[16] = pd;
				((ibq41a2) this).k[30] = ((ibq41e5) this).a;
				((ibq41a2) this).k[12] = pe;
				((ibq41a2) this).k[11] = pf;
				((ibq41a2) this).k[20] = pg;
				((ibq41a2) this).k[21] = ph;
				((ibq41a2) this).k[22] = pi;
				((ibq41a2) this).k[24] = pj;
				((ibq41a2) this).k[25] = pu;
				((ibq41a2) this).k[26] = pk;
				((ibq41a2) this).k[27] = pl;
				((ibq41a2) this).k[28] = pm;
				((ibq41a2) this).k[17] = pn;
				((ibq41a2) this).k[13] = pt;
				((ibq41a2) this).k[14] = base.b;
				((ibq41a2) this).k[15] = c;
				((ibq41a2) this).k[29] = po;
				((ibq41a2) this).k[23] = pp;
				((ibq41a2) this).k[18] = pq;
				((ibq41a2) this).k[6] = pr;
				((ibq41a2) this).k[31] = nn;
				((ibq41a2) this).k[32] = ((ibq41ex) this).b;
				((ibq41a2) this).k[33] = nb;
				((ibq41a2) this).k[34] = ((ibq41ex) this).d;
				((ibq41a2) this).k[8] = no;
				((ibq41a2) this).k[35] = b;
			}
		}

		public CreditmemoImpl(object component, object parent) : base(parent)
		{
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

		internal ibq41cr pu;

		internal ibq41cr b;
	}
}
