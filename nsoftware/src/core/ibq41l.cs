using System;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// Splits a contact name written "[Salutation] First [Middle ...] Last" into its parts, the
	/// reverse of how NameParts joins them.
	/// </summary>
	internal class ibq41l
	{
		private static readonly string[] salutations = { "mr", "mrs", "ms", "miss", "mx", "dr", "prof", "rev", "sir", "madam" };

		private ibq41n full = ibq41n.a("");
		private ibq41n salutation = ibq41n.a("");
		private ibq41n first = ibq41n.a("");
		private ibq41n middle = ibq41n.a("");
		private ibq41n last = ibq41n.a("");

		/// <summary>Parses a name; false when it holds no first name.</summary>
		public bool b(ibq41n name)
		{
			string text = (ibq41n.a(name) ?? "").Trim();
			full = ibq41n.a(text);
			salutation = first = middle = last = ibq41n.a("");
			string[] words = text.Split(new char[] { ' ', '\t' }, StringSplitOptions.RemoveEmptyEntries);
			int start = 0;
			if (words.Length > 1 && Array.IndexOf(salutations, words[0].TrimEnd('.').ToLowerInvariant()) != -1)
			{
				salutation = ibq41n.a(words[0]);
				start = 1;
			}
			int count = words.Length - start;
			if (count >= 1)
				first = ibq41n.a(words[start]);
			if (count >= 2)
				last = ibq41n.a(words[words.Length - 1]);
			if (count >= 3)
				middle = ibq41n.a(String.Join(" ", words, start + 1, count - 2));
			return count >= 1;
		}

		/// <summary>The whole name.</summary>
		public ibq41n d() { return full; }

		public ibq41n a() { return salutation; }

		public ibq41n e() { return first; }

		public ibq41n c() { return middle; }

		public ibq41n b() { return last; }
	}
}
