namespace Lib03
{
    /// <summary>
    /// Interface defining how CmisClient is provided to CmisResProv
    /// </summary>
    public interface ICmisClientProvider
    {
        /// <summary>
        /// Get a CMIS Client wrapper instance form a clientId (i.e. length=40)
        /// </summary>
        /// <param name="clientId">ClientId of specific CMIS configuration</param>
        ICmisClient GetCMISClient(string clientId);
        /// <summary>
        /// Get a Cmis Client form a context and a pkey
        /// </summary>
        /// <param name="Context">download, upload, read</param>
        /// <param name="Pkey">pkey</param>
        ICmisClient GetCMISClient(string Context, string Pkey);
    }
}
