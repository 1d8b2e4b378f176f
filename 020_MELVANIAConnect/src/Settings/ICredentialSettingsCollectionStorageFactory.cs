namespace MELVANIA.Connect.Settings
{
	/// <summary>
	/// Provides an instance of the <see cref="ICredentialSettingsCollectionStorage"/> interface.
	/// </summary>
	public interface ICredentialSettingsCollectionStorageFactory
	{
		/// <summary>
		/// Each call yields an ICredentialSettingsCollectionStorage instance.
		/// </summary>
		ICredentialSettingsCollectionStorage Create();
	}
}
