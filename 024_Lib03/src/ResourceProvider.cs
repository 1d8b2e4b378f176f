/*
 * Base class for storage resource providers. It holds the storage location set by SetStorageParams
 * plus the container, resource name and streams of the latest call. Its virtual methods do no
 * storage work and only copy their arguments into protected fields. In the base class,
 * IsAvailable, every Store overload and the first CreateResource return false, while the
 * client-based CreateResource returns true. Searches and file lookups return null, and Delete only
 * records its target. Derived providers override these members and read the recorded fields.
 */
using PatConstants;
using System.IO;

namespace Lib03
{
    /// <summary>
    /// The protected fields are state shared between these base methods and derived providers; each
    /// recording call overwrites them, so they describe only the most recent operation.
    /// </summary>
    public abstract class ResourceProvider : IResourceProvider
    {
        protected int _idxResource;

        protected string _storageId;

        protected string _lanDocument;

        protected string _server;

        protected string _drive;

        protected string _path;

        protected string _container;

        protected string _resourcename;

        protected string[] _startParams;

        protected IResourceClient _resourceClient;

        /// <summary>
        /// Kept by Load; the base class stores this callback but never invokes it.
        /// </summary>
        protected IResourceProvider.DelegateResourceAvailable _delResourceAvailable;

        /// <summary>
        /// Set only by the FileStream Store overload, while _readStream is set by the chunked
        /// Stream overload; neither stream is opened, read or disposed here.
        /// </summary>
        protected FileStream _readFileStream;

        protected Stream _readStream;

        protected string _storagePkey;
        protected string _xdocId;

        protected ResourceProvider()
        {
        }

        /// <summary>
        /// Sets only the storage location; container and resource name come later from each
        /// operation call.
        /// </summary>
        public void SetStorageParams(
          string storageId,
          string lanDocument,
          string server,
          string drive,
          string path)
        {
            _storageId = storageId;
            _lanDocument = lanDocument;
            _server = server;
            _drive = drive;
            _path = path;
        }

        /// <summary>
        /// Returns null in the base class without recording any argument.
        /// </summary>
        public virtual object SearchResourceFilenames(
          enumResourceSearchType searchType,
          string[] Params,
          System.Type arrayType)
        {
            return null;
        }

        public IResourceClient ResourceClient { get => _resourceClient; set => _resourceClient = value; }

        public int IndexResource { get => _idxResource; set => _idxResource = value; }

        public string Storage { get => _storageId; set => _storageId = value; }

        public string Container { get => _container; set => _container = value; }

        /// <summary>
        /// Records the target and returns false, so a provider that does not override this never
        /// reports a resource as available.
        /// </summary>
        public virtual bool IsAvailable(string container, string resourceName)
        {
            _container = container;
            _resourcename = resourceName;
            return false;
        }

        public virtual void Load(
          int idxResource,
          string container,
          string resourceName,
          string[] startParams,
          IResourceProvider.DelegateResourceAvailable delResourceAvailable)
        {
            _idxResource = idxResource;
            _container = container;
            _resourcename = resourceName;
            _startParams = startParams;
            _delResourceAvailable = delResourceAvailable;
        }

        /// <summary>
        /// Sets _xdocId before delegating, so the id is already in place when an overriding
        /// five-argument Load runs through virtual dispatch.
        /// </summary>
        public virtual void Load(
            int idxResource,
            string container,
            string resourceName,
            string[] startParams,
            IResourceProvider.DelegateResourceAvailable delResourceAvailable,
            string parentXdocId)
        {
            _xdocId = parentXdocId;
            Load(idxResource, container, resourceName, startParams, delResourceAvailable);
        }
        public string ParentXdocId { get => _xdocId; }
        /// <summary>
        /// Records the target, leaves the ref arguments and exc untouched and returns false; the
        /// ref parameters let overrides hand back a final container, name or exception.
        /// </summary>
        public virtual bool Store(
          int idxResource,
          string localPath,
          ref string container,
          ref string resourceName,
          enumFileExistHandling fileExistHandling,
          ref System.Exception exc)
        {
            _idxResource = idxResource;
            _container = container;
            _resourcename = resourceName;
            return false;
        }

        public virtual bool Store(
          int idxResource,
          FileStream readFileStream,
          ref string container,
          ref string resourceName,
          enumFileExistHandling fileExistHandling,
          ref System.Exception exc)
        {
            _idxResource = idxResource;
            _container = container;
            _resourcename = resourceName;
            _readFileStream = readFileStream;
            return false;
        }

        /// <summary>
        /// Chunked form: the base version keeps only the stream, and readFileStreamName, clientId,
        /// isLastChunk and ObjectId are left for overrides to use.
        /// </summary>
        public virtual bool Store(
            int idxResource,
            System.IO.Stream readFileStream,
            string readFileStreamName,
            string clientId,
            bool isLastChunk,
            ref string ObjectId,
            ref string container,
            ref string resourceName,
            enumFileExistHandling fileExistHandling,
            ref System.Exception exc)
        {
            _idxResource = idxResource;
            _container = container;
            _resourcename = resourceName;
            _readStream = readFileStream;
            return false;
        }

        public virtual bool CreateResource(
          ref string container,
          ref string resourceName,
          enumFileExistHandling fileExistHandling,
          ref System.Exception exc)
        {
            _container = container;
            _resourcename = resourceName;
            return false;
        }
        /// <summary>
        /// Unlike the other CreateResource overload this returns true, though it still creates
        /// nothing and leaves ObjectId unchanged.
        /// </summary>
        public virtual bool CreateResource(
            string clientID,
          ref string ObjectId,
          ref string container,
          ref string resourceName,
          enumFileExistHandling fileExistHandling,
          ref System.Exception exc)
        {
            _container = container;
            _resourcename = resourceName;
            return true;
        }

        public virtual void Delete(string container, string resourceName)
        {
            _container = container;
            _resourcename = resourceName;
        }
        /// <summary>
        /// In the base class clientID and ObjectId are ignored, and like the other Delete it only
        /// records the target.
        /// </summary>
        public virtual void Delete(string container, string resourceName, string clientID, string ObjectId)
        {
            _container = container;
            _resourcename = resourceName;
        }
        /// <summary>
        /// Both file lookups return null in the base class, so callers must handle null from
        /// providers that do not override them.
        /// </summary>
        public virtual FileInfo GetFileInfo(string clientId, string ObjectId, string container, string resourceName) => null;
        public virtual System.IO.Stream GetFileAsStream(string clientId, string ObjectId, string container, string resourceName, int partNumber = 0, int partSize = 0) => null;
    }
}
