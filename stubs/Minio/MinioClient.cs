// Stand-in for the Minio 4.x client (the real library is not served): an S3 store with
// versioned buckets, object tags and metadata kept in a folder of its own
// (<temp>/minio-standin/<endpoint>/<bucket>/<object>/<version>.bin|.xml).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reactive.Linq;
using System.Threading;
using System.Threading.Tasks;
using System.Xml.Linq;
using Minio.DataModel;
using Minio.DataModel.Tags;
using Minio.Exceptions;

namespace Minio
{
    public class MinioClient : IDisposable
    {
        private static readonly object _sync = new object();
        private string _endpoint;
        private string _root;
        private long _sequence;

        public MinioClient WithEndpoint(string endpoint) { _endpoint = endpoint; return this; }
        public MinioClient WithCredentials(string accessKey, string secretKey) { return this; }
        public MinioClient WithSSL(bool secure = true) { return this; }
        public MinioClient WithTimeout(int timeout) { return this; }

        public MinioClient Build()
        {
            if (string.IsNullOrEmpty(_endpoint)) throw new MinioException("Endpoint is missing.");
            var safe = string.Concat(_endpoint.Select(c => char.IsLetterOrDigit(c) || c == '.' || c == '-' ? c : '_'));
            _root = Path.Combine(Path.GetTempPath(), "minio-standin", safe);
            Directory.CreateDirectory(_root);
            return this;
        }

        public void Dispose() { }

        #region storage
        private string BucketPath(string bucket)
        {
            var path = Path.Combine(_root, bucket ?? string.Empty);
            if (string.IsNullOrEmpty(bucket) || !Directory.Exists(path)) throw new BucketNotFoundException(bucket);
            return path;
        }

        private string ObjectPath(string bucket, string obj) => Path.Combine(BucketPath(bucket), Uri.EscapeDataString(obj ?? string.Empty));

        private XElement BucketConfig(string bucket) => XElement.Load(Path.Combine(BucketPath(bucket), ".bucket.xml"));

        private bool VersioningEnabled(string bucket) => (string)BucketConfig(bucket).Attribute("versioning") == "Enabled";

        private class Version
        {
            public string Id; public long Sequence; public DateTime LastModified; public bool DeleteMarker;
            public string ContentType; public Dictionary<string, string> Tags = new Dictionary<string, string>();
            public string Folder; public string Key;
            public string DataFile => Path.Combine(Folder, Id + ".bin");
        }

        private IEnumerable<Version> Versions(string bucket, string obj)
        {
            var folder = ObjectPath(bucket, obj);
            if (!Directory.Exists(folder)) return Enumerable.Empty<Version>();
            return Directory.GetFiles(folder, "*.xml").Select(f =>
            {
                var element = XElement.Load(f);
                return new Version
                {
                    Id = Path.GetFileNameWithoutExtension(f), Folder = folder, Key = obj,
                    Sequence = (long)element.Attribute("seq"),
                    LastModified = DateTime.Parse((string)element.Attribute("modified"), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind),
                    DeleteMarker = (bool)element.Attribute("deleteMarker"),
                    ContentType = (string)element.Attribute("contentType"),
                    Tags = element.Elements("tag").ToDictionary(t => (string)t.Attribute("key"), t => t.Value)
                };
            }).OrderByDescending(v => v.Sequence);
        }

        private Version Find(string bucket, string obj, string versionId)
        {
            var versions = Versions(bucket, obj);
            var version = string.IsNullOrEmpty(versionId) ? versions.FirstOrDefault() : versions.FirstOrDefault(v => v.Id == versionId);
            if (version == null || (string.IsNullOrEmpty(versionId) && version.DeleteMarker)) throw new ObjectNotFoundException(obj);
            return version;
        }

        private void Save(Version version)
        {
            new XElement("version",
                new XAttribute("seq", version.Sequence),
                new XAttribute("modified", version.LastModified.ToString("o", CultureInfo.InvariantCulture)),
                new XAttribute("deleteMarker", version.DeleteMarker),
                new XAttribute("contentType", version.ContentType ?? "application/octet-stream"),
                version.Tags.Select(kv => new XElement("tag", new XAttribute("key", kv.Key), kv.Value)))
                .Save(Path.Combine(version.Folder, version.Id + ".xml"));
        }

        private Version NewVersion(string bucket, string obj)
        {
            var folder = ObjectPath(bucket, obj);
            Directory.CreateDirectory(folder);
            var id = VersioningEnabled(bucket) ? Guid.NewGuid().ToString("N") : "null";
            var seq = Math.Max(DateTime.UtcNow.Ticks, Interlocked.Increment(ref _sequence));
            var last = Versions(bucket, obj).FirstOrDefault();
            if (last != null && last.Sequence >= seq) seq = last.Sequence + 1;
            _sequence = seq;
            return new Version { Id = id, Folder = folder, Key = obj, Sequence = seq, LastModified = DateTime.UtcNow };
        }

        private static ObjectStat ToStat(Version version) => new ObjectStat
        {
            ObjectName = version.Key, VersionId = version.Id, DeleteMarker = version.DeleteMarker, LastModified = version.LastModified,
            ContentType = version.ContentType, Size = version.DeleteMarker || !File.Exists(version.DataFile) ? 0 : new FileInfo(version.DataFile).Length,
            ETag = version.Sequence.ToString("x", CultureInfo.InvariantCulture)
        };

        private static Task Run(Action action, CancellationToken ct) => Task.Run(() => { lock (_sync) action(); }, ct);
        private static Task<T> Run<T>(Func<T> func, CancellationToken ct) => Task.Run(() => { lock (_sync) return func(); }, ct);
        #endregion

        public Task<bool> BucketExistsAsync(BucketExistsArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() => !string.IsNullOrEmpty(args.BucketName) && File.Exists(Path.Combine(_root, args.BucketName, ".bucket.xml")), cancellationToken);

        public Task MakeBucketAsync(MakeBucketArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() =>
            {
                var path = Path.Combine(_root, args.BucketName);
                if (File.Exists(Path.Combine(path, ".bucket.xml"))) throw new MinioException($"Bucket '{args.BucketName}' already exists.");
                Directory.CreateDirectory(path);
                new XElement("bucket", new XAttribute("versioning", args.ObjectLock ? "Enabled" : ""), new XAttribute("objectLock", args.ObjectLock))
                    .Save(Path.Combine(path, ".bucket.xml"));
            }, cancellationToken);

        public Task<VersioningConfiguration> GetVersioningAsync(GetVersioningArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() => new VersioningConfiguration { Status = (string)BucketConfig(args.BucketName).Attribute("versioning") }, cancellationToken);

        public Task SetVersioningAsync(SetVersioningArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() =>
            {
                var config = BucketConfig(args.BucketName);
                config.SetAttributeValue("versioning", args.Status);
                config.Save(Path.Combine(BucketPath(args.BucketName), ".bucket.xml"));
            }, cancellationToken);

        public Task PutObjectAsync(PutObjectArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() =>
            {
                var version = NewVersion(args.BucketName, args.ObjectName);
                version.ContentType = args.ContentType;
                version.Tags = args.Tagging?.GetTags() ?? new Dictionary<string, string>();
                using (var target = File.Create(version.DataFile))
                {
                    if (args.Size >= 0)
                    {
                        var buffer = new byte[81920];
                        long left = args.Size;
                        int read;
                        while (left > 0 && (read = args.Data.Read(buffer, 0, (int)Math.Min(buffer.Length, left))) > 0) { target.Write(buffer, 0, read); left -= read; }
                    }
                    else args.Data?.CopyTo(target);
                }
                Save(version);
            }, cancellationToken);

        public Task<ObjectStat> StatObjectAsync(StatObjectArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() => ToStat(Find(args.BucketName, args.ObjectName, args.VersionId)), cancellationToken);

        public Task<ObjectStat> GetObjectAsync(GetObjectArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() =>
            {
                var version = Find(args.BucketName, args.ObjectName, args.VersionId);
                if (version.DeleteMarker) throw new ObjectNotFoundException(args.ObjectName);
                using (var data = File.OpenRead(version.DataFile)) args.Callback?.Invoke(data);
                return ToStat(version);
            }, cancellationToken);

        public Task RemoveObjectAsync(RemoveObjectArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() =>
            {
                if (!string.IsNullOrEmpty(args.VersionId))
                {
                    var version = Versions(args.BucketName, args.ObjectName).FirstOrDefault(x => x.Id == args.VersionId);
                    if (version == null) return;
                    File.Delete(version.DataFile);
                    File.Delete(Path.Combine(version.Folder, version.Id + ".xml"));
                }
                else if (VersioningEnabled(args.BucketName))
                {
                    var marker = NewVersion(args.BucketName, args.ObjectName);
                    marker.DeleteMarker = true;
                    Save(marker);
                }
                else
                {
                    var folder = ObjectPath(args.BucketName, args.ObjectName);
                    if (Directory.Exists(folder)) Directory.Delete(folder, true);
                }
            }, cancellationToken);

        public Task CopyObjectAsync(CopyObjectArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() =>
            {
                var source = Find(args.Source.BucketName, args.Source.ObjectName, args.Source.VersionId);
                var version = NewVersion(args.BucketName, args.ObjectName ?? args.Source.ObjectName);
                version.ContentType = source.ContentType;
                version.Tags = args.ReplaceTags || args.Tagging != null ? (args.Tagging?.GetTags() ?? new Dictionary<string, string>()) : new Dictionary<string, string>(source.Tags);
                File.Copy(source.DataFile, version.DataFile, true);
                Save(version);
            }, cancellationToken);

        public Task SetObjectTagsAsync(SetObjectTagsArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() =>
            {
                var version = Find(args.BucketName, args.ObjectName, args.VersionId);
                version.Tags = args.Tagging?.GetTags() ?? new Dictionary<string, string>();
                Save(version);
            }, cancellationToken);

        public Task<Tagging> GetObjectTagsAsync(GetObjectTagsArgs args, CancellationToken cancellationToken = default(CancellationToken)) =>
            Run(() => new Tagging(Find(args.BucketName, args.ObjectName, args.VersionId).Tags, true), cancellationToken);

        public IObservable<Item> ListObjectsAsync(ListObjectsArgs args, CancellationToken cancellationToken = default(CancellationToken))
        {
            return Observable.Defer(() =>
            {
                List<Item> items;
                lock (_sync)
                {
                    var bucket = BucketPath(args.BucketName);
                    items = Directory.GetDirectories(bucket)
                        .Select(d => Uri.UnescapeDataString(Path.GetFileName(d)))
                        .Where(key => string.IsNullOrEmpty(args.Prefix) || key.StartsWith(args.Prefix, StringComparison.Ordinal))
                        .SelectMany(key =>
                        {
                            var versions = Versions(args.BucketName, key).ToList();
                            var visible = args.Versions ? versions.Where(v => !v.DeleteMarker) : versions.Take(1).Where(v => !v.DeleteMarker);
                            return visible.Select(v => new Item
                            {
                                Key = key, VersionId = v.Id, IsLatest = v == versions[0], LastModifiedDateTime = v.LastModified,
                                Size = (ulong)ToStat(v).Size, ETag = ToStat(v).ETag
                            });
                        }).ToList();
                }
                return items.ToObservable();
            });
        }
    }
}
