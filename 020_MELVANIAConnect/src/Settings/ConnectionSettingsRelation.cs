namespace MELVANIA.Connect.Settings
{
    /// <summary>Names one address settings entry and one credential settings entry by their ids.</summary>
    public class ConnectionSettingsRelation : IConnectionSettingsRelation
    {
        public ConnectionSettingsRelation() { }

        public ConnectionSettingsRelation(string addressSettingsId, string credentialSettingsId)
        {
            AddressSettingsId = addressSettingsId;
            CredentialSettingsId = credentialSettingsId;
        }

        public string AddressSettingsId { get; set; }
        public string CredentialSettingsId { get; set; }
    }
}
