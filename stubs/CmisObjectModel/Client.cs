// Stand-in for CmisObjectModel's client contract (the real library is not served): ICmisClient
// and Factory.CreateClient, answered by a CMIS repository kept in a folder (FolderCmisClient).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml.Linq;
using CmisObjectModel.Client.Generic;
using CmisObjectModel.Core;
using CmisObjectModel.Core.Collections;
using CmisObjectModel.Core.Properties;
using CmisObjectModel.Messaging;
using CmisObjectModel.Messaging.Requests;
using CmisObjectModel.Messaging.Responses;

namespace CmisObjectModel.Contracts
{
    public interface ICmisClient
    {
        Uri ServiceDocUri { get; }
        ResponseType<getRepositoryInfoResponse> GetRepositoryInfo(getRepositoryInfo request);
        ResponseType<getObjectResponse> GetObject(getObject request);
        ResponseType<getChildrenResponse> GetChildren(getChildren request);
        ResponseType<getContentStreamResponse> GetContentStream(getContentStream request);
        ResponseType<getPropertiesOfLatestVersionResponse> GetPropertiesOfLatestVersion(getPropertiesOfLatestVersion request);
        ResponseType<createFolderResponse> CreateFolder(createFolder request);
        ResponseType<createDocumentResponse> CreateDocument(createDocument request);
        ResponseType<setContentStreamResponse> SetContentStream(setContentStream request);
        ResponseType<deleteObjectResponse> DeleteObject(deleteObject request);
        ResponseType<checkOutResponse> CheckOut(checkOut request);
        ResponseType<cancelCheckOutResponse> CancelCheckOut(cancelCheckOut request);
        ResponseType<checkInResponse> CheckIn(checkIn request);
        ResponseType<getAllVersionsResponse> GetAllVersions(getAllVersions request);
        ResponseType<updatePropertiesResponse> UpdateProperties(updateProperties request);
    }
}

namespace CmisObjectModel.Client
{
    public static class Factory
    {
        /// <summary>
        /// A client of the repository kept in the folder that serviceDocUri names (a file: URI or a
        /// path); the folder is created when missing.
        /// </summary>
        public static Contracts.ICmisClient CreateClient(Common.enumClientType clientType, Uri serviceDocUri, Common.enumVendor vendor, AuthenticationProvider authentication, int? connectTimeout = null, int? readWriteTimeout = null)
            => CreateClient(serviceDocUri);

        public static Contracts.ICmisClient CreateClient(Uri serviceDocUri)
        {
            return new FolderCmisClient(serviceDocUri.IsFile ? serviceDocUri.LocalPath : serviceDocUri.OriginalString);
        }
    }

    /// <summary>
    /// The repository in a folder: one sub-folder per object (its id) holding props.xml and, for
    /// documents, content.bin. Documents are versioned: a check-out makes a private working copy,
    /// a check-in turns it into the latest version of the series.
    /// </summary>
    public class FolderCmisClient : Contracts.ICmisClient
    {
        public const string RootFolderId = "root";
        private readonly string _root;
        private readonly object _sync = new object();

        public FolderCmisClient(string rootPath)
        {
            _root = rootPath;
            Directory.CreateDirectory(_root);
            if (!Directory.Exists(ObjectPath(RootFolderId)))
                Save(RootFolderId, new Dictionary<string, object>
                {
                    ["cmis:objectId"] = RootFolderId, ["cmis:baseTypeId"] = "cmis:folder", ["cmis:objectTypeId"] = "cmis:folder",
                    ["cmis:name"] = "", ["cmis:creationDate"] = DateTimeOffset.UtcNow, ["cmis:lastModificationDate"] = DateTimeOffset.UtcNow
                });
        }

        public Uri ServiceDocUri => new Uri(Path.GetFullPath(_root));

        public string RepositoryId => Path.GetFileName(_root.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar));

        private string ObjectPath(string id) => Path.Combine(_root, id);
        private string ContentPath(string id) => Path.Combine(ObjectPath(id), "content.bin");

        private static ResponseType<T> Fail<T>(string message, System.Net.HttpStatusCode status = System.Net.HttpStatusCode.NotFound) => new ResponseType<T>(new CmisException(message, status));

        #region storage
        private Dictionary<string, object> Load(string id)
        {
            if (string.IsNullOrEmpty(id) || id.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0) return null;
            var file = Path.Combine(ObjectPath(id), "props.xml");
            if (!File.Exists(file)) return null;
            var result = new Dictionary<string, object>();
            foreach (var p in XElement.Load(file).Elements("p"))
            {
                var type = (string)p.Attribute("type");
                var text = p.Value;
                object value;
                switch (type)
                {
                    case "datetime": value = DateTimeOffset.Parse(text, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind); break;
                    case "integer": value = long.Parse(text, CultureInfo.InvariantCulture); break;
                    case "boolean": value = bool.Parse(text); break;
                    case "null": value = null; break;
                    default: value = text; break;
                }
                result[(string)p.Attribute("id")] = value;
            }
            return result;
        }

        private void Save(string id, Dictionary<string, object> props)
        {
            Directory.CreateDirectory(ObjectPath(id));
            var xml = new XElement("props", props.Select(kv => new XElement("p",
                new XAttribute("id", kv.Key),
                new XAttribute("type", kv.Value == null ? "null" : kv.Value is DateTimeOffset ? "datetime" : kv.Value is bool ? "boolean" : kv.Value is long || kv.Value is int ? "integer" : "string"),
                kv.Value is DateTimeOffset d ? d.ToString("o", CultureInfo.InvariantCulture) : Convert.ToString(kv.Value, CultureInfo.InvariantCulture))));
            xml.Save(Path.Combine(ObjectPath(id), "props.xml"));
        }

        private IEnumerable<Dictionary<string, object>> All() =>
            Directory.GetDirectories(_root).Select(d => Load(Path.GetFileName(d))).Where(p => p != null);

        private cmisObjectType ToObject(Dictionary<string, object> props, string filter = null, bool allowableActions = false)
        {
            var result = new cmisObjectType();
            var wanted = string.IsNullOrEmpty(filter) || filter == "*" ? null : new HashSet<string>(filter.Split(',').Select(s => s.Trim()));
            foreach (var kv in props)
                if (wanted == null || wanted.Contains(kv.Key)) result.Properties.Properties.Add(new cmisProperty(kv.Key, kv.Value));
            if (allowableActions)
            {
                bool isFolder = (string)props["cmis:baseTypeId"] == "cmis:folder";
                result.AllowableActions = new cmisAllowableActionsType { CanCreateFolder = isFolder, CanCreateDocument = isFolder };
            }
            return result;
        }

        private static string Get(Dictionary<string, object> props, string id) => props.TryGetValue(id, out var v) ? v as string : null;

        private void Touch(Dictionary<string, object> props)
        {
            props["cmis:lastModificationDate"] = DateTimeOffset.UtcNow;
            props["cmis:changeToken"] = Guid.NewGuid().ToString("N");
        }

        private void WriteContent(string id, Dictionary<string, object> props, cmisContentStreamType content, bool append)
        {
            using (var target = new FileStream(ContentPath(id), append ? FileMode.Append : FileMode.Create, FileAccess.Write))
                content?.BinaryStream?.CopyTo(target);
            props["cmis:contentStreamLength"] = new FileInfo(ContentPath(id)).Length;
            if (!string.IsNullOrEmpty(content?.FileName)) props["cmis:contentStreamFileName"] = content.FileName;
            if (!string.IsNullOrEmpty(content?.MimeType)) props["cmis:contentStreamMimeType"] = content.MimeType;
            Touch(props);
        }
        #endregion

        public ResponseType<getRepositoryInfoResponse> GetRepositoryInfo(getRepositoryInfo request) =>
            new ResponseType<getRepositoryInfoResponse>(new getRepositoryInfoResponse
            {
                RepositoryInfo = new cmisRepositoryInfoType { RepositoryId = RepositoryId, RepositoryName = RepositoryId, RootFolderId = RootFolderId, Capabilities = new cmisRepositoryCapabilitiesType { CapabilityPWCUpdatable = true } }
            });

        public ResponseType<getObjectResponse> GetObject(getObject request)
        {
            lock (_sync)
            {
                var props = Load(request.ObjectId);
                if (props == null) return Fail<getObjectResponse>($"Object '{request.ObjectId}' not found.");
                return new ResponseType<getObjectResponse>(new getObjectResponse { Object = ToObject(props, request.Filter, request.IncludeAllowableActions == true) });
            }
        }

        public ResponseType<getChildrenResponse> GetChildren(getChildren request)
        {
            lock (_sync)
            {
                if (Load(request.FolderId) == null) return Fail<getChildrenResponse>($"Folder '{request.FolderId}' not found.");
                var children = All().Where(p => Get(p, "cmis:parentId") == request.FolderId && !(p.TryGetValue("cmis:isLatestVersion", out var l) && l is bool b && !b) && !(p.TryGetValue("cmis:isPrivateWorkingCopy", out var w) && w is bool pwc && pwc))
                                    .Select(p => new cmisObjectInFolderType { Object = ToObject(p, request.Filter) }).ToArray();
                return new ResponseType<getChildrenResponse>(new getChildrenResponse { Objects = new cmisObjectInFolderListType { Objects = children } });
            }
        }

        public ResponseType<getContentStreamResponse> GetContentStream(getContentStream request)
        {
            lock (_sync)
            {
                var props = Load(request.ObjectId);
                if (props == null || !File.Exists(ContentPath(request.ObjectId))) return Fail<getContentStreamResponse>($"No content for '{request.ObjectId}'.");
                var bytes = File.ReadAllBytes(ContentPath(request.ObjectId));
                long offset = Math.Min(request.Offset ?? 0, bytes.Length);
                long length = Math.Min(request.Length ?? bytes.Length - offset, bytes.Length - offset);
                var stream = new MemoryStream(bytes, (int)offset, (int)length, false);
                return new ResponseType<getContentStreamResponse>(new getContentStreamResponse
                {
                    ContentStream = new cmisContentStreamType(stream, Get(props, "cmis:contentStreamFileName"), Get(props, "cmis:contentStreamMimeType")) { Length = length }
                });
            }
        }

        public ResponseType<getPropertiesOfLatestVersionResponse> GetPropertiesOfLatestVersion(getPropertiesOfLatestVersion request)
        {
            lock (_sync)
            {
                var props = Load(request.ObjectId);
                if (props == null) return Fail<getPropertiesOfLatestVersionResponse>($"Object '{request.ObjectId}' not found.");
                var series = Get(props, "cmis:versionSeriesId");
                if (series != null)
                    props = All().Where(p => Get(p, "cmis:versionSeriesId") == series && p.TryGetValue("cmis:isLatestVersion", out var l) && l is bool b && b).DefaultIfEmpty(props).First();
                return new ResponseType<getPropertiesOfLatestVersionResponse>(new getPropertiesOfLatestVersionResponse { Properties = ToObject(props, request.Filter).Properties });
            }
        }

        public ResponseType<createFolderResponse> CreateFolder(createFolder request)
        {
            lock (_sync)
            {
                if (Load(request.FolderId) == null) return Fail<createFolderResponse>($"Folder '{request.FolderId}' not found.");
                var id = Guid.NewGuid().ToString("N");
                var props = request.Properties?.GetProperties().ToDictionary(kv => kv.Key, kv => kv.Value.Value) ?? new Dictionary<string, object>();
                props["cmis:objectId"] = id; props["cmis:baseTypeId"] = "cmis:folder"; props["cmis:objectTypeId"] = "cmis:folder";
                props["cmis:parentId"] = request.FolderId; props["cmis:creationDate"] = DateTimeOffset.UtcNow;
                Touch(props);
                Save(id, props);
                return new ResponseType<createFolderResponse>(new createFolderResponse { ObjectId = id });
            }
        }

        public ResponseType<createDocumentResponse> CreateDocument(createDocument request)
        {
            lock (_sync)
            {
                if (Load(request.FolderId) == null) return Fail<createDocumentResponse>($"Folder '{request.FolderId}' not found.");
                var id = Guid.NewGuid().ToString("N");
                var props = request.Properties?.GetProperties().ToDictionary(kv => kv.Key, kv => kv.Value.Value) ?? new Dictionary<string, object>();
                props["cmis:objectId"] = id; props["cmis:baseTypeId"] = "cmis:document";
                if (!props.ContainsKey("cmis:objectTypeId")) props["cmis:objectTypeId"] = "cmis:document";
                props["cmis:parentId"] = request.FolderId; props["cmis:creationDate"] = DateTimeOffset.UtcNow;
                props["cmis:versionSeriesId"] = id; props["cmis:versionLabel"] = "1.0"; props["cmis:isLatestVersion"] = true;
                props["cmis:isMajorVersion"] = true; props["cmis:isPrivateWorkingCopy"] = false; props["cmis:isVersionSeriesCheckedOut"] = false;
                Save(id, props);
                WriteContent(id, props, request.ContentStream, false);
                Save(id, props);
                return new ResponseType<createDocumentResponse>(new createDocumentResponse { ObjectId = id });
            }
        }

        public ResponseType<setContentStreamResponse> SetContentStream(setContentStream request)
        {
            lock (_sync)
            {
                var props = Load(request.ObjectId);
                if (props == null) return Fail<setContentStreamResponse>($"Object '{request.ObjectId}' not found.");
                WriteContent(request.ObjectId, props, request.ContentStream, request.Append);
                Save(request.ObjectId, props);
                return new ResponseType<setContentStreamResponse>(new setContentStreamResponse { ObjectId = request.ObjectId });
            }
        }

        public ResponseType<deleteObjectResponse> DeleteObject(deleteObject request)
        {
            lock (_sync)
            {
                var props = Load(request.ObjectId);
                if (props == null) return Fail<deleteObjectResponse>($"Object '{request.ObjectId}' not found.");
                var series = Get(props, "cmis:versionSeriesId");
                var ids = request.AllVersions != false && series != null
                    ? All().Where(p => Get(p, "cmis:versionSeriesId") == series).Select(p => Get(p, "cmis:objectId")).ToList()
                    : new List<string> { request.ObjectId };
                foreach (var id in ids) Directory.Delete(ObjectPath(id), true);
                return new ResponseType<deleteObjectResponse>(new deleteObjectResponse());
            }
        }

        public ResponseType<checkOutResponse> CheckOut(checkOut request)
        {
            lock (_sync)
            {
                var props = Load(request.ObjectId);
                if (props == null) return Fail<checkOutResponse>($"Object '{request.ObjectId}' not found.");
                if (props.TryGetValue("cmis:isVersionSeriesCheckedOut", out var co) && co is bool b && b) return Fail<checkOutResponse>("The version series is already checked out.", System.Net.HttpStatusCode.Conflict);
                var pwcId = Guid.NewGuid().ToString("N");
                var pwc = new Dictionary<string, object>(props)
                {
                    ["cmis:objectId"] = pwcId, ["cmis:isPrivateWorkingCopy"] = true, ["cmis:isLatestVersion"] = false, ["cmis:versionLabel"] = "pwc"
                };
                Directory.CreateDirectory(ObjectPath(pwcId));
                bool copied = File.Exists(ContentPath(request.ObjectId));
                if (copied) File.Copy(ContentPath(request.ObjectId), ContentPath(pwcId));
                foreach (var version in All().Where(p => Get(p, "cmis:versionSeriesId") == Get(props, "cmis:versionSeriesId")).ToList())
                {
                    version["cmis:isVersionSeriesCheckedOut"] = true;
                    version["cmis:versionSeriesCheckedOutId"] = pwcId;
                    Save(Get(version, "cmis:objectId"), version);
                }
                pwc["cmis:isVersionSeriesCheckedOut"] = true; pwc["cmis:versionSeriesCheckedOutId"] = pwcId;
                Save(pwcId, pwc);
                return new ResponseType<checkOutResponse>(new checkOutResponse { ObjectId = pwcId, ContentCopied = copied });
            }
        }

        private void ReleaseSeries(string series)
        {
            foreach (var version in All().Where(p => Get(p, "cmis:versionSeriesId") == series).ToList())
            {
                version["cmis:isVersionSeriesCheckedOut"] = false;
                version.Remove("cmis:versionSeriesCheckedOutId");
                Save(Get(version, "cmis:objectId"), version);
            }
        }

        public ResponseType<cancelCheckOutResponse> CancelCheckOut(cancelCheckOut request)
        {
            lock (_sync)
            {
                var pwc = Load(request.ObjectId);
                if (pwc == null || !(pwc.TryGetValue("cmis:isPrivateWorkingCopy", out var w) && w is bool b && b)) return Fail<cancelCheckOutResponse>($"'{request.ObjectId}' is no private working copy.");
                Directory.Delete(ObjectPath(request.ObjectId), true);
                ReleaseSeries(Get(pwc, "cmis:versionSeriesId"));
                return new ResponseType<cancelCheckOutResponse>(new cancelCheckOutResponse());
            }
        }

        public ResponseType<checkInResponse> CheckIn(checkIn request)
        {
            lock (_sync)
            {
                var pwc = Load(request.ObjectId);
                if (pwc == null || !(pwc.TryGetValue("cmis:isPrivateWorkingCopy", out var w) && w is bool b && b)) return Fail<checkInResponse>($"'{request.ObjectId}' is no private working copy.");
                var series = Get(pwc, "cmis:versionSeriesId");
                var versions = All().Where(p => Get(p, "cmis:versionSeriesId") == series && Get(p, "cmis:objectId") != request.ObjectId).ToList();
                var latest = versions.FirstOrDefault(p => p.TryGetValue("cmis:isLatestVersion", out var l) && l is bool lb && lb);
                var label = latest == null ? "1.0" : Get(latest, "cmis:versionLabel") ?? "1.0";
                var parts = label.Split('.');
                int major = int.Parse(parts[0], CultureInfo.InvariantCulture), minor = parts.Length > 1 ? int.Parse(parts[1], CultureInfo.InvariantCulture) : 0;
                label = request.Major != false ? $"{major + 1}.0" : $"{major}.{minor + 1}";
                foreach (var version in versions)
                {
                    version["cmis:isLatestVersion"] = false;
                    Save(Get(version, "cmis:objectId"), version);
                }
                if (request.Properties != null)
                    foreach (var kv in request.Properties.GetProperties()) pwc[kv.Key] = kv.Value.Value;
                pwc["cmis:isPrivateWorkingCopy"] = false; pwc["cmis:isLatestVersion"] = true; pwc["cmis:versionLabel"] = label;
                pwc["cmis:isMajorVersion"] = request.Major != false; pwc["cmis:checkinComment"] = request.CheckinComment;
                if (request.ContentStream != null) WriteContent(request.ObjectId, pwc, request.ContentStream, false); else Touch(pwc);
                Save(request.ObjectId, pwc);
                ReleaseSeries(series);
                return new ResponseType<checkInResponse>(new checkInResponse { ObjectId = request.ObjectId });
            }
        }

        public ResponseType<getAllVersionsResponse> GetAllVersions(getAllVersions request)
        {
            lock (_sync)
            {
                var props = Load(request.ObjectId);
                if (props == null) return Fail<getAllVersionsResponse>($"Object '{request.ObjectId}' not found.");
                var series = Get(props, "cmis:versionSeriesId");
                var versions = All().Where(p => Get(p, "cmis:versionSeriesId") == series)
                                    .OrderByDescending(p => p.TryGetValue("cmis:lastModificationDate", out var d) ? (DateTimeOffset)d : DateTimeOffset.MinValue)
                                    .Select(p => ToObject(p)).ToArray();
                return new ResponseType<getAllVersionsResponse>(new getAllVersionsResponse { Objects = versions });
            }
        }

        public ResponseType<updatePropertiesResponse> UpdateProperties(updateProperties request)
        {
            lock (_sync)
            {
                var props = Load(request.ObjectId);
                if (props == null) return Fail<updatePropertiesResponse>($"Object '{request.ObjectId}' not found.");
                foreach (var kv in request.Properties.GetProperties()) props[kv.Key] = kv.Value.Value;
                Touch(props);
                Save(request.ObjectId, props);
                return new ResponseType<updatePropertiesResponse>(new updatePropertiesResponse { ObjectId = request.ObjectId });
            }
        }
    }

    public class CmisException : Exception
    {
        public CmisException(string message, System.Net.HttpStatusCode statusCode = System.Net.HttpStatusCode.NotFound) : base(message) { StatusCode = statusCode; }
        public System.Net.HttpStatusCode StatusCode { get; }
    }
}
