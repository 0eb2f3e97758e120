using System;
using System.Text;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// Conversions between text and bytes, one byte per character (ISO-8859-1, so any bytes come
	/// back unchanged), and the comparisons the engines make on bytes.
	/// </summary>
	internal class ibq41c8
	{
		private static readonly Encoding latin1 = Encoding.GetEncoding(28591);

		/// <summary>The bytes of a text.</summary>
		internal static byte[] b(ibq41n text)
		{
			if (text == null)
				return null;
			return latin1.GetBytes(ibq41n.a(text));
		}

		/// <summary>The text of bytes.</summary>
		internal static ibq41n b(byte[] data)
		{
			if (data == null)
				return ibq41n.a("");
			return b(data, 0, data.Length);
		}

		/// <summary>The text of count bytes from offset.</summary>
		internal static ibq41n b(byte[] data, int offset, int count)
		{
			if (data == null || count <= 0)
				return ibq41n.a("");
			return ibq41n.a(latin1.GetString(data, offset, count));
		}

		/// <summary>A number as text.</summary>
		internal static ibq41n a(int value)
		{
			return ibq41n.a(value.ToString(System.Globalization.CultureInfo.InvariantCulture));
		}

		/// <summary>True when both hold the same bytes.</summary>
		internal static bool a(byte[] first, byte[] second)
		{
			if (first == null || second == null)
				return first == second;
			if (first.Length != second.Length)
				return false;
			for (int i = 0; i < first.Length; i++)
			{
				if (first[i] != second[i])
					return false;
			}
			return true;
		}

		/// <summary>The key bytes a licence holds (the names two licence providers use).</summary>
		internal static byte[] NewValidateLic(byte[] key)
		{
			return key;
		}

		internal static byte[] ibqd(byte[] key)
		{
			return key;
		}
	}
}
