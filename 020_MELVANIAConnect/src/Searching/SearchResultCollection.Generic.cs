/*
 * A collection of search results that can be filtered by text or reordered by Id or Value. Each of
 * these returns a new collection and leaves this one unchanged. Filtering finds the text anywhere
 * in Id or Value with case ignored, skips null entries and sorts the matches by Id. It can also
 * gather the extended properties with a given key across all results.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;

namespace MELVANIA.Connect.Searching
{
    public class SearchResultCollection<TSearchResult> : Collection<TSearchResult>
        where TSearchResult : ISearchResult
    {
        public SearchResultCollection()
        { }

        /// <summary>
        /// The base Collection wraps the given list instead of copying it, so later changes to that
        /// list show here.
        /// </summary>
        public SearchResultCollection( IList<TSearchResult> items )
            : base( items )
        { }

        public SearchResultCollection<TSearchResult> Filter( string text )
        {
            return new SearchResultCollection<TSearchResult>( FilterCore( text ).ToList() );
        }

        private IList<TSearchResult> FilterCore( string text )
        {
            // For example, the text "lin" keeps an item with Id "BERLIN". Null items are dropped
            // before Contains reads their fields.
            return Items
                .Where( item => item != null && Contains( item, text ) )
                .OrderBy(item => item.Id)
                .ToList();
        }

        public bool Contains( string text )
        {
            // Builds and sorts the whole filtered list just to test whether it is empty.
            return FilterCore(text).Count != 0;
        }

        private bool Contains( TSearchResult searchResult, string text )
        {
            // A blank Id or Value is not searched. An empty text matches any non-blank field,
            // because IndexOf returns 0 for "". A null text throws once a non-blank field is
            // reached.
            return (!string.IsNullOrWhiteSpace( searchResult.Id ) && searchResult.Id.IndexOf( text, StringComparison.OrdinalIgnoreCase ) != -1 ||
                (!string.IsNullOrWhiteSpace( searchResult.Value ) && searchResult.Value.IndexOf( text, StringComparison.OrdinalIgnoreCase ) != -1));
        }

        public SearchResultCollection<TSearchResult> OrderByKey()
        {
            return OrderBy( item => item.Id );
        }

        public SearchResultCollection<TSearchResult> OrderByValue()
        {
            return OrderBy( item => item.Value );
        }

        private SearchResultCollection<TSearchResult> OrderBy( Func<TSearchResult, string> keySelector )
        {
            // OrderBy is stable, so items with equal keys keep their current order, and null keys
            // sort first.
            return new SearchResultCollection<TSearchResult>( Items.OrderBy( keySelector ).ToList() );
        }

        public IEnumerable<ExtendedSearchResultProperty> GetExtendedPropertiesByKey( string key )
        {
            return GetExtendedPropertiesByKey(Items.Cast<ISearchResult>(), key);
        }

        /// <summary>
        /// Each result and its ExtendedProperties must be non-null. Results without the key are
        /// skipped, and only the first matching property of each result is returned.
        /// </summary>
        public static IEnumerable<ExtendedSearchResultProperty> GetExtendedPropertiesByKey( IEnumerable<ISearchResult> searchResults, string key )
        {
            return searchResults
                .Where( x => x.ExtendedProperties.ContainsKey( key ) )
                .Select( x => x.ExtendedProperties[key] )
                .AsEnumerable();
        }

        public bool ContainsExtendedPropertyKey( string key )
        {
            // Stops at the first result that holds the key.
            return Items.FirstOrDefault( item => item.ExtendedProperties.ContainsKey( key ) ) != null;
        }
    }
}
