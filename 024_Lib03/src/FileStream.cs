/*
 * Pairs a resource name with an optional in-memory byte stream, both set only at construction and
 * exposed read-only; the parameterless constructor leaves both null.
 */
namespace Lib03 {
    public class FileStream {
        private System.IO.MemoryStream _data;
        private string _resourceName;
        public FileStream() {
        }
        /// <summary>
        /// A null or empty byte array gives a null Data rather than an empty stream.
        /// </summary>
        public FileStream(string resourceName, byte[] data) : 
                this(resourceName, ((data == null) 
                            || (data.Length == 0)) ? null : new System.IO.MemoryStream(data)) {
        }
        public FileStream(string resourceName, System.IO.MemoryStream data) {
            this._data = data;
            this._resourceName = resourceName;
        }
        public System.IO.MemoryStream Data {
            get {
                return this._data;
            }
        }
        /// <summary>
        ///     畫面上顯示的檔名不包括路徑
        /// </summary>
        public string ResourceName {
            get {
                return this._resourceName;
            }
        }
    }
}
