/*
 * Exposes a settable collection of connection settings to whoever holds this provider.
 */
namespace MELVANIA.Connect.Settings
{
	public interface IConnectionSettingsCollectionProvider
	{
		IConnectionSettingsCollection ConnectionSettingsItems { get; set; }
	}
}
