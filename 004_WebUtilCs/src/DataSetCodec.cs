/*
 * Packs bytes (stored documents, certificate files) for a database field and unpacks them again.
 * CompressByte gzips; DecompressByte returns exactly the bytes CompressByte was given.
 */
namespace WebUtilCs
{
    using System.IO;
    using System.IO.Compression;

    public static class DataSetCodec
    {
        public static byte[] CompressByte(byte[] data)
        {
            MemoryStream packed = new MemoryStream();
            using (GZipStream zip = new GZipStream(packed, CompressionMode.Compress))
            {
                zip.Write(data, 0, data.Length);
            }
            return packed.ToArray();
        }

        public static byte[] DecompressByte(byte[] data)
        {
            MemoryStream plain = new MemoryStream();
            using (GZipStream zip = new GZipStream(new MemoryStream(data), CompressionMode.Decompress))
            {
                zip.CopyTo(plain);
            }
            return plain.ToArray();
        }
    }
}
