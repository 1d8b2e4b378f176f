/*
 * Contract that returns table redirection information for a connector, offered both as a direct
 * call and as a cancellable task yielding a read-only list.
 */
using MELVANIA.Data;
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;

namespace MELVANIA.Connect
{
	public interface ITableRedirection
	{
		IReadOnlyList<ITableRedirectionInformation> GetTableRedirections(IConnector connector);
		Task<IReadOnlyList<ITableRedirectionInformation>> GetTableRedirectionsAsync(IConnector connector, CancellationToken cancellationToken);
	}
}
