/*
 * Callback contract that receives a search result in order to process it.
 */
namespace MELVANIA.Connect.Searching
{
	public interface ISearchResultProcessingHandler
	{
		void ProcessResult(ISearchResult searchResult);
	}
}
