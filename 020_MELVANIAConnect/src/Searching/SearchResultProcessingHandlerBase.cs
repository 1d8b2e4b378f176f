/*
 * Base for handlers that process only search results of type T. Any other result, null included,
 * is logged as a warning and skipped. Exceptions thrown by the derived ProcessResult go to
 * HandlerError, which by default logs them and swallows them. An override that returns false lets
 * the exception rethrow with its stack trace kept.
 */
using System;
using MELVANIA.Diagnostics.Logging;

namespace MELVANIA.Connect.Searching
{
    /// <summary>Base class for custom processing of <see cref="ISearchResult"/>s.</summary>
    /// <typeparam name="T">The type supported by this handler.</typeparam>
    public abstract class SearchResultProcessingHandlerBase<T> : ISearchResultProcessingHandler
        where T : ISearchResult
    {
        void ISearchResultProcessingHandler.ProcessResult( ISearchResult searchResult )
        {
            if (searchResult is T result)
            {
                try
                {
                    ProcessResult( result );
                }
                catch (Exception exception)
                {
                    if (!HandlerError( exception ))
                        throw;
                }
            }
            else
            {
                MELVANIA.Diagnostics.Logging.Logger.GetOrCreateLogger().Confirm( MELVANIA.Diagnostics.Logging.LogLevel.Warn )?.Log(
                    $"Type of '{nameof( searchResult )}' did not match the generich type '{typeof( T ).FullName}'",
                    "SearchResult Type: " + searchResult?.GetType().FullName );
            }
        }

        protected abstract void ProcessResult( T searchResult );

        protected virtual bool HandlerError( Exception exception )
        {
            exception.Log();
            // Returning true marks the exception as handled, so the caller goes on.
            return true;
        }
    }
}
