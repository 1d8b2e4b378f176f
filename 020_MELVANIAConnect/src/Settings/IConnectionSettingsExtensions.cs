


/*
 * Per-pair helpers for connection settings: copying, building connection data and identity,
 * building an id relation, checking readiness and updating from another pair. Two generic helpers
 * create a storage of a given type for a single call and dispose it afterwards.
 */
namespace MELVANIA.Connect.Settings
{
    public static class IConnectionSettingsExtensions
    {
        public static IConnectionSettings Copy(this IConnectionSettings connectionSettings)
        {
            // Each half is copied through its own Copy, and a null half stays null.
            return
                new ConnectionSettings
                    (
                    connectionSettings.AddressSettings?.Copy(),
                    connectionSettings.CredentialSettings?.Copy()
                    );
        }

        public static IConnectionData ToConnectionData(this IConnectionSettings connectionSettings)
        {
            var addressSettings = connectionSettings.AddressSettings;

            // The URI is null when the address does not parse. The attached relation keeps the
            // pair's ids, so the resulting connection data can be matched back to these settings.
            return
                new ConnectionData
                    (
                        addressSettings.CreateUri(),
                        connectionSettings.CredentialSettings.ToIdentity()
                    )
                {
                    Descriptions = new ConnectionDataDescriptions(connectionSettings),
                    ConnectionSettingsRelation = connectionSettings.ToConnectionSettingsRelation()
                };
        }

        public static IIdentity ToIdentity(this IConnectionSettings connectionSettings)
        {
            return connectionSettings.CredentialSettings.ToIdentity();
        }

        public static IConnectionSettingsRelation ToConnectionSettingsRelation(this IConnectionSettings connectionSettings)
        {
            // A null half gives a null id in the relation rather than an exception.
            return new ConnectionSettingsRelation(connectionSettings.AddressSettings?.Id, connectionSettings.CredentialSettings?.Id);
        }


        public static bool HasPassword(this IConnectionSettings connectionSettings)
        {
            // Only checks that a password object exists. An empty password still counts here,
            // unlike ICredentialSettings.IsValid, which needs a length above zero.
            return connectionSettings?.CredentialSettings?.Password != null;
        }

        public static bool CanCreateConnectionData(this IConnectionSettings settings)
        {
            IAddressSettings addressSettings = settings.AddressSettings;
            ICredentialSettings credentialSettings = settings.CredentialSettings;

            // True only when the address is present and the credential has a name, a non-empty
            // password and a source.
            return addressSettings.IsValid() && credentialSettings.IsValid();
        }

        public static void ApplyTo(this IConnectionSettings connectionSettings, IConnectionDataProvider connectionDataProvider)
        {
            if (connectionSettings == null || connectionDataProvider == null)
                return;

            // Replaces the provider's connection data outright. Nothing happens when either
            // argument is null.
            connectionDataProvider.ConnectionData = connectionSettings.ToConnectionData();
        }

        public static bool UpdateSettings(this IConnectionSettings connectionSettings, IConnectionSettings newConnectionSettings)
        {
            if (connectionSettings == null || newConnectionSettings == null)
                return false;

            // The non-short-circuit & updates both halves even when the first update returns
            // false. The result is true only if both updates succeed.
            return
                connectionSettings.AddressSettings.UpdateSettings(newConnectionSettings.AddressSettings)
                    & connectionSettings.CredentialSettings.UpdateSettings(newConnectionSettings.CredentialSettings);
        }


        public static bool UpdateAndSaveConnectionSettings<TSettingsStorage>(this IConnectionSettings connectionSettings) 
            where TSettingsStorage : class, IConnectionSettingsCollectionStorage, new()
        {
            // The storage is created for this single call and disposed when it returns, so
            // TSettingsStorage needs a parameterless constructor.
            using (var settingsStorage = new TSettingsStorage())
            {
                return settingsStorage.UpdateAndSaveConnectionSettings(connectionSettings);
            }
        }

        public static void Save<TSettingsStorage>(this IConnectionSettingsCollection connectionSettingsItems) 
            where TSettingsStorage : class, IConnectionSettingsCollectionStorage, new()
        {
            using (var settingsStorage = new TSettingsStorage())
            {
                settingsStorage.Save(connectionSettingsItems);
            }
        }

        public static string GetDescription(this IConnectionSettings connectionSettings)
        {
            // Both half descriptions fall back to empty text rather than null, so the pair is
            // normally joined.
            string addressDescription = connectionSettings.AddressSettings.GetDescription();
            string credentialsDescription = connectionSettings.CredentialSettings.GetDescription();
            if (addressDescription != null && credentialsDescription != null)
            {
                // For example, host "srv01" and credential text "admin@main(en-US)" give "srv01 -
                // admin@main(en-US)".
                return string.Concat(addressDescription, " - ", credentialsDescription);
            }
            return addressDescription ?? credentialsDescription;
        }
    }
}
