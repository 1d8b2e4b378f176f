/*
 * Settable description text, shared by the address and credential settings interfaces.
 */
namespace MELVANIA.Connect.Settings
{
	public interface ISettingsDescription
	{
		string Description { get; set; }
	}
}
