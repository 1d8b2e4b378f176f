// Stand-in for the Minio 4.x data model (the real library is not served): object metadata,
// listed items, versioning configuration and tags.
using System;
using System.Collections.Generic;
using System.Linq;

namespace Minio.DataModel
{
    public class ObjectStat
    {
        public string ObjectName { get; internal set; }
        public long Size { get; internal set; }
        public DateTime LastModified { get; internal set; }
        public string ETag { get; internal set; }
        public string ContentType { get; internal set; }
        public string VersionId { get; internal set; }
        public bool DeleteMarker { get; internal set; }
        public Dictionary<string, string> MetaData { get; internal set; } = new Dictionary<string, string>();
    }

    public class Item
    {
        public string Key { get; internal set; }
        public ulong Size { get; internal set; }
        public string ETag { get; internal set; }
        public string VersionId { get; internal set; }
        public bool IsLatest { get; internal set; }
        public bool IsDir { get; internal set; }
        public DateTime? LastModifiedDateTime { get; internal set; }
    }

    public class VersioningConfiguration
    {
        public string Status { get; internal set; }
    }
}



namespace Minio.DataModel.Tags
{
    public class Tag
    {
        public Tag() { }
        public Tag(string key, string value) { Key = key; Value = value; }
        public string Key { get; set; }
        public string Value { get; set; }
    }

    public class TagSet
    {
        public List<Tag> Tag { get; set; } = new List<Tag>();
    }

    public class Tagging
    {
        public Tagging() { TaggingSet = new TagSet(); }

        /// <summary>Tags of an object (isObjects) or a bucket.</summary>
        public Tagging(IDictionary<string, string> tags, bool isObjects)
        {
            TaggingSet = new TagSet { Tag = (tags ?? new Dictionary<string, string>()).Select(kv => new Tag(kv.Key, kv.Value)).ToList() };
        }

        public TagSet TaggingSet { get; set; }

        public Dictionary<string, string> GetTags() => TaggingSet.Tag.ToDictionary(t => t.Key, t => t.Value);
    }
}

namespace Minio.Exceptions
{
    public class MinioException : Exception
    {
        public MinioException(string message) : base(message) { }
    }

    public class BucketNotFoundException : MinioException
    {
        public BucketNotFoundException(string bucket) : base($"Bucket '{bucket}' not found.") { }
    }

    public class ObjectNotFoundException : MinioException
    {
        public ObjectNotFoundException(string obj) : base($"Object '{obj}' not found.") { }
    }
}
