/*
 * Finds credential settings in a sequence by matching each item against a connection-settings
 * relation through Confirm. The id-based overload wraps the id in a relation and hands it to the
 * relation-based overload. The default lookup uses the collection's DefaultId and falls back to
 * the first item when no item has that id.
 */
using MELVANIA.Core.Collections;
using System.Collections.Generic;
using System.Linq;

namespace MELVANIA.Connect.Settings
{
    public static class CredentialSettingsCollectionExtensions
    {
        public static ICredentialSettings GetCredentialSettings(this IEnumerable<ICredentialSettings> credentialSettingsItems, string credentialSettingsId)
        {
            // Only the credential id is set, because the credential-side Confirm overload compares
            // nothing but the credential id.
            IConnectionSettingsRelation settingsRelation =
                new ConnectionSettingsRelation
                {
                    CredentialSettingsId = credentialSettingsId
                };
            return GetCredentialSettings(credentialSettingsItems, settingsRelation);
        }

        public static ICredentialSettings GetCredentialSettings(this IEnumerable<ICredentialSettings> credentialSettingsItems, IConnectionSettingsRelation settingsRelation)
        {
            if (credentialSettingsItems == null)
                return null;

            // A null relation makes Confirm return false for every item, so the result is then
            // null rather than an exception.
            return credentialSettingsItems.FirstOrDefault(x => settingsRelation.Confirm(x));
        }

        public static ICredentialSettings GetDefaultCredentialSettings(this ICredentialSettingsCollection credentialSettingsItems)
        {
            // A collection without items returns null before any lookup, which also keeps First
            // below from throwing.
            if (credentialSettingsItems.IsNullOrEmpty())
                return null;

            string defaultSettingsId = credentialSettingsItems.DefaultId;

            // If DefaultId is null or matches no item, the first item becomes the default. For
            // example, with items "a" and "b" and DefaultId "x", the result is "a".
            return GetCredentialSettings(credentialSettingsItems, defaultSettingsId)
                    ?? credentialSettingsItems.First();
        }
    }
}
