using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// Receives the parser's events while a document is read (XmlParser with a handler).
	/// </summary>
	internal interface ibq41fd
	{
		/// <summary>Start of an element; empty is true for a self-closed one.</summary>
		void d(ibq41n uri, ibq41n name, ibq41n qName, bool empty);

		/// <summary>Character data of the current element.</summary>
		void e(byte[] data);

		/// <summary>End of an element.</summary>
		void g(ibq41n uri, ibq41n name, ibq41n qName, bool empty);

		/// <summary>A comment.</summary>
		void h(ibq41n text);

		/// <summary>A processing instruction: target and data.</summary>
		void n(ibq41n target, ibq41n data);
	}
}
