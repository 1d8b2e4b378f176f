using System;
using System.IO;
using Lib03;
using PatConstants;
using Xunit;

namespace Lib03.Tests
{
    public class ResProvFileTests : IDisposable
    {
        private readonly string _root = Path.Combine(Path.GetTempPath(), "lib03-" + Guid.NewGuid().ToString("N"));

        public ResProvFileTests() => Directory.CreateDirectory(_root);
        public void Dispose() => Directory.Delete(_root, true);

        private IResourceProvider NewFileProvider()
        {
            var provider = ResProvFactory.ResourceProvider("file");
            provider.SetStorageParams("S1", "INT", null, null, _root);
            return provider;
        }

        private string LocalFile(string name, string text)
        {
            var path = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + "-" + name);
            File.WriteAllText(path, text);
            return path;
        }

        [Fact]
        public void FileProviderStoresLoadsAndDeletes()
        {
            var provider = NewFileProvider();
            Assert.IsType<ResProvFile>(provider);
            string container = "2024", name = "letter.txt";
            Exception exc = null;

            Assert.True(provider.Store(0, LocalFile("letter.txt", "hello"), ref container, ref name, enumFileExistHandling.OverwriteIfExists, ref exc));
            Assert.Null(exc);
            Assert.Equal("hello", File.ReadAllText(Path.Combine(_root, "2024", "letter.txt")));

            bool? available = null;
            provider.Load(0, container, name, null, (sender, ok) => available = ok);
            Assert.True(available);

            provider.Delete(container, name);
            Assert.False(provider.IsAvailable(container, name));
        }

        [Fact]
        public void FullPathRefusesContainersLeavingTheStorageFolder()
        {
            var provider = NewFileProvider();
            string container = Path.Combine("..", "outside"), name = "x.txt";
            Exception exc = null;
            Assert.Throws<ArgumentException>(() => provider.CreateResource(ref container, ref name, enumFileExistHandling.OverwriteIfExists, ref exc));

            container = Path.Combine("a", "..", "b");
            Assert.True(provider.CreateResource(ref container, ref name, enumFileExistHandling.OverwriteIfExists, ref exc));
            Assert.True(File.Exists(Path.Combine(_root, "b", "x.txt")));
        }

        [Fact]
        public void ErrorIfExistsKeepsTheExistingFile()
        {
            var provider = NewFileProvider();
            string container = "c", name = "once.txt";
            Exception exc = null;
            Assert.True(provider.CreateResource(ref container, ref name, enumFileExistHandling.ErrorIfExists, ref exc));
            Assert.False(provider.CreateResource(ref container, ref name, enumFileExistHandling.ErrorIfExists, ref exc));
            Assert.IsAssignableFrom<IOException>(exc);
        }

        [Fact]
        public void AppendIfExistsAddsTheStreamToTheResource()
        {
            var provider = NewFileProvider();
            string container = "log", name = "all.txt", objectId = null;
            Exception exc = null;
            provider.CreateResource(ref container, ref name, enumFileExistHandling.OverwriteIfExists, ref exc);
            foreach (var part in new[] { "ab", "cd" })
                using (var chunk = new MemoryStream(System.Text.Encoding.ASCII.GetBytes(part)))
                    provider.Store(0, chunk, "chunk", null, false, ref objectId, ref container, ref name, enumFileExistHandling.AppendIfExists, ref exc);
            Assert.Null(exc);
            Assert.Equal("abcd", File.ReadAllText(Path.Combine(_root, "log", "all.txt")));
        }

        [Fact]
        public void StreamStoreCreatesTheFolderAndReportsSuccess()
        {
            var provider = NewFileProvider();
            string container = "new", name = "s.txt", objectId = null;
            Exception exc = null;
            using (var content = new MemoryStream(System.Text.Encoding.ASCII.GetBytes("data")))
                Assert.True(provider.Store(0, content, "upload", null, true, ref objectId, ref container, ref name, enumFileExistHandling.OverwriteIfExists, ref exc));
            Assert.Null(exc);
            Assert.Equal("data", File.ReadAllText(Path.Combine(_root, "new", "s.txt")));
        }

        [Fact]
        public void UnknownProtocolGivesNoProvider()
        {
            Assert.Null(ResProvFactory.ResourceProvider("gopher"));
            Assert.IsType<ResProvCMIS>(ResProvFactory.ResourceProvider("cmisAtom"));
        }
    }
}
