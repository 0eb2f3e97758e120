#nullable disable

namespace nsoftware.core {
	/// <summary>
	/// Adds no members of its own.
	/// </summary>
	internal class ibq41j : ibq41ea {
		/// <summary>
		/// Passes both arguments unchanged to the base constructor.
		/// </summary>
		internal ibq41j(int id, j2cs.ibq41n source) : base(id, source) {}
	}
} // End of nsoftware.core namespace
