// Stand-in for Aspose.HTML's output storage (the real library is not served): a caller-supplied
// place where the document writes its parts.
using System;
using System.IO;

namespace Aspose.Html.IO
{
    public interface IOutputStorage
    {
        OutputStream CreateStream(OutputStreamContext context);
        void ReleaseStream(OutputStream stream);
    }

    public class OutputStreamContext
    {
        public OutputStreamContext(string uri)
        {
            Uri = uri;
        }

        public string Uri { get; }
    }

    /// <summary>A stream with the URI of the part it holds; it writes through to the inner stream.</summary>
    public class OutputStream : Stream
    {
        readonly Stream _inner;

        public OutputStream(Stream stream, string uri)
        {
            _inner = stream;
            Uri = uri;
        }

        public string Uri { get; }

        public override bool CanRead => _inner.CanRead;
        public override bool CanSeek => _inner.CanSeek;
        public override bool CanWrite => _inner.CanWrite;
        public override long Length => _inner.Length;
        public override long Position { get => _inner.Position; set => _inner.Position = value; }
        public override void Flush() => _inner.Flush();
        public override int Read(byte[] buffer, int offset, int count) => _inner.Read(buffer, offset, count);
        public override long Seek(long offset, SeekOrigin origin) => _inner.Seek(offset, origin);
        public override void SetLength(long value) => _inner.SetLength(value);
        public override void Write(byte[] buffer, int offset, int count) => _inner.Write(buffer, offset, count);

        protected override void Dispose(bool disposing)
        {
            if (disposing) _inner.Dispose();
            base.Dispose(disposing);
        }
    }
}
