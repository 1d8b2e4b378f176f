namespace MELVANIA.Connect.Settings
{
	/// <summary>
	/// Provides an instance of the <see cref="IAddressSettingsCollectionStorage"/> interface.
	/// </summary>
	public interface IAddressSettingsCollectionStorageFactory
	{
		/// <summary>
		/// Each call yields an IAddressSettingsCollectionStorage instance.
		/// </summary>
		IAddressSettingsCollectionStorage Create();
	}
}
