namespace nsoftware.core
{
	/// <summary>
	/// The string table the Deposit, and two other, engines read by index. Its contents are hidden
	/// and not in the repository: every entry is empty, like the other hidden strings in the tree.
	/// </summary>
	internal class ibitzouta
	{
		internal static readonly string[] ibq41b = emptyTable(103);

		private static string[] emptyTable(int size)
		{
			string[] table = new string[size];
			for (int i = 0; i < size; i++)
				table[i] = "";
			return table;
		}
	}
}
