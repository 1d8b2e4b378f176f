/*
 * Decides whether settings match a relation by comparing ids. An address or credential half is
 * checked against its single id in the relation. A whole pair is turned into its own relation and
 * compared with an equality comparer.
 */
using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
    public static class IConnectionSettingsRelationExtensions
    {
        public static bool Confirm(this IConnectionSettingsRelation settingsRelation, IAddressSettings addressSettings)
        {
            // A null relation or null settings never matches, which lets callers run searches
            // without checking for null first.
            if (settingsRelation == null || addressSettings == null) 
                return false;
            
            // Only the address id is compared. The relation's credential id plays no part here.
            return ConnectionSettingsRelationEqualityComparer.Equals(settingsRelation.AddressSettingsId, addressSettings.Id);
        }

        public static bool Confirm(this IConnectionSettingsRelation settingsRelation, ICredentialSettings credentialSettings)
        {
            if (settingsRelation == null || credentialSettings == null) 
                return false;
            
            return ConnectionSettingsRelationEqualityComparer.Equals(settingsRelation.CredentialSettingsId, credentialSettings.Id);
        }

        public static bool Confirm(this IConnectionSettingsRelation settingsRelation, IConnectionSettings connectionSettings)
        {
            // A fresh default comparer is used for each call.
            return Confirm(settingsRelation, connectionSettings, new ConnectionSettingsRelationEqualityComparer());
        }

        public static bool Confirm(this IConnectionSettingsRelation settingsRelation, IConnectionSettings connectionSettings, IEqualityComparer<IConnectionSettingsRelation> equalityComparer)
        {
            if (connectionSettings == null)
                return false;

            // The pair's two ids form a relation, so the match depends only on ids and not on
            // other fields.
            var connectionSettingsRelation = connectionSettings.ToConnectionSettingsRelation();
            if (connectionSettingsRelation == null)
                return settingsRelation == null;

            return equalityComparer.Equals(settingsRelation, connectionSettingsRelation);
        }
    }
}
