// Stand-in for the System.Windows.Media.Imaging (WPF, PresentationCore) members that EXIFeditor/Metadata_lite.vb calls,
// which Mono lacks. The decoders read the EXIF block of a JPEG, TIFF or PNG with MetadataExtractor, and GetQuery answers
// the IFD0, Exif, GPS and IFD1-thumbnail queries in WPF's value shapes; other queries (IPTC, XMP, tEXt) give null.
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using MetadataExtractor;
using MetadataExtractor.Formats.Exif;
using Directory = MetadataExtractor.Directory;

namespace System.Windows.Media.Imaging
{
    public enum BitmapCreateOptions { PreservePixelFormat = 1 }
    public enum BitmapCacheOption { Default = 0 }

    public sealed class BitmapMetadataBlob
    {
        private readonly byte[] _data;
        internal BitmapMetadataBlob(byte[] data) { _data = data; }
        public byte[] GetBlobValue() => (byte[])_data.Clone();
    }

    public sealed class BitmapFrame
    {
        internal BitmapFrame(BitmapMetadata metadata) { Metadata = metadata; }
        public BitmapMetadata Metadata { get; }
    }

    public abstract class BitmapDecoder
    {
        /// <summary>
        /// WPF's decoders leave the caller's stream open and give a TIFF one frame per page. This
        /// stub instead copies the whole stream, disposes it, and always builds exactly one frame
        /// that carries only metadata and no pixels. The create and cache options are ignored.
        /// </summary>
        protected BitmapDecoder(Stream stream, string format)
        {
            var file = new MemoryStream();
            using (stream) stream.CopyTo(file);
            Frames = new ReadOnlyCollection<BitmapFrame>(new[] { new BitmapFrame(new BitmapMetadata(format, file.ToArray())) });
        }
        public ReadOnlyCollection<BitmapFrame> Frames { get; }
    }

    public sealed class JpegBitmapDecoder : BitmapDecoder
    {
        public JpegBitmapDecoder(Stream s, BitmapCreateOptions o, BitmapCacheOption c) : base(s, "jpg") { }
    }

    public sealed class TiffBitmapDecoder : BitmapDecoder
    {
        public TiffBitmapDecoder(Stream s, BitmapCreateOptions o, BitmapCacheOption c) : base(s, "tiff") { }
    }

    public sealed class PngBitmapDecoder : BitmapDecoder
    {
        public PngBitmapDecoder(Stream s, BitmapCreateOptions o, BitmapCacheOption c) : base(s, "png") { }
    }

    public sealed class BitmapMetadata
    {
        private static readonly Regex TagQuery = new Regex(@"^(?:/app1)?/ifd(/exif|/gps)?/(?:subifd:)?\{u(?:short|long)=(\d+)\}$");
        private static readonly Regex ThumbnailQuery = new Regex(@"^(?:/app1/\{ushort=1\}|/ifd/\{ushort=330\})/$");
        private readonly byte[] _file;
        private readonly IReadOnlyList<Directory> _dirs;

        internal BitmapMetadata(string format, byte[] file)
        {
            Format = format;
            _file = file;
            _dirs = ImageMetadataReader.ReadMetadata(new MemoryStream(file));
        }

        public string Format { get; }

        public object GetQuery(string query)
        {
            if (ThumbnailQuery.IsMatch(query)) return Thumbnail();
            var m = TagQuery.Match(query);
            if (!m.Success) return null;
            var type = m.Groups[1].Value == "/exif" ? typeof(ExifSubIfdDirectory) : m.Groups[1].Value == "/gps" ? typeof(GpsDirectory) : typeof(ExifIfd0Directory);
            int tag = int.Parse(m.Groups[2].Value);
            var dir = _dirs.FirstOrDefault(d => d.GetType() == type && d.ContainsTag(tag));
            return dir == null ? null : ToWpf(dir.GetObject(tag));
        }

        // Rationals are packed into a UInt64: numerator in the low four bytes, denominator in the high four.
        private static ulong Pack(Rational r) => (uint)r.Numerator | (ulong)(uint)r.Denominator << 32;

        private static object ToWpf(object value)
        {
            switch (value)
            {
                case StringValue s: return s.ToString().TrimEnd('\0');
                // Signed rationals are packed into UInt64 here as well, whereas WPF gives Int64
                // for them.
                case Rational r: return Pack(r);
                case Rational[] ra: return ra.Select(Pack).ToArray();
                case byte[] b: return new BitmapMetadataBlob(b);
                default: return value;
            }
        }

        // The IFD1 offset counts from the TIFF header, which in a JPEG follows "Exif\0\0" in APP1.
        private BitmapMetadataBlob Thumbnail()
        {
            var dir = _dirs.OfType<ExifThumbnailDirectory>().FirstOrDefault();
            if (dir == null || !dir.TryGetInt32(ExifThumbnailDirectory.TagThumbnailOffset, out int offset)
                || !dir.TryGetInt32(ExifThumbnailDirectory.TagThumbnailLength, out int length)) return null;
            int start = Format == "tiff" ? 0 : -1;
            for (int i = 0; start < 0 && i + 6 <= _file.Length; i++)
                if (Encoding.ASCII.GetString(_file, i, 6) == "Exif\0\0") start = i + 6;
            if (start < 0 || start + offset + length > _file.Length || _file[start + offset] != 0xFF || _file[start + offset + 1] != 0xD8) return null;
            var jpeg = new byte[length];
            Array.Copy(_file, start + offset, jpeg, 0, length);
            return new BitmapMetadataBlob(jpeg);
        }
    }
}
