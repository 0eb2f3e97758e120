/*
 * License provider that looks for a key in three places: first the key saved in the license
 * context, then Core._ilic, and it passes any decoded result back to Core._ilic. At runtime a
 * found key is returned as a World.LiInfo. Otherwise it fetches a key, saves it into the context
 * and returns an empty LiInfo.
 */
using System;
using System.Reflection;
using System.ComponentModel;

using nsoftware.core;

namespace nsoftware.IBizQB
{
	
	internal class AdjustinventoryExtraValues: LicenseProvider
	{
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
		{
			int lic_error = 0;
World.LiInfo licInfo = null;
			if (context != null)
			{
				if (context.UsageMode == LicenseUsageMode.Runtime)
				{
					string savedKey;
					savedKey = context.GetSavedLicenseKey(type, null);
					// Core._ilic is consulted at runtime only when nothing was saved and there is
					// no managed entry assembly.
					if (savedKey == null && Assembly.GetEntryAssembly() == null)
					{
					savedKey = Core._ilic(94, type, ref lic_error);
					}
					if (savedKey != null)
					{
					licInfo = new World.LiInfo(World.DecodeKey(nsoftware.core.j2cs.JString.Encode(savedKey + "\0")));
					}
					// This call runs even when licInfo is null.
					Core._ilic(94, type, (object)licInfo);
					if (licInfo != null)
					{
						return licInfo;
					}
				}
				// licInfo is still null here whenever the runtime branch did not return, including
				// every design-time call.
				if (licInfo == null)
				{
					string runtimeKey = null;
					try
					{
					runtimeKey = Core._ilic(94, type, ref lic_error);
					}
					catch (Exception)
					{
					}
					if (runtimeKey != null)
					{
						context.SetSavedLicenseKey(type, runtimeKey);
					}
				}
				return new World.LiInfo(null);
			}
			// Reached only with a null context, so this returns null.
			return licInfo;
		}		
	}
}
