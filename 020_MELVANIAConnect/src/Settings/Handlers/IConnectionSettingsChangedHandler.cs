using System.Threading;
using System.Threading.Tasks;

namespace MELVANIA.Connect.Settings.Handlers
{
	/// <summary>
	/// Reacts asynchronously to changed connection settings; the token allows the reaction to be
	/// cancelled.
	/// </summary>
	public interface IConnectionSettingsChangedHandler
	{
		/// <summary>
		/// Reacts on connection settings changed.
		/// </summary>
		Task ConnectionSettingsChangedAsync(IConnectionSettings connectionSettings, CancellationToken cancellationToken);
	}
}
