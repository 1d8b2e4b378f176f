using System.Xml.Serialization;

namespace MELVANIA.Connect.Settings
{
    /// <summary>The server addresses, stored as ServerAddress.xml.</summary>
    public interface IAddressSettingsCollection : ISettingsCollection<IAddressSettings>, IXmlSerializable
    {
    }
}
