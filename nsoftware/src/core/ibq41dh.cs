using System;
using System.ComponentModel;
using System.Reflection;

namespace nsoftware.core
{
	/// <summary>
	/// The licence runtime the components and their licence providers call. The product's
	/// verification key is not in this build, so no key verifies: a key is refused as not valid,
	/// none is kept, and every check throws a LicenseException.
	/// </summary>
	internal class ibq41dh
	{
		private static LicenseException refused(Type type, int status)
		{
			return new LicenseException(type, null, a(status));
		}

		/// <summary>Checks the key a component was given in its constructor (init string): refused.</summary>
		internal static void a(int product, Type type, string initString)
		{
			throw refused(type, string.IsNullOrEmpty(initString) ? 17 : 2);
		}

		/// <summary>Checks a licence a provider built from a saved key: refused.</summary>
		internal static void a(int product, Type type, ibq41c1 license)
		{
			throw refused(type, string.IsNullOrEmpty(license == null ? null : license.LicenseKey) ? 17 : 2);
		}

		/// <summary>
		/// The key kept for the product: none. Status is set and, for a component type, a
		/// LicenseException is thrown; with no type, null is returned.
		/// </summary>
		internal static string a(int product, Type type, ref int status)
		{
			status = 17;
			if (type != null)
				throw refused(type, status);
			return null;
		}

		/// <summary>
		/// The About text of the product: its name and version; status is nonzero, as no key is kept.
		/// </summary>
		internal static string a(int product, Type type, ref int status, ref string text, bool designTime)
		{
			a(product, type, ref status);
			Assembly asm = typeof(ibq41dh).Assembly;
			AssemblyProductAttribute name = (AssemblyProductAttribute)Attribute.GetCustomAttribute(asm, typeof(AssemblyProductAttribute));
			text = (name == null ? asm.GetName().Name : name.Product) + " " + asm.GetName().Version.ToString(3);
			return text;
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
