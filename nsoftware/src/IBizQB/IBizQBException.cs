/*
 * Defines a serializable family of exceptions for the IBizQB namespace: a base type that carries
 * an integer error code beside the message, and subclasses named for different areas that add
 * nothing of their own. Core errors enter through the internal constructors, which copy the core
 * exception's message and code and keep the core exception as InnerException. GetObjectData writes
 * the code under the "Code" key and the protected constructor reads it back, so every subclass
 * keeps its code across serialization by chaining to the base.
 */
using System;
using System.Runtime.Serialization;

using nsoftware.core;
namespace nsoftware.IBizQB
{
	/// <summary>
	///      The exception that is thrown when an IBizQB error occurs: the core error's message, with
	///      its code in Code.
	/// </summary>
	[Serializable]
	public class IBizQBException : Exception
	{
		/// <summary>
		/// Holds the error code. It stays 0 unless the core-error constructor or deserialization
		/// sets it, and nothing changes it after construction.
		/// </summary>
		private int code;

		/// <summary>
		/// The three public constructors never set code, so an exception built with them reports
		/// Code 0; for example, new IBizQBException("x").Code is 0.
		/// </summary>
		public IBizQBException() {}
		public IBizQBException(string message) : base(message) {}
		public IBizQBException(string message, Exception exception) : base(message, exception) {}
		/// <summary>
		/// Reads the code back from the "Code" entry that GetObjectData writes. The key must match
		/// exactly, or GetInt32 throws a SerializationException during deserialization.
		/// </summary>
		protected IBizQBException(SerializationInfo info, StreamingContext context) : base(info, context) { code = info.GetInt32("Code"); }

		/// <inheritdoc/>
		override public void GetObjectData(SerializationInfo info, StreamingContext context) {
			// The base call stores the standard Exception fields, such as message and inner
			// exception, in the same info before the code is added.
			base.GetObjectData(info, context);
			// Without this entry the deserializing constructor would find no "Code" value and
			// fail.
			info.AddValue("Code", code);
		}

		/// <summary>
		/// Wraps a core error. Its message becomes this message, the core exception becomes
		/// InnerException, and the code is copied from it once, here.
		/// </summary>
		internal IBizQBException(J2CSException e) : base(e.Message, e) { code = e.q(); }

		/// <summary>The error code of the core error.</summary>
		public int Code { get { return code; } }
	}

	/// <summary>
	/// Each subclass below adds no fields or members. It exists only as a distinct type so that
	/// callers can catch errors by the area in its name, while Code and the message come from the
	/// base.
	/// </summary>
	[Serializable]
	public class IBizQBAccountException : IBizQBException
	{
		/// <summary>
		/// As in the base, these public constructors leave Code at 0.
		/// </summary>
		public IBizQBAccountException() {}
		public IBizQBAccountException(string message) : base(message) {}
		public IBizQBAccountException(string message, Exception exception) : base(message, exception) {}
		/// <summary>
		/// Chaining to the base deserializing constructor is what restores Code. The subclass
		/// stores nothing extra, so it needs no GetObjectData override.
		/// </summary>
		protected IBizQBAccountException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		/// <summary>
		/// Core errors reach this type through this constructor. It hands the core exception to the
		/// base, which takes the message, inner exception and code from it.
		/// </summary>
		internal IBizQBAccountException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBBillException : IBizQBException
	{
		public IBizQBBillException() {}
		public IBizQBBillException(string message) : base(message) {}
		public IBizQBBillException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBBillException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBBillException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBCcchargeException : IBizQBException
	{
		public IBizQBCcchargeException() {}
		public IBizQBCcchargeException(string message) : base(message) {}
		public IBizQBCcchargeException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBCcchargeException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBCcchargeException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBCccreditException : IBizQBException
	{
		public IBizQBCccreditException() {}
		public IBizQBCccreditException(string message) : base(message) {}
		public IBizQBCccreditException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBCccreditException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBCccreditException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBCreditmemoException : IBizQBException
	{
		public IBizQBCreditmemoException() {}
		public IBizQBCreditmemoException(string message) : base(message) {}
		public IBizQBCreditmemoException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBCreditmemoException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBCreditmemoException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBCustomerException : IBizQBException
	{
		public IBizQBCustomerException() {}
		public IBizQBCustomerException(string message) : base(message) {}
		public IBizQBCustomerException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBCustomerException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBCustomerException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBDepositException : IBizQBException
	{
		public IBizQBDepositException() {}
		public IBizQBDepositException(string message) : base(message) {}
		public IBizQBDepositException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBDepositException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBDepositException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBEmployeeException : IBizQBException
	{
		public IBizQBEmployeeException() {}
		public IBizQBEmployeeException(string message) : base(message) {}
		public IBizQBEmployeeException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBEmployeeException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBEmployeeException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBEstimateException : IBizQBException
	{
		public IBizQBEstimateException() {}
		public IBizQBEstimateException(string message) : base(message) {}
		public IBizQBEstimateException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBEstimateException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBEstimateException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBInvoiceException : IBizQBException
	{
		public IBizQBInvoiceException() {}
		public IBizQBInvoiceException(string message) : base(message) {}
		public IBizQBInvoiceException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBInvoiceException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBInvoiceException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBItemException : IBizQBException
	{
		public IBizQBItemException() {}
		public IBizQBItemException(string message) : base(message) {}
		public IBizQBItemException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBItemException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBItemException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBJournalentryException : IBizQBException
	{
		public IBizQBJournalentryException() {}
		public IBizQBJournalentryException(string message) : base(message) {}
		public IBizQBJournalentryException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBJournalentryException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBJournalentryException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBObjsearchException : IBizQBException
	{
		public IBizQBObjsearchException() {}
		public IBizQBObjsearchException(string message) : base(message) {}
		public IBizQBObjsearchException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBObjsearchException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBObjsearchException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBPurchaseorderException : IBizQBException
	{
		public IBizQBPurchaseorderException() {}
		public IBizQBPurchaseorderException(string message) : base(message) {}
		public IBizQBPurchaseorderException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBPurchaseorderException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBPurchaseorderException(J2CSException e) : base(e) {}
	}

	/// <summary>
	/// A catch for IBizQBException also catches this type and each sibling, because all derive from
	/// it. A catch for this type alone misses the others.
	/// </summary>
	[Serializable]
	public class IBizQBQbmsauthorizeException : IBizQBException
	{
		public IBizQBQbmsauthorizeException() {}
		public IBizQBQbmsauthorizeException(string message) : base(message) {}
		public IBizQBQbmsauthorizeException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBQbmsauthorizeException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBQbmsauthorizeException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBSalesorderException : IBizQBException
	{
		public IBizQBSalesorderException() {}
		public IBizQBSalesorderException(string message) : base(message) {}
		public IBizQBSalesorderException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBSalesorderException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBSalesorderException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBSalesreceiptException : IBizQBException
	{
		public IBizQBSalesreceiptException() {}
		public IBizQBSalesreceiptException(string message) : base(message) {}
		public IBizQBSalesreceiptException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBSalesreceiptException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBSalesreceiptException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBVendorException : IBizQBException
	{
		public IBizQBVendorException() {}
		public IBizQBVendorException(string message) : base(message) {}
		public IBizQBVendorException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBVendorException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		internal IBizQBVendorException(J2CSException e) : base(e) {}
	}

	[Serializable]
	public class IBizQBVendorcreditException : IBizQBException
	{
		public IBizQBVendorcreditException() {}
		public IBizQBVendorcreditException(string message) : base(message) {}
		public IBizQBVendorcreditException(string message, Exception exception) : base(message, exception) {}
		protected IBizQBVendorcreditException(SerializationInfo info, StreamingContext context) : base(info, context) {}
		/// <summary>
		/// The same pass-through holds here: Code is whatever the base copied from the core
		/// exception, or 0 for the public constructors.
		/// </summary>
		internal IBizQBVendorcreditException(J2CSException e) : base(e) {}
	}

}
