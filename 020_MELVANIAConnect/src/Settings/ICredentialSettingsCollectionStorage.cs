using MELVANIA.IO.SettingsProvider;

namespace MELVANIA.Connect.Settings
{
    public interface ICredentialSettingsCollectionStorage : ISettingsProvider<ICredentialSettingsCollection>
    {
    }
}
