/*
 * Contract for asynchronously showing a window bound to an untyped data context.
 */
using System.Threading;
using System.Threading.Tasks;

namespace MELVANIA.Connect
{
	public interface IShowConnectionDataWindowHandler
	{
		Task ShowAsync(object dataContext, CancellationToken cancellationToken);
	}
}
