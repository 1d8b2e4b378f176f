namespace Lib03
{
    /// <summary>
    /// Interface definition to be implemneted by file providers only
    /// </summary>
    public interface IFileResourceProvider
    {
        /// <summary>
        /// Gives Pkey from Storage Provider 
        /// - Systemname without period
        /// </summary>
        string StoragePkey { get; set; }
        
        /// <summary>
        /// Gets the fully (no symbolic links) qualified path (Drive:\\path) on the server for this ResProv
        /// </summary>
        string FullPath();

        /// <summary>
        /// Stores the index-service server and catalogs on the provider.
        /// </summary>
        void SetIndexServiceParams(string Server, string[] Catalogs);
    }
}
