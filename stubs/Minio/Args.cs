// Stand-in for the Minio 4.x argument builders (the real library is not served): each With...
// call records a value and returns the same instance.
using System;
using System.IO;
using Minio.DataModel.Tags;

namespace Minio
{
    public abstract class RequestArgs { }

    public abstract class BucketArgs<T> : RequestArgs where T : BucketArgs<T>
    {
        internal string BucketName { get; private set; }
        public T WithBucket(string bucket) { BucketName = bucket; return (T)this; }
    }

    public abstract class ObjectArgs<T> : BucketArgs<T> where T : ObjectArgs<T>
    {
        internal string ObjectName { get; private set; }
        public T WithObject(string obj) { ObjectName = obj; return (T)this; }
    }

    public abstract class ObjectVersionArgs<T> : ObjectArgs<T> where T : ObjectVersionArgs<T>
    {
        internal string VersionId { get; private set; }
        public T WithVersionId(string versionId) { VersionId = versionId; return (T)this; }
    }

    public class BucketExistsArgs : BucketArgs<BucketExistsArgs> { }

    public class MakeBucketArgs : BucketArgs<MakeBucketArgs>
    {
        internal bool ObjectLock { get; private set; }
        public MakeBucketArgs WithObjectLock() { ObjectLock = true; return this; }
    }

    public class GetVersioningArgs : BucketArgs<GetVersioningArgs> { }

    public class SetVersioningArgs : BucketArgs<SetVersioningArgs>
    {
        internal string Status { get; private set; }
        public SetVersioningArgs WithVersioningEnabled() { Status = "Enabled"; return this; }
        public SetVersioningArgs WithVersioningSuspended() { Status = "Suspended"; return this; }
    }

    public class PutObjectArgs : ObjectVersionArgs<PutObjectArgs>
    {
        internal Stream Data { get; private set; }
        internal long Size { get; private set; } = -1;
        internal Tagging Tagging { get; private set; }
        internal string ContentType { get; private set; }
        public PutObjectArgs WithStreamData(Stream data) { Data = data; return this; }
        public PutObjectArgs WithObjectSize(long size) { Size = size; return this; }
        public PutObjectArgs WithTagging(Tagging tagging) { Tagging = tagging; return this; }
        public PutObjectArgs WithContentType(string contentType) { ContentType = contentType; return this; }
    }

    public class StatObjectArgs : ObjectVersionArgs<StatObjectArgs> { }

    public class GetObjectArgs : ObjectVersionArgs<GetObjectArgs>
    {
        internal Action<Stream> Callback { get; private set; }
        public GetObjectArgs WithCallbackStream(Action<Stream> callback) { Callback = callback; return this; }
    }

    public class RemoveObjectArgs : ObjectVersionArgs<RemoveObjectArgs> { }

    public class CopySourceObjectArgs : ObjectVersionArgs<CopySourceObjectArgs> { }

    public class CopyObjectArgs : ObjectVersionArgs<CopyObjectArgs>
    {
        internal CopySourceObjectArgs Source { get; private set; }
        internal Tagging Tagging { get; private set; }
        internal bool ReplaceTags { get; private set; }
        public CopyObjectArgs WithCopyObjectSource(CopySourceObjectArgs source) { Source = source; return this; }
        public CopyObjectArgs WithTagging(Tagging tagging) { Tagging = tagging; return this; }
        public CopyObjectArgs WithReplaceMetadataDirective(bool replace) { return this; }
        public CopyObjectArgs WithReplaceTagsDirective(bool replace) { ReplaceTags = replace; return this; }
    }

    public class SetObjectTagsArgs : ObjectVersionArgs<SetObjectTagsArgs>
    {
        internal Tagging Tagging { get; private set; }
        public SetObjectTagsArgs WithTagging(Tagging tagging) { Tagging = tagging; return this; }
    }

    public class GetObjectTagsArgs : ObjectVersionArgs<GetObjectTagsArgs> { }

    public class ListObjectsArgs : BucketArgs<ListObjectsArgs>
    {
        internal string Prefix { get; private set; }
        internal bool Versions { get; private set; }
        public ListObjectsArgs WithPrefix(string prefix) { Prefix = prefix; return this; }
        public ListObjectsArgs WithRecursive(bool recursive) { return this; }
        public ListObjectsArgs WithVersions(bool versions) { Versions = versions; return this; }
    }
}
