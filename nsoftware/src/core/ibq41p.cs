using System;

namespace nsoftware.core
{
	/// <summary>
	/// The byte and string forms of the merchant-service SSL properties, one byte per character
	/// as in ibq41c8.
	/// </summary>
	internal class ibq41p
	{
		internal static string a(byte[] data)
		{
			if (data == null)
				return "";
			return j2cs.ibq41n.a(ibq41c8.b(data));
		}

		internal static byte[] a(string text)
		{
			if (text == null)
				return new byte[0];
			return ibq41c8.b(j2cs.ibq41n.a(text));
		}
	}
}
