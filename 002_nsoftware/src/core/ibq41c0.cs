using nsoftware.core.j2cs;
namespace nsoftware.core
{
using System.Runtime.CompilerServices;

	internal partial class ibq41c0 : ibq41da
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
			this.k = new ibq41w[36];
			checked
			{
				this.l = (short) 36;
				pu = new ibq41cr(this, (short) 0, ibq41n.a("TotalAmount"), ibq41n.a("TotalAmount"), 2, 2, 0);
				b = new ibq41cr(this, (short) 0, ibq41n.a("CreditRemaining"), ibq41n.a("CreditRemaining"), 2, 2, 0);
				nn = new ibq41cu(this, ibq41n.a("LinkedTxnList"), ibq41n.a("LinkedTxn"), 2, 2, 0);
				no = new ibq41ae(this, ibq41n.a(""), ibq41n.a("Template"), ibq41n.a("TemplateRef"), 1, 1, 2);
				no.p(ibq41n.a("3.0"));
				((ibq41b9) (object) (((ibq41e5) this).a)).c(ibq41n.a("CreditMemoLine"));
				((ibq41b9) (object) (((ibq41e5) this).a)).d(ibq41n.a("CreditMemoLineGroup"));
				this.k[0] = ((ibq41cb) this).a;
				this.k[1] = ((ibq41cb) this).c;
				this.k[2] = ((ibq41cb) this).d;
				this.k[3] = ((ibq41cb) this).e;
				this.k[4] = pb;
				this.k[5] = ((ibq41cb) this).f;
				this.k[7] = ps;
				this.k[10] = ((ibq41cb) this).g;
				this.k[9] = ((ibq41cb) this).h;
				this.k[19] = pc;
				this.k[16] = pd;
				this.k[30] = ((ibq41e5) this).a;
				this.k[12] = pe;
				this.k[11] = pf;
				this.k[20] = pg;
				this.k[21] = ph;
				this.k[22] = pi;
				this.k[24] = pj;
				this.k[25] = pu;
				this.k[26] = pk;
				this.k[27] = pl;
				this.k[28] = pm;
				this.k[17] = pn;
				this.k[13] = pt;
				this.k[14] = base.b;
				this.k[15] = c;
				this.k[29] = po;
				this.k[23] = pp;
				this.k[18] = pq;
				this.k[6] = pr;
				this.k[31] = nn;
				this.k[32] = ((ibq41ex) this).b;
				this.k[33] = nb;
				this.k[34] = ((ibq41ex) this).d;
				this.k[8] = no;
				this.k[35] = b;
			}
		}

		public ibq41c0(object component, object parent) : base(parent)
		{
			if (component is ibq41fe)
			{
				kv = (ibq41fe) component;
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
