using nsoftware.core.j2cs;

namespace  nsoftware.core {
// This class handles the IsAutoApply element of a ReceivePayment. It will be an elem outside
// outside of the aggregate (also, IsAutoApply isn't really an element of the request at all, it's
// only the value of the ApplyTo element)
internal class ibq41bo :QBElement 
{
	private ibq41db receivePayment;
	public ibq41bo(ibq41db owner) {
		receivePayment= owner;
		mf = true;
		h = 1;
		f = 0;
		g = 2;
		e= nsoftware.core.j2cs.ibq41n.a("bar");
	}
	internal override int aa(int mode) {
		int result;
		if (mode == 0) {
			result= 0;
		}
		else {
			result= 2;
		}
		return result;
	}
	internal override void  cb(nsoftware.core.j2cs.ibq41n xml) {
	}
	internal override nsoftware.core.j2cs.ibq41n az() {
		nsoftware.core.j2cs.ibq41n result = nsoftware.core.j2cs.ibq41n.a("");
		return result;
	}
	internal override bool a9() {
		bool result = true;
		return result;
	}
	internal override bool z(int mode) {
		bool result = mode == 0;
		return result;
	}
	internal override nsoftware.core.j2cs.ibq41n ca() {
		nsoftware.core.j2cs.ibq41n result;
		switch (receivePayment.applyTo) {
			case 0:
				result= nsoftware.core.j2cs.ibq41n.a("<IsAutoApply>1</IsAutoApply>");
				break;
			case 1:
				result= nsoftware.core.j2cs.ibq41n.a("<IsAutoApply>0</IsAutoApply>");
				break;
			case 2 :
				if (receivePayment.appliedToTransactionDetails.c("")) {
					throw new ComponentException(141, nsoftware.core.j2cs.ibq41n.a("You must set AppliedToTransactionDetails to do a custom ReceivePayment."));
				}
				result= receivePayment.appliedToTransactionDetails;
				break;
			default :
				throw new ComponentException(999, nsoftware.core.j2cs.ibq41n.a("Bad value for ApplyTo."));
		}
		return result;
	}
}
}
