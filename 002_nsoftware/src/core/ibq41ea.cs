using System;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// The core exception: an error code (dy) and its message (b). The engines throw it and its
	/// subclasses (ibq41ao, ibq41j, CertificateException); the components catch it under the names
	/// their files use, so those names are its bases and a catch under any of them takes it.
	/// </summary>
	internal class J2CSException : Exception
	{
		internal ibq41n b;
		internal int dy;

		internal J2CSException() { }
		internal J2CSException(Exception inner) : base(inner == null ? null : inner.Message, inner) { b = ibq41n.a(inner == null ? "" : inner.Message); }
		internal J2CSException(ibq41n message) { b = message; }
		internal J2CSException(int code) { dy = code; }
		internal J2CSException(int code, ibq41n message) { dy = code; b = message; }

		public virtual ibq41n c0() { return b; }
		public virtual int q() { return dy; }
		internal int getCode() { return q(); }
		internal string getMessage() { return Message; }
		public override string Message { get { ibq41n m = c0(); return m == null ? base.Message : ibq41n.a(m); } }
	}

	internal class RError : J2CSException
	{
		internal RError() { }
		internal RError(Exception inner) : base(inner) { }
		internal RError(ibq41n message) : base(message) { }
		internal RError(int code) : base(code) { }
		internal RError(int code, ibq41n message) : base(code, message) { }
	}

	internal class CoreException : RError
	{
		internal CoreException() { }
		internal CoreException(Exception inner) : base(inner) { }
		internal CoreException(ibq41n message) : base(message) { }
		internal CoreException(int code) : base(code) { }
		internal CoreException(int code, ibq41n message) : base(code, message) { }
	}

	internal class ibq41ea : CoreException
	{
		internal ibq41ea() { }
		internal ibq41ea(Exception inner) : base(inner) { }
		internal ibq41ea(ibq41n message) : base(message) { }
		internal ibq41ea(int code) : base(code) { }
		internal ibq41ea(int code, ibq41n message) : base(code, message) { }
	}
}
