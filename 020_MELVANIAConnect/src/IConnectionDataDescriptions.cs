namespace MELVANIA.Connect
{
    /// <summary>The user-given descriptions of the address and credential settings behind connection data.</summary>
    public interface IConnectionDataDescriptions
    {
        string AddressDescription { get; set; }
        string CredentialDescription { get; set; }
    }

    public interface IConnectionDataDescriptionsProvider
    {
        IConnectionDataDescriptions Descriptions { get; set; }
    }
}
