using System;
using System.ComponentModel;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// A component's licence: the key as bytes, null when none was found.
	/// </summary>
	internal class ibq41c1 : License
	{
		private byte[] key;

		public ibq41c1(byte[] key)
		{
			this.key = key;
		}

		public override string LicenseKey
		{
			get
			{
				if (key == null)
					return null;
				return ibq41n.a(ibq41c8.b(key)).TrimEnd('\0');
			}
		}

		public override void Dispose()
		{
			key = null;
		}
	}
}
