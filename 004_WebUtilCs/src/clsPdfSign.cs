/*
 * Signing entry points for the program's menus and printouts. The token methods sign with a key
 * chosen from the Windows certificate store (where a DSC token or an installed certificate puts
 * it) through SignDoc's "SmartCard" mode, with SignDoc's default stamp. Pdfconverterwithsignature
 * lets the user pick a Word, Excel or PDF file, turns it into a PDF and signs it into a file the
 * user names.
 */
namespace WebUtilCs
{
    using System;
    using System.IO;
    using System.Windows.Forms;

    public class clsPdfSign
    {
        /// <summary>
        /// Signs Websrc into Webdest; false when no certificate was chosen or signing failed.
        /// </summary>
        public static bool SignPdf_Token1(string Websrc, string Webdest)
        {
            return SignByToken(Websrc, Webdest);
        }

        /// <summary>
        /// Signs the printed ADT-1 form the same way as SignPdf_Token1.
        /// </summary>
        public static bool SignPdf_TokenADT1(string Websrc, string Webdest)
        {
            return SignByToken(Websrc, Webdest);
        }

        /// <summary>
        /// Signs Websrc into Webdest with the reason and location given.
        /// </summary>
        internal static bool SignByToken(string Websrc, string Webdest, string Reason = "", string Location = "")
        {
            SignDoc doc = new SignDoc();
            try
            {
                // SignDoc keeps its New, Done and New\Cache folders in this working folder.
                string folder = Path.Combine(Path.GetTempPath(), "WebUtilCs");
                if (!doc.SetParameter("SmartCard", "", "", folder, Reason, Location))
                {
                    return false;
                }
                return doc.Sign(Websrc, Webdest, "");
            }
            catch (Exception)
            {
                // Raised when the certificate dialog is cancelled (no certificate to read).
                return false;
            }
            finally
            {
                doc.Close();
            }
        }

        /// <summary>
        /// Asks for a document, converts a Word or Excel file to PDF, asks where the signed PDF
        /// goes, and signs it there through frm_PdfSign. Cancelling either dialog does nothing.
        /// </summary>
        public static void Pdfconverterwithsignature()
        {
            using (OpenFileDialog open = new OpenFileDialog())
            using (SaveFileDialog save = new SaveFileDialog())
            {
                open.Title = "Select the document to sign";
                open.Filter = "Documents (*.pdf;*.doc;*.docx;*.rtf;*.xls;*.xlsx)|*.pdf;*.doc;*.docx;*.rtf;*.xls;*.xlsx|All files (*.*)|*.*";
                if (open.ShowDialog() != DialogResult.OK)
                {
                    return;
                }
                save.Title = "Save the signed PDF as";
                save.Filter = "PDF (*.pdf)|*.pdf";
                save.FileName = Path.GetFileNameWithoutExtension(open.FileName) + ".pdf";
                if (save.ShowDialog() != DialogResult.OK)
                {
                    return;
                }

                string pdf = open.FileName;
                string ext = Path.GetExtension(pdf).ToLowerInvariant();
                string temp = null;
                try
                {
                    if (ext != ".pdf")
                    {
                        temp = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() + ".pdf");
                        if (ext == ".xls" || ext == ".xlsx")
                        {
                            PdfConverter.ConvertExcelToPdf(open.FileName, temp);
                        }
                        else
                        {
                            PdfConverter.ConvertWordToPdf(open.FileName, temp);
                        }
                        pdf = temp;
                    }

                    using (SignPDFNew.frm_PdfSign sign = new SignPDFNew.frm_PdfSign())
                    {
                        sign.SendOption(pdf, save.FileName);
                        sign.ShowDialog();
                    }
                }
                catch (Exception ex)
                {
                    MessageBox.Show(ex.Message, "PDF signing", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }
                finally
                {
                    if (temp != null && File.Exists(temp))
                    {
                        File.Delete(temp);
                    }
                }
            }
        }
    }
}
