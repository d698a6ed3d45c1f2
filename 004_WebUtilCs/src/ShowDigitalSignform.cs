/*
 * The "Update DSC" window: shows the digital signature certificates in the Windows certificate
 * store for the company with the given registration number, and the details of the one chosen.
 */
namespace WebUtilCs
{
    using System.Security.Cryptography.X509Certificates;

    public class ShowDigitalSignform
    {
        public static void showform(string CoRegNo)
        {
            X509Store store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadOnly);
            try
            {
                X509Certificate2Collection chosen = X509Certificate2UI.SelectFromCollection(store.Certificates,
                    "Digital Signature Certificates - " + CoRegNo, "Select a certificate to see its details", X509SelectionFlag.SingleSelection);
                if (chosen.Count > 0)
                {
                    X509Certificate2UI.DisplayCertificate(chosen[0]);
                }
            }
            finally
            {
                store.Close();
            }
        }
    }
}
