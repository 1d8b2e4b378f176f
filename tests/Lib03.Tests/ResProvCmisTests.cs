using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Text;
using CmisObjectModel.Client;
using CmisObjectModel.Core.Collections;
using CmisObjectModel.Core.Properties;
using CmisObjectModel.Messaging;
using CmisObjectModel.Messaging.Requests;
using PatConstants;
using Xunit;

namespace Lib03.Tests
{
    /// <summary>
    /// The session's CMIS client as the server hands it to ResProvCMIS: a wrapper over the CMIS
    /// repository kept in a folder (the CmisObjectModel stand-in). New documents start checked out.
    /// </summary>
    internal class FolderRepositoryClient : ICmisClient, ICmisClientProvider, IResourceClient
    {
        private readonly FolderCmisClient _client;
        public FolderRepositoryClient(string folder) { _client = (FolderCmisClient)Factory.CreateClient(new Uri(folder)); }

        public CmisObjectModel.Contracts.ICmisClient Client => _client;
        public string RepositoryId => _client.RepositoryId;
        public string BasicFolder => FolderCmisClient.RootFolderId;

        public string CreateDocument(string folderId, string name)
        {
            var props = new cmisPropertiesType();
            props.Properties.Add(new cmisProperty("cmis:name", name));
            var id = _client.CreateDocument(new createDocument { RepositoryId = RepositoryId, FolderId = folderId, Properties = props }).Response.ObjectId;
            _client.CheckOut(new checkOut { RepositoryId = RepositoryId, ObjectId = id });
            return id;
        }

        public string CreateFolder(string name, string description, string folderId)
        {
            var props = new cmisPropertiesType();
            props.Properties.Add(new cmisProperty("cmis:name", name));
            return _client.CreateFolder(new createFolder { RepositoryId = RepositoryId, FolderId = folderId, Properties = props }).Response.ObjectId;
        }

        public void SetContentStream(string objectId, Stream fileStream, string resourceName, bool append, bool isLastChunk, ref Exception ex)
        {
            var response = _client.SetContentStream(new setContentStream
            {
                RepositoryId = RepositoryId, ObjectId = objectId, Append = append,
                ContentStream = new cmisContentStreamType(fileStream, resourceName, "application/octet-stream")
            });
            ex = response.Exception;
            if (ex == null && isLastChunk) ex = _client.CheckIn(new checkIn { RepositoryId = RepositoryId, ObjectId = objectId, Major = true }).Exception;
        }

        public CmisObjectModel.Core.cmisObjectType GetObject(string objectId) =>
            _client.GetObject(new getObject { RepositoryId = RepositoryId, ObjectId = objectId }).Response?.Object;

        public bool DeleteObject(string objectId, ref Exception ex)
        {
            ex = _client.DeleteObject(new deleteObject { RepositoryId = RepositoryId, ObjectId = objectId, AllVersions = true }).Exception;
            return ex == null;
        }

        public ICmisClient GetCMISClient(string clientId) => this;
        public ICmisClient GetCMISClient(string context, string pkey) => this;
        public void ExtResourceUploadComplete(IResourceProvider resProv) { }

        // Not used by ResProvCMIS.
        public CmisObjectModel.Core.cmisRepositoryInfoType Repository => throw new NotSupportedException();
        public string URL => throw new NotSupportedException();
        public string Username => throw new NotSupportedException();
        public bool Connected => true;
        public Exception LastException => null;
        public string DefaultDocumentType => "cmis:document";
        public string DefaultFolderType => "cmis:folder";
        public bool PwcUpdatable => true;
        public void RegisterSession(string SessionId) => throw new NotSupportedException();
        public bool DeRegisterSession(string SessionId) => throw new NotSupportedException();
        public string GetChangeToken(string objectId) => throw new NotSupportedException();
        public void CheckOut(string objectId, ref string pwcObjectId, ref bool contentCopied, ref Exception ex) => throw new NotSupportedException();
        public void CheckIn(string pwcObjectId, bool resultAsVersionSeriesId, ref string objectID, ref Exception ex, Stream contentStream = null, string resourceName = null, Dictionary<string, cmisProperty> properties = null, string comment = null, bool isMajor = true) => throw new NotSupportedException();
        public void CancelCheckOut(ref string pwcObjectId, bool getVersionSeriesId) => throw new NotSupportedException();
        public List<string> SearchVersionSeriesIds(string keyWord, int maxItems, int skipCount, ref bool hasMoreItems) => throw new NotSupportedException();
        public Hashtable GetUpdatableProperties(string typeId, CmisObjectModel.Core.enumUpdatability updatability) => throw new NotSupportedException();
        public void UpdateProperties(string objectId, string changeToken, cmisPropertiesType properties, ref Exception exc) => throw new NotSupportedException();
        public void UpdateProperties(string objectId, string changeToken, Dictionary<string, cmisProperty> properties, ref Exception exc) => throw new NotSupportedException();
        public void DeleteContentStream(string ObjectId, string changeToken, ref Exception exc) => throw new NotSupportedException();
    }

    public class ResProvCmisTests : IDisposable
    {
        private readonly string _root = Path.Combine(Path.GetTempPath(), "cmisrepo-" + Guid.NewGuid().ToString("N"));
        public void Dispose() { if (Directory.Exists(_root)) Directory.Delete(_root, true); }

        [Fact]
        public void CmisProviderCreatesStoresReadsAndDeletesADocument()
        {
            var provider = ResProvFactory.ResourceProvider("cmisJson");
            provider.ResourceClient = new FolderRepositoryClient(_root);
            string objectId = null, container = "P6\\2024", name = "claim.txt";
            Exception exc = null;

            provider.CreateResource("client1", ref objectId, ref container, ref name, enumFileExistHandling.ReturnExistingIfAlreadyExist, ref exc);
            Assert.False(string.IsNullOrEmpty(objectId));
            using (var content = new MemoryStream(Encoding.UTF8.GetBytes("claim 1")))
                provider.Store(0, content, name, "client1", true, ref objectId, ref container, ref name, enumFileExistHandling.ReturnExistingIfAlreadyExist, ref exc);
            Assert.Null(exc);

            using (var reader = new StreamReader(provider.GetFileAsStream("client1", objectId, container, name)))
                Assert.Equal("claim 1", reader.ReadToEnd());
            var info = provider.GetFileInfo("client1", objectId, container, name);
            Assert.Equal(7, info.Filesize);
            Assert.Equal("claim.txt", info.Filename);

            using (var part = new StreamReader(provider.GetFileAsStream("client1", objectId, container, name, 2, 3)))
                Assert.Equal("im ", part.ReadToEnd());

            provider.Delete(container, name, "client1", objectId);
            Assert.Null(provider.GetFileAsStream("client1", objectId, container, name));
        }

        [Fact]
        public void ErrorIfAlreadyExistRefusesAnExistingDocument()
        {
            var provider = ResProvFactory.ResourceProvider("cmisAtom");
            provider.ResourceClient = new FolderRepositoryClient(_root);
            string objectId = null, container = "A", name = "a.txt";
            Exception exc = null;
            provider.CreateResource("c", ref objectId, ref container, ref name, enumFileExistHandling.ErrorIfAlreadyExist, ref exc);
            Assert.Throws<Exception>(() => provider.CreateResource("c", ref objectId, ref container, ref name, enumFileExistHandling.ErrorIfAlreadyExist, ref exc));
        }

        [Fact]
        public void ErrorIfAlreadyExistStoresANewDocument()
        {
            var provider = ResProvFactory.ResourceProvider("cmisAtom");
            provider.ResourceClient = new FolderRepositoryClient(_root);
            string objectId = null, container = "A", name = "new.txt";
            Exception exc = null;
            provider.CreateResource("c", ref objectId, ref container, ref name, enumFileExistHandling.ErrorIfAlreadyExist, ref exc);
            using (var content = new MemoryStream(Encoding.UTF8.GetBytes("new")))
                provider.Store(0, content, name, "c", true, ref objectId, ref container, ref name, enumFileExistHandling.ErrorIfAlreadyExist, ref exc);
            Assert.Null(exc);
            using (var reader = new StreamReader(provider.GetFileAsStream("c", objectId, container, name)))
                Assert.Equal("new", reader.ReadToEnd());
        }
    }
}
