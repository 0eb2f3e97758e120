/*
 * Produces a license through the .NET LicenseProvider model: at runtime it builds one from the
 * context's saved key, or from ibq41dh.a when no entry assembly exists. Failing that, it fetches a
 * key, saves it in the context and returns a license built from null.
 */
using System;
using System.ComponentModel;
using System.Reflection;
using nsoftware.core;
using nsoftware.core.j2cs;
using nsoftware.IBizQB;

namespace nsoftware.IBizQB {
	/// <summary>
	///  Provides advanced activation functionality for the Chargecard component.
	/// </summary>
	internal class CcchargeExtraValues : LicenseProvider {
		/// <summary>
		///  Allows license activation specifically for this component.
		/// </summary>
		///
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
			int code = 0;
			ibq41c1 license = null;
			if (context != null) {
				if (context.UsageMode == LicenseUsageMode.Runtime) {
					string key = context.GetSavedLicenseKey(type, null);
					if (key == null && Assembly.GetEntryAssembly() == null) {
						key = ibq41dh.a(33, type, ref code);
          }
          if (key != null) {
						// The key gets a trailing null character before it is passed to ibq41n.a.
						license = new ibq41c1(ibq41c8.b(ibq41n.a(key + '\0')));
					}
					ibq41dh.a(33, type, license);
					if (license != null) {
						return license;
					}
				}

				if (license == null) {
					String key = null;
					try {
						key = ibq41dh.a(33, type, ref code);
					}
					catch (Exception) {
					}
					if (key != null) {
						context.SetSavedLicenseKey(type, key);
					}
				}
				return new ibq41c1(null);
			}
			// Reached only when the context is null, so the result is null.
			return license;
		}
	}
}
