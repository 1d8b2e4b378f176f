/*
 * Plain field holder for a file's name, size and two timestamps.
 */
namespace Lib03 {
    public class FileInfo {
        public System.DateTime CreationDate;
        public System.DateTime LastModificationDate;
        public long Filesize;
        public string Filename;
    }
}
