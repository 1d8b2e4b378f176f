/*
 * Holds the description texts for an address and a credential. They are either set directly or
 * copied from the address and credential parts of connection settings.
 */
using MELVANIA.Connect.Settings;

namespace MELVANIA.Connect
{
    public class ConnectionDataDescriptions : IConnectionDataDescriptions
    {
        public ConnectionDataDescriptions() { }

        public ConnectionDataDescriptions(IConnectionSettings connectionSettings)
        {
            // Null-conditional access leaves a description null when the settings, or their
            // address or credential part, are null, instead of throwing.
            AddressDescription = connectionSettings?.AddressSettings?.Description;
            CredentialDescription = connectionSettings?.CredentialSettings?.Description;
        }

        public string AddressDescription { get; set; }
        public string CredentialDescription { get; set; }
    }
}
