using MELVANIA.IO.SettingsProvider;
using MELVANIA.IO.SettingsProvider.Handlers;

namespace MELVANIA.Connect.Settings.Handlers
{
    /// <summary>
    /// When the stored address settings change (another process wrote ServerAddress.xml), reloads
    /// the connection settings and passes them on to the connection storage's handler.
    /// </summary>
    public class AddressSettingsCollectionStorageChangedHandler : ISettingsChangedHandler<IAddressSettingsCollection>
    {
        private readonly ISettingsProvider<IConnectionSettingsCollection> _storage;
        private readonly IConnectionSettingsCollectionProvider _provider;

        public AddressSettingsCollectionStorageChangedHandler(ISettingsProvider<IConnectionSettingsCollection> storage, IConnectionSettingsCollectionProvider provider)
        {
            _storage = storage;
            _provider = provider;
        }

        public void OnSettingsChanged(IAddressSettingsCollection settings)
        {
            ConnectionSettingsCollectionStorageChanged.Reload(_storage, _provider);
        }
    }

    /// <summary>
    /// When the stored credential settings change (another process wrote ServerCredentials.xml),
    /// reloads the connection settings and passes them on to the connection storage's handler.
    /// </summary>
    public class CredentialSettingsCollectionStorageChangedHandler : ISettingsChangedHandler<ICredentialSettingsCollection>
    {
        private readonly ISettingsProvider<IConnectionSettingsCollection> _storage;
        private readonly IConnectionSettingsCollectionProvider _provider;

        public CredentialSettingsCollectionStorageChangedHandler(ISettingsProvider<IConnectionSettingsCollection> storage, IConnectionSettingsCollectionProvider provider)
        {
            _storage = storage;
            _provider = provider;
        }

        public void OnSettingsChanged(ICredentialSettingsCollection settings)
        {
            ConnectionSettingsCollectionStorageChanged.Reload(_storage, _provider);
        }
    }

    internal static class ConnectionSettingsCollectionStorageChanged
    {
        internal static void Reload(ISettingsProvider<IConnectionSettingsCollection> storage, IConnectionSettingsCollectionProvider provider)
        {
            // Load combines both files again and keeps a copy in the provider; the handlers get that copy.
            using (storage.Load())
            {
            }
            storage.SettingsChangedHandler?.OnSettingsChanged(provider.ConnectionSettingsItems);
        }
    }
}
