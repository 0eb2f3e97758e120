using System;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// The core exception: an error code (dy, m_code) and its message (b, m_message). The engines throw it and its
	/// subclasses (ComponentException, ibq41j, CertificateException); the components catch it under the names
	/// their files use, so those names are its bases and a catch under any of them takes it.
	/// </summary>
	internal class CoreError : Exception
	{
		internal JString m_message;
		internal int m_code;

		internal CoreError() { }
		internal CoreError(Exception inner) : base(inner == null ? null : inner.Message, inner) { m_message = ibq41n.a(inner == null ? "" : inner.Message); }
		internal CoreError(int code, JString message) { m_code = code; m_message = message; }

		public virtual JString getMessage() { return m_message; }
		public override string Message { get { JString m = getMessage(); return m == null ? base.Message : (string)m; } }
	}

	internal class J2CSException : CoreError
	{
		internal ibq41n b { get { return m_message; } set { m_message = value; } }
		internal int dy { get { return m_code; } set { m_code = value; } }

		internal J2CSException() { }
		internal J2CSException(Exception inner) : base(inner) { }
		internal J2CSException(ibq41n message) : base(0, message) { }
		internal J2CSException(int code) : base(code, null) { }
		internal J2CSException(int code, ibq41n message) : base(code, message) { }

		public virtual ibq41n c0() { return b; }
		public virtual int q() { return dy; }
		public override JString getMessage() { return c0(); }
		internal int getCode() { return q(); }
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
