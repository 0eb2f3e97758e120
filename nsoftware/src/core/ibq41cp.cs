using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;

namespace nsoftware.core
{
	/// <summary>
	/// The licence context a component validates under while it serves a web request, where the
	/// process has no entry assembly: run time, keys saved per type for this context only.
	/// </summary>
	internal class ibq41cp : LicenseContext
	{
		private readonly Dictionary<Type, string> savedKeys = new Dictionary<Type, string>();

		public override LicenseUsageMode UsageMode
		{
			get { return LicenseUsageMode.Runtime; }
		}

		public override string GetSavedLicenseKey(Type type, Assembly resourceAssembly)
		{
			string key;
			lock (savedKeys)
				return savedKeys.TryGetValue(type, out key) ? key : null;
		}

		public override void SetSavedLicenseKey(Type type, string key)
		{
			lock (savedKeys)
				savedKeys[type] = key;
		}
	}
}
