/*
 * Links one address settings entry and one credential settings entry by their ids.
 */
namespace MELVANIA.Connect.Settings
{
	public interface IConnectionSettingsRelation
	{
		string AddressSettingsId { get; set; }
		string CredentialSettingsId { get; set; }
	}
}
