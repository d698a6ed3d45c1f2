/*
 * The images the forms of this library show, read from the resources embedded in the assembly
 * (Properties\Select.png). Each is loaded once, on first use.
 */
namespace WebUtilCs.Properties
{
    using System.Drawing;

    internal static class Resources
    {
        private static Bitmap select;

        /// <summary>
        /// The folder picture on the Select button of frm_PdfConverter.
        /// </summary>
        internal static Bitmap Select
        {
            get
            {
                if (select == null)
                {
                    using (System.IO.Stream s = typeof(Resources).Assembly.GetManifestResourceStream("WebUtilCs.Properties.Select.png"))
                    {
                        // A copy, so the bitmap does not depend on the stream after it is closed.
                        select = new Bitmap(Image.FromStream(s));
                    }
                }
                return select;
            }
        }
    }
}
