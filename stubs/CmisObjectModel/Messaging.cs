// Stand-in for CmisObjectModel's messaging types (the real library is not served): the requests
// and responses of the CMIS services that the callers send through ICmisClient.
using System.Collections.Generic;
using System.IO;
using CmisObjectModel.Core;
using CmisObjectModel.Core.Collections;

namespace CmisObjectModel.Messaging
{
    public class cmisContentStreamType
    {
        public cmisContentStreamType() { }
        public cmisContentStreamType(Stream binaryStream, string fileName, string mimeType, bool isPartial) : this(binaryStream, fileName, mimeType) { }

        public cmisContentStreamType(Stream binaryStream, string fileName, string mimeType)
        {
            BinaryStream = binaryStream; FileName = fileName; MimeType = mimeType;
        }
        public Stream BinaryStream { get; set; }
        public string FileName { get; set; }
        public string MimeType { get; set; }
        public long? Length { get; set; }
    }

    public class cmisObjectInFolderType
    {
        public cmisObjectType Object { get; set; }
    }

    public class cmisObjectInFolderListType
    {
        public cmisObjectInFolderType[] Objects { get; set; }
        public bool HasMoreItems { get; set; }
    }
}

namespace CmisObjectModel.Messaging.Requests
{
    public abstract class RequestBase
    {
        public string RepositoryId { get; set; }
    }

    public class getObject : RequestBase
    {
        public string ObjectId { get; set; }
        public string Filter { get; set; }
        public bool? IncludeAllowableActions { get; set; }
    }

    public class getChildren : RequestBase
    {
        public string FolderId { get; set; }
        public string Filter { get; set; }
    }

    public class getContentStream : RequestBase
    {
        public string ObjectId { get; set; }
        public string StreamId { get; set; }
        public long? Offset { get; set; }
        public long? Length { get; set; }
    }

    public class getPropertiesOfLatestVersion : RequestBase
    {
        public string ObjectId { get; set; }
        public string Filter { get; set; }
        public bool Major { get; set; }
    }

    public class getRepositoryInfo : RequestBase { }

    public class createFolder : RequestBase
    {
        public cmisPropertiesType Properties { get; set; }
        public string FolderId { get; set; }
    }

    public class createDocument : RequestBase
    {
        public cmisPropertiesType Properties { get; set; }
        public string FolderId { get; set; }
        public Messaging.cmisContentStreamType ContentStream { get; set; }
    }

    public class setContentStream : RequestBase
    {
        public string ObjectId { get; set; }
        public bool? OverwriteFlag { get; set; }
        public bool Append { get; set; }
        public Messaging.cmisContentStreamType ContentStream { get; set; }
    }

    public class deleteObject : RequestBase
    {
        public string ObjectId { get; set; }
        public bool? AllVersions { get; set; }
    }

    public class checkOut : RequestBase
    {
        public string ObjectId { get; set; }
    }

    public class cancelCheckOut : RequestBase
    {
        public string ObjectId { get; set; }
    }

    public class checkIn : RequestBase
    {
        public string ObjectId { get; set; }
        public bool? Major { get; set; }
        public cmisPropertiesType Properties { get; set; }
        public Messaging.cmisContentStreamType ContentStream { get; set; }
        public string CheckinComment { get; set; }
    }

    public class getAllVersions : RequestBase
    {
        public string ObjectId { get; set; }
    }

    public class updateProperties : RequestBase
    {
        public string ObjectId { get; set; }
        public cmisPropertiesType Properties { get; set; }
    }
}

namespace CmisObjectModel.Messaging.Responses
{
    public class getObjectResponse { public cmisObjectType Object { get; set; } }
    public class getChildrenResponse { public Messaging.cmisObjectInFolderListType Objects { get; set; } }
    public class getContentStreamResponse { public Messaging.cmisContentStreamType ContentStream { get; set; } }
    public class getPropertiesOfLatestVersionResponse { public cmisPropertiesType Properties { get; set; } }
    public class getRepositoryInfoResponse { public cmisRepositoryInfoType RepositoryInfo { get; set; } }
    public class createFolderResponse { public string ObjectId { get; set; } }
    public class createDocumentResponse { public string ObjectId { get; set; } }
    public class setContentStreamResponse { public string ObjectId { get; set; } }
    public class deleteObjectResponse { }
    public class checkOutResponse { public string ObjectId { get; set; } public bool ContentCopied { get; set; } }
    public class cancelCheckOutResponse { }
    public class checkInResponse { public string ObjectId { get; set; } }
    public class getAllVersionsResponse { public cmisObjectType[] Objects { get; set; } }
    public class updatePropertiesResponse { public string ObjectId { get; set; } }
}

namespace CmisObjectModel.Client.Generic
{
    /// <summary>The outcome of a service call: the response, or the exception that stopped it.</summary>
    public class ResponseType<TResponse>
    {
        public ResponseType(TResponse response) { Response = response; }
        public ResponseType(System.Exception exception) { Exception = exception; }
        public TResponse Response { get; }
        public System.Exception Exception { get; }
    }
}
