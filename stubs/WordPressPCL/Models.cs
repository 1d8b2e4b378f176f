// Stand-in for WordPressPCL's models (the real library is not served): posts, media items and
// users with the fields the callers read and write.
using System;

namespace WordPressPCL.Models
{
    public enum AuthMethod { Bearer, JWT }

    public enum MediaType { Image, File }

    public enum Status { Publish = 0, Private = 1, Future = 2, Draft = 3, Pending = 4, Trash = 5 }

    public class RenderedRawBase
    {
        public RenderedRawBase() { }
        public RenderedRawBase(string raw) { Raw = raw; }
        public RenderedRawBase(string raw, string rendered) { Raw = raw; Rendered = rendered; }
        public string Raw { get; set; }
        public string Rendered { get; set; }
    }

    public class Title : RenderedRawBase
    {
        public Title() { }
        public Title(string raw) : base(raw) { }
        public Title(string raw, string rendered) : base(raw, rendered) { }
    }

    public class Content : RenderedRawBase
    {
        public Content() { }
        public Content(string raw) : base(raw) { }
        public Content(string raw, string rendered) : base(raw, rendered) { }
    }

    public class Caption : RenderedRawBase
    {
        public Caption() { }
        public Caption(string raw) : base(raw) { }
        public Caption(string raw, string rendered) : base(raw, rendered) { }
    }

    public class Description : RenderedRawBase
    {
        public Description() { }
        public Description(string raw) : base(raw) { }
        public Description(string raw, string rendered) : base(raw, rendered) { }
    }

    public class MediaDetails
    {
        public int Width { get; set; }
        public int Height { get; set; }
        public string File { get; set; }
        public long FileSize { get; set; }
    }

    public abstract class Base
    {
        public int Id { get; set; }
        public int Author { get; set; }
        public DateTime Date { get; set; }
        public DateTime DateGmt { get; set; }
        public DateTime Modified { get; set; }
        public DateTime ModifiedGmt { get; set; }
        public Title Title { get; set; }
        /// <summary>The item's meta fields, read back as a dictionary of key and value.</summary>
        [Newtonsoft.Json.JsonConverter(typeof(MetaConverter))]
        public dynamic Meta { get; set; }
        public string Link { get; set; }
    }

    /// <summary>Reads the REST API's meta object ({} or [] when empty) into a Dictionary(Of String, Object).</summary>
    internal class MetaConverter : Newtonsoft.Json.JsonConverter
    {
        public override bool CanConvert(Type objectType) => true;

        public override bool CanWrite => false;

        public override object ReadJson(Newtonsoft.Json.JsonReader reader, Type objectType, object existingValue, Newtonsoft.Json.JsonSerializer serializer)
        {
            var token = Newtonsoft.Json.Linq.JToken.Load(reader);
            if (token.Type == Newtonsoft.Json.Linq.JTokenType.Null) return null;
            var meta = new System.Collections.Generic.Dictionary<string, object>();
            if (token is Newtonsoft.Json.Linq.JObject obj)
                foreach (var property in obj.Properties())
                    meta[property.Name] = property.Value is Newtonsoft.Json.Linq.JValue value ? value.Value : property.Value.ToObject<object>();
            return meta;
        }

        public override void WriteJson(Newtonsoft.Json.JsonWriter writer, object value, Newtonsoft.Json.JsonSerializer serializer) => throw new NotSupportedException();
    }

    public class Post : Base
    {
        public Content Content { get; set; }
        public Status Status { get; set; }
        public string Type { get; set; }
    }

    public class MediaItem : Base
    {
        public Caption Caption { get; set; }
        public Description Description { get; set; }
        public MediaDetails MediaDetails { get; set; }
        public string MimeType { get; set; }
        public MediaType MediaType { get; set; }
        public string SourceUrl { get; set; }
    }

    public class User
    {
        public int Id { get; set; }
        public string Name { get; set; }
        public string UserName { get; set; }
    }
}
