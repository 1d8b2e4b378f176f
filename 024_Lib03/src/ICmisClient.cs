using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;

namespace Lib03
{
    /// <summary>
    /// Wrapper around a CMIS repository connection, used by the provider for document create,
    /// content, versioning and property operations.
    /// </summary>
    public interface ICmisClient
    {
        /// <summary>
        /// Underlying object-model client that the wrapper calls through.
        /// </summary>
        CmisObjectModel.Contracts.ICmisClient Client { get; }
        /// <summary>
        /// CMIS repository information
        /// </summary>
        /// <returns>Repository Info</returns>
        CmisObjectModel.Core.cmisRepositoryInfoType Repository { get; }
        /// <summary>
        /// URL to the repository (AtomPub or WebService)
        /// </summary>
        string URL { get; }
        /// <summary>
        /// User name to be passed to repository
        /// </summary>
        string Username { get; }
        /// <summary>
        /// Used repository
        /// </summary>
        string RepositoryId { get; }
        /// <summary>
        /// Basic folder for document creation (root folder)
        /// </summary>
        string BasicFolder { get; }
        /// <summary>
        /// Gets a value indicating whether the service is connected to repository.
        /// </summary>
        /// <value>
        /// 	<c>true</c> if connected; otherwise, <c>false</c>.
        /// </value>
        bool Connected { get; }
        /// <summary>
        /// Gets the last exception.
        /// </summary>
        /// <value>
        /// The last exception.
        /// </value>
        Exception LastException { get; }
        /// <summary>
        /// Default type to create documents with
        /// </summary>
        string DefaultDocumentType { get; }
        /// <summary>
        /// Root folder to create new objects with
        /// </summary>
        string DefaultFolderType { get; }
        /// <summary>
        /// Indicator, whether PWC (checked out) documents may be updated
        /// </summary>
        bool PwcUpdatable { get; }
        
        /// <summary>
        /// Register a session id - the service layer emploies its own session handling
        /// coalesced by client connections
        /// </summary>
        /// <param name="SessionId">ID of session</param>
        void RegisterSession(string SessionId);
        /// <summary>
        /// De-registers a session form the list of user sessions
        /// Client connection is removed, if no sessions are left
        /// </summary>
        /// <param name="SessionId">Id of session</param>
        bool DeRegisterSession(string SessionId);
        /// <summary>
        /// Creates a new document based on the specified document type in the given folder.
        /// </summary>
        /// <param name="name">Name of document</param>
        /// <param name="folderId">Folder to create document in</param>
        /// <exception cref="System.Exception"></exception>
        /// <returns>ID of new document</returns>
        string CreateDocument(string folderId, string name);
        /// <summary>
        /// Create a new folder at given location
        /// </summary>
        /// <param name="name">Name of folder</param>
        /// <param name="description">Description (not used currently)</param>
        /// <param name="folderId">Parent folder id</param>
        string CreateFolder(string name, string description, string folderId);
        /// <summary>
        /// Sets the content stream of a document. Document is created, in case it doesn't exist.
        /// </summary>
        /// <param name="objectId">Document to update</param>
        /// <param name="fileStream">File content stream</param>
        /// <param name="resourceName">Name (in case document creation is needed)</param>
        /// <param name="append">Should bytes be appended?</param>
        /// <param name="isLastChunk">Is this the last chunk in a multi-chunk transfer?</param>
        void SetContentStream(string objectId, System.IO.Stream fileStream, string resourceName, bool append, bool isLastChunk, ref Exception ex);
        /// <summary>
        /// Get document or folder _cmis object
        /// </summary>
        /// <param name="objectId">Object ID</param>
        /// <returns>Instance of CmisObjectModel.Core.cmisObjectType</returns>
        CmisObjectModel.Core.cmisObjectType GetObject(string objectId);
        /// <summary>
        /// Gets changeToken for object
        /// </summary>
        /// <param name="objectId">ID of object</param>
        /// <returns>changeToken</returns>
        string GetChangeToken(string objectId);
        /// <summary>
        /// Deletes an object form cmis repository
        /// </summary>
        /// <param name="objectId">object id</param>
        /// <returns>true, if successfully deleted, false if not</returns>
        bool DeleteObject(string objectId, ref Exception ex);
        /// <summary>
        /// Checks-out document and allows to lock it.
        /// </summary>
        /// <param name="objectId">Document to check-out</param>
        /// <param name="pwcObjectId">id of the PWC</param>
        /// <param name="contentCopied">indicates, whether the content has been initially copied</param>
        void CheckOut(string objectId, ref string pwcObjectId, ref bool contentCopied, ref Exception ex);
        /// <summary>
        /// Performs a check-in
        /// </summary>
        /// <param name="pwcObjectId">ID of PWC</param>
        /// <param name="resultAsVersionSeriesId">controls, if ObjectID or VersionSeriesId should be returned</param>
        /// <param name="objectID">Returns either ObjectID or VersionSeriesId depending on resultAsVersionSeriesID</param>
        /// <param name="ex">Exception during processing</param>
        /// <param name="contentStream">New content to apply</param>
        /// <param name="resourceName">(Hidden) file name of resource in case of content update</param>
        /// <param name="properties">Properties of the new vserion</param>
        /// <param name="comment">Comment for new version</param>
        /// <param name="isMajor">Indicates, whether new version is major or minor version</param>
        void CheckIn(string pwcObjectId, bool resultAsVersionSeriesId, ref string objectID, ref Exception ex, Stream contentStream = null, string resourceName = null, Dictionary<string, CmisObjectModel.Core.Properties.cmisProperty> properties = null, string comment = null, bool isMajor = true);
        /// <summary>
        /// Cancels a check-out
        /// </summary>
        /// <param name="pwcObjectId">ID of PWC</param>
        /// <param name="getVersionSeriesId">controls, if ObjectID or VersionSeriesId should be returned</param>
        void CancelCheckOut(ref string pwcObjectId, bool getVersionSeriesId);
        /// <summary>
        /// Search for versionSeriesId via keyWord
        /// </summary>
        /// <param name="keyWord">Search keyWord (full text)</param>
        /// <param name="maxItems">Restricts the number of Items returned</param>
        /// <param name="skipCount">Used for Paging to skip rows</param>
        /// <param name="hasMoreItems">Shows, if there are more Items besides returned</param>
        /// <returns>List of version series identifies</returns>
        List<string> SearchVersionSeriesIds(string keyWord, int maxItems, int skipCount, ref bool hasMoreItems);
        /// <summary>
        /// Gets still updatable properties for a new version
        /// 
        /// qualifies these properties as <b>updateable</b>
        /// 
        /// updatability = cmisConstants.enumUpdatability.onCheckedOut
        /// created by and modified by --> updatability = cmisConstants.enumUpdatability.readOnly
        /// </summary>
        /// <param name="typeId">Type ID of resource</param>
        /// <returns>Updatable properties</returns>
        Hashtable GetUpdatableProperties(string typeId, CmisObjectModel.Core.enumUpdatability updatability);
        /// <summary>
        /// Updates Properties of a _cmis object
        /// </summary>
        /// <param name="objectId">objectId</param>
        /// <param name="changeToken">changeToken</param>
        /// <param name="properties">properties collection</param>
        /// <param name="exc">exception</param>
        void UpdateProperties(string objectId, string changeToken, CmisObjectModel.Core.Collections.cmisPropertiesType properties, ref Exception exc);
        /// <summary>
        /// Updates Properties of a _cmis object
        /// </summary>
        /// <param name="objectId">objectId</param>
        /// <param name="changeToken">changeToken</param>
        /// <param name="properties">properties collection</param>
        /// <param name="exc">exception</param>
        void UpdateProperties(string objectId, string changeToken, Dictionary<string, CmisObjectModel.Core.Properties.cmisProperty> properties, ref Exception exc);
        /// <summary>
        /// Deletes Content Stream of _cmis object
        /// </summary>
        /// <param name="ObjectId">Object id</param>
        /// <param name="changeToken">change token</param>
        /// <param name="exc">exception</param>
        void DeleteContentStream(string ObjectId, string changeToken, ref Exception exc);
    }
}
