/*
 * Keeps one smart tag manager provider per type key and builds managers through it, returning null
 * for any key with no registered provider.
 */
using System.Collections.Generic;

using DevExpress.CodeRush.Common;

namespace DevExpress.CodeRush.Core
{
	/// <summary>
	/// Contains specific <see cref="ISmartTagManager"/> factories for building <see cref="ISmartTagManager"/> instances.
	/// </summary>
	/// <seealso cref="ISmartTagManagerProvider"/>.
	class SmartTagManagerRegistry
	{
		Dictionary<string, ISmartTagManagerProvider> _Providers = new Dictionary<string, ISmartTagManagerProvider>();

		public void Register(string type, ISmartTagManagerProvider provider)
		{
			// Registering a key that already exists replaces its provider, since Add alone would
			// throw on the duplicate.
			if (_Providers.ContainsKey(type))
				_Providers.Remove(type);

			_Providers.Add(type, provider);
		}

		public ISmartTagManager CreateManager(string type)
		{
			ISmartTagManagerProvider provider = GetProvider(type);

			if (provider != null)
				return provider.Create();

			return null;
		}

		public ISmartTagManagerProvider GetProvider(string type)
		{
			// A null type throws ArgumentNullException from the dictionary lookup.
			if (_Providers.ContainsKey(type))
				return _Providers[type];

			return null;
		}
	}
}
