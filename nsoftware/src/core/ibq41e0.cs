using System;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// Root of every engine: holds the owning component, the timeout, and the Config entry point
	/// that hands each setting down the dc chain of the engines above it.
	/// </summary>
	internal abstract class ibq41e0 : IDisposable
	{
		/// <summary>
		/// The owning component. Engines created for a sub-request share it, and the request
		/// worker waits on it.
		/// </summary>
		protected internal Object s;

		/// <summary>
		/// Timeout in seconds (the "timeout" entry of QBConnectionString); 0 means none.
		/// </summary>
		protected internal int c;

		/// <summary>
		/// True when an exception thrown by an event handler is dropped instead of rethrown.
		/// </summary>
		protected internal bool d = false;

		internal ibq41e0(Object owner)
		{
			s = owner;
		}

		/// <summary>
		/// Config: "name=value" sets a setting, "name" reads it. The setting goes to dc, which each
		/// engine overrides and passes on to its base for the names it does not know.
		/// </summary>
		public ibq41n bj(ibq41n configurationString)
		{
			if (configurationString == null)
				configurationString = ibq41n.a("");
			ConfigSetting setting = new ConfigSetting(configurationString);
			ibq41n result = dc(setting);
			if (result == null)
				result = ibq41d8.d;
			return result;
		}

		/// <summary>
		/// End of the dc chain: a name no engine knows is an error.
		/// </summary>
		protected internal virtual ibq41n dc(ConfigSetting setting)
		{
			throw new ComponentException(401, ibq41n.a(ibq41n.a(ibq41n.a("Unknown configuration setting: "), setting.f()), ibq41n.a(".")));
		}

		/// <summary>
		/// Whether an exception from an event handler is dropped (true) or rethrown (false).
		/// </summary>
		public bool c9()
		{
			return d;
		}

		/// <summary>
		/// Waits up to the given milliseconds on the owner, whose lock the caller holds, so the
		/// request worker can take it meanwhile.
		/// </summary>
		public void ba(int milliseconds)
		{
			if (s == null)
				System.Threading.Thread.Sleep(milliseconds);
			else
				System.Threading.Monitor.Wait(s, milliseconds);
		}

		/// <summary>
		/// The root holds nothing to release; engines that do override this.
		/// </summary>
		public virtual void Dispose()
		{
		}
	}
}
