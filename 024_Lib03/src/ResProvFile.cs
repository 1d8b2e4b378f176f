/*
 * Stores resources as plain files, either on a local drive or on a server share, and resolves each
 * target from the inherited server, drive, path, container and resource name fields. FullPath
 * builds the absolute target path and rejects a container or resource name that climbs above the
 * storage folder. The store, create, load, availability and delete overrides each call the
 * matching base method first and then resolve their target through FullPath. Store and
 * CreateResource make sure the target directory exists, then act on the requested existence mode:
 * overwrite, append (stream overload only), fail, or rename to a numbered alternative. Most
 * failures come back through the ref exception parameter rather than being thrown, and the rename
 * helpers write the chosen name back into _resourcename and the caller's resourceName.
 */
using Lib02;
using PatConstants;
using System;
using System.IO;
using System.Reflection;

namespace Lib03
{
    public class ResProvFile : ResourceProvider, IFileResourceProvider
    {
        #region Fields
        private string _pathCopyDestination;
        protected string[] _IDXServiceCatalogs;
        protected string _IDXServiceServer;
        protected string _logfile;

        /// <summary>
        /// HResult value that the rename helpers compare against after a failed create or copy; on
        /// a match they retry with the next numbered file name.
        /// </summary>
        private const int hResFileExists = -2147024816;

        #endregion

        #region Constructors

        public ResProvFile() : base() 
        {
        }

        #endregion

        #region Implemented Interfaces

        #region IResourceProvider
        /// <summary>
        /// Builds the absolute path of the current container and resource. With a server set it
        /// uses the UNC branch; otherwise it uses the drive branch. Example: with no server, _drive
        /// "D", _path "data", _container "c1" and _resourcename "f.txt", the result is
        /// "D:\data\c1\f.txt".
        /// </summary>
        public string FullPath()
        {
            string FullPath;
            Uri uri;
            var uriBuilder = new UriBuilder();
            uriBuilder.Scheme = Uri.UriSchemeFile;
            string Path = "";
            string relativePart = "";
            // Only container and resource name are joined here, for the escape check; _path is the
            // configured base and is not checked.
            if (!string.IsNullOrEmpty(_container))
                relativePart = System.IO.Path.Combine(relativePart, _container);
            if (!string.IsNullOrEmpty(_resourcename))
                relativePart = System.IO.Path.Combine(relativePart, _resourcename);
            // This must run before the Combine calls below, because Path.Combine discards
            // everything before a rooted segment and keeps "..", which would move the target
            // outside the base folder.
            if (!StaysBelowBase(relativePart))
                throw new ArgumentException("The container or resource name leads outside the storage folder.");
            // A file URI with a host turns into a UNC path through LocalPath. For example, server
            // "srv" and path "share\c1\f.txt" give "\\srv\share\c1\f.txt".
            if (!string.IsNullOrEmpty(_server))
            {
                // *** use the file share 
                uriBuilder.Host = _server;
                if (!string.IsNullOrEmpty(_path))
                    Path = System.IO.Path.Combine(Path, _path);
                if (!string.IsNullOrEmpty(_container))
                    Path = System.IO.Path.Combine(Path, _container);
                if (!string.IsNullOrEmpty(_resourcename))
                    Path = System.IO.Path.Combine(Path, _resourcename);

                uriBuilder.Path = Path;
                uri = uriBuilder.Uri;
                FullPath = uri.LocalPath;
            }
            else
            {
                // *** use the drive
                if (!string.IsNullOrEmpty(_drive))
                    Path = _drive.TrimEnd(System.IO.Path.VolumeSeparatorChar, System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar)
                        + System.IO.Path.VolumeSeparatorChar + System.IO.Path.DirectorySeparatorChar;
                if (!string.IsNullOrEmpty(_path))
                    Path = System.IO.Path.Combine(Path, _path);
                if (!string.IsNullOrEmpty(_container))
                    Path = System.IO.Path.Combine(Path, _container);
                if (!string.IsNullOrEmpty(_resourcename))
                    Path = System.IO.Path.Combine(Path, _resourcename);

                FullPath = Path;
            }
            // GetFullPath normalizes separators and "." segments, so callers can compare the
            // result with other full paths by plain string equality.
            return System.IO.Path.GetFullPath(FullPath);
        }

        /// <summary>
        /// Walks the relative path segment by segment and tracks the depth below the base. An empty
        /// input counts as staying below, and any rooted input fails. Example: "a/../b" goes a→1,
        /// ..→0, b→1 and returns true, while "../x" drops to -1 and returns false.
        /// </summary>
        private static bool StaysBelowBase(string relativePath)
        {
            if (string.IsNullOrEmpty(relativePath))
                return true;
            if (System.IO.Path.IsPathRooted(relativePath))
                return false;
            int depth = 0;
            foreach (string part in relativePath.Split(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar))
            {
                // Trailing spaces are trimmed before the segment is classified, so ".. " is
                // handled the same as "..".
                string segment = part.TrimEnd(' ');
                if (segment.Length == 0 || segment == ".")
                    continue;
                // Any segment made only of dots (such as "..", "...") counts as one level up;
                // single "." was skipped above.
                if (segment.TrimEnd('.').Length == 0)
                {
                    if (--depth < 0)
                        return false;
                }
                else
                    depth++;
            }
            return true;
        }

        /// <summary>
        /// Keeps the given array reference as is, so later changes to the caller's array are seen
        /// here.
        /// </summary>
        public void SetIndexServiceParams(string Server, string[] Catalogs)
        {
            _IDXServiceCatalogs = Catalogs;
            _IDXServiceServer = Server;
        }

        /// <summary>
        /// Exposes the inherited _storagePkey field directly, with no validation.
        /// </summary>
        public string StoragePkey
        {
            get { return _storagePkey; }
            set { _storagePkey = value; }
        }
        #endregion

        /// <summary>
        /// The result depends only on whether a file exists at FullPath. A directory at that path
        /// does not count as available.
        /// </summary>
        public override bool IsAvailable(string container, string resourceName)
        {
            base.IsAvailable(container, resourceName);
            string path = FullPath();
            path = System.IO.Path.GetFullPath(path);
            return System.IO.File.Exists(path);
        }

        /// <summary>
        /// Calls the delegate synchronously on the calling thread, passing whether the file exists.
        /// The file is never copied or downloaded here.
        /// </summary>
        public override void Load(int idxResource, string container, string resourceName, string[] startParams, IResourceProvider.DelegateResourceAvailable delResourceAvailable)
        {
            base.Load(idxResource, container, resourceName, startParams, delResourceAvailable);
            // *** File Exists - raise delegate and return true 
            string path = FullPath();
            path = System.IO.Path.GetFullPath(path);
            delResourceAvailable(this, System.IO.File.Exists(path));
        }

        /// <summary>
        /// Returns the first free numbered variant of the given path. Example: for "C:\d\rep.txt"
        /// it tries "C:\d\rep (1).txt", then "(2)", and so on. The counter is checked, so an
        /// unbounded run ends in an OverflowException. Directory and extension are kept.
        /// </summary>
        private string AlternativeFileName(string file) 
        {

            int i = 0;
            string fullFile;
            string nameNoExt = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(file), System.IO.Path.GetFileNameWithoutExtension(file));
            string ext = System.IO.Path.GetExtension(file);
            do {
                i = checked(i + 1);
                fullFile = nameNoExt + " (" + i.ToString() + ")" + ext;
            } while (System.IO.File.Exists(fullFile));
            return fullFile;
        }

        /// <summary>
        /// Returns true if the directory already exists or could be created. On a failed create it
        /// stores the exception in exc and returns false without throwing.
        /// </summary>
        public bool AssertDirectoryExists(string directory, ref Exception exc)
        {
            bool Success = System.IO.Directory.Exists(directory);
            if (!Success)
            {
                try
                {
                    System.IO.Directory.CreateDirectory(directory);
                    Success = true;
                }
                catch (Exception e)
                {
                    exc = e;
                    Success = false;
                }
            }
            return Success;
        }


        /// <summary>
        /// Returns true without copying anything when localPath does not exist. Modes not listed in
        /// the switch also fall through to true.
        /// </summary>
        public override bool Store(int idxResource, string localPath, ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc)
        {
            base.Store(idxResource, localPath, ref container, ref resourceName, fileExistHandling, ref exc);
            if (System.IO.File.Exists(localPath))
            {
                // *** try to save the file 
                string targetPath = FullPath();
                // The comparison is ordinal and case-sensitive. If the source is already the
                // resolved target, nothing is copied.
                if (System.IO.Path.GetFullPath(localPath).Equals(targetPath))
                    return true; // *** nothing to do - the resource has been previously assigned

                // *** Make sure the directory is available
                if (!AssertDirectoryExists(System.IO.Path.GetDirectoryName(targetPath), ref exc))
                    return false;

                switch (fileExistHandling)
                {
                    case enumFileExistHandling.OverwriteIfExists:
                        try
                        {
                            // The third argument true lets Copy replace an existing target file.
                            System.IO.File.Copy(localPath, targetPath, true);
                        }
                        catch (Exception e)
                        {
                            exc = e;
                            return false;
                        }
                        break;

                    case enumFileExistHandling.RenameIfExists:
                        // Only this mode can change resourceName; see SaveWithRename.
                        return SaveWithRename(localPath, targetPath, ref resourceName, ref exc);

                    case enumFileExistHandling.ErrorIfExists:
                        try
                        {
                            // With overwrite set to false, Copy throws if the target exists. The
                            // exception is reported through exc.
                            System.IO.File.Copy(localPath, targetPath, false);
                        }
                        catch(Exception e)
                        {
                            exc = e;
                            return false;
                        }
                        break;
                }
            }
            return true;
        }

        /// <summary>
        /// Stream-based store. Overwrite and append return true unless exc was set, RenameIfExists
        /// returns its own result, and any other mode returns false. Copy errors are reported
        /// only through exc.
        /// </summary>
        public override bool Store(int idxResource, Stream readFileStream, string readFileStreamName, string clientId, bool isLastChunk, ref string ObjectId, ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc)
        {
            // A null stream, or the ErrorIfExists mode, returns false without writing anything.
            base.Store(idxResource, readFileStream, readFileStreamName, clientId, isLastChunk, ref ObjectId, ref container, ref resourceName, fileExistHandling, ref exc);
            if (readFileStream != null)
            {

                // *** try to save the file 
                string targetPath = FullPath();
                // readFileStreamName must be a usable path, because GetFullPath is called on it
                // before any writing.
                if (Path.GetFullPath(readFileStreamName).Equals(targetPath))
                    return true; // *** nothing to do - the resource has been previously assigned

                // *** Make sure the directory is available
                if (!AssertDirectoryExists(Path.GetDirectoryName(targetPath), ref exc))
                    return false;

                switch (fileExistHandling)
                {
                    case enumFileExistHandling.OverwriteIfExists:
                        this.CopyFileByStream(readFileStream, targetPath, true, ref exc);
                        return exc == null;

                    case enumFileExistHandling.RenameIfExists:
                        // This cast throws an InvalidCastException for a stream that is not a
                        // FileStream. That exception is not caught here.
                        return SaveWithRename((FileStream)readFileStream, targetPath, ref resourceName, ref exc);

                    case enumFileExistHandling.AppendIfExists:
                        // Appends the whole source to the end of the target, creating the target
                        // if needed. A chunked upload can therefore call this once per chunk.
                        AppendStream(readFileStream, targetPath, true, ref exc);
                        return exc == null;

                    case enumFileExistHandling.ErrorIfExists:
                        break;
                }
            }
            return false;
        }

        /// <summary>
        /// Same flow as the stream overload above, limited to a FileStream and without the append
        /// mode. An overwrite returns true unless exc was set.
        /// </summary>
        public override bool Store(int idxResource, FileStream readFileStream, ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc)
        {
            // A null stream, or the ErrorIfExists mode, returns false without writing anything.
            base.Store(idxResource, readFileStream, ref container, ref resourceName, fileExistHandling, ref exc);
            if (readFileStream != null)
            {

                // *** try to save the file 
                string targetPath = FullPath();
                // Uses the source FileStream's own path to detect that the source and target are
                // the same file.
                if (Path.GetFullPath(readFileStream.Name).Equals(targetPath))
                    return true; // *** nothing to do - the resource has been previously assigned

                // *** Make sure the directory is available
                if (!AssertDirectoryExists(Path.GetDirectoryName(targetPath), ref exc))
                    return false;

                switch (fileExistHandling)
                {
                    case enumFileExistHandling.OverwriteIfExists:
                        this.CopyFileByStream(readFileStream, targetPath, true, ref exc);
                        return exc == null;

                    case enumFileExistHandling.RenameIfExists:
                        return SaveWithRename(readFileStream, targetPath, ref resourceName, ref exc);

                    case enumFileExistHandling.ErrorIfExists:
                        break;
                }
            }
            return false;
        }

        /// <summary>
        /// FileMode.Append opens or creates the target positioned at its end. The source is rewound
        /// if it can seek, so the entire source is appended each time.
        /// </summary>
        private void AppendStream(Stream readFileStream, string targetPath, bool overwrite, ref Exception exc)
        {
            try
            {
                FileStream targetStream = new FileStream(targetPath, FileMode.Append, FileAccess.Write, FileShare.Read);
                if (readFileStream.CanSeek)
                    readFileStream.Position = 0;
                // A source that cannot seek and is not at position 0 is skipped without writing
                // and without setting exc.
                if (readFileStream.Position == 0 && targetStream.CanWrite)
                {
                    targetStream.Position = targetStream.Length;
                    BinaryReader reader = new BinaryReader(readFileStream);
                    BinaryWriter writer = new BinaryWriter(targetStream);
                    byte[] buffer ;
                    int byteCount=0;
                    do
                    {
                        // Reads in 8192-byte blocks until ReadBytes returns an empty array, which
                        // marks the end of the source.
                        buffer = reader.ReadBytes(8192);
                        byteCount = buffer.GetLength(0);
                        targetStream.Write(buffer, 0, byteCount);
                    }
                    while (byteCount > 0);
                    targetStream.Flush();
                    targetStream.Close();
                    // A FileStream source is rewound after copying, so the caller can read it
                    // again.
                    if (readFileStream is FileStream) readFileStream.Seek(0, SeekOrigin.Begin);
                }
            }
            catch (Exception e)
            {
                exc = e;
            }
        }

        /// <summary>
        /// Opens the target with OpenOrCreate. CopyStream then truncates it, so the result has no
        /// leftover bytes from an older, longer file.
        /// </summary>
        private void CopyFileByStream(System.IO.Stream readFileStream, string targetPath, bool overwrite, ref Exception exc)
        {
            try
            {
                FileStream targetStream = new FileStream(targetPath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Read);
                CopyStream(readFileStream, targetStream, ref exc);
            }
            catch (Exception e)
            {
                exc = e;
            }

        }

        /// <summary>
        /// Replaces the target's content with the full source and closes the target. Errors land in
        /// exc rather than being thrown, so callers must check exc afterwards.
        /// </summary>
        private void CopyStream(System.IO.Stream readFileStream, System.IO.FileStream targetStream, ref Exception exc)
        {
            try
            {
                if (readFileStream != null)
                {

                    if (readFileStream.CanSeek)
                        readFileStream.Position = 0;
                    if (readFileStream.Position == 0 && targetStream != null && targetStream.CanWrite)
                    {
                        // Truncating first lets OpenOrCreate act as an overwrite.
                        targetStream.SetLength(0);
                        BinaryReader reader = new BinaryReader(readFileStream);
                        BinaryWriter writer = new BinaryWriter(targetStream);
                        byte[] buffer;
                        int byteCount = 0;
                        do
                        {
                            buffer = reader.ReadBytes(8192);
                            byteCount = buffer.GetLength(0);
                            targetStream.Write(buffer, 0, byteCount);
                        }
                        while (byteCount > 0);
                        // Closing here releases the target handle. A caller that opened the target
                        // must not use it again after this call.
                        targetStream.Flush();
                        targetStream.Close();
                        if (readFileStream is FileStream) readFileStream.Seek(0, SeekOrigin.Begin);
                    }
                }
            }
            catch (Exception e)
            {
                exc = e;
            }

        }

        /// <summary>
        /// Reads HResult through reflection, including non-public properties. It returns 0 when the
        /// property cannot be found, and 0 never matches hResFileExists.
        /// </summary>
        private static int ExceptionHResult(Exception exc) {


            int hr = 0;

            // The result is a 32bit int have both severity and code bit-masked
            // together. AKA, an unsigned int with high bit 1.
            var hrProperty = typeof(Exception).GetProperty("HResult", BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, typeof(int), new Type[] { }, null);
            if (hrProperty != null)
                hr = Convert.ToInt32(hrProperty.GetValue(exc, null));

            return hr;
        }



        #region Save to Medium

        /// <summary>
        /// Copies the file to targetPath, and while the failure is an IOException carrying
        /// hResFileExists, retries with AlternativeFileName. Any other error stops the loop and is
        /// returned through ioExc.
        /// </summary>
        private bool SaveWithRename(string localPath, string targetPath, ref string ioResourcename, ref Exception ioExc)
        {
            Exception exc = null;
            try
            {
                // _resourcename is set before the first attempt. When that attempt succeeds,
                // ioResourcename is left unchanged, because the caller's name already matches.
                _resourcename = System.IO.Path.GetFileName(targetPath);
                System.IO.File.Copy(localPath, targetPath, false);
            }
            catch (Exception e)
            {
                exc = e;

            }

            if (exc != null && exc is System.IO.IOException && ExceptionHResult(exc) == hResFileExists) 
            {
                do
                {
                    exc = null;
                    try
                    {
                        // Each retry derives the next name from the previous attempt, so a second
                        // pass starts from "rep (1).txt" rather than from the original name.
                        targetPath = AlternativeFileName(targetPath);
                        System.IO.File.Copy(localPath, targetPath, false);
                    }
                    catch(Exception e)
                    {
                        exc = e;
                    }
                }
                while (exc != null && exc is System.IO.IOException && ExceptionHResult(exc) == hResFileExists);
                if (exc == null) 
                {
                    _resourcename = System.IO.Path.GetFileName(targetPath);
                    ioResourcename = _resourcename;
                }
            }
            ioExc = exc;
            return exc == null;

        }

        /// <summary>
        /// Same retry scheme as the path overload, but it writes through a CreateNew FileStream,
        /// which throws if the file exists. Unlike that overload, it writes ioResourcename on any
        /// success, including the first attempt.
        /// </summary>
        private bool SaveWithRename(FileStream readFileStream, string targetPath, ref string ioResourcename, ref Exception ioExc)
        {
            Exception exc = null;
            FileStream targetFileStream;
            try
            {
                _resourcename = System.IO.Path.GetFileName(targetPath);
                targetFileStream = new FileStream(targetPath, FileMode.CreateNew, FileAccess.Write, FileShare.Read);
                // CopyStream reports its own errors through exc instead of throwing. A copy
                // failure therefore skips the catch and is handled by the retry test below.
                CopyStream(readFileStream, targetFileStream, ref exc);
            }
            catch (Exception e)
            {
                exc = e;
            }

            if (exc != null && exc is System.IO.IOException && ExceptionHResult(exc) == hResFileExists)
            {
                do
                {
                    exc = null;
                    try
                    {
                        targetPath = AlternativeFileName(targetPath);
                        targetFileStream = new FileStream(targetPath, FileMode.CreateNew, FileAccess.Write,FileShare.Read);
                        CopyStream(readFileStream, targetFileStream, ref exc);
                    }
                    catch (Exception e)
                    {
                        exc = e;
                    }
                }
                while (exc != null && exc is System.IO.IOException && ExceptionHResult(exc) == hResFileExists);
            }

            if (exc == null)
            {
                _resourcename = System.IO.Path.GetFileName(targetPath);
                ioResourcename = _resourcename;
            }
            ioExc = exc;
            return exc == null;
        }

        #endregion

        /// <summary>
        /// Creates an empty file at FullPath after making sure its directory exists. Modes other
        /// than those in the switch return false.
        /// </summary>
        public override bool CreateResource(ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc)
        {
            base.CreateResource(ref container, ref resourceName, fileExistHandling, ref exc);
            // *** try to save the file 
            string targetPath = FullPath();

            // *** Make sure the directory is available
            if (!AssertDirectoryExists(System.IO.Path.GetDirectoryName(targetPath), ref exc))
                return false;

            switch (fileExistHandling)
            {
                case enumFileExistHandling.OverwriteIfExists:
                    // FileStream errors in this branch are not caught and reach the caller as
                    // exceptions.
                    if (File.Exists(targetPath))
                    {
                        // Truncate keeps the existing file but empties it, so an existing file is
                        // reset to zero bytes.
                        FileStream truncatedFile = new FileStream(targetPath, FileMode.Truncate);
                        truncatedFile.Close();
                    }
                    else
                    {
                        FileStream newFile = new FileStream(targetPath, FileMode.Create);
                        newFile.Close();
                    }
                    return true;

                case enumFileExistHandling.RenameIfExists:
                    return CreateWithRename(targetPath, ref resourceName, ref exc);

                case enumFileExistHandling.ErrorIfExists:
                    try
                    {
                        // CreateNew throws when the file exists. The exception is reported through
                        // exc with a false result.
                        FileStream newfile = new FileStream(targetPath, FileMode.CreateNew);
                        newfile.Close();
                        return true;
                    }
                    catch (Exception e)
                    {
                        exc = e;
                        return false;
                    }
            }


            return false;
        }

        /// <summary>
        /// clientID and ObjectId are ignored here. ObjectId is returned unchanged.
        /// </summary>
        public override bool CreateResource(string clientID, ref string ObjectId, ref string container, ref string resourceName, enumFileExistHandling fileExistHandling, ref Exception exc)
        {
            return CreateResource(ref container, ref resourceName, fileExistHandling, ref exc);
        }

        /// <summary>
        /// Creates an empty file with CreateNew and, while the error is the file-exists HResult,
        /// moves on to the next numbered name. Example: if "a.txt" and "a (1).txt" exist, the new
        /// file is "a (2).txt", and resourceName becomes "a (2).txt".
        /// </summary>
        private bool CreateWithRename(string targetPath, ref string ioResourcename, ref Exception ioExc)
        {
            Exception exc = null;

            try
            {
                FileStream newfile = new FileStream(targetPath, FileMode.CreateNew);
                newfile.Close();
            }
            catch(Exception e)
            {
                exc = e;

            }
            if (exc != null && exc is System.IO.IOException && ExceptionHResult(exc) == hResFileExists)
            {
                do
                {
                    exc = null;
                    try
                    {
                        targetPath = AlternativeFileName(targetPath);
                        FileStream newfile = new FileStream(targetPath, FileMode.CreateNew);
                        newfile.Close();
                    }
                    catch (Exception e)
                    {
                        exc = e;
                    }
                }
                while (exc != null && exc is System.IO.IOException && ExceptionHResult(exc) == hResFileExists);
                if (exc == null)
                {
                    _resourcename = System.IO.Path.GetFileName(targetPath);
                    ioResourcename = _resourcename;
                }
            }
            ioExc = exc;
            return exc == null;
        }
        
        /// <summary>
        /// Deletes the file at FullPath after the base call. File.Delete does nothing when the file
        /// is absent.
        /// </summary>
        public override void Delete(string container, string resourceName)
        {
            base.Delete(container, resourceName);
            File.Delete(FullPath());
        }

        /// <summary>
        /// clientID and ObjectId are ignored. The delete goes through the two-argument overload.
        /// </summary>
        public override void Delete(string container, string resourceName, string clientID, string ObjectId)
        {
            Delete(container, resourceName);
        }

        #endregion
    }


}
