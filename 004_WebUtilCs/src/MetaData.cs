/*
 * The document properties PDFSigner writes into a signed PDF: the Info dictionary entries
 * (getMetaData) and the same values as an XMP packet (getStreamedMetaData).
 */
namespace WebUtilCs
{
    using System.IO;
    using System.util;
    using iTextSharp.text.xml.xmp;

    public class MetaData
    {
        public string Author { get; set; } = "";
        public string Title { get; set; } = "";
        public string Subject { get; set; } = "";
        public string Keywords { get; set; } = "";
        public string Creator { get; set; } = "";
        public string Producer { get; set; } = "";

        /// <summary>
        /// The Info dictionary entries, under the PDF key names.
        /// </summary>
        public INullValueDictionary<string, string> getMetaData()
        {
            INullValueDictionary<string, string> info = new NullValueDictionary<string, string>();
            info["Author"] = Author;
            info["Title"] = Title;
            info["Subject"] = Subject;
            info["Keywords"] = Keywords;
            info["Creator"] = Creator;
            info["Producer"] = Producer;
            return info;
        }

        /// <summary>
        /// The same entries as an XMP metadata packet.
        /// </summary>
        public byte[] getStreamedMetaData()
        {
            MemoryStream os = new MemoryStream();
            XmpWriter xmp = new XmpWriter(os, getMetaData());
            xmp.Close();
            return os.ToArray();
        }
    }
}
