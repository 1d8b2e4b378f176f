/*
 * Exposes a settable relation between address and credential settings ids.
 */
namespace MELVANIA.Connect.Settings
{
	public interface IConnectionSettingsRelationProvider
	{
		IConnectionSettingsRelation ConnectionSettingsRelation { get; set; }
	}
}
