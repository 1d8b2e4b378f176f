// Stand-in for CmisObjectModel's client object model (the real library is not served): service,
// repository, documents, folders and types over an ICmisClient, with the PWC-removed event bus.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Security;
using CmisObjectModel.Client.Generic;
using CmisObjectModel.Core;
using CmisObjectModel.Core.Collections;
using CmisObjectModel.Core.Properties;
using CmisObjectModel.Messaging;
using CmisObjectModel.Messaging.Requests;
using N = CmisObjectModel.Common.Generic;

namespace CmisObjectModel.Common
{
    public enum enumClientType { Any = -1, Default = 0, Atom = 1, Json = 2 }
    public enum enumVendor { Other, Alfresco, Agorum }
    public enum enumVersioningState { none, checkedout, minor, major }
    public enum enumCheckedOutState { notSet, checkedOut, notCheckedOut }

    public class AuthenticationInfo
    {
        public string User { get; protected set; }
        public byte[] PasswordToUtf8ByteArray { get; protected set; }
    }

    public static class GenericRuntimeHelper
    {
        /// <summary>The HTTP status of a failed call (500 for failures that carry none).</summary>
        public static HttpStatusCode GetStatusCode(Exception exception) =>
            exception is Client.CmisException cmis ? cmis.StatusCode : HttpStatusCode.InternalServerError;
    }

}

namespace CmisObjectModel.Constants
{
    public static class ServiceURIs
    {
        /// <summary>The values of an enum type by name: name -> (name, value).</summary>
        public static Dictionary<string, Tuple<string, Enum>> GetValues(Type enumType) =>
            Enum.GetValues(enumType).Cast<Enum>().ToDictionary(v => v.ToString(), v => Tuple.Create(v.ToString(), v));
    }
}

namespace CmisObjectModel.EventBus
{
    public enum enumEventBusListenerResult { unknown, success, dontCare, removeListener }

    public class EventArgs : System.EventArgs
    {
        public string EventName { get; set; }
        public string ServiceDocUri { get; set; }
        public string RepositoryId { get; set; }
        public string ObjectId { get; set; }
        public string NewObjectId { get; set; }
    }

    public delegate enumEventBusListenerResult WeakListenerCallback(EventArgs e);

    /// <summary>A listener for the events of one object, holding its callback weakly.</summary>
    public class WeakListener
    {
        private static readonly List<WeakListener> _listeners = new List<WeakListener>();
        private readonly WeakReference _target;
        private readonly System.Reflection.MethodInfo _method;
        internal readonly string EventName, ServiceDocUri, RepositoryId, ObjectId;

        internal WeakListener(WeakListenerCallback callback, string eventName, string serviceDocUri, string repositoryId, string objectId)
        {
            _target = new WeakReference(callback.Target);
            _method = callback.Method;
            EventName = eventName; ServiceDocUri = serviceDocUri; RepositoryId = repositoryId; ObjectId = objectId;
            lock (_listeners) _listeners.Add(this);
        }

        internal bool Matches(WeakListenerCallback callback) => ReferenceEquals(_target.Target, callback.Target) && _method == callback.Method;

        public void RemoveListener() { lock (_listeners) _listeners.Remove(this); }

        internal static void Dispatch(EventArgs e)
        {
            List<WeakListener> hits;
            lock (_listeners)
                hits = _listeners.Where(l => l.EventName == e.EventName && l.ServiceDocUri == e.ServiceDocUri && l.RepositoryId == e.RepositoryId && l.ObjectId == e.ObjectId).ToList();
            foreach (var listener in hits)
            {
                var target = listener._target.Target;
                if (target == null && !listener._method.IsStatic) { listener.RemoveListener(); continue; }
                listener._method.Invoke(target, new object[] { e });
            }
        }
    }
}

namespace CmisObjectModel.Common
{
    public static class CommonFunctions
    {
        private static readonly string[] PWCRemovedEvents = { "EndCancelCheckOut", "EndCheckedIn", "EndDeleteObject" };

        /// <summary>The CMIS name of an enum value, e.g. enumBaseObjectTypeIds.cmisFolder gives "cmis:folder".</summary>
        public static string GetName(Enum value)
        {
            var name = value.ToString();
            return name.StartsWith("cmis", StringComparison.Ordinal) && name.Length > 4
                ? "cmis:" + char.ToLowerInvariant(name[4]) + name.Substring(5)
                : name;
        }

        /// <summary>Registers the callback for the events that remove the private working copy objectId.</summary>
        public static void AddPWCRemovedListeners(EventBus.WeakListenerCallback callback, ref EventBus.WeakListener[] listeners, string serviceDocUri, string repositoryId, string objectId)
        {
            RemovePWCRemovedListeners(callback, ref listeners);
            listeners = PWCRemovedEvents.Select(e => new EventBus.WeakListener(callback, e, serviceDocUri, repositoryId, objectId)).ToArray();
        }

        public static void RemovePWCRemovedListeners(EventBus.WeakListenerCallback callback, ref EventBus.WeakListener[] listeners)
        {
            if (listeners == null) return;
            foreach (var listener in listeners) listener.RemoveListener();
            listeners = null;
        }
    }
}

namespace CmisObjectModel.Client
{
    public class AuthenticationProvider : Common.AuthenticationInfo
    {
        public static AuthenticationProvider CreateInstance(string user, SecureString password)
        {
            byte[] bytes = null;
            if (password != null)
            {
                var ptr = System.Runtime.InteropServices.Marshal.SecureStringToGlobalAllocUnicode(password);
                try { bytes = System.Text.Encoding.UTF8.GetBytes(System.Runtime.InteropServices.Marshal.PtrToStringUni(ptr)); }
                finally { System.Runtime.InteropServices.Marshal.ZeroFreeGlobalAllocUnicode(ptr); }
            }
            return new AuthenticationProvider { User = user, PasswordToUtf8ByteArray = bytes ?? new byte[0] };
        }

        /// <summary>Gives the request the user's credentials.</summary>
        public void Authenticate(System.Net.WebRequest request)
        {
            request.Credentials = new System.Net.NetworkCredential(User, System.Text.Encoding.UTF8.GetString(PasswordToUtf8ByteArray));
        }
    }

    /// <summary>Base of the objects that talk to one repository; LastException holds the failure of the last call.</summary>
    public abstract class CmisDataModelObject
    {
        protected Contracts.ICmisClient _client;
        protected cmisRepositoryInfoType _repositoryInfo;

        protected CmisDataModelObject(Contracts.ICmisClient client, cmisRepositoryInfoType repositoryInfo)
        {
            _client = client; _repositoryInfo = repositoryInfo;
        }

        public Contracts.ICmisClient Client => _client;
        public cmisRepositoryInfoType RepositoryInfo => _repositoryInfo;
        public Exception LastException { get; protected set; }

        protected TResponse Call<TResponse>(ResponseType<TResponse> response) where TResponse : class
        {
            LastException = response.Exception;
            return response.Exception == null ? response.Response : null;
        }

        internal CmisDocument ToDocument(cmisObjectType obj) => obj == null ? null : new CmisDocument(obj, _client, _repositoryInfo);

        internal CmisObject ToObject(cmisObjectType obj)
        {
            if (obj == null) return null;
            return (string)obj.BaseTypeId == "cmis:folder" ? new CmisFolder(obj, _client, _repositoryInfo) : (CmisObject)ToDocument(obj);
        }

        internal cmisObjectType Fetch(string objectId) =>
            Call(_client.GetObject(new getObject { RepositoryId = _repositoryInfo.RepositoryId, ObjectId = objectId }))?.Object;

        internal void Raise(string eventName, string objectId, string newObjectId) =>
            EventBus.WeakListener.Dispatch(new EventBus.EventArgs
            {
                EventName = eventName, ServiceDocUri = _client.ServiceDocUri.AbsoluteUri, RepositoryId = _repositoryInfo.RepositoryId,
                ObjectId = objectId, NewObjectId = newObjectId
            });
    }

    public class CmisService
    {
        protected Contracts.ICmisClient _client;
        protected Exception _lastException;

        public CmisService(Contracts.ICmisClient client) { _client = client; }

        protected virtual CmisRepository CreateCmisRepository(cmisRepositoryInfoType repositoryInfo) => new CmisRepository(repositoryInfo, _client);

        /// <summary>The repository with the id (Nothing, with the failure kept, where there is none).</summary>
        public CmisRepository GetRepositoryInfo(string repositoryId)
        {
            var response = _client.GetRepositoryInfo(new getRepositoryInfo { RepositoryId = repositoryId });
            _lastException = response.Exception;
            var info = response.Response?.RepositoryInfo;
            if (info != null && !string.IsNullOrEmpty(repositoryId) && info.RepositoryId != repositoryId)
            {
                _lastException = new CmisException($"Repository '{repositoryId}' not found.");
                return null;
            }
            return info == null ? null : CreateCmisRepository(info);
        }
    }

    public class CmisRepository : CmisDataModelObject
    {
        public CmisRepository(cmisRepositoryInfoType repositoryInfo, Contracts.ICmisClient client) : base(client, repositoryInfo) { }

        public virtual CmisService CmisService => new CmisService(_client);
        public string Id => _repositoryInfo.RepositoryId;
        public cmisRepositoryCapabilitiesType Capabilities => _repositoryInfo.Capabilities;

        public CmisType GetTypeDefinition(string typeId) =>
            typeId == "cmis:document" || typeId == "cmis:folder" ? new CmisType(typeId) : Fail<CmisType>($"Type '{typeId}' not found.");

        private T Fail<T>(string message) where T : class { LastException = new CmisException(message); return null; }

        /// <summary>The folder with the path ("/" the root, "/a/b" below it).</summary>
        public CmisObject GetFolder(string folderPath)
        {
            var current = Fetch(FolderCmisClient.RootFolderId);
            foreach (var name in (folderPath ?? "").Split(new[] { '/', '\\' }, StringSplitOptions.RemoveEmptyEntries))
            {
                if (current == null) return null;
                var children = Call(_client.GetChildren(new getChildren { RepositoryId = Id, FolderId = (string)current.ObjectId }));
                current = children?.Objects.Objects.Select(o => o.Object)
                    .FirstOrDefault(o => (string)o.BaseTypeId == "cmis:folder" && string.Equals(Convert.ToString(o.PropertiesAsReadOnly["cmis:name", false]?.Value), name, StringComparison.Ordinal));
                if (current == null) LastException = new CmisException($"Folder '{folderPath}' not found.");
            }
            return ToObject(current);
        }

        public CmisDocument GetDocument(string objectId) => ToDocument(Fetch(objectId));

        public CmisDocument GetDocumentByVersionSeriesId(string versionSeriesId)
        {
            var versions = Call(_client.GetAllVersions(new getAllVersions { RepositoryId = Id, ObjectId = versionSeriesId }));
            var latest = versions?.Objects.FirstOrDefault(o => true.Equals(o.PropertiesAsReadOnly["cmis:isPrivateWorkingCopy", false]?.Value))
                         ?? versions?.Objects.FirstOrDefault(o => true.Equals(o.PropertiesAsReadOnly["cmis:isLatestVersion", false]?.Value));
            return ToDocument(latest);
        }

        public CmisDocument CancelCheckOut(string objectId, bool? a = null, string b = null, enumIncludeRelationships? c = null, bool? d = null, string e = null, bool? f = null, bool? g = null)
        {
            var pwc = Fetch(objectId);
            var series = pwc == null ? null : Convert.ToString(pwc.PropertiesAsReadOnly["cmis:versionSeriesId", false]?.Value);
            if (pwc == null || Call(_client.CancelCheckOut(new cancelCheckOut { RepositoryId = Id, ObjectId = objectId })) == null) return null;
            Raise("EndCancelCheckOut", objectId, null);
            return GetDocumentByVersionSeriesId(series);
        }

        public CmisDocument CheckIn(string objectId, cmisPropertiesType properties = null, cmisContentStreamType contentStream = null, string checkinComment = null, bool major = true,
                                    string filter = null, enumIncludeRelationships? includeRelationships = null, bool? includePolicyIds = null, string renditionFilter = null,
                                    bool? includeACL = null, bool? includeAllowableActions = null)
        {
            var response = Call(_client.CheckIn(new checkIn { RepositoryId = Id, ObjectId = objectId, Major = major, Properties = properties, ContentStream = contentStream, CheckinComment = checkinComment }));
            if (response == null) return null;
            Raise("EndCheckedIn", objectId, response.ObjectId);
            return GetDocument(response.ObjectId);
        }
    }

    public class CmisType
    {
        internal CmisType(string id) { Type = new cmisTypeDefinitionType { Id = id }; }
        public cmisTypeDefinitionType Type { get; }
        public cmisPropertyDefinitionType PropertyDefinitionsAsReadOnly(string propertyDefinitionId) =>
            propertyDefinitionId.StartsWith("cmis:", StringComparison.Ordinal) ? new cmisPropertyDefinitionType { Id = propertyDefinitionId } : null;
    }

    public class cmisTypeDefinitionType { public string Id { get; set; } }

    public class cmisPropertyDefinitionType
    {
        public string Id { get; set; }
        public cmisProperty CreateProperty(params object[] values) => new cmisProperty(Id, values == null || values.Length == 0 ? null : values[0]);
    }

    public class CmisObject : CmisDataModelObject
    {
        internal CmisObject(cmisObjectType obj, Contracts.ICmisClient client, cmisRepositoryInfoType repositoryInfo) : base(client, repositoryInfo) { Object = obj; }

        public cmisObjectType Object { get; protected set; }

        protected object Value(string id) => Object?.PropertiesAsReadOnly[id, false]?.Value;
        protected N.Nullable<string> Text(string id) => Value(id) == null ? default(N.Nullable<string>) : new N.Nullable<string>(Convert.ToString(Value(id)));

        public N.Nullable<string> ObjectId => Text("cmis:objectId");
        public N.Nullable<string> Name => Text("cmis:name");
        public N.Nullable<string> CreatedBy => Text("cmis:createdBy");
        public N.Nullable<string> LastModifiedBy => Text("cmis:lastModifiedBy");
        public DateTimeOffset? CreationDate => Value("cmis:creationDate") as DateTimeOffset?;
        public DateTimeOffset? LastModificationDate => Value("cmis:lastModificationDate") as DateTimeOffset?;

        public cmisProperty PropertiesAsReadOnly(string propertyDefinitionId) => Object?.PropertiesAsReadOnly[propertyDefinitionId, false];

        public bool UpdateProperties(cmisPropertiesType properties)
        {
            var response = Call(_client.UpdateProperties(new updateProperties { RepositoryId = _repositoryInfo.RepositoryId, ObjectId = (string)ObjectId, Properties = properties }));
            if (response != null) Object = Fetch(response.ObjectId) ?? Object;
            return response != null;
        }

        public bool DeleteObject(bool allVersions)
        {
            var id = (string)ObjectId;
            var ok = Call(_client.DeleteObject(new deleteObject { RepositoryId = _repositoryInfo.RepositoryId, ObjectId = id, AllVersions = allVersions })) != null;
            if (ok) Raise("EndDeleteObject", id, null);
            return ok;
        }
    }

    public class CmisDocument : CmisObject
    {
        internal CmisDocument(cmisObjectType obj, Contracts.ICmisClient client, cmisRepositoryInfoType repositoryInfo) : base(obj, client, repositoryInfo) { }

        public N.Nullable<string> VersionSeriesId => Text("cmis:versionSeriesId");
        public N.Nullable<string> ContentStreamFileName => Text("cmis:contentStreamFileName");
        public N.Nullable<string> ContentStreamMimeType => Text("cmis:contentStreamMimeType");
        public long? ContentStreamLength => Value("cmis:contentStreamLength") == null ? (long?)null : Convert.ToInt64(Value("cmis:contentStreamLength"));
        public bool? IsPrivateWorkingCopy => Value("cmis:isPrivateWorkingCopy") as bool?;
        public cmisRenditionType[] Renditions => new cmisRenditionType[0];

        public cmisRenditionType[] GetRenditions(string renditionFilter = null, long? maxItems = null, long? skipCount = null) => new cmisRenditionType[0];

        /// <summary>Checks the document out; this object then stands for the private working copy.</summary>
        public bool CheckOut()
        {
            var response = Call(_client.CheckOut(new checkOut { RepositoryId = _repositoryInfo.RepositoryId, ObjectId = (string)ObjectId }));
            if (response == null) return false;
            Object = Fetch(response.ObjectId) ?? Object;
            return true;
        }

        /// <summary>Checks the private working copy in; this object then stands for the new version.</summary>
        public bool CheckIn(bool major, cmisPropertiesType properties = null, cmisContentStreamType contentStream = null, string checkinComment = null,
                            object policies = null, object addACEs = null, object removeACEs = null, object extension = null)
        {
            var pwcId = (string)ObjectId;
            var response = Call(_client.CheckIn(new checkIn { RepositoryId = _repositoryInfo.RepositoryId, ObjectId = pwcId, Major = major, Properties = properties, ContentStream = contentStream, CheckinComment = checkinComment }));
            if (response == null) return false;
            Object = Fetch(response.ObjectId) ?? Object;
            Raise("EndCheckedIn", pwcId, response.ObjectId);
            return true;
        }

        public CmisDocument GetObjectOfLatestVersion(bool major = false, string filter = null, enumIncludeRelationships? includeRelationships = null, bool? includePolicyIds = null,
                                                     string renditionFilter = null, bool? includeACL = null, bool? includeAllowableActions = null,
                                                     Common.enumCheckedOutState checkedOutState = Common.enumCheckedOutState.notSet) =>
            new CmisRepository(_repositoryInfo, _client).GetDocumentByVersionSeriesId((string)VersionSeriesId);

        public CmisDocument[] GetAllVersions(string filter = null, bool? includeAllowableActions = null) =>
            Call(_client.GetAllVersions(new getAllVersions { RepositoryId = _repositoryInfo.RepositoryId, ObjectId = (string)ObjectId }))?.Objects.Select(ToDocument).ToArray();

        public cmisContentStreamType GetContentStream(string streamId = null, long? offset = null, long? length = null) =>
            Call(_client.GetContentStream(new getContentStream { RepositoryId = _repositoryInfo.RepositoryId, ObjectId = (string)ObjectId, StreamId = streamId, Offset = offset, Length = length }))?.ContentStream;

        public bool SetContentStream(cmisContentStreamType contentStream, bool overwriteFlag = true) => Write(contentStream, false);

        public bool AppendContentStream(cmisContentStreamType contentStream, bool isLastChunk = false) => Write(contentStream, true);

        public bool DeleteContentStream(string changeToken = null) =>
            Write(new cmisContentStreamType(new System.IO.MemoryStream(), (string)ContentStreamFileName, (string)ContentStreamMimeType), false);

        private bool Write(cmisContentStreamType contentStream, bool append)
        {
            var response = Call(_client.SetContentStream(new setContentStream { RepositoryId = _repositoryInfo.RepositoryId, ObjectId = (string)ObjectId, Append = append, ContentStream = contentStream }));
            if (response != null) Object = Fetch(response.ObjectId) ?? Object;
            return response != null;
        }
    }

    public class CmisFolder : CmisObject
    {
        internal CmisFolder(cmisObjectType obj, Contracts.ICmisClient client, cmisRepositoryInfoType repositoryInfo) : base(obj, client, repositoryInfo) { }

        /// <summary>A new document in this folder; with versioningState checkedout it comes back as the private working copy.</summary>
        public CmisDocument CreateDocument(cmisPropertiesType properties, cmisContentStreamType contentStream = null, Common.enumVersioningState? versioningState = null,
                                           object policies = null, object addACEs = null, object removeACEs = null, object a = null, object b = null)
        {
            var response = Call(_client.CreateDocument(new createDocument { RepositoryId = _repositoryInfo.RepositoryId, FolderId = (string)ObjectId, Properties = properties, ContentStream = contentStream }));
            if (response == null) return null;
            var document = ToDocument(Fetch(response.ObjectId));
            if (versioningState == Common.enumVersioningState.checkedout && document != null) document.CheckOut();
            return document;
        }

        public CmisFolder CreateFolder(cmisPropertiesType properties, object policies = null)
        {
            var response = Call(_client.CreateFolder(new createFolder { RepositoryId = _repositoryInfo.RepositoryId, FolderId = (string)ObjectId, Properties = properties }));
            return response == null ? null : ToObject(Fetch(response.ObjectId)) as CmisFolder;
        }
    }
}
