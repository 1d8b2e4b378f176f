using System.Xml.Serialization;

namespace MELVANIA.Connect.Settings
{
    /// <summary>The logins, stored as ServerCredentials.xml.</summary>
    public interface ICredentialSettingsCollection : ISettingsCollection<ICredentialSettings>, IXmlSerializable
    {
    }
}
