/*
 * A settable key/value pair with an optional header, used on search results, that can tell whether
 * its value counts as empty.
 */
using System.Diagnostics;

namespace MELVANIA.Connect.Searching
{
    [DebuggerDisplay( "{" + nameof( Key ) + "} - {" + nameof( Value ) + "}" )]
    public class ExtendedSearchResultProperty
    {
        public ExtendedSearchResultProperty( string key, object value )
        {
            Key = key;
            Value = value;
        }

        public ExtendedSearchResultProperty( string key, object value, string header )
            : this( key, value )
        {
            Header = header;
        }

        public string Key { get; set; }

        public object Value { get; set; }

        public string Header { get; set; }

        public bool IsNullOrEmpty()
        {
            // A convertible value is empty only when its text is empty. For example, 0 gives "0"
            // and is not empty, while "" is empty.
            if( Value is System.IConvertible convertible )
                return string.IsNullOrEmpty( convertible + "" );
            // Any other value counts as empty when it is null, when it is not a collection, or
            // when it is a collection with no items.
            var collection = Value as System.Collections.ICollection;
            return collection is null || collection.Count == 0;
        }
    }
}
