using MELVANIA.Collections;
using MELVANIA.Core.Collections;
using System;
using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
    /// <summary>
    /// Observable list that ensures each inserted pair has ids and cross-references before it is
    /// stored. A missing half stays null.
    /// </summary>
    public class ConnectionSettingsCollection : ObservableList<IConnectionSettings>, IConnectionSettingsCollection
    {
        /// <summary>
        /// Disposes the contained items and clears the list.
        /// </summary>
        public void Dispose()
        {
            this.DisposeAndClear();
        }

        public ConnectionSettingsCollection()
        {
        }

        public IConnectionSettingsRelation DefaultSettingsRelation { get; set; }

        /// <summary>
        /// Fills in missing ids and references, so every stored pair ends up with ids and, when
        /// both halves are present, cross-links set.
        /// </summary>
        protected override void InsertItem(int index, IConnectionSettings item)
        {
            // A fresh GUID is assigned to a missing or empty id, so lookups by relation can find
            // the entry.
            if (item.AddressSettings != null && string.IsNullOrEmpty(item.AddressSettings.Id))
            {
                item.AddressSettings.Id = Guid.NewGuid().ToString();
            }
            if (item.CredentialSettings != null && string.IsNullOrEmpty(item.CredentialSettings.Id))
            {
                item.CredentialSettings.Id = Guid.NewGuid().ToString();
            }
            // A half without its partner has nothing to link to, so the pair is stored as it is.
            if (item.AddressSettings == null || item.CredentialSettings == null)
            {
                base.InsertItem(index, item);
                return;
            }
            if (item.AddressSettings.References == null)
            {
                item.AddressSettings.References = new List<string>();
            }
            // Only an empty list gets the back-link. An address that already has references keeps
            // its existing ones unchanged.
            if (item.AddressSettings.References.IsNullOrEmpty())
            {
                item.AddressSettings.References.Add(item.CredentialSettings.Id);
            }
            if (item.CredentialSettings.References == null)
            {
                item.CredentialSettings.References = new List<string>();
            }
            // The credential is linked to the address id, which was assigned above, so it is never
            // empty here.
            if (item.CredentialSettings.References.IsNullOrEmpty())
            {
                item.CredentialSettings.References.Add(item.AddressSettings.Id);
            }
            base.InsertItem(index, item);
        }
    }
}
