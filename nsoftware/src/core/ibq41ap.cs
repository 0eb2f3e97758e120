using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// The event sink an engine fires into (ibq41ep.x, y, aq): b = Error, a(text) = Status,
	/// a(code, text) = Warning. Each component implements it through its own interface below.
	/// </summary>
	internal interface ibq41ap
	{
		void b(int errorCode, ibq41n description);
		void a(ibq41n message);
		void a(int code, ibq41n description);
	}

	internal interface ibq41ez : ibq41ap { }
	internal interface ibq41cx : ibq41ap { }
	internal interface ibq41de : ibq41ap { }
	internal interface ibq41bq : ibq41ap { }
	internal interface ibq41c : ibq41ap { }
	internal interface ibq41cv : ibq41ap { }
	internal interface ibq41ay : ibq41ap { }
	internal interface ibq41e : ibq41ap { }
	internal interface ibq41cl : ibq41ap { }
	internal interface ibq41b8 : ibq41ap { }
	internal interface ibq41ad : ibq41ap { }
	internal interface ibq41co : ibq41ap { }
	internal interface ibq41e6 : ibq41ap { }
	internal interface ibq41x : ibq41ap { }
	internal interface ibq41v : ibq41ap { }
	internal interface ibq41ah { }  // Address has no events
	internal interface ibq41r : ibq41ap, ibq41ew { }  // Qbmsauthorize also takes the SSL events
	internal interface ibq41ey : ibq41ap { }
	internal interface ibq41dp : ibq41ap { }
	internal interface ibq41be : ibq41ap { }

	// The eight components whose files name their events descriptively: each one's interface
	// carries its event methods, and its ibq41ap members hand on to them.
	internal interface IComponentEvents { void fireError(int errorCode, ibq41n description); void fireStatus(ibq41n message); void fireWarning(int code, ibq41n description); }
	internal interface IAccountHost : ibq41ap, IComponentEvents { }
	internal interface IEventSink { void doError(int errorCode, ibq41n description); void doStatus(ibq41n message); void doWarning(int code, ibq41n description); }
	internal interface IBillEvents : ibq41ap, IEventSink { }
	internal interface RInterface : ibq41ap { void Error(int errorCode, JString description); void Status(JString message); void Warning(int code, JString description); }
	internal interface iCreditmemoEvents { void fireError(int errorCode, byte[] description); void fireStatus(byte[] message); void fireWarning(int code, byte[] description); }
	internal interface iCreditmemo : ibq41ap, iCreditmemoEvents { }
	internal interface ICoreEvents { void FireError(int errorCode, ibq41n description); void FireStatus(ibq41n message); void FireWarning(int code, ibq41n description); }
	internal interface IDepositEvents : ibq41ap, ICoreEvents { }
	internal interface IIBQEventSink { void FireError(int errorCode, ibq41n description); void FireStatus(ibq41n message); void FireWarning(int code, ibq41n description); }
	internal interface IIBQComp : ibq41ap, IIBQEventSink { }
	internal interface IComponentHost : ibq41ap { void FireError(int errorCode, ibq41n description); void FireStatus(ibq41n message); void FireWarning(int code, ibq41n description); }
	internal interface IVendorcreditEvents : ibq41ap { void fireError(int errorCode, ibq41n description); void fireStatus(ibq41n message); void fireWarning(int code, ibq41n description); }

	// Interfaces some components cast their engine to.
	internal interface IQBConnection { void SetQBConnectionMode(int mode); }
	internal interface QBConnectionBase { void setQBConnectionMode(int mode); }
	// The expense-line getters Cccredit reads past its engine's same-named members.
	internal interface ibq41bm { ibq41n a(int index); ibq41n d(int index); ibq41n e(int index); ibq41n f(int index); }
	internal interface IExpenseLines { int getExpenseAmount(int index); ibq41n getExpenseCustomerName(int index); ibq41n getExpenseBillableStatus(int index); }
	internal interface IItemLines { void setItemAmount(int index, int value); void setItemCost(int index, int value); ibq41n getItemGroupName(int index); void setItemQuantity(int index, int value); }

	/// <summary>The sink's Status and Warning under the names the merchant-service engine calls.</summary>
	internal static class EventSinkNames
	{
		internal static void FireStatus(this ibq41ap sink, ibq41n message) { sink.a(message); }
		internal static void FireWarning(this ibq41ap sink, int code, ibq41n message) { sink.a(code, message); }
	}
}
