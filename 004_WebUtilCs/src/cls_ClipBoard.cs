/*
 * Puts an HTML text on the clipboard in the HTML clipboard format (a header of byte offsets
 * followed by the page), so that a paste into Word keeps its formatting. Needs an STA thread.
 */
namespace WebUtilCs
{
    using System.Text;
    using System.Windows.Forms;

    public class cls_ClipBoard
    {
        public static void CopyToClipboard(string html)
        {
            const string header = "Version:0.9\r\nStartHTML:{0:D10}\r\nEndHTML:{1:D10}\r\nStartFragment:{2:D10}\r\nEndFragment:{3:D10}\r\n";
            const string startFragment = "<!--StartFragment-->";
            const string endFragment = "<!--EndFragment-->";

            // The offsets count UTF-8 bytes from the start of the whole text; the header has a
            // fixed length because every number is written with ten digits.
            int headerLength = Encoding.UTF8.GetByteCount(string.Format(header, 0, 0, 0, 0));
            int startHtml = headerLength;
            int startFrag = startHtml + Encoding.UTF8.GetByteCount(startFragment);
            int endFrag = startFrag + Encoding.UTF8.GetByteCount(html);
            int endHtml = endFrag + Encoding.UTF8.GetByteCount(endFragment);

            string data = string.Format(header, startHtml, endHtml, startFrag, endFrag) + startFragment + html + endFragment;
            Clipboard.SetText(data, TextDataFormat.Html);
        }
    }
}
