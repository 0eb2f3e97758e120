using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// The event sink an engine fires into (ibq41ep.x, y, aq): b = Error, a(text) = Status,
	/// a(code, text) = Warning. Each component implements it through its own interface below.
	/// </summary>
	internal interface EventSink
	{
		void b(int errorCode, ibq41n description);
		void a(ibq41n message);
		void a(int code, ibq41n description);
	}

	internal interface ibq41ez : EventSink { }
	internal interface ibq41cx : EventSink { }
	internal interface ibq41de : EventSink { }
	internal interface ibq41bq : EventSink { }
	internal interface ibq41c : EventSink { }
	internal interface ibq41cv : EventSink { }
	internal interface ibq41ay : EventSink { }
	internal interface ibq41e : EventSink { }
	internal interface ibq41cl : EventSink { }
	internal interface ibq41b8 : EventSink { }
	internal interface ibq41ad : EventSink { }
	internal interface ibq41co : EventSink { }
	internal interface ibq41e6 : EventSink { }
	internal interface ibq41x : EventSink { }
	internal interface ibq41v : EventSink { }
	internal interface ibq41ah { }  // Address has no events
	internal interface ComponentOwner : EventSink, ibq41ew { }  // Qbmsauthorize also takes the SSL events
	internal interface ibq41ey : EventSink { }
	internal interface ibq41dp : EventSink { }
	internal interface ibq41be : EventSink { }

	// The eight components whose files name their events descriptively: each one's interface
	// carries its event methods, and its EventSink members hand on to them.
	internal interface IComponentEvents { void fireError(int errorCode, ibq41n description); void fireStatus(ibq41n message); void fireWarning(int code, ibq41n description); }
	internal interface IAccountHost : EventSink, IComponentEvents { }
	internal interface IEventSink { void doError(int errorCode, ibq41n description); void doStatus(ibq41n message); void doWarning(int code, ibq41n description); }
	internal interface IBillEvents : EventSink, IEventSink { }
	internal interface RInterface : EventSink { void Error(int errorCode, JString description); void Status(JString message); void Warning(int code, JString description); }
	internal interface iCreditmemoEvents { void fireError(int errorCode, byte[] description); void fireStatus(byte[] message); void fireWarning(int code, byte[] description); }
	internal interface iCreditmemo : EventSink, iCreditmemoEvents { }
	internal interface ICoreEvents { void FireError(int errorCode, ibq41n description); void FireStatus(ibq41n message); void FireWarning(int code, ibq41n description); }
	internal interface IDepositEvents : EventSink, ICoreEvents { }
	internal interface IIBQEventSink { void FireError(int errorCode, ibq41n description); void FireStatus(ibq41n message); void FireWarning(int code, ibq41n description); }
	internal interface IIBQComp : EventSink, IIBQEventSink { }
	internal interface IComponentHost : EventSink { void FireError(int errorCode, ibq41n description); void FireStatus(ibq41n message); void FireWarning(int code, ibq41n description); }
	internal interface IVendorcreditEvents : EventSink { void fireError(int errorCode, ibq41n description); void fireStatus(ibq41n message); void fireWarning(int code, ibq41n description); }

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
		internal static void FireStatus(this EventSink sink, ibq41n message) { sink.a(message); }
		internal static void FireWarning(this EventSink sink, int code, ibq41n message) { sink.a(code, message); }
	}
}
