using System.ComponentModel;

namespace MELVANIA.Connect.Settings
{
	/// <summary>
	/// A server address entry with id, references and description; changes are raised through
	/// INotifyPropertyChanged.
	/// </summary>
	public interface IAddressSettings : ISettingsId, ISettingsReferences, ISettingsDescription, INotifyPropertyChanged
	{
		/// <summary>
		/// Gets or sets the address string.
		/// <para>E.g. Localhost:8080</para>
		/// </summary>
		string Address { get; set; }
	}
}
