// Stand-in for WordPressPCL's client (the real library is not served): the REST routes the
// callers use (media, posts and custom post types with meta queries, users, JWT login), answered
// from a site kept in a folder (<temp>/wordpress-standin/<site>/).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading.Tasks;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using WordPressPCL.Models;

namespace WordPressPCL
{
    public class WordPressClient
    {
        internal readonly Client.Site Site;
        private string _token;

        public WordPressClient(string wordPressUri, string defaultPath = "wp/v2/")
        {
            WordPressUri = wordPressUri;
            Site = Client.Site.Open(wordPressUri);
            Media = new Client.Media(this);
            Users = new Client.Users(this);
            CustomRequest = new Client.CustomRequest(this);
        }

        public WordPressClient(Uri wordPressUri, string defaultPath = "wp/v2/") : this(wordPressUri.AbsoluteUri, defaultPath) { }

        public string WordPressUri { get; }
        public AuthMethod AuthMethod { get; set; }
        public Client.Media Media { get; }
        public Client.Users Users { get; }
        public Client.CustomRequest CustomRequest { get; }

        internal User CurrentUser { get; private set; }

        /// <summary>Logs in: a user is created on its first login.</summary>
        public Task RequestJWToken(string username, string password)
        {
            if (string.IsNullOrEmpty(username) || string.IsNullOrEmpty(password)) throw new UnauthorizedAccessException("Invalid credentials.");
            CurrentUser = Site.User(username);
            _token = Guid.NewGuid().ToString("N");
            return Task.CompletedTask;
        }

        public Task<bool> IsValidJWToken() => Task.FromResult(_token != null);

        public string GetToken() => _token;

        public void Logout()
        {
            _token = null;
            CurrentUser = null;
        }

        internal void Authorize()
        {
            if (_token == null) throw new UnauthorizedAccessException("Not logged in.");
        }
    }
}

namespace WordPressPCL.Client
{
    /// <summary>The site's items, one JSON file each, in folders per collection (media, posts, ...).</summary>
    internal class Site
    {
        /// <summary>
        /// The meta keys the site registers for the REST API (single string values, as the
        /// telteria plugin's callers read and write them). A registered key always comes back in
        /// an item's meta, "" where the item has no value; a key not registered is not stored.
        /// </summary>
        private static readonly string[] _registeredMeta = { "telteria_id", "telteria_type", "clientid", "expirationdate", "keyreferences", "datareferences" };
        private static readonly object _sync = new object();
        private readonly string _root;

        private Site(string root) { _root = root; }

        public static Site Open(string uri)
        {
            var name = string.Concat(uri.Select(c => char.IsLetterOrDigit(c) || c == '.' || c == '-' ? c : '_'));
            var root = Path.Combine(Path.GetTempPath(), "wordpress-standin", name);
            Directory.CreateDirectory(root);
            return new Site(root);
        }

        public string MediaFile(int id) => Path.Combine(_root, "media", id + ".bin");

        public User User(string userName)
        {
            lock (_sync)
            {
                var users = Read<User>("users").ToList();
                var user = users.FirstOrDefault(u => u.UserName == userName);
                if (user == null)
                {
                    user = new User { Id = NextId(), UserName = userName, Name = userName };
                    Write("users", user.Id, user);
                }
                return user;
            }
        }

        /// <summary>The item's meta as the REST API answers it: every registered key, "" where unset.</summary>
        public static JObject WithMeta(JObject item)
        {
            var stored = item["Meta"] as JObject;
            var meta = new JObject();
            foreach (var key in _registeredMeta)
            {
                var value = stored?[key];
                meta[key] = value == null || value.Type == JTokenType.Null ? "" : value;
            }
            item["Meta"] = meta;
            return item;
        }

        public int NextId()
        {
            lock (_sync)
            {
                var file = Path.Combine(_root, "next-id");
                int id = File.Exists(file) ? int.Parse(File.ReadAllText(file)) : 1;
                File.WriteAllText(file, (id + 1).ToString());
                return id;
            }
        }

        public IEnumerable<T> Read<T>(string collection)
        {
            lock (_sync)
            {
                var folder = Path.Combine(_root, collection);
                if (!Directory.Exists(folder)) return new List<T>();
                return Directory.GetFiles(folder, "*.json").Select(f => JsonConvert.DeserializeObject<T>(File.ReadAllText(f))).ToList();
            }
        }

        public T Read<T>(string collection, int id) where T : class
        {
            lock (_sync)
            {
                var file = Path.Combine(_root, collection, id + ".json");
                return File.Exists(file) ? JsonConvert.DeserializeObject<T>(File.ReadAllText(file)) : null;
            }
        }

        public void Write(string collection, int id, object item)
        {
            lock (_sync)
            {
                Directory.CreateDirectory(Path.Combine(_root, collection));
                File.WriteAllText(Path.Combine(_root, collection, id + ".json"), JsonConvert.SerializeObject(item));
            }
        }

        public bool Delete(string collection, int id)
        {
            lock (_sync)
            {
                var file = Path.Combine(_root, collection, id + ".json");
                if (!File.Exists(file)) return false;
                File.Delete(file);
                var data = Path.Combine(_root, collection, id + ".bin");
                if (File.Exists(data)) File.Delete(data);
                return true;
            }
        }
    }

    public class Media
    {
        private readonly WordPressClient _client;
        internal Media(WordPressClient client) { _client = client; }

        public Task<MediaItem> Create(Stream fileStream, string filename)
        {
            _client.Authorize();
            var id = _client.Site.NextId();
            Directory.CreateDirectory(Path.GetDirectoryName(_client.Site.MediaFile(id)));
            using (var target = File.Create(_client.Site.MediaFile(id))) fileStream.CopyTo(target);
            var now = DateTime.UtcNow;
            var item = new MediaItem
            {
                Id = id, Author = _client.CurrentUser.Id, Date = now, DateGmt = now, Modified = now, ModifiedGmt = now,
                Title = new Title(Path.GetFileNameWithoutExtension(filename)), MimeType = System.Web.MimeMapping.GetMimeMapping(filename),
                MediaType = System.Web.MimeMapping.GetMimeMapping(filename).StartsWith("image/") ? MediaType.Image : MediaType.File,
                SourceUrl = new Uri(_client.Site.MediaFile(id)).AbsoluteUri,
                MediaDetails = new MediaDetails { File = filename, FileSize = new FileInfo(_client.Site.MediaFile(id)).Length }
            };
            _client.Site.Write("media", id, item);
            return Task.FromResult(item);
        }

        public Task<MediaItem> Update(MediaItem item)
        {
            _client.Authorize();
            if (_client.Site.Read<MediaItem>("media", item.Id) == null) throw new FileNotFoundException("No media item " + item.Id);
            item.Modified = item.ModifiedGmt = DateTime.UtcNow;
            _client.Site.Write("media", item.Id, item);
            return Task.FromResult(item);
        }

        public Task<bool> Delete(int id)
        {
            _client.Authorize();
            return Task.FromResult(_client.Site.Delete("media", id));
        }
    }

    public class Users
    {
        private readonly WordPressClient _client;
        internal Users(WordPressClient client) { _client = client; }

        public Task<User> GetCurrentUser()
        {
            _client.Authorize();
            return Task.FromResult(_client.CurrentUser);
        }

        public Task<User> GetByID(object id, bool embed = false, bool useAuth = false)
        {
            var userId = Convert.ToInt32(id);
            return Task.FromResult(_client.Site.Read<User>("users").FirstOrDefault(u => u.Id == userId));
        }
    }

    /// <summary>
    /// Routes "wp/v2/{collection}[/{id}][?meta_key=..&amp;meta_value=..]" on the site's items.
    /// </summary>
    public class CustomRequest
    {
        private readonly WordPressClient _client;
        internal CustomRequest(WordPressClient client) { _client = client; }

        private static (string collection, int? id, Dictionary<string, string> query) Parse(string route)
        {
            var parts = route.Split(new[] { '?' }, 2);
            var path = parts[0].Trim('/').Split('/');
            var query = parts.Length > 1
                ? parts[1].Split('&').Select(p => p.Split(new[] { '=' }, 2)).ToDictionary(p => Uri.UnescapeDataString(p[0]), p => p.Length > 1 ? Uri.UnescapeDataString(p[1]) : "")
                : new Dictionary<string, string>();
            int id;
            bool hasId = int.TryParse(path[path.Length - 1], out id);
            var collection = hasId ? path[path.Length - 2] : path[path.Length - 1];
            return (collection, hasId ? id : (int?)null, query);
        }

        public Task<T> Get<T>(string route, bool embed = false, bool useAuth = true)
        {
            if (useAuth) _client.Authorize();
            var (collection, id, query) = Parse(route);
            var items = _client.Site.Read<JObject>(collection).Select(Site.WithMeta).Where(item =>
                (!id.HasValue || (int)item["Id"] == id.Value) &&
                (!query.TryGetValue("meta_key", out var key) || (string)item["Meta"]?[key] == (query.TryGetValue("meta_value", out var value) ? value : null)));
            var array = new JArray(items);
            var result = typeof(System.Collections.IEnumerable).IsAssignableFrom(typeof(T)) ? array.ToObject<T>() : (array.Count == 0 ? default(T) : array[0].ToObject<T>());
            return Task.FromResult(result);
        }

        public Task<TOut> Create<TIn, TOut>(string route, TIn postObject, bool useAuth = true)
        {
            if (useAuth) _client.Authorize();
            var (collection, _, _) = Parse(route);
            var item = Site.WithMeta(JObject.FromObject(postObject));
            var id = _client.Site.NextId();
            var now = DateTime.UtcNow;
            item["Id"] = id;
            item["Author"] = _client.CurrentUser?.Id ?? 0;
            item["Date"] = item["DateGmt"] = item["Modified"] = item["ModifiedGmt"] = now;
            item["Type"] = collection;
            _client.Site.Write(collection, id, item);
            return Task.FromResult(item.ToObject<TOut>());
        }

        public Task<TOut> Update<TIn, TOut>(string route, TIn postObject, bool useAuth = true)
        {
            if (useAuth) _client.Authorize();
            var (collection, id, _) = Parse(route);
            var existing = id.HasValue ? _client.Site.Read<JObject>(collection, id.Value) : null;
            if (existing == null) throw new FileNotFoundException("No item at " + route);
            var item = Site.WithMeta(JObject.FromObject(postObject));
            item["Id"] = id.Value;
            item["Author"] = existing["Author"];
            item["Date"] = existing["Date"]; item["DateGmt"] = existing["DateGmt"];
            item["Modified"] = item["ModifiedGmt"] = DateTime.UtcNow;
            item["Type"] = collection;
            _client.Site.Write(collection, id.Value, item);
            return Task.FromResult(item.ToObject<TOut>());
        }

        public Task<bool> Delete(string route, bool useAuth = true)
        {
            if (useAuth) _client.Authorize();
            var (collection, id, _) = Parse(route);
            return Task.FromResult(id.HasValue && _client.Site.Delete(collection, id.Value));
        }
    }
}
