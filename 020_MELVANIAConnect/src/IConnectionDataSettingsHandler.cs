using MELVANIA.Connect.Settings;

namespace MELVANIA.Connect
{
    /// <summary>Reads settings belonging to connection data from, and writes them to, the stored connection settings.</summary>
    public interface IConnectionDataSettingsHandler
    {
        void Read(IConnectionSettingsCollection connectionSettingsItems);
        void Write(IConnectionSettingsCollection connectionSettingsItems);
    }
}
