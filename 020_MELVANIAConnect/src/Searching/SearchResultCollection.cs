/*
 * A non-generic collection of ISearchResult with a shared Empty instance. The sequence constructor
 * copies items one by one, while the list constructor wraps the given list.
 */
using System.Collections.Generic;

namespace MELVANIA.Connect.Searching
{
    public sealed class SearchResultCollection : SearchResultCollection<ISearchResult>
    {
        /// <summary>
        /// One instance is shared by all callers, and since the collection can be changed, an item
        /// added to it is seen everywhere.
        /// </summary>
        public static readonly SearchResultCollection Empty = new SearchResultCollection();

        public SearchResultCollection()
        { }

        public SearchResultCollection( IEnumerable<ISearchResult> items )
        {
            foreach (var item in items)
            {
                Add( item );
            }
        }

        public SearchResultCollection( IList<ISearchResult> items )
            : base( items )
        { }
    }
}
