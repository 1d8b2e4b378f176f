/*
 * Stores, reads, describes and deletes documents in a CMIS repository, using a client that
 * ResourceClient supplies when it implements ICmisClientProvider. Each public method first fetches
 * that client for the given client id into _client, then sends CMIS requests through it.
 * CreateResource turns a backslash-separated container into a folder id, creating missing folders
 * on the way, creates a document and hands back the id of its checked-out working copy. Store then
 * writes content chunks to that id according to the file-exist handling. GetFileInfo and
 * GetFileAsStream read metadata and content, and Delete removes the object.
 */
using CmisObjectModel;
using CmisObjectModel.Core;
using CmisObjectModel.Core.Properties;
using CmisObjectModel.Messaging.Requests;
using CmisObjectModel.Messaging.Responses;
using System;
using System.IO;
using System.Linq;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using CmisObjectModel.Common;
using PatConstants;
using Lib04;

namespace Lib03
{
    public class ResProvCMIS : ResourceProvider
    {
        /// <summary>
        /// Set by the first call that finds it null and reused afterwards, so a later call's client
        /// id never replaces it. GetObject and GetChildFolderByName dereference it without a check,
        /// so they run only after a public method has set it.
        /// </summary>
        private ICmisClient _client;

        public ResProvCMIS()
        {
        }

        /// <summary>
        /// This overload has no client id, does nothing and reports false, so only the overload
        /// taking a client id reaches the repository.
        /// </summary>
        public override bool CreateResource(ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc)
        {
            return false;
        }

        /// <summary>
        /// The return value comes from the base class alone; the CMIS work only rewrites objectId
        /// through ref or throws.
        /// </summary>
        public override bool CreateResource(string clientID, ref string objectId, ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc)
        {
            bool retVal = base.CreateResource(clientID, ref objectId, ref container, ref resourceName, fileExistHandling, ref exc);

            // When ResourceClient is missing, is not an ICmisClientProvider, or clientID is null,
            // nothing CMIS-specific happens and the base result is returned unchanged.
            if (ResourceClient != null && ResourceClient is ICmisClientProvider)
            {
                if (clientID != null)
                {
                    if (_client == null)
                        _client = ((ICmisClientProvider)ResourceClient).GetCMISClient(clientID);

                    if (_client != null)
                    {
                        cmisObjectType cmisObj = null;
                        // GetObject returns null both when the object is absent and when the
                        // request reports an error, so either case is treated as "no existing
                        // document".
                        if (!string.IsNullOrEmpty(objectId))
                            cmisObj = GetObject(objectId);

                        // Existing document plus ErrorIfAlreadyExist throws. No existing document
                        // creates one. An existing document with ReturnExisting or
                        // CreateNewVersion leaves objectId untouched for Store to write to. An
                        // existing document with any other handling, such as NewName, still gets a
                        // new document created.
                        if (cmisObj != null && fileExistHandling == enumFileExistHandling.ErrorIfAlreadyExist)
                            throw new Exception("Document already exists in CMIS-System.");
                        else if (cmisObj == null || (fileExistHandling != enumFileExistHandling.ReturnExistingIfAlreadyExist && fileExistHandling != enumFileExistHandling.CreateNewVersionIfAlreadyExist))
                        {
                            // May create folders in the repository as a side effect, even if
                            // document creation then fails.
                            var folderId = GetFolderIdFromContainer(container);
                            if (folderId != null)
                            {
                                objectId = _client.CreateDocument(folderId, resourceName);
                                if (!string.IsNullOrEmpty(objectId))
                                {
                                    cmisObj = _client.GetObject(objectId);
                                    // The caller receives the id of the checked-out working copy,
                                    // not the id CreateDocument returned; Store's
                                    // ErrorIfAlreadyExist branch relies on this when it compares
                                    // ids.
                                    objectId = (string)cmisObj.VersionSeriesCheckedOutId;
                                    cmisObj = null;
                                }
                            }
                            else
                            {
                                throw new Exception("Could not determine folder-id in CMIS-System.");
                            }
                        }
                    }
                    else
                    {
                        throw new Exception("No CMIS-Client");
                    }
                }
            }

            return retVal;
        }

        /// <summary>
        /// Writes one chunk of readFileStream to objectId, and only when objectId is non-empty and
        /// a client is available. Failures are reported through exc rather than thrown.
        /// </summary>
        public override bool Store(int idxResource, Stream readFileStream, string readFileStreamName, string clientId, bool isLastChunk, ref string objectId, ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc)
        {
            if (ResourceClient != null && ResourceClient is ICmisClientProvider)
            {
                if (clientId != null)
                {
                    if (_client == null)
                        _client = ((ICmisClientProvider)ResourceClient).GetCMISClient(clientId);

                    if (_client != null)
                    {
                        if (!string.IsNullOrEmpty(objectId))
                        {
                            switch (fileExistHandling)
                            {
                                case enumFileExistHandling.ReturnExistingIfAlreadyExist:
                                    // A non-null exc on entry, such as one left by an earlier
                                    // chunk, skips the write, so one failure stops later chunks of
                                    // the same upload.
                                    if (exc == null)
                                        _client.SetContentStream(objectId, readFileStream, resourceName, false, isLastChunk, ref exc);
                                    break;

                                case enumFileExistHandling.ErrorIfAlreadyExist:
                                    // Rejects the write when the object id resolves to anything other
                                    // than the private working copy CreateResource has just made.
                                    var existingObj = GetObject(objectId);
                                    // A null result from GetObject, whether the object is missing
                                    // or the request failed, lets the write go ahead.
                                    if (existingObj != null && (string)existingObj.VersionSeriesCheckedOutId != objectId)
                                        exc = new Exception("Document already exists in CMIS-System.");
                                    else if (exc == null)
                                        _client.SetContentStream(objectId, readFileStream, resourceName, false, isLastChunk, ref exc);
                                    break;

                                // Differs from the two branches above only in passing true as the
                                // fourth argument to SetContentStream.
                                case enumFileExistHandling.CreateNewVersionIfAlreadyExist:
                                    if (exc == null)
                                        _client.SetContentStream(objectId, readFileStream, resourceName, true, isLastChunk, ref exc);
                                    break;

                                case enumFileExistHandling.NewName:
                                    // NewName is rejected through exc, not thrown, so the caller
                                    // must inspect exc to notice.
                                    exc = new Exception("FileExistHandling NewName not supported.");
                                    break;

                                // Any other handling value writes nothing and sets no error.
                                default:
                                    break;
                            }
                        }
                    }
                }
            }
            // Every path returns false; the outcome is conveyed only through exc.
            return default;
        }

        /// <summary>
        /// The base deletion runs first, so if the CMIS delete then fails and throws, the base part
        /// has already happened. The client's exception is kept as the inner exception.
        /// </summary>
        public override void Delete(string container, string resourceName, string clientID, string objectId)
        {
            base.Delete(container, resourceName, clientID, objectId);

            if (ResourceClient != null && ResourceClient is ICmisClientProvider)
            {
                if (clientID != null)
                {
                    if (_client == null)
                        _client = ((ICmisClientProvider)ResourceClient).GetCMISClient(clientID);

                    if (_client != null)
                    {
                        if (!string.IsNullOrEmpty(objectId))
                        {
                            Exception exc = null;
                            if (!_client.DeleteObject(objectId, ref exc))
                                throw new Exception("Could not delete document in cmis-system", exc);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Returns an empty FileInfo when the client is unavailable, objectId is empty or the
        /// request fails. Properties absent from the response leave their fields at default values.
        /// </summary>
        public override FileInfo GetFileInfo(string clientId, string objectId, string container, string resourceName)
        {
            var retVal = new FileInfo();

            if (ResourceClient != null && ResourceClient is ICmisClientProvider)
            {
                if (clientId != null)
                {
                    if (_client == null)
                        _client = ((ICmisClientProvider)ResourceClient).GetCMISClient(clientId);

                    if (_client != null)
                    {
                        if (!string.IsNullOrEmpty(objectId))
                        {
                            // Limits the response to the four properties read below.
                            var filter = "cmis:creationDate,cmis:lastModificationDate,cmis:contentStreamLength,cmis:contentStreamFileName";
                            // Asks for the latest version, so an id of any version in the series
                            // yields the newest version's dates, size and name.
                            var singleObjectRequest = new getPropertiesOfLatestVersion
                            {
                                RepositoryId = _client.RepositoryId,
                                ObjectId = objectId,
                                Filter = filter,
                            };

                            var responseObject = _client.Client.GetPropertiesOfLatestVersion(singleObjectRequest);

                            if (responseObject.Exception == null)
                            {
                                if (responseObject.Response != null)
                                {
                                    var properties = responseObject.Response.Properties.GetProperties();
                                    // DateTimeOffset.DateTime drops the offset: 10:00+02:00
                                    // becomes 10:00 with no time zone attached.
                                    if (properties.ContainsKey("cmis:creationDate"))
                                        if (properties["cmis:creationDate"].Value is DateTimeOffset)
                                            retVal.CreationDate = ((DateTimeOffset)properties["cmis:creationDate"].Value).DateTime;
                                    if (properties.ContainsKey("cmis:lastModificationDate"))
                                        if (properties["cmis:lastModificationDate"].Value is DateTimeOffset)
                                            retVal.LastModificationDate = ((DateTimeOffset)properties["cmis:lastModificationDate"].Value).DateTime;
                                    if (properties.ContainsKey("cmis:contentStreamLength"))
                                        retVal.Filesize = Conversions.ToLong(properties["cmis:contentStreamLength"].Value);
                                    if (properties.ContainsKey("cmis:contentStreamFileName"))
                                        retVal.Filename = Conversions.ToString(properties["cmis:contentStreamFileName"].Value);
                                }
                            }
                        }
                    }
                }
            }
            return retVal;
        }

        /// <summary>
        /// Gets the file from resource and returns an stream
        /// </summary>
        public override Stream GetFileAsStream(string clientId, string ObjectId, string container, string resourceName, int partNumber = 0, int partSize = 0)
        {
            Stream retVal = null;
            if (ResourceClient != null && ResourceClient is ICmisClientProvider)
            {
                if (clientId != null)
                {
                    if (_client == null)
                        _client = ((ICmisClientProvider)ResourceClient).GetCMISClient(clientId);

                    if (_client != null)
                    {
                        if (!string.IsNullOrEmpty(ObjectId))
                        {
                            // The content request uses the ObjectId the repository reports for the
                            // object, not the string the caller passed.
                            var obj = _client.GetObject(ObjectId);
                            if (obj != null)
                            {
                                ObjectId = (string)obj.ObjectId;

                                getContentStream request = null;
                                // Part 0 means the whole stream; parts are otherwise 1-based. Part
                                // 3 with partSize 1048576 gives offset 2097152 and length 1048576.
                                if (partNumber == 0)
                                    request = new getContentStream
                                    {
                                        RepositoryId = _client.RepositoryId,
                                        ObjectId = ObjectId
                                    };
                                else
                                {
                                    long pos = 0;
                                    // Casting before the multiplication keeps large part numbers
                                    // from overflowing int.
                                    pos = (long)(partNumber - 1) * partSize;
                                    request = new getContentStream
                                    {
                                        RepositoryId = _client.RepositoryId,
                                        ObjectId = ObjectId,
                                        Offset = pos,
                                        Length = partSize
                                    };
                                }

                                var response = _client.Client.GetContentStream(request);

                                // Returns null on any error or missing response; otherwise the
                                // caller gets the response's binary stream.
                                if (response.Exception == null)
                                    if (response.Response != null)
                                        retVal = response.Response.ContentStream.BinaryStream;
                            }
                        }
                    }
                }
            }
            return retVal;
        }

        #region Auxiliary functions

        /// <summary>
        /// Returns null for an empty id, a reported error or an empty response, never throwing for
        /// these; requires _client to be set.
        /// </summary>
        private cmisObjectType GetObject(string objectId)
        {
            if (!string.IsNullOrEmpty(objectId))
            {
                var singleObjectRequest = new getObject
                {
                    RepositoryId = _client.RepositoryId,
                    ObjectId = objectId,
                };

                var responseObject = _client.Client.GetObject(singleObjectRequest);

                if (responseObject.Exception == null)
                    if (responseObject.Response != null)
                        return responseObject.Response.Object;
            }
            return null;
        }

        /// <summary>
        /// Walks the container path from _client.BasicFolder one segment at a time, finding or
        /// creating each folder. For "A\B" it finds or creates A under BasicFolder, then B under A,
        /// and returns B's id. An empty or null container yields null, which makes CreateResource
        /// throw.
        /// </summary>
        private string GetFolderIdFromContainer(string container)
        {
            string retVal = null;
            if (_client != null)
            {
                string parentFolderId = _client.BasicFolder;

                cmisObjectType folderObj = null, parentFolderObj = null;
                if (!string.IsNullOrEmpty(container))
                {
                    string[] folders = container.Split('\\');
                    for (int i = 0; i < folders.Length; i++)
                    {
                        string folder = folders[i];
                        // Besides the child, this fills parentFolderObj with the folder being
                        // searched, which the permission check below needs.
                        folderObj = GetChildFolderByName(folder, parentFolderId, ref parentFolderObj);

                        if (folderObj == null && parentFolderObj != null)
                        {
                            // CanCreateFolder is available only because GetChildFolderByName asks
                            // for allowable actions; a null flag counts as no permission.
                            if (parentFolderObj.AllowableActions.CanCreateFolder != null && parentFolderObj.AllowableActions.CanCreateFolder.Value)
                            {
                                // The new folder's id becomes the parent for the next segment.
                                parentFolderId = _client.CreateFolder(folder, null, (string)parentFolderObj.ObjectId);
                            }
                            else
                            {
                                throw new Exception($"No rights for create folder in folder '{parentFolderId}'.");
                            }
                        }
                        else
                        {
                            parentFolderId = (string)folderObj.ObjectId;
                        }
                        retVal = parentFolderId;
                    }
                }
            }
            return retVal;
        }

        /// <summary>
        /// Fetches folderId with its allowable actions and hands that object back through
        /// parentFolderObj. If it is a folder, lists its children and returns the first folder
        /// whose cmis:name matches name ignoring case. Returns null when nothing matches or
        /// folderId is not a folder, and throws when either request reports an error.
        /// </summary>
        private cmisObjectType GetChildFolderByName(string name, string folderId, ref cmisObjectType parentFolderObj)
        {
            var singleObjectWithChildrenRequest = new getObject
            {
                RepositoryId = _client.RepositoryId,
                ObjectId = folderId,
                IncludeAllowableActions = true
            };

            var responseObject = _client.Client.GetObject(singleObjectWithChildrenRequest);

            if (responseObject.Exception == null)
            {
                if (responseObject.Response != null && responseObject.Response.Object != null)
                {
                    parentFolderObj = responseObject.Response.Object;

                    if (parentFolderObj.BaseTypeId.HasValue && Operators.CompareString(parentFolderObj.BaseTypeId.Value, CommonFunctions.GetName(CmisObjectModel.Core.enumBaseObjectTypeIds.cmisFolder), false) == 0)
                    {
                        var search = new getChildren
                        {
                            RepositoryId = _client.RepositoryId,
                            FolderId = folderId
                        };

                        var foundObjects = _client.Client.GetChildren(search);
                        if (foundObjects.Exception == null)
                        {
                            if (foundObjects.Response != null && foundObjects.Response.Objects != null && foundObjects.Response.Objects.Objects != null)
                            {
                                // Both names are lowercased with invariant culture, so "Invoices"
                                // matches "INVOICES"; if several children differ only in case, the
                                // first one listed wins.
                                var match = foundObjects.Response.Objects.Objects.Where(o => o.Object != null && (string)o.Object.BaseTypeId == CommonFunctions.GetName(CmisObjectModel.Core.enumBaseObjectTypeIds.cmisFolder) &&
                                                                                            Operators.CompareString(o.Object.PropertiesAsReadOnly["cmis:name", true].Value.ToString().ToLowerInvariant(), name.ToLowerInvariant(), false) == 0).FirstOrDefault();
                                if (match != null)
                                    return match.Object;
                            }
                        }
                        else
                        {
                            throw new Exception($"Error at searching folder '{name}'.", foundObjects.Exception);
                        }
                    }
                }
            }
            else
            {
                throw new Exception("Error at calculating folder-id.", responseObject.Exception);
            }

            return null;
        }
        #endregion
    }
}
