/*
 * Extension methods that run the extended-property checks on a search result. A null result, or
 * one with no property collection, is treated as having no fields.
 */
using MELVANIA.Data;

namespace MELVANIA.Connect.Searching.ISearchResultExtensions
{
    public static class ISearchResultExtensions
    {
        public static bool IsExtensionFieldNullOrEmpty( this ISearchResult searchResult, string key )
        {
            // A missing result or missing collection means the field counts as empty.
            if (searchResult?.ExtendedProperties == null)
                return true;

            return searchResult.ExtendedProperties.IsExtensionFieldNullOrEmpty( key );
        }

        public static bool TryGetExtensionField( this ISearchResult searchResult, string key, ref ExtendedSearchResultProperty result, bool checkIsNullOrEmpty = false )
        {
            // Returns false without setting the result when the result or its properties are null.
            if (searchResult?.ExtendedProperties == null)
                return false;

            return searchResult.ExtendedProperties.TryGetExtensionField( key, ref result, checkIsNullOrEmpty );
        }
    }
}
