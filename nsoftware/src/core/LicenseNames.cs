/*
 * Gives many alternative class and method names for the same licence runtime calls, so code that
 * uses any of these names reaches one shared set of routines. Most static members pass their
 * arguments unchanged to one of the ibq41dh.a overloads and return its result. The key helpers
 * either return their input array or convert between text and bytes through ibq41c8.b, ibq41n.a or
 * ibq41p.a. The remaining classes are subclasses of ibq41c1, ibq41cp or ibq41a0 that add no
 * members, apart from constructors that pass their argument to the base. None of these classes
 * keeps any state of its own.
 */
using System;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	// The names some components and licence providers call the licence runtime by. Each member
	// hands on to ibq41dh (checks), ibq41c8 (key bytes), ibq41c1 (licence), ibq41cp (context)
	// or ibq41a0 (About box), which do the work.

	internal static class LicenseUtil
	{
		/// <summary>
		/// The caller gets no status back from this form; the outcome depends only on what
		/// ibq41dh.a does with the init string.
		/// </summary>
		internal static void setInitString(int product, Type type, string initString) { ibq41dh.a(product, type, initString); }
		/// <summary>
		/// Because status is passed by ref, any value ibq41dh.a writes into it reaches the caller
		/// along with the returned string, and that status can then go to getInitErrorMessage.
		/// </summary>
		internal static string setInitString(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		internal static void setInitString(int product, Type type, ibq41c1 license) { ibq41dh.a(product, type, license); }
		/// <summary>
		/// Both text and designTime are passed on unchanged; text is by ref, so a value written by
		/// ibq41dh.a comes back to the caller.
		/// </summary>
		internal static string setInitString(int product, Type type, ref int status, ref string text, bool designTime) { return ibq41dh.a(product, type, ref status, ref text, designTime); }
		/// <summary>
		/// Maps a status to its message through the one-argument ibq41dh.a overload.
		/// </summary>
		internal static string getInitErrorMessage(int status) { return ibq41dh.a(status); }
	}

	/// <summary>
	/// validate, StartLicense and GetLicenseKey with a ref status all make the same ibq41dh.a call,
	/// so they differ only in name.
	/// </summary>
	internal static class LicenseHelper
	{
		internal static void validate(int product, Type type, string initString) { ibq41dh.a(product, type, initString); }
		internal static string validate(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		internal static void StartLicense(int product, Type type, string initString) { ibq41dh.a(product, type, initString); }
		internal static string StartLicense(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		internal static string GetLicenseKey(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		internal static void SetLicense(int product, Type type, ibq41c1 license) { ibq41dh.a(product, type, license); }
		internal static string GetVersion(int product, Type type, ref int status, ref string text, bool designTime) { return ibq41dh.a(product, type, ref status, ref text, designTime); }
		internal static string GetErrorMessage(int status) { return ibq41dh.a(status); }
	}

	/// <summary>
	/// Offers just the init-string and ref-status pair; LicenseSupport, ComponentFactory and Rcore
	/// below follow the same pattern.
	/// </summary>
	internal static class LicenseCheck
	{
		internal static void validate(int product, Type type, string initString) { ibq41dh.a(product, type, initString); }
		internal static string validate(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
	}

	internal static class LicenseSupport
	{
		internal static void Check(int product, Type type, string initString) { ibq41dh.a(product, type, initString); }
		internal static string Check(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
	}

	internal static class ComponentFactory
	{
		internal static void createValidation(int product, Type type, string initString) { ibq41dh.a(product, type, initString); }
		internal static string createValidation(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
	}

	internal static class Rcore
	{
		internal static void r(int product, Type type, string initString) { ibq41dh.a(product, type, initString); }
		internal static string r(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
	}

	/// <summary>
	/// Unlike LicenseUtil, this class has no init-string overload, so callers of it can only fetch,
	/// record or describe.
	/// </summary>
	internal static class LicenseKeys
	{
		internal static string Find(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		internal static string Find(int product, Type type, ref int status, ref string text, bool designTime) { return ibq41dh.a(product, type, ref status, ref text, designTime); }
		internal static void Record(int product, Type type, ibq41c1 license) { ibq41dh.a(product, type, license); }
		internal static string ErrorText(int status) { return ibq41dh.a(status); }
	}

	/// <summary>
	/// The two setKey overloads differ only in the type of the third argument, ibq41c1 or string,
	/// so a call with a bare null literal there is ambiguous and does not compile.
	/// </summary>
	internal static class runtimeKeys
	{
		internal static string getKey(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		internal static string getKey(int product, Type type, ref int status, ref string text, bool designTime) { return ibq41dh.a(product, type, ref status, ref text, designTime); }
		internal static void setKey(int product, Type type, ibq41c1 license) { ibq41dh.a(product, type, license); }
		internal static void setKey(int product, Type type, string initString) { ibq41dh.a(product, type, initString); }
		internal static string getErrorMessage(int status) { return ibq41dh.a(status); }
	}

	/// <summary>
	/// Validate takes a licence object, not an init string, and returns nothing.
	/// </summary>
	internal static class RuntimeLicense
	{
		internal static string GetKey(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		internal static string GetKey(int product, Type type, ref int status, ref string text, bool designTime) { return ibq41dh.a(product, type, ref status, ref text, designTime); }
		internal static void Validate(int product, Type type, ibq41c1 license) { ibq41dh.a(product, type, license); }
		internal static string GetErrorMessage(int status) { return ibq41dh.a(status); }
	}

	internal static class Installation
	{
		internal static string ReadVB6KeyAuto(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		internal static string ReadVB6KeyAuto(int product, Type type, ref int status, ref string text, bool designTime) { return ibq41dh.a(product, type, ref status, ref text, designTime); }
		internal static void SetVB6KeyAuto(int product, Type type, ibq41c1 license) { ibq41dh.a(product, type, license); }
		internal static string getMsgText(int status) { return ibq41dh.a(status); }
	}

	/// <summary>
	/// The _ilic overloads are chosen by argument shape: ref status, an object, ref status with
	/// text and designTime, or a status alone for a message.
	/// </summary>
	internal static class Core
	{
		internal static string getTypeLicKey(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		internal static void setTypeLicKey(int product, Type type, ibq41c1 license) { ibq41dh.a(product, type, license); }
		internal static string getAssemblyLicKey(int product, Type type, ref int status, ref string text, bool designTime) { return ibq41dh.a(product, type, ref status, ref text, designTime); }
		internal static string fetchLicenseKey(int status) { return ibq41dh.a(status); }
		internal static string _ilic(int product, Type type, ref int status) { return ibq41dh.a(product, type, ref status); }
		/// <summary>
		/// The conversion uses as, so an object that is not an ibq41c1 is passed on as null instead
		/// of raising an InvalidCastException.
		/// </summary>
		internal static void _ilic(int product, Type type, object license) { ibq41dh.a(product, type, license as ibq41c1); }
		internal static string _ilic(int product, Type type, ref int status, ref string text, bool designTime) { return ibq41dh.a(product, type, ref status, ref text, designTime); }
		internal static string _ilic(int status) { return ibq41dh.a(status); }
	}

	internal static class World
	{
		/// <summary>
		/// Nested in World, it only passes the key bytes to the ibq41c1 constructor.
		/// </summary>
		internal class LiInfo : ibq41c1
		{
			public LiInfo(byte[] key) : base(key) { }
		}

		/// <summary>
		/// Returns the same array instance, so a change the caller makes to the result also changes
		/// the input.
		/// </summary>
		internal static byte[] DecodeKey(byte[] key) { return key; }
	}

	// Key text to the bytes a licence holds.
	internal static class LicenseKeyDecoder { internal static byte[] Decode(ibq41n key) { return ibq41c8.b(key); } }
	/// <summary>
	/// Makes the same ibq41c8.b call as LicenseKeyDecoder.Decode, as does LicenseCodec.Decode
	/// below.
	/// </summary>
	internal static class LicenseKeyCodec { internal static byte[] decode(ibq41n key) { return ibq41c8.b(key); } }
	internal static class LicenseCodec { internal static byte[] Decode(ibq41n key) { return ibq41c8.b(key); } }
	/// <summary>
	/// Wraps the string with ibq41n.a; no byte conversion takes place.
	/// </summary>
	internal static class KeyEncoding { internal static ibq41n Encode(string key) { return ibq41n.a(key); } }
	/// <summary>
	/// Like the next three helpers, this returns the same array it receives.
	/// </summary>
	internal static class KeyCodec { internal static byte[] Decode(byte[] key) { return key; } }
	internal static class ConfigurationSettings { internal static byte[] DecodeKey(byte[] key) { return key; } }
	internal static class CoreLicenseManager { internal static byte[] ParseKey(byte[] key) { return key; } }
	internal static class Methods { internal static byte[] formSIPlicUnescape(byte[] key) { return key; } }
	/// <summary>
	/// Converts in the opposite direction from the decoders, bytes to a string through ibq41p.a.
	/// </summary>
	internal static class CertEncoding { internal static string Encode(byte[] data) { return ibq41p.a(data); } }

	/// <summary>
	/// These four licence classes differ only in name; each passes the key bytes to ibq41c1.
	/// </summary>
	internal class ComponentLicense : ibq41c1 { public ComponentLicense(byte[] key) : base(key) { } }
	internal class CoreLicense : ibq41c1 { public CoreLicense(byte[] key) : base(key) { } }
	internal class IBizQBLicense : ibq41c1 { public IBizQBLicense(byte[] key) : base(key) { } }
	internal class LicInfo : ibq41c1 { public LicInfo(byte[] key) : base(key) { } }

	/// <summary>
	/// These context classes add nothing to ibq41cp and are built through its parameterless
	/// constructor.
	/// </summary>
	internal class WebLicenseContext : ibq41cp { }
	internal class RuntimeLicenseContext : ibq41cp { }
	internal class HttpLicenseContext : ibq41cp { }
	internal class HostedLicenseContext : ibq41cp { }
	internal class DesigntimeKeyContext : ibq41cp { }
	internal class RLicenseContext : ibq41cp { }
	internal class ClientLicenseContextLite : ibq41cp { }

	/// <summary>
	/// Both pass the text unchanged to the ibq41a0 constructor.
	/// </summary>
	internal class AboutDialog : ibq41a0 { public AboutDialog(string text) : base(text) { } }
	internal class AboutForm : ibq41a0 { public AboutForm(string text) : base(text) { } }
}
