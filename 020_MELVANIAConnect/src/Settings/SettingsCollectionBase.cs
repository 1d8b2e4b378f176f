/*
 * Keeps an observable, sorted collection of settings objects and tracks which one is the default
 * by its Id. Each constructor gets the sort comparer from the overridable CreateComparer, so a
 * derived class chooses the ordering. The base collection then uses that comparer through
 * CompareToFirst, CompareToLast and BinarySearch. Removing the default item, or clearing the
 * collection, sets DefaultId back to null.
 */
namespace MELVANIA.Connect.Settings
{
    using System;
    using System.Collections.Generic;
    using System.Linq;

    public abstract class SettingsCollectionBase<TSettings> : MELVANIA.Collections.SortableObservableCollectionBase<TSettings>, ISettingsCollection<TSettings> where TSettings : class, ISettingsId
    {
        /// <summary>
        /// Lets Clear run only on the first Dispose call; later calls do nothing.
        /// </summary>
        private bool disposedValue = false; // To detect redundant calls
        /// <summary>
        ///     Comparer instance used to sort the collection.
        ///     Inicializuje se pomoci funkce <see cref="CreateComparer"/> v potomkovi.
        /// </summary>
        protected System.Collections.Generic.IComparer<TSettings> Comparer;

        protected virtual void Dispose(bool disposing)
        {
            if (!disposedValue)
            {
                Clear();
                disposedValue = true;
            }
        }
        
        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        protected SettingsCollectionBase()
        {
            Initialize();
        }

        protected SettingsCollectionBase(System.Collections.Generic.List<TSettings> list) : base(list)
        {
            Initialize();
        }

        protected SettingsCollectionBase(System.Collections.Generic.IEnumerable<TSettings> collection) : base(collection)
        {
            Initialize();
        }

        private void Initialize()
        {
            Comparer = CreateComparer();
        }

        #region Implementation of IDefaultSettingsId

        /// <summary>
        ///     Id of the default settings.
        /// </summary>
        public string DefaultId { get; set; }

        #endregion

        #region Implementation of base class

        protected override bool CompareToFirst(TSettings item)
        {
            // True when the item sorts at or before the current first element, when the comparer
            // returns -1 or 0. First needs at least one item in the collection.
            return this.Comparer.Compare(item, this.First()) <= 0;
        }

        protected override bool CompareToLast(TSettings item)
        {
            return this.Comparer.Compare(item, this.Last()) >= 0;
        }

        /// <summary>
        ///     Creates comparer to use with sorting collection.
        /// </summary>
        /// <returns>Returns implementation of <see cref="System.Collections.Generic.IComparer{TSettings}" />.</returns>
        protected virtual System.Collections.Generic.IComparer<TSettings> CreateComparer()
        {
            return System.Collections.Generic.Comparer<TSettings>.Default;
        }

        protected override int BinarySearch(TSettings item)
        {
            // List.BinarySearch returns the index of a match, or the bitwise complement of the
            // insertion point: -3 means insert at 2. This relies on the list already being sorted
            // by the same comparer.
            return ListItems.BinarySearch(item, this.Comparer);
        }

        protected override void RemoveItem(int index)
        {
            var item = this[index];
            // Null items skip the check. The Id match is ordinal, so it is case-sensitive.
            if (item != null && !string.IsNullOrEmpty(this.DefaultId) && String.Equals(item.Id, this.DefaultId, StringComparison.Ordinal))
            {
                this.DefaultId = null;
            }

            base.RemoveItem(index);
        }

        protected override void ClearItems()
        {
            base.ClearItems();
            // The default is reset after the items are gone, because no settings remain for it to
            // name.
            if (!string.IsNullOrEmpty(this.DefaultId))
            {
                this.DefaultId = null;
            }
        }

        #endregion

        protected virtual string GetReferenceElementName()
        {
            return "Id";
        }
    }
}
