/*
 * The COM-visible contract of SignDoc: choose the signing mode and key, then sign or protect files
 * in the working folder, and release everything with Close.
 */
namespace WebUtilCs
{
    using System.Runtime.InteropServices;

    [ComVisible(true)]
    public interface ISignDoc
    {
        bool SetParameter(string Webarg_SignBY, string Webarg_certificatepath, string Webarg_certificatepassword, string WebFolderPath, string Reason, string Location);
        bool Sign(string WebSourceFileName, string WebDestinationFileName, string WebPassword);
        bool ValidateSignature(string Webstr);
        bool SignXml(string WebinputFileName, string PAN);
        bool ProtectPdf(string WebinputFileName, string Webpassword);
        void Close();
        bool ExportCertificate(string WebFileName, string WebPassword);
        bool Sign(string WebinputFileName, string WebPassword);
    }
}
