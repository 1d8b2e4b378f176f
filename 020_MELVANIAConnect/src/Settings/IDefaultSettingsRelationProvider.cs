/*
 * Exposes the settable relation used as the default address and credential pairing.
 */
namespace MELVANIA.Connect.Settings
{
	public interface IDefaultSettingsRelationProvider
	{
		IConnectionSettingsRelation DefaultSettingsRelation { get; set; }
	}
}
