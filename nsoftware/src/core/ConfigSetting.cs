using System;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// One Config setting: "name=value" writes, "name" alone reads. A name may carry an index,
	/// as in "Items.ItemName[2]=value"; the index is taken out of the name.
	/// </summary>
	internal class ConfigSetting
	{
		private ibq41n name;
		private ibq41n value;
		private bool query;
		private int index = -1;

		public ConfigSetting(ibq41n setting)
		{
			string text = ibq41n.a(setting) ?? "";
			int eq = text.IndexOf('=');
			query = (eq == -1);
			string n = query ? text : text.Substring(0, eq);
			value = ibq41n.a(query ? "" : text.Substring(eq + 1));
			n = n.Trim();
			int open = n.IndexOf('[');
			int close = open == -1 ? -1 : n.IndexOf(']', open);
			if (close != -1)
			{
				int i;
				if (int.TryParse(n.Substring(open + 1, close - open - 1).Trim(), out i))
				{
					index = i;
					n = (n.Substring(0, open) + n.Substring(close + 1)).Trim();
				}
			}
			name = ibq41n.a(n);
		}

		/// <summary>True when the setting is read (no '=').</summary>
		public bool a()
		{
			return query;
		}

		/// <summary>True when the setting's name is the given one, in any case.</summary>
		public bool a(ibq41n settingName)
		{
			return a(ibq41n.a(settingName));
		}

		public bool a(string settingName)
		{
			return String.Compare(ibq41n.a(name), settingName, StringComparison.OrdinalIgnoreCase) == 0;
		}

		/// <summary>The value, without surrounding spaces.</summary>
		public ibq41n b()
		{
			return value.a();
		}

		/// <summary>The value as an integer.</summary>
		public int d()
		{
			try
			{
				return int.Parse(ibq41n.a(b()));
			}
			catch (Exception)
			{
				throw new ComponentException(105, ibq41n.a(ibq41n.a(ibq41n.a("Invalid integer for "), name), ibq41n.a(".")));
			}
		}

		/// <summary>The index given in the name, -1 if none.</summary>
		public int e()
		{
			return index;
		}

		/// <summary>The name, index taken out.</summary>
		public ibq41n f()
		{
			return name;
		}

		/// <summary>The value as a boolean: "true" (any case) or a nonzero number.</summary>
		public bool g()
		{
			string v = ibq41n.a(b());
			if (String.Compare(v, "true", StringComparison.OrdinalIgnoreCase) == 0)
				return true;
			if (String.Compare(v, "false", StringComparison.OrdinalIgnoreCase) == 0 || v.Length == 0)
				return false;
			int i;
			if (int.TryParse(v, out i))
				return i != 0;
			throw new ComponentException(107, ibq41n.a(ibq41n.a(ibq41n.a("Invalid boolean value for "), name), ibq41n.a(".")));
		}

		/// <summary>The value exactly as given.</summary>
		public ibq41n h()
		{
			return value;
		}

		// The names the merchant-service engine calls these by.
		public bool Is(ibq41n settingName) { return a(settingName); }
		public bool IsQuery() { return a(); }
		public ibq41n Value() { return b(); }
		public int IntValue() { return d(); }
		public bool BoolValue() { return g(); }
	}
}
