/*
 * A search result named by context and key, with an optional text value and a collection of
 * extended properties. It also acts as a document, mapping Id to Key and Description to Value. By
 * default it is its own processing handler, which calls the overridable PostProcess hook. It can
 * compare search results by Id and Value with case ignored. Key and Value change only through the
 * constructors or through the document interface.
 */
using MELVANIA.Connect.Searching.ISearchResultExtensions;
using MELVANIA.Data;
using System;
using System.Collections.Generic;
using System.Diagnostics;

namespace MELVANIA.Connect.Searching
{
    [DebuggerDisplay( "{" + nameof( Key ) + "} - {" + nameof( Value ) + "}" )]
    public class SearchResult : ISearchResult, IDocument, ISearchResultProcessingHandler, IEqualityComparer<ISearchResult>
    {
        /// <summary>
        /// Every public constructor runs this, so ExtendedProperties is never null, and
        /// ProcessingHandler starts as the instance itself.
        /// </summary>
        private SearchResult()
        {
            ExtendedProperties = new ExtendedSearchResultPropertyCollection();
            ProcessingHandler = this;
        }

        public SearchResult( string context, string key )
            : this()
        {
            Context = context;
            Key = key;
        }

        public SearchResult( string context, string key, string value )
            : this( context, key )
        {
            Value = value;
        }

        public string Source { get; set; }

        public string Context { get; private set; }

        public virtual string Key { get; private set; }

        string IDocument.Id
        {
            get => Key;
            // This is the only way besides the constructors to change Key after creation.
            set => Key = value;
        }

        /// <summary>
        /// The document description is the Value.
        /// </summary>
        string IDocument.Description
        {
            get => Value;
            set => Value = value;
        }

        public virtual string Value { get; private set; }

        public ExtendedSearchResultPropertyCollection ExtendedProperties { get; }

        public ISearchResultProcessingHandler ProcessingHandler { get; set; }

        [Obsolete( "05.05.2022 jdo: Use ProcessingHandler instead!" )]
        protected internal virtual void PostProcess()
        {
        }

        /// <summary>
        /// Ignores the result passed in and runs PostProcess on this instance.
        /// </summary>
        void ISearchResultProcessingHandler.ProcessResult( ISearchResult searchResult )
        {
            PostProcess();
        }

        public bool Equals( ISearchResult x, ISearchResult y )
        {
            // Two nulls are equal. Otherwise both must be non-null and match on both Id and Value,
            // with case ignored.
            return (x is null && y is null) ||
                   (!(x is null) && !(y is null) &&
                    string.Equals( x.Id, y.Id, StringComparison.OrdinalIgnoreCase ) &&
                    string.Equals( x.Value, y.Value, StringComparison.OrdinalIgnoreCase ));
        }

        /// <summary>
        /// Hashes the concatenation ignoring case, so results equal only by case get the same
        /// hash.
        /// </summary>
        public int GetHashCode( ISearchResult obj )
        {
            // Joining the strings lets different pairs share a hash, for example Id "ab" with
            // Value "c" and Id "a" with Value "bc". This is allowed, because only equal pairs are
            // required to share a hash. A null obj throws.
            return StringComparer.OrdinalIgnoreCase.GetHashCode( obj.Id + obj.Value );
        }
    }
}
