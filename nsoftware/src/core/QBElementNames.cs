namespace nsoftware.core
{
	using nsoftware.core.j2cs;

	/// <summary>
	/// The field base (QBElement) under the names Address.cs uses for it.
	/// </summary>
	abstract partial class QBElement
	{
		internal JString TagName() { return ac(); }

		internal bool IsForeignEdition() { return ab(); }

		internal bool IsUKEdition() { return ai(); }

		/// <summary>The QBXML version of the owning engine; null without one.</summary>
		internal JString GetVersion() { return parent == null ? null : parent.lb; }
	}
}
