using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// The licence runtime the components and their licence providers call. A key is verified with
	/// ibq41ds; a key that passes is kept for its product for the rest of the process, and is what
	/// a later look-up for that product finds. No key is made here and none is stored anywhere
	/// else: without a key that verifies, every check throws a LicenseException.
	/// </summary>
	internal class ibq41dh
	{
		// The product's verification key is not in the repository; the placeholder that
		// ibq41ds.a() hashes the machine name with stands in, so no key issued elsewhere verifies.
		private static readonly byte[] verificationKey = {
			(byte)'K', (byte)'E', (byte)'Y', (byte)'P', (byte)'L', (byte)'A', (byte)'C', (byte)'E',
			(byte)'H', (byte)'O', (byte)'L', (byte)'D', (byte)'E', (byte)'R', (byte)'0', (byte)'0' };

		// Keys that verified, by product code.
		private static readonly Dictionary<int, string> verifiedKeys = new Dictionary<int, string>();

		/// <summary>Verification status of a key for a product: 0 when it verifies.</summary>
		private static int verify(int product, byte[] key)
		{
			if (key == null || key.Length == 0 || key[0] == 0)
				return 17;
			byte[] productKey = (byte[])verificationKey.Clone();
			ibq41ds.a(productKey, (byte)('0' + (product / 10) % 10), (byte)('0' + product % 10));
			Version version = typeof(ibq41dh).Assembly.GetName().Version;
			return ibq41ds.a((byte[])key.Clone(), productKey, version.Major * 10 + version.Minor);
		}

		private static string keyText(byte[] key)
		{
			return ibq41n.a(ibq41c8.b(key)).TrimEnd('\0');
		}

		private static LicenseException refused(Type type, int status)
		{
			return new LicenseException(type, null, a(status));
		}

		/// <summary>
		/// Checks the key a component was given in its constructor (init string); throws when it
		/// does not verify.
		/// </summary>
		internal static void a(int product, Type type, string initString)
		{
			byte[] key = initString == null ? null : ibq41c8.b(ibq41n.a(initString + "\0"));
			a(product, type, new ibq41c1(key));
		}

		/// <summary>
		/// Checks a licence a provider built from a saved key; throws when it is missing or does not
		/// verify, otherwise keeps its key for the product.
		/// </summary>
		internal static void a(int product, Type type, ibq41c1 license)
		{
			byte[] key = license == null ? null : license.a();
			int status = verify(product, key);
			if (status != 0)
				throw refused(type, status);
			lock (verifiedKeys)
				verifiedKeys[product] = keyText(key);
		}

		/// <summary>
		/// The key kept for the product. Without one, status is set and, for a component type, a
		/// LicenseException is thrown; with no type, null is returned.
		/// </summary>
		internal static string a(int product, Type type, ref int status)
		{
			string key;
			lock (verifiedKeys)
			{
				if (!verifiedKeys.TryGetValue(product, out key))
					key = null;
			}
			status = key == null ? 17 : 0;
			if (key == null && type != null)
				throw refused(type, status);
			return key;
		}

		/// <summary>
		/// The About text of the product: its name and version, and whose key it runs under; status
		/// is nonzero when no key is kept for the product.
		/// </summary>
		internal static string a(int product, Type type, ref int status, ref string text, bool designTime)
		{
			string key = a(product, type, ref status);
			Assembly asm = typeof(ibq41dh).Assembly;
			AssemblyProductAttribute name = (AssemblyProductAttribute)Attribute.GetCustomAttribute(asm, typeof(AssemblyProductAttribute));
			text = (name == null ? asm.GetName().Name : name.Product) + " " + asm.GetName().Version.ToString(3);
			if (key != null)
				text += Environment.NewLine + "Licensed: " + licensee(key);
			return text;
		}

		// The name part of a verified key (its first 40 bytes once read from hex).
		private static string licensee(string key)
		{
			byte[] data = ibq41ds.a(ibq41c8.b(ibq41n.a(key)), 128);
			int length = 0;
			while (length < 40 && length < data.Length && data[length] != 0)
				length++;
			return ibq41n.a(ibq41c8.b(data, 0, length));
		}

		/// <summary>The text of a licence status.</summary>
		internal static string a(int status)
		{
			switch (status)
			{
				case 0: return "The licence is valid.";
				case 1: case 2: case 3: case 4: case 18: return "The licence key is not valid for this product.";
				case 9: return "The trial licence has expired.";
				case 10: return "The licence key is of an unknown type.";
				case 11: return "The licence key is for another version of this product.";
				case 12: return "The trial licence is not yet valid.";
				case 17: return "No licence key was found for this product.";
				case 20: return "The licence key was issued for another machine.";
				default: return "The licence could not be verified (status " + status + ").";
			}
		}

		// The same members under the names some components call them by.
		internal static string CheckLic(int product, Type type, ref int status) { return a(product, type, ref status); }
		internal static string CheckLic(int product, Type type, ref int status, ref string text, bool designTime) { return a(product, type, ref status, ref text, designTime); }
		internal static void SetLic(int product, Type type, ibq41c1 license) { a(product, type, license); }
		internal static string GenError(int status) { return a(status); }
		internal static string ibqe028c9609(int product, Type type, ref int status) { return a(product, type, ref status); }
		internal static void ibq618573ee3(int product, Type type, ibq41c1 license) { a(product, type, license); }
		internal static string ibqec94c025(int product, Type type, ref int status, ref string text, bool designTime) { return a(product, type, ref status, ref text, designTime); }
		internal static string ibqecf0b882(int status) { return a(status); }
	}
}
