/*
 * Looks up address settings by id or by connection relation, and picks the default item of an
 * address collection. The id overload wraps the id in a relation and delegates, so both overloads
 * find matches through the relation's Confirm.
 */
using MELVANIA.Core.Collections;
using System.Collections.Generic;
using System.Linq;

namespace MELVANIA.Connect.Settings
{
    public static class IAddressSettingsCollectionExtensions
    {
        public static IAddressSettings GetAddressSettings(this IEnumerable<IAddressSettings> addressSettingsCollection, string addressSettingsId)
        {
            IConnectionSettingsRelation settingsRelation = new ConnectionSettingsRelation()
            {
                AddressSettingsId = addressSettingsId
            };
            return addressSettingsCollection.GetAddressSettings(settingsRelation);
        }

        public static IAddressSettings GetAddressSettings(this IEnumerable<IAddressSettings> addressSettingsCollection, IConnectionSettingsRelation settingsRelation)
        {
            // A null collection yields null instead of throwing.
            if (addressSettingsCollection == null)
                return null;

            return addressSettingsCollection.FirstOrDefault(x => settingsRelation.Confirm(x));
        }

        /// <summary>
        /// A null or empty collection gives null. Otherwise the result is the item matching
        /// DefaultId, or the first item when nothing matches; for example, if DefaultId is "x" and
        /// no item has that id, the first item is returned.
        /// </summary>
        public static IAddressSettings GetDefaultAddressSettings(this IAddressSettingsCollection addressSettingsCollection)
        {
            if (addressSettingsCollection.IsNullOrEmpty())
                return null;

            string defaultId = addressSettingsCollection.DefaultId;
            var addressSettings = addressSettingsCollection.GetAddressSettings(defaultId);
            return addressSettings is null ? 
                addressSettingsCollection.First() : 
                addressSettings;
        }
    }
}
