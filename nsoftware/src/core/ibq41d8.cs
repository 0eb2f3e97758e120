using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// Constants the engines share.
	/// </summary>
	internal class ibq41d8
	{
		/// <summary>
		/// What Config returns after a setting is written.
		/// </summary>
		internal static readonly ibq41n d = ibq41n.a("");
	}
}
