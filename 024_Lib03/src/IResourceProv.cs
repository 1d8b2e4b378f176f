using PatConstants;
using System;
using System.IO;

namespace Lib03
{
    /// <summary>
    /// This interface must be implemented by any object needed for communication
    /// with the storage that holds the resource
    /// </summary>
    public interface IResourceProvider
    {
        /// <summary>
        /// Component notified through ExtResourceUploadComplete when an upload finishes.
        /// </summary>
        IResourceClient ResourceClient { get; set; }
        #region Methods

        /// <summary>
        /// Sets Storage Parameters for a resource provider
        /// </summary>
        /// <param name="storageId">remote storageId from cds_storage_id</param>
        /// <param name="lanDocument">type of document (external,internal)</param>
        /// <param name="server">server name</param>
        /// <param name="drive">drive (C: D: ...)</param>
        /// <param name="path">path</param>
        void SetStorageParams(string storageId, string lanDocument, string server, string drive, string path);
        
        /// <summary>
        /// Sometimes there must be a new idxResource for a provider, e.g. if more
        /// than one provider is used by one process, then a new provider should be created
        /// for every idxResource 
        /// </summary>
        int IndexResource { set;get; }

        #region Search
        /// <summary>
        /// Return the filenames of one or all resources
        /// </summary>
        /// <param name="searchType">Kind of search (by index or basic attribute)</param>
        /// <param name="Params">Parameters of search</param>
        /// <param name="arrayType">Datatype (element of arrays), that is returned - string or XResRec are allowed</param>
        /// <returns>Array of resourceFileNames and resourceIDs</returns>
        object SearchResourceFilenames(enumResourceSearchType searchType, string[] Params, Type arrayType);
        #endregion Search

        /// <summary>
        /// Returns true, if resource is already linked to a local editing file,
        /// which might be a result of a previous edit task
        /// </summary>
        /// <param name="container">Container of resource</param>
        /// <param name="resourceName">Filename of resource</param>
        bool IsAvailable(string container, string resourceName);
        
        /// <summary>
        /// Raises a delegate on a background thread  when a file is ready for use
        /// This could be a retrieved or a downloaded file
        /// </summary>
        /// <param name="idxResource">index of resource in DOM</param>
        /// <param name="container">string to be appended to the url</param>
        /// <param name="resourceName">file name of resource on medium</param>
        /// <param name="startParams">Technology specific startparams, according to patterns in LibGlobs</param>
        /// <param name="delResourceAvailable">delegate, that will be called when file is downloaded and ready to edit</param>
        void Load(int idxResource, string container, string resourceName, string[] startParams, IResourceProvider.DelegateResourceAvailable delResourceAvailable);
        /// <summary>
        /// Same as the Load overload above, with parentXdocId naming the parent whose storage
        /// settings a sub-resource provider falls back to.
        /// </summary>
        void Load(int idxResource, string container, string resourceName, string[] startParams, IResourceProvider.DelegateResourceAvailable delResourceAvailable, string parentXdocId);
        /// <summary>
        /// Saves a resource from a local path (Drive:\\path)
        /// </summary>
        /// <param name="idxResource">index of resource in Resources node</param>
        /// <param name="localPath">source path</param>
        /// <param name="container">container (returned) - might differ from source</param>
        /// <param name="resourceName"></param>
        /// <param name="fileExistHandling"></param>
        /// <param name="exc"></param>
        /// <returns></returns>
        bool Store(int idxResource, string localPath, ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc);
        /// <summary>
        /// Saves a resource from a system.io stream
        /// </summary>
        /// <param name="idxResource"></param>
        /// <param name="readFileStream"></param>
        /// <param name="container">container (returned) - might differ from source</param>
        /// <param name="resourceName"></param>
        /// <param name="fileExistHandling"></param>
        /// <param name="exc"></param>
        /// <returns></returns>
        bool Store(int idxResource, FileStream readFileStream, ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc);
        /// <summary>
        /// 
        /// </summary>
        /// <param name="idxResource"></param>
        /// <param name="readFileStream"></param>
        /// <param name="readFileStreamName"></param>
        /// <param name="clientId">Unique ID of session</param>
        /// <param name="isLastChunk">isLastCunk in a series of chucks which make up the file</param>
        /// <param name="objectId">objectId, e.g. in cmis repository</param>
        /// <param name="container"></param>
        /// <param name="resourceName"></param>
        /// <param name="fileExistHandling"></param>
        /// <param name="exc"></param>
        /// <returns></returns>
        bool Store(int idxResource, System.IO.Stream readFileStream, string readFileStreamName, string clientId, bool isLastChunk, ref string ObjectId, ref string container, ref string resourceName, PatConstants.enumFileExistHandling fileExistHandling, ref Exception exc);
        /// <summary>
        /// Creates an empty resource - uses the container and resourceName for that
        /// (uses FullPath())
        /// </summary>
        /// <param name="container">should be set with parameters</param>
        /// <param name="resourceName">could be set before call to improve readability at destination</param>
        /// <param name="fileExistHandling">Action, if file already exists</param>
        /// <param name="exc">Exception during the process</param>
        /// <returns>Boolean indicator</returns>
        bool CreateResource(ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc);
        /// <summary>
        /// Creates an empty resource - uses the container and resourceName for that
        /// (uses FullPath())
        /// </summary>
        /// <param name="clientID">Unique session identifier to perform check-out/ check-in</param>
        /// <param name="ObjectId">returned object id (usually Guid as string of cmis repository)</param>
        /// <param name="container">should be set with parameters</param>
        /// <param name="resourceName">could be set before call to improve readability at destination</param>
        /// <param name="fileExistHandling">Action, if file already exists</param>
        /// <param name="exc">Exception during the process</param>
        /// <returns>Boolean indicator</returns>
        bool CreateResource(string clientID, ref string ObjectId, ref string container, ref string resourceName, PatConstants.enumFileExistHandling fileExistHandling, ref Exception exc);
        /// <summary>
        /// Deletes resource on mass storage medium
        /// </summary>
        /// <param name="container">container to be appended to url</param>
        /// <param name="resourceName">filename of resource on xdc server</param>
        void Delete(string container, string resourceName);
        /// <summary>
        /// Deletes resource on mass storage medium
        /// </summary>
        /// <param name="container">container to be appended to url</param>
        /// <param name="resourceName">filename of resource on xdc server</param>
        /// <param name="ClientID">NEW clientId that is used to create REPOSITORY_SESSION_ID</param>
        /// <param name="ObjectId">ObjectId - a Guid in cmis repository</param>
        void Delete(string container, string resourceName, string ClientID, string ObjectId);
        /// <summary>
        /// 
        /// </summary>
        /// <param name="clientId"></param>
        /// <param name="objectId">objectId - a Guid in cmis repository</param>
        /// <param name="container"></param>
        /// <param name="resourcename"></param>
        /// <returns></returns>
        FileInfo GetFileInfo(string clientId, string objectId, string container, string resourcename);
        /// <summary>
        /// Returns the resource content as a stream. partNumber and partSize default to 0, which
        /// the signature leaves to the implementation to interpret.
        /// </summary>
        System.IO.Stream GetFileAsStream(string clientId, string ObjectId, string container, string resourceName, int partNumber = 0, int partSize = 0);
        #endregion Methods

        #region Properties
        /// <summary>
        /// If a provider is used for sub resources only, the parent's XdocId can be provided as ParentXdocId. If the globs (.ini) does not contain a value for paths and
        /// server etc. but XdcDatadirLocalRoute - these values will be taken from the parents provider then.
        /// </summary>      
        string ParentXdocId { get; }
        
        #region Delegates
        /// <summary>
        /// Delegate called by Load, when file is available
        /// </summary>
        /// <param name="sender">Sender of event</param>
        /// <param name="available">indicates, whether file is available (error or cancelled)</param>
        delegate void DelegateResourceAvailable(IResourceProvider sender, bool available);
        #endregion Delegates
        #endregion Properties
    }

    #region Events

    /// <summary>
    /// This Interface must be implemented by any component that want's
    /// to be informed about the download of resources from a mass storage
    /// </summary>
    public interface IResourceClient
    {
        /// <summary>
        /// Called by a provider when a resource upload has completed.
        /// </summary>
        void ExtResourceUploadComplete(IResourceProvider resProv);
    }
    #endregion Events
}
