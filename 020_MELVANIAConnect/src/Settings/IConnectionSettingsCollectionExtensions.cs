/*
 * Looks up, copies and updates connection settings in a collection by relation. Every lookup goes
 * through TryGetConnectionSettings. It first looks for a stored pair that confirms the relation as
 * a whole. If none does, it joins an address half and a credential half that may come from
 * different stored pairs. The default-based helpers (conversion, password and readiness checks)
 * all start from GetDefaultConnectionSettings, which uses DefaultSettingsRelation and falls back
 * to the first item.
 */
using System.Linq;

namespace MELVANIA.Connect.Settings
{
    public static class IConnectionSettingsCollectionExtensions
    {
        public static IConnectionSettingsCollection Copy(this IConnectionSettingsCollection connectionSettingsItems)
        {
            // The copy shares the same DefaultSettingsRelation instance. Only the items are
            // copied, one by one, through IConnectionSettingsExtensions.Copy.
            IConnectionSettingsCollection result =
                new ConnectionSettingsCollection
                {
                    DefaultSettingsRelation = connectionSettingsItems.DefaultSettingsRelation
                };
            foreach (IConnectionSettings connectionSettingsItem in connectionSettingsItems)
            {
                result.Add(IConnectionSettingsExtensions.Copy(connectionSettingsItem));
            }

            return result;
        }

        public static IConnectionSettings GetDefaultConnectionSettings(this IConnectionSettingsCollection connectionsSettingsItems)
        {
            IConnectionSettings result = null;
            // A null DefaultSettingsRelation makes the lookup fail at once, so the first item, or
            // null for an empty collection, is returned.
            if (!TryGetConnectionSettings(connectionsSettingsItems, connectionsSettingsItems.DefaultSettingsRelation, ref result))
            {
                result = connectionsSettingsItems.FirstOrDefault();
            }

            return result;
        }

        public static IConnectionSettings GetConnectionSettings(this IConnectionSettingsCollection connectionsSettingsItems, IConnectionSettingsRelation connectionSettingsRelation)
        {
            IConnectionSettings result = null;

            // The bool result is ignored. On failure, result simply stays null.
            TryGetConnectionSettings(connectionsSettingsItems, connectionSettingsRelation, ref result);

            return result;
        }

        public static IConnectionSettings GetConnectionSettings(this IConnectionSettingsCollection connectionsSettingsItems, IConnectionSettingsRelationProvider connectionSettingsRelationProvider)
        {
            // A null provider gives null rather than an exception.
            return connectionSettingsRelationProvider == null ? null : connectionsSettingsItems.GetConnectionSettings(connectionSettingsRelationProvider.ConnectionSettingsRelation);
        }

        public static IConnectionSettings GetConnectionSettingsOrDefault(this IConnectionSettingsCollection connectionsSettingsItems, IConnectionSettingsRelation connectionSettingsRelation)
        {
            IConnectionSettings result = null;
            if (!TryGetConnectionSettings(connectionsSettingsItems, connectionSettingsRelation, ref result))
            {
                // Falls back to the default, which can itself fall back to the first item. The
                // result is null only when the collection is empty.
                result = connectionsSettingsItems.GetDefaultConnectionSettings();
            }

            return result;
        }

        private static bool TryGetConnectionSettings(this IConnectionSettingsCollection connectionsSettingsItems, IConnectionSettingsRelation connectionSettingsRelation, ref IConnectionSettings result)
        {
            if (connectionSettingsRelation == null)
                return false;

            // The first stage: a stored pair whose ids as a whole satisfy the relation is returned
            // as is.
            var settings = connectionsSettingsItems.FirstOrDefault(x => connectionSettingsRelation.Confirm(x));
            if (settings != null)
            {
                result = settings;
                return true;
            }

            // The second stage: each half is searched separately. For example, with stored pairs
            // (A1, C1) and (A2, C2), a relation naming A1 and C2 that no stored pair confirms can
            // yield a new pair made of A1 and C2. That pair is not added to the collection, but it
            // holds the stored half objects.
            settings =
                new ConnectionSettings
                {
                    AddressSettings = GetAddressSettings(connectionsSettingsItems, connectionSettingsRelation),
                    CredentialSettings = GetCredentialSettings(connectionsSettingsItems, connectionSettingsRelation)
                };
            // If either half is missing, the lookup fails and result keeps its earlier value.
            if (settings.AddressSettings != null && settings.CredentialSettings != null)
            {
                result = settings;
                return true;
            }
            return false;
        }

        public static IAddressSettings GetAddressSettings(this IConnectionSettingsCollection connectionsSettingsItems, IConnectionSettingsRelation connectionSettingsRelation)
        {
            // Items whose address half is null, or a null relation, fail Confirm and are skipped,
            // so no match gives null.
            return connectionsSettingsItems.FirstOrDefault(x => connectionSettingsRelation.Confirm(x.AddressSettings))?.AddressSettings;
        }

        public static ICredentialSettings GetCredentialSettings(this IConnectionSettingsCollection connectionsSettingsCollection, IConnectionSettingsRelation connectionSettingsRelation)
        {
            // Same as GetAddressSettings, but matches on the credential id and returns the
            // credential half.
            return connectionsSettingsCollection.FirstOrDefault(x => connectionSettingsRelation.Confirm(x.CredentialSettings))?.CredentialSettings;
        }


        public static bool UpdateConnectionSettings(this IConnectionSettingsCollection connectionsSettingsItems, IConnectionSettings connectionSettings)
        {
            // The incoming pair's own ids select the stored settings to change. Incoming settings
            // without ids find nothing and return false.
            var settingsRelation = connectionSettings.ToConnectionSettingsRelation();
            IConnectionSettings actualConnectionSettings = connectionsSettingsItems.GetConnectionSettings(settingsRelation);
            if (actualConnectionSettings == null)
                return false;

            // Because the found pair may hold the stored half objects, the updates reach the
            // stored settings. With && the credential half is updated only when the address update
            // returned true.
            return
                actualConnectionSettings.AddressSettings.UpdateSettings(connectionSettings.AddressSettings)
                    && actualConnectionSettings.CredentialSettings.UpdateSettings(connectionSettings.CredentialSettings);
        }

        public static IConnectionData ToConnectionData(this IConnectionSettingsCollection connectionsSettingsItems)
        {
            IConnectionSettings connectionSettings = connectionsSettingsItems.GetDefaultConnectionSettings();
            if (connectionSettings == null)
                return null;

            return connectionSettings.ToConnectionData();
        }

        public static IIdentity ToIdentity(this IConnectionSettingsCollection connectionsSettingsItems)
        {
            IConnectionSettings connectionSettings = connectionsSettingsItems.GetDefaultConnectionSettings();
            if (connectionSettings == null)
                return null;

            return connectionSettings.ToIdentity();
        }

        public static bool HasPassword(this IConnectionSettingsCollection connectionsSettingsItems)
        {
            // HasPassword tolerates a null connection settings, so an empty collection gives
            // false.
            return connectionsSettingsItems.GetDefaultConnectionSettings().HasPassword();
        }

        public static bool CanCreateConnectionData(this IConnectionSettingsCollection connectionsSettingsItems)
        {
            return connectionsSettingsItems.GetDefaultConnectionSettings().CanCreateConnectionData();
        }

        public static bool AddIfValid(this IConnectionSettingsCollection connectionsSettingsItems, IAddressSettings addressSettings, ICredentialSettings credentialSettings)
        {
            // Only checks that both halves are non-null. No IsValid check is made before adding.
            if (addressSettings != null && credentialSettings != null)
            {
                connectionsSettingsItems.Add(new ConnectionSettings(addressSettings, credentialSettings));
                return true;
            }

            return false;
        }
    }
}
