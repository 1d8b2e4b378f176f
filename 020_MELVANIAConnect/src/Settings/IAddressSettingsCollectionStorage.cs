using MELVANIA.IO.SettingsProvider;

namespace MELVANIA.Connect.Settings
{
    public interface IAddressSettingsCollectionStorage : ISettingsProvider<IAddressSettingsCollection>
    {
    }
}
