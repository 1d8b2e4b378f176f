/*
 * Settable string id, shared by the address and credential settings interfaces.
 */
namespace MELVANIA.Connect.Settings
{
	public interface ISettingsId
	{
		string Id { get; set; }
	}
}
