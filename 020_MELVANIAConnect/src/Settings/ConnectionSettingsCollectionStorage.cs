/*
 * Builds a combined list of address and credential pairs from two separate storages, and splits
 * that list back into them on save. Each storage is created lazily from its factory and gets a
 * change handler attached. Loading reads both collections, pairs them in CombineSettings, repairs
 * defaults and references in VerifySettings, and saves at once when either step changed something.
 * Saving flattens the pairs into fresh address and credential collections, merging items equal by
 * content and renaming clashing ids. It then writes both storages, caches a copy and raises the
 * change event.
 */
using MELVANIA.Collections.ICollectionExtensions;
using MELVANIA.Connect.Settings.IDefaultSettingsIdExtensions;
using MELVANIA.Connect.Settings.ISettingsReferencesExtensions;
using MELVANIA.Core.Collections;
using MELVANIA.Diagnostics.Logging;
using MELVANIA.IO.SettingsProvider;
using MELVANIA.IO.SettingsProvider.Handlers;
using MELVANIA.Xml;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;

namespace MELVANIA.Connect.Settings
{
    public class ConnectionSettingsCollectionStorage : SettingsProviderBase<IConnectionSettingsCollection>, IConnectionSettingsCollectionStorage, IConnectionSettingsCollectionProvider
    {
        /// <summary>
        /// Once this is set, the lazy storage getters stop creating storages and return null.
        /// </summary>
        private bool disposedValue;
        private IAddressSettingsCollectionStorage _addressSettingsCollectionStorage;
        private ICredentialSettingsCollectionStorage _credentialSettingsCollectionStorage;
        private ISettingsChangedHandler<IAddressSettingsCollection> _addressSettingsChangedHandler;
        private ISettingsChangedHandler<ICredentialSettingsCollection> _credentialSettingsChangedHandler;

        /// <summary>
        /// Disposes both child storages and the cached pair collection, then clears the storage
        /// fields. With disposedValue set, the getters do not recreate the storages, and repeat
        /// calls do nothing.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (!disposedValue)
            {
                if (disposing)
                {
                    _addressSettingsCollectionStorage?.Dispose();
                    _credentialSettingsCollectionStorage?.Dispose();
                    ((IConnectionSettingsCollectionProvider)this).ConnectionSettingsItems?.Dispose();
                }
                _addressSettingsCollectionStorage = null;
                _credentialSettingsCollectionStorage = null;
                base.Dispose(disposing);
                disposedValue = true;
            }
        }

        public ConnectionSettingsCollectionStorage() : base()
        {
            // Both handlers are bound to this instance from the start; the storage getters attach
            // them to each storage as it is created.
            AddressSettingsChangedHandler = new Handlers.AddressSettingsCollectionStorageChangedHandler(this, this);
            CredentialSettingsChangedHandler = new Handlers.CredentialSettingsCollectionStorageChangedHandler(this, this);
        }

        /// <summary>
        /// Holds the pair collection that LoadFromStorage and SaveToStorage cache through
        /// SetConnectionSettingsItems.
        /// </summary>
        IConnectionSettingsCollection IConnectionSettingsCollectionProvider.ConnectionSettingsItems
        { get; set; }

        /// <summary>
        /// This class owns the cached collection: the previous one is disposed before the new one
        /// is stored, so it must not be used elsewhere afterwards.
        /// </summary>
        private void SetConnectionSettingsItems(IConnectionSettingsCollection connectionSettingsItems)
        {
            IConnectionSettingsCollectionProvider provider = this;
            provider.ConnectionSettingsItems?.Dispose();
            provider.ConnectionSettingsItems = connectionSettingsItems;
        }

        /// <summary>
        /// Must be assigned before AddressSettingsCollectionStorage is first read, because the
        /// getter calls Create on it without a null check.
        /// </summary>
        public IAddressSettingsCollectionStorageFactory AddressSettingsCollectionStorageFactory
        { get; set; } = null;

        public ICredentialSettingsCollectionStorageFactory CredentialSettingsCollectionStorageFactory
        { get; set; } = null;


        public IAddressSettingsCollectionStorage AddressSettingsCollectionStorage
        {
            get
            {
                // The storage is created on first access only. After disposal the field stays null
                // and the getter returns null.
                if (_addressSettingsCollectionStorage == null && !disposedValue)
                {
                    _addressSettingsCollectionStorage = AddressSettingsCollectionStorageFactory.Create();
                    _addressSettingsCollectionStorage.SettingsChangedHandler = AddressSettingsChangedHandler;
                }

                return _addressSettingsCollectionStorage;
            }
        }

        public ICredentialSettingsCollectionStorage CredentialSettingsCollectionStorage
        {
            get
            {
                // The address getter's rules hold here too: the factory must be set, the storage
                // is created once, and null is returned after disposal.
                if (_credentialSettingsCollectionStorage == null && !disposedValue)
                {
                    _credentialSettingsCollectionStorage = CredentialSettingsCollectionStorageFactory.Create();
                    _credentialSettingsCollectionStorage.SettingsChangedHandler = CredentialSettingsChangedHandler;
                }

                return _credentialSettingsCollectionStorage;
            }
        }

        internal ISettingsChangedHandler<IAddressSettingsCollection> AddressSettingsChangedHandler
        {
            get => _addressSettingsChangedHandler;
            // Also pushes the handler into a storage that already exists; if none exists yet, the
            // getter attaches the handler when it creates one.
            set
            {
                _addressSettingsChangedHandler = value;
                if (_addressSettingsCollectionStorage != null)
                    _addressSettingsCollectionStorage.SettingsChangedHandler = value;
            }
        }

        internal ISettingsChangedHandler<ICredentialSettingsCollection> CredentialSettingsChangedHandler
        {
            get => _credentialSettingsChangedHandler;
            set
            {
                _credentialSettingsChangedHandler = value;
                if (_credentialSettingsCollectionStorage != null)
                    _credentialSettingsCollectionStorage.SettingsChangedHandler = value;
            }
        }

        /// <summary>
        /// Always reports true; this class does no change tracking.
        /// </summary>
        public override bool HasChanges
        {
            get { return true; }
        }

        #region ISettingsProviderT
        protected override IConnectionSettingsCollection LoadFromStorage()
        {
            IAddressSettingsCollection addressSettingsItems = AddressSettingsCollectionStorage.Load();
            ICredentialSettingsCollection credentialSettingsItems = CredentialSettingsCollectionStorage.Load();
            IConnectionSettingsCollection connectionSettingsItems = CreateDefaultSettings(addressSettingsItems, credentialSettingsItems);
            // The single | makes VerifySettings run even when CombineSettings already returned
            // true. With || the defaults and references would go unchecked whenever credentials
            // had been created.
            if (CombineSettings(connectionSettingsItems, addressSettingsItems, credentialSettingsItems) |
                    VerifySettings(connectionSettingsItems, addressSettingsItems, credentialSettingsItems))
                SaveToStorage(connectionSettingsItems);
            // The cache receives the result of Copy, while the caller receives the instance
            // itself.
            SetConnectionSettingsItems(connectionSettingsItems.Copy());
            return connectionSettingsItems;
        }

        /// <summary>
        /// Pairs each address with credentials and returns true only when new credentials had to be
        /// created. An address without references is paired with the default credential. An address
        /// with references is paired with each credential whose id it lists. If no listed id
        /// matches, a credential is created under the first listed id: References ["c1"] with only
        /// "c2" stored creates "c1", links it to that address and makes it the default.
        /// </summary>
        protected internal bool CombineSettings(IConnectionSettingsCollection connectionSettingsItems, IAddressSettingsCollection addressSettingsItems, ICredentialSettingsCollection credentialSettingsItems)
        {
            bool credentialsCreated = false;
            // The default id is read once, before the loop, so a credential created for one
            // address never becomes the lookup target for later ones. If the original default
            // pointed nowhere, a later address without references finds no default, sees a
            // non-empty collection and is paired with every credential, the new one included.
            string defaultCredentialSettingsId = credentialSettingsItems.DefaultId;
            foreach (IAddressSettings addressSettings in addressSettingsItems)
            {
                // A null or empty reference list counts as having no references.
                if (addressSettings.References.IsNullOrEmpty())
                {
                    ICredentialSettings credentialSettings = credentialSettingsItems.GetCredentialSettings(defaultCredentialSettingsId);
                    if (credentialSettings == null)
                    {
                        if (credentialSettingsItems.IsNullOrEmpty())
                        {
                            AddDefaultCredentialSettings(connectionSettingsItems, addressSettingsItems, credentialSettingsItems, addressSettings);
                            credentialsCreated = true;
                            continue;
                        }

                        // The default id points nowhere, so the address is paired with every
                        // credential. Nothing is created, so credentialsCreated stays false.
                        foreach (ICredentialSettings credSettings in credentialSettingsItems)
                            connectionSettingsItems.AddIfValid(addressSettings, credSettings);

                        continue;
                    }

                    connectionSettingsItems.AddIfValid(addressSettings, credentialSettings);
                    continue;
                }

                IList<ICredentialSettings> referencedCredentialSettings = credentialSettingsItems.Where(x => addressSettings.References.Contains(x.Id)).ToList();
                if (referencedCredentialSettings.Count != 0)
                {
                    foreach (ICredentialSettings cred in referencedCredentialSettings)
                        connectionSettingsItems.AddIfValid(addressSettings, cred);

                    continue;
                }

                // This point is reached only when references exist but none of them matches a
                // stored credential. Only the first id is reused; the other ids stay as they are.
                string addressSettingsReferenceId = addressSettings.References.First();
                AddDefaultCredentialSettings(connectionSettingsItems, addressSettingsItems, credentialSettingsItems, addressSettings, addressSettingsReferenceId);
                credentialsCreated = true;
            }

            return credentialsCreated;
        }

        /// <summary>
        /// Creates a credential for one address, using the given id or a new GUID and the
        /// two-letter language of the current culture. It links both sides through their references
        /// and makes the new credential the collection's default. The relation's default credential
        /// id changes only when AddIfValid accepts the pair.
        /// </summary>
        private ICredentialSettings AddDefaultCredentialSettings(IConnectionSettingsCollection connectionSettingsItems, IAddressSettingsCollection addressSettingsItems, ICredentialSettingsCollection credentialSettingsItems, IAddressSettings addressSettings, string newCredentialSettingsId = null)
        {
            ICredentialSettings credentialSettings = new CredentialSettings
            {
                Id = (newCredentialSettingsId ?? Guid.NewGuid().ToString()),
                CultureName = CultureInfo.CurrentCulture.TwoLetterISOLanguageName,
                References = new List<string>()
            };

            credentialSettings.References.Add(addressSettings.Id);
            credentialSettingsItems.Add(credentialSettings);
            // Overwrites any earlier default, so after several creations the last credential
            // created is the default.
            credentialSettingsItems.DefaultId = credentialSettings.Id;
            addressSettings.UpdateReferences(credentialSettings);
            if (connectionSettingsItems.AddIfValid(addressSettings, credentialSettings))
                connectionSettingsItems.DefaultSettingsRelation.CredentialSettingsId = credentialSettings.Id;

            return credentialSettings;
        }

        protected override IConnectionSettingsCollection CreateDefaultSettings()
        {
            return new ConnectionSettingsCollection();
        }

        /// <summary>
        /// The relation starts from both collections' DefaultId values; VerifySettings may correct
        /// it later.
        /// </summary>
        internal IConnectionSettingsCollection CreateDefaultSettings(IAddressSettingsCollection addressSettingsItems, ICredentialSettingsCollection credentialSettingsItems)
        {
            IConnectionSettingsCollection connectionSettingsItems = CreateDefaultSettings();
            connectionSettingsItems.DefaultSettingsRelation = new ConnectionSettingsRelation(addressSettingsItems.DefaultId, credentialSettingsItems.DefaultId);
            return connectionSettingsItems;
        }

        private void SetDefaultSettings(IConnectionSettingsCollection connectionSettingsItems)
        { }

        protected override void VerifySettings(IConnectionSettingsCollection connectionSettingsItems)
        {
            base.VerifySettings(connectionSettingsItems);
            if (connectionSettingsItems != null && connectionSettingsItems.Count == 0)
                SetDefaultSettings(connectionSettingsItems);
        }

        /// <summary>
        /// Repairs defaults only when exactly one pair exists. For each side, an id that
        /// UpdateDefaultIdIfInvalid replaces is copied into the relation; otherwise the relation is
        /// aligned with the collection's DefaultId. The default address and credential are then
        /// made to reference each other. The result tells LoadFromStorage whether to save.
        /// </summary>
        private bool VerifySettings(IConnectionSettingsCollection connectionSettingsItems, IAddressSettingsCollection addressSettingsItems, ICredentialSettingsCollection credentialSettingsItems)
        {
            bool settingsUpdated = false;
            if (connectionSettingsItems.Count == 1)
            {
                // GetDefaultAddressSettings falls back to the first item when DefaultId matches
                // nothing, and returns null only for an empty collection.
                IAddressSettings addressSettings = addressSettingsItems.GetDefaultAddressSettings();
                ICredentialSettings credentialSettings = credentialSettingsItems.GetDefaultCredentialSettings();
                IConnectionSettingsRelation settingsRelation = connectionSettingsItems.DefaultSettingsRelation;
                bool defaultIdsUpdated = false, 
                    defaultRelationUpdated = false;

                if (addressSettingsItems.UpdateDefaultIdIfInvalid(addressSettings))
                {
                    settingsRelation.AddressSettingsId = addressSettings.Id;
                    defaultIdsUpdated = true;
                }
                else if (!string.Equals(settingsRelation.AddressSettingsId, addressSettingsItems.DefaultId, StringComparison.OrdinalIgnoreCase))
                {
                    settingsRelation.AddressSettingsId = addressSettingsItems.DefaultId;
                    defaultRelationUpdated = true;
                }

                if (credentialSettingsItems.UpdateDefaultIdIfInvalid(credentialSettings))
                {
                    settingsRelation.CredentialSettingsId = credentialSettings.Id;
                    defaultIdsUpdated = true;
                }
                else if (!string.Equals(settingsRelation.CredentialSettingsId, credentialSettingsItems.DefaultId, StringComparison.OrdinalIgnoreCase))
                {
                    settingsRelation.CredentialSettingsId = credentialSettingsItems.DefaultId;
                    defaultRelationUpdated = true;
                }

                // UpdateReferences is called only when both defaults exist. The single | again
                // makes both sides update even when the first call already reports a change.
                bool updateReferencesPossible = addressSettings is not null && credentialSettings is not null;
                bool referencesUpdated = false;
                if (updateReferencesPossible)
                {
                    referencesUpdated = addressSettings.UpdateReferences(credentialSettings, true) |
                        credentialSettings.UpdateReferences(addressSettings, true);
                }

                settingsUpdated = defaultRelationUpdated | defaultIdsUpdated | referencesUpdated;
                if (settingsUpdated)
                    Logger.GetOrCreateLogger().Confirm(LogLevel.Information)?.Log($"Settings updated due issues.", $"defaultRelationUpdated: {Convert.ToString(defaultRelationUpdated)}defaultIdsUpdated: {Convert.ToString(defaultIdsUpdated)}referencesUpdated: {Convert.ToString(referencesUpdated)}");

                if (connectionSettingsItems.Count == 0 & settingsUpdated)
                    connectionSettingsItems.AddIfValid(addressSettings, credentialSettings);
            }

            return settingsUpdated;
        }

        
        /// <summary>
        /// Flattens the pairs back into one address collection and one credential collection. An
        /// item equal by content to one already added is not added again; its partner's references
        /// are moved to the kept item's id. An item that is new by content but whose id is already
        /// taken gets a fresh GUID, and its partner's references follow. For example, with two
        /// different addresses both using id "a1", the second gets a GUID, and its paired
        /// credential's "a1" reference is replaced by that GUID.
        /// </summary>
        protected override void SaveToStorage(IConnectionSettingsCollection connectionSettingsItems)
        {
            IAddressSettingsCollection addressSettingsItems = new AddressSettingsCollection(connectionSettingsItems);
            ICredentialSettingsCollection credentialSettingsItems = new CredentialSettingsCollection(connectionSettingsItems);
            // Content equality decides whether an item is merged; id equality only detects id
            // clashes between items that differ in content.
            SettingsIdEqualityComparer settingsIdComparer = new();
            AddressSettingsEqualityComparer addressSettingsEqualityComparer = new();
            CredentialSettingsEqualityComparer credentialSettingsEqualityComparer = new();

            // Create Storage Collections
            foreach (IConnectionSettings connectionSettings in connectionSettingsItems)
            {
                IAddressSettings addressSettings = connectionSettings.AddressSettings;
                ICredentialSettings credentialSettings = connectionSettings.CredentialSettings;

                bool addressSettingsIdUpdated = AddAndCheckSettings(addressSettingsItems, credentialSettingsItems, addressSettings, credentialSettings, addressSettingsEqualityComparer, settingsIdComparer);
                // The address is handled first, so when its id is rewritten the partner credential
                // may not yet be in credentialSettingsItems. For that reason AddAndCheckSettings
                // also updates the partner item directly.
                bool credentialSettingsIdUpdated = AddAndCheckSettings(credentialSettingsItems, addressSettingsItems, credentialSettings, addressSettings, credentialSettingsEqualityComparer, settingsIdComparer);

                if (addressSettingsIdUpdated)
                    UpdateSettingsIds(addressSettings, credentialSettings.References);

                if (credentialSettingsIdUpdated)
                    UpdateSettingsIds(credentialSettings, addressSettings.References);
            }

            // The cache update and OnSettingsChanged come only after both saves, so if either Save
            // throws, the previous cache stays and no event is raised.
            AddressSettingsCollectionStorage.Save(addressSettingsItems);
            CredentialSettingsCollectionStorage.Save(credentialSettingsItems);
            SetConnectionSettingsItems(connectionSettingsItems.Copy());
            OnSettingsChanged(connectionSettingsItems);
        }

        /// <summary>
        /// Returns true only when the item was added and another item already held its id. A merged
        /// item returns false because it keeps the existing id.
        /// </summary>
        private bool AddAndCheckSettings<TSettings, TSettingsReferences>(ICollection<TSettings> settingsItems, ICollection<TSettingsReferences> settingsReferencesItems, TSettings settingsItem, TSettingsReferences settingsReferenceItem, IEqualityComparer<TSettings> comparer, IEqualityComparer<TSettings> settingsIdComparer)
            where TSettings : ISettingsId, ISettingsReferences, ISettingsDescription
            where TSettingsReferences : ISettingsReferences
        {
            bool idInUse;
            TSettings existingSettings = settingsItems.FirstOrDefault(settingsItem, comparer);
            if (existingSettings is null)
            {
                idInUse = settingsItems.Contains(settingsItem, settingsIdComparer);
                settingsItems.Add(settingsItem);
            }
            else
            {
                idInUse = false;
                // The comparison is ordinal here, unlike the case-insensitive check in
                // VerifySettings, so ids that differ only in case are treated as different and the
                // references are rewritten.
                if (!StringComparer.Ordinal.Equals(settingsItem.Id, existingSettings.Id))
                {
                    UpdateSettingsIds(settingsReferencesItems, settingsItem.Id, existingSettings.Id);
                    UpdateSettingsIds(settingsReferenceItem, settingsItem.Id, existingSettings.Id);
                }

                // The kept item takes over the duplicate's references, so it stays linked to the
                // partners of both.
                existingSettings.References.AddRange(settingsItem.References, StringComparer.Ordinal);
                UpdateDescription(existingSettings, settingsItem);
            }

            return idInUse;
        }

        /// <summary>
        /// Rewrites currentId to newId in each item that lists currentId, comparing ordinally.
        /// </summary>
        private void UpdateSettingsIds<TSettingsReferences>(IEnumerable<TSettingsReferences> settingsReferencesItems, string currentId, string newId) where TSettingsReferences : ISettingsReferences
        {
            foreach (TSettingsReferences settingsReferences in settingsReferencesItems.Where(x => x.References.Contains(currentId, StringComparer.Ordinal)))
                UpdateSettingsIds(settingsReferences, currentId, newId);
        }

        private void UpdateSettingsIds(ISettingsReferences settingsReferences, string currentId, string newId)
        {
            settingsReferences.References.Remove(currentId);
            settingsReferences.References.Add(newId, StringComparer.Ordinal);
        }

        /// <summary>
        /// Gives the item a new GUID and replaces its old id in the given reference list; for
        /// example, "a1" in the partner's references becomes the new GUID.
        /// </summary>
        private void UpdateSettingsIds(ISettingsId settingsId, ICollection<string> settingsReferences)
        {
            settingsReferences.Remove(settingsId.Id);
            string newId = System.Guid.NewGuid().ToString();
            settingsId.Id = newId;
            settingsReferences.Add(newId);
        }

        /// <summary>
        /// Fills in only an empty description and never overwrites a non-empty one, so the
        /// description of the first item added wins.
        /// </summary>
        private void UpdateDescription(ISettingsDescription existingSettingsDescription, ISettingsDescription settingsDescription)
        {
            if (string.IsNullOrEmpty(existingSettingsDescription.Description) && !string.IsNullOrEmpty(settingsDescription.Description))
                existingSettingsDescription.Description = settingsDescription.Description;
        }
        #endregion
    }
}
