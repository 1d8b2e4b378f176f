/*
 * An ordered list of extended properties that can also be looked up by key, with case ignored, and
 * tested for empty values. Each lookup by key scans the list and returns the first match.
 * Duplicate keys can be added, but only the first of them is ever found by key. Header labels the
 * collection for display, and the item count is shown when no header is set.
 */
using System;
using System.Collections.ObjectModel;
using System.Linq;

namespace MELVANIA.Connect.Searching
{
    public class ExtendedSearchResultPropertyCollection : Collection<ExtendedSearchResultProperty>
    {
        #region Extended properties

        /// <summary>
        /// Returns null when no key matches.
        /// </summary>
        public ExtendedSearchResultProperty this[ string key ] => this.FirstOrDefault( x => string.Equals( key, x.Key, StringComparison.OrdinalIgnoreCase ) );

        public string Header { get; set; }

        public void Add( string key, object value )
        {
            Add( new ExtendedSearchResultProperty( key, value ) );
        }

        public void Add( string key, object value, string header )
        {
            Add( new ExtendedSearchResultProperty( key, value, header ) );
        }

        public bool ContainsKey( string key )
        {
            return this[ key ] != null;
        }

        public bool IsExtensionFieldNullOrEmpty( string key )
        {
            return IsExtensionFieldNullOrEmpty( this[ key ] );
        }

        public bool IsExtensionFieldNullOrEmpty( ExtendedSearchResultProperty item )
        {
            // A missing item (null) counts as empty, as does an item whose value is empty.
            return item?.IsNullOrEmpty() != false;
        }

        /// <summary>
        /// result is written only on success, so on failure the caller keeps its earlier value.
        /// With checkValueIsNullOrEmpty set, a property that is found but empty returns false.
        /// </summary>
        public bool TryGetExtensionField( string key, ref ExtendedSearchResultProperty result, bool checkValueIsNullOrEmpty = false )
        {
            var property = this[ key ];
            if( property is null )
                return false;

            var succeeded = !checkValueIsNullOrEmpty || !IsExtensionFieldNullOrEmpty( property );
            if( succeeded )
                result = property;
            return succeeded;
        }

        #endregion
        #region Overrides

        public override string ToString()
        {
            // For example, no header and three items give "Count=3".
            if( string.IsNullOrEmpty( Header ) )
                return nameof( Count ) + '=' + Convert.ToString( Count );
            return Header;
        }

        #endregion
    }
}
