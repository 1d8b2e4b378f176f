/*
 * Search result document exposing a value, extended properties and a replaceable handler that
 * processes it.
 */
using System;
using MELVANIA.Data;

namespace MELVANIA.Connect.Searching
{
	public interface ISearchResult : IDocument
	{
		String Value { get; }
		ExtendedSearchResultPropertyCollection ExtendedProperties { get; }
    	ISearchResultProcessingHandler ProcessingHandler { get; set; }
	}
}
