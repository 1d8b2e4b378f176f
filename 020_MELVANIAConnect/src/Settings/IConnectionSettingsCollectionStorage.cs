using MELVANIA.IO.SettingsProvider;
using System;
using System.ComponentModel;

namespace MELVANIA.Connect.Settings
{
	/// <summary>
	/// Provides an abstract that defines CRUD operations for a set of <see cref="IConnectionSettings"/>.
	/// </summary>
	public interface IConnectionSettingsCollectionStorage : ISettingsProvider<IConnectionSettingsCollection>, IDisposable, INotifyPropertyChanged
	{
		/// <summary>
		/// The factory that supplies address storage to this connection storage; settable so
		/// another one can be injected.
		/// </summary>
		IAddressSettingsCollectionStorageFactory AddressSettingsCollectionStorageFactory { get; set; }
		/// <summary>
		/// The factory that supplies credential storage, settable in the same way as the address
		/// one.
		/// </summary>
		ICredentialSettingsCollectionStorageFactory CredentialSettingsCollectionStorageFactory { get; set; }
	}
}
