// Stand-in for lz4net's LZ4Stream (the real library is not served): a compressing or
// decompressing stream over an inner stream, handing on to K4os.Compression.LZ4.Streams
// (LZ4 frame format).
using System;
using System.IO;
using K4os.Compression.LZ4;
using K4os.Compression.LZ4.Streams;

namespace LZ4
{
    public enum LZ4StreamMode
    {
        Compress,
        Decompress
    }

    [Flags]
    public enum LZ4StreamFlags
    {
        None = 0,
        InteractiveRead = 1,
        HighCompression = 2,
        IsolateInnerStream = 4,
        Default = None
    }

    public class LZ4Stream : Stream
    {
        private readonly Stream _inner;
        private readonly bool _compress;

        public LZ4Stream(Stream innerStream, LZ4StreamMode compressionMode, LZ4StreamFlags compressionFlags = LZ4StreamFlags.Default, int blockSize = 1024 * 1024)
        {
            if (innerStream == null) throw new ArgumentNullException(nameof(innerStream));
            bool leaveOpen = (compressionFlags & LZ4StreamFlags.IsolateInnerStream) != 0;
            _compress = compressionMode == LZ4StreamMode.Compress;
            if (_compress)
            {
                var settings = new LZ4EncoderSettings
                {
                    BlockSize = blockSize,
                    CompressionLevel = (compressionFlags & LZ4StreamFlags.HighCompression) != 0 ? LZ4Level.L09_HC : LZ4Level.L00_FAST
                };
                _inner = LZ4Stream_Encode(innerStream, settings, leaveOpen);
            }
            else
            {
                _inner = K4os.Compression.LZ4.Streams.LZ4Stream.Decode(innerStream, 0, leaveOpen);
            }
        }

        private static Stream LZ4Stream_Encode(Stream innerStream, LZ4EncoderSettings settings, bool leaveOpen) =>
            K4os.Compression.LZ4.Streams.LZ4Stream.Encode(innerStream, settings, leaveOpen);

        public override bool CanRead => !_compress;
        public override bool CanSeek => false;
        public override bool CanWrite => _compress;
        public override long Length => throw new NotSupportedException();
        public override long Position { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }

        public override void Flush() => _inner.Flush();
        public override int Read(byte[] buffer, int offset, int count) => _inner.Read(buffer, offset, count);
        public override void Write(byte[] buffer, int offset, int count) => _inner.Write(buffer, offset, count);
        public override long Seek(long offset, SeekOrigin origin) => throw new NotSupportedException();
        public override void SetLength(long value) => throw new NotSupportedException();

        protected override void Dispose(bool disposing)
        {
            if (disposing) _inner.Dispose();
            base.Dispose(disposing);
        }
    }
}
