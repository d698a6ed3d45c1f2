/*
 * Exposes a COM-visible signing object. The caller first calls one SetParameter overload, which
 * picks the signing mode, loads the key into m_Websign (and m_Webcert for P12), derives the
 * New\Cache and Done paths under the working folder and fixes the stamp rectangle. Sign, SignXml,
 * ProtectPdf and ValidateSignature then read that shared state, so they depend on SetParameter
 * having run first. The file methods take names relative to the working folder, keep a copy in
 * New\Cache and leave their result at the original path. Close releases the key objects and
 * deletes New\Cache.
 */
namespace WebUtilCs
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// AutoDual makes COM clients bind to a class interface generated from the public members, so
    /// adding, removing or reordering public methods changes the interface those clients see.
    /// </summary>
    [ClassInterface(ClassInterfaceType.AutoDual)]  
    public class SignDoc: ISignDoc
    {
        Boolean m_Weblogin;
        /// <summary>
        /// Set only by the P12 branch of SetParameter and handed to WebP12_SignFile; it stays null
        /// in SmartCard mode.
        /// </summary>
        Cert m_Webcert;
        /// <summary>
        /// Holds the assigned key in both modes and serves SignXml and ValidateSignature;
        /// ProtectPdf and ExportCertificate replace it with a fresh instance.
        /// </summary>
        Sign m_Websign;
        string m_Webcertificatepath = "";
        string m_Webcertificatepassword = "";
        /// <summary>
        /// Must be exactly "SmartCard" or "P12", compared case-sensitively; any other value makes
        /// SetParameter and Sign return false.
        /// </summary>
        string m_WebSignBY = "";
        string m_WebKeyFilePath = "";
        string m_WebKeyFilePassword = "";
        string m_WebFolderPath = "";
        string m_Webreason = "";
        string m_Weblocation = "";
        /// <summary>
        /// Filled by SetParameter: New\Cache receives pre-change copies of files and Done receives
        /// the signed XML output.
        /// </summary>
        string m_WebFolderPath_New_cache = "";
        string m_WebFolderPath_New_Done = "";
        string m_WebFolderPath_New_OriginalPdf = "";
        // Stamp location
        public class StampLocation
        {
            /// <summary>
            /// Four corner coordinates and a page number that Sign and WebP12_SignFile pass
            /// unchanged, in this order, to the signer.
            /// </summary>
            public float Webllx;
            public float Weblly;
            public float Weburx;
            public float Webury;
            public int WebpageNo;

        }
        // Current stamp location
        StampLocation m_WebstStampLocation;
        /***
         * constructor
         **/
        public SignDoc()
        {

        }
        /****
         * Webarg_SignBY = "SmartCard" (Windows store key) or "P12" (certificate file)
         * Webarg_certificatepath = certificate path
         * WebFolderPath = working directory absolute path;
         *      the folders New, Done and New\Cache are created in it
         */
        public bool SetParameter(string Webarg_SignBY, string Webarg_certificatepath, string Webarg_certificatepassword, string WebFolderPath, string Reason, string Location)
        {
            // Stays false unless the chosen mode assigns a certificate, yet the folders and stamp
            // below are still set up, so a false result leaves the object partly configured.
            var WebloginResult = false;

            m_WebSignBY = Webarg_SignBY;
            m_Webcertificatepath = Webarg_certificatepath;
            m_Webcertificatepassword = Webarg_certificatepassword;
            m_WebFolderPath = WebFolderPath;
            m_Webreason = Reason;
            m_Weblocation = Location;

            if (m_WebSignBY == "SmartCard")
            {
                m_Websign = new Sign();

                // AssignCertificate enumerates the token slots and assigns a certificate
                if (m_Websign.AssignCertificate())
                {
                    WebloginResult = true;
                }
            }
            else if (m_WebSignBY == "P12")
            {
                // An exception from Cert or AssignPFXCertificate, such as a bad path or wrong
                // password, becomes a false result instead of reaching the COM caller.
                try
                {
                    m_Webcert = new Cert(m_Webcertificatepath, m_Webcertificatepassword);


                    m_Websign = new Sign();

                    // AssignPFXCertificate opens the certificate file with its password and assigns it
                    if (m_Websign.AssignPFXCertificate(m_Webcertificatepath, m_Webcertificatepassword))
                    {
                        WebloginResult = true;
                    }
                }
                catch (Exception weblogin2)
                {
                    WebloginResult = false;
                }

            }

            // prerequisites folder setup

            if (!System.IO.Directory.Exists(WebFolderPath + "\\" + "New"))
            {
                // Each folder is created only when absent, so repeated calls keep existing folders
                // and their files; CreateDirectory also creates WebFolderPath itself if it does
                // not exist.
                System.IO.DirectoryInfo webwork1 = System.IO.Directory.CreateDirectory(WebFolderPath + "\\" + "New");
            }

            if (!System.IO.Directory.Exists(WebFolderPath + "\\" + "Done"))
            {
                System.IO.DirectoryInfo webwork2 = System.IO.Directory.CreateDirectory(WebFolderPath + "\\" + "Done");
            }

            if (!System.IO.Directory.Exists(WebFolderPath + "\\" + "New" + "\\" + "Cache"))
            {
                System.IO.DirectoryInfo webwork3 = System.IO.Directory.CreateDirectory(WebFolderPath + "\\" + "New" + "\\" + "Cache");
            }


            // Example: WebFolderPath "C:\W" gives C:\W\New\Cache, C:\W\Done and C:\W\New.
            m_WebFolderPath_New_cache = WebFolderPath + "\\" + "New" + "\\" + "Cache";
            m_WebFolderPath_New_Done = WebFolderPath + "\\" + "Done";
            m_WebFolderPath_New_OriginalPdf = WebFolderPath + "\\" + "New";

            // default stamp location
            m_WebstStampLocation = new StampLocation();

            // Default stamp on page 1, used until the other overload supplies a StampLocation.
            m_WebstStampLocation.Webllx = 5f;
            m_WebstStampLocation.Weblly = 50f;
            m_WebstStampLocation.Weburx = 300f;
            m_WebstStampLocation.Webury = 6f;
            m_WebstStampLocation.WebpageNo = 1;


            GC.Collect();
            return WebloginResult;
        }


        // custom stamp location set
        public bool SetParameter(string Webarg_SignBY, string Webarg_certificatepath, string Webarg_certificatepassword, string WebFolderPath, string Reason, string Location, StampLocation stLocation)
        {
            // Logs in the same way as the first overload but creates no folders, so New, Done and
            // New\Cache must already exist before SignXml or ProtectPdf copy into them.
            var WebloginResult = false;

            m_WebSignBY = Webarg_SignBY;
            m_Webcertificatepath = Webarg_certificatepath;
            m_Webcertificatepassword = Webarg_certificatepassword;
            m_WebFolderPath = WebFolderPath;
            m_Webreason = Reason;
            m_Weblocation = Location;

            if (m_WebSignBY == "SmartCard")
            {
                m_Websign = new Sign();

                if (m_Websign.AssignCertificate())
                {
                    WebloginResult = true;
                }
            }
            else if (m_WebSignBY == "P12")
            {
                try
                {
                    m_Webcert = new Cert(m_Webcertificatepath, m_Webcertificatepassword);

                    m_Websign = new Sign();

                    if (m_Websign.AssignPFXCertificate(m_Webcertificatepath, m_Webcertificatepassword))
                    {
                        WebloginResult = true;
                    }
                }
                catch (Exception webcustomstamp)
                {
                    WebloginResult = false;
                }

            }

            m_WebFolderPath_New_cache = WebFolderPath + "\\" + "New" + "\\" + "Cache";
            m_WebFolderPath_New_Done = WebFolderPath + "\\" + "Done";
            m_WebFolderPath_New_OriginalPdf = WebFolderPath + "\\" + "New";

            // The caller's object is kept by reference, so later changes to its fields move the
            // stamp for later Sign calls; passing null makes Sign throw a NullReferenceException.
            m_WebstStampLocation = stLocation;

            GC.Collect();

            return WebloginResult;
        }



        /// <summary>
        /// Signs a PDF in the mode chosen by SetParameter and makes one more identical attempt when
        /// the first reports failure; it returns false when no mode or an unknown mode was set.
        /// </summary>
        public bool Sign(string WebSourceFileName, string WebDestinationFileName, string WebPassword)
        {
            var WebsignResult = false;

            if (m_WebSignBY == "SmartCard")
            {
                if (!m_Websign.SignPdfFile(WebSourceFileName, WebDestinationFileName, WebPassword, m_Webreason, m_Weblocation, m_WebstStampLocation.Webllx, m_WebstStampLocation.Weblly, m_WebstStampLocation.Weburx, m_WebstStampLocation.Webury, m_WebstStampLocation.WebpageNo))
                {
                    // Retry-Now
                    if (!m_Websign.SignPdfFile(WebSourceFileName, WebDestinationFileName, WebPassword, m_Webreason, m_Weblocation, m_WebstStampLocation.Webllx, m_WebstStampLocation.Weblly, m_WebstStampLocation.Weburx, m_WebstStampLocation.Webury, m_WebstStampLocation.WebpageNo))
                    {
                        WebsignResult = false;
                    }
                    else
                    {
                        WebsignResult = true;

                    }

                }
                else
                {
                    WebsignResult = true;
                }
            }
            else if (m_WebSignBY == "P12")
            {
                // WebP12_SignFile turns any signer exception into false, so a first attempt that
                // throws is also retried.
                if (!WebP12_SignFile(WebSourceFileName, WebDestinationFileName, m_Webcert, WebPassword))
                 {
                    // Retry-Now
                    if (!WebP12_SignFile(WebSourceFileName, WebDestinationFileName, m_Webcert, WebPassword))
                    {
                        WebsignResult = false;
                    }
                    else
                    {
                        WebsignResult = true;

                    }

                 }
                else
                {
                     WebsignResult = true;
                 }
            }


            return WebsignResult;
        }

        //validateSignature
        public bool ValidateSignature(string Webstr)
        {
            // Depends on m_Websign, so SetParameter, ProtectPdf or ExportCertificate must have run
            // first; otherwise m_Websign is null and this throws.
            return m_Websign.ValidateSignature(Webstr);
        }

        //Xml
        public bool SignXml(String WebinputFileName, String PAN)
        {
            var WebsignResult = false;

            // The name is appended to all three folders, so it must resolve inside each of them.
            // For example "a.xml" passes, while "..\a.xml" or "" returns false before any file is
            // touched.
            if (!IsWithinFolder(m_WebFolderPath, WebinputFileName) ||
                !IsWithinFolder(m_WebFolderPath_New_cache, WebinputFileName) ||
                !IsWithinFolder(m_WebFolderPath_New_Done, WebinputFileName))
            {
                return false;
            }

            // Webnew caching
            System.IO.File.Copy(m_WebFolderPath + "\\" + WebinputFileName, m_WebFolderPath_New_cache + "\\" + WebinputFileName, true);
            GC.Collect();

            // original destination
            WebsignResult = m_Websign.SignXmlFile(m_WebFolderPath + "\\" + WebinputFileName, m_WebFolderPath_New_Done + "\\" + WebinputFileName, PAN);


            // On success the signed file in Done is copied back over the original, so the working
            // folder ends with the signed version and New\Cache keeps the unsigned one. On failure
            // the original is left as it was. File.Copy errors are not caught and reach the
            // caller.
            if (WebsignResult)
            {
                System.IO.File.Copy(m_WebFolderPath_New_Done + "\\" + WebinputFileName, m_WebFolderPath + "\\" + WebinputFileName, true);
            }

            return WebsignResult;
        }

        //securepdf 
        public bool ProtectPdf(String WebinputFileName, String Webpassword)
        {
            var WebsignResult = false;

            // Only the working folder and New\Cache are checked because only those two paths are
            // used here.
            if (!IsWithinFolder(m_WebFolderPath, WebinputFileName) ||
                !IsWithinFolder(m_WebFolderPath_New_cache, WebinputFileName))
            {
                return false;
            }

            // The unprotected original is copied to New\Cache first, because the protected output
            // is written to the original's own path; Close later deletes this copy.
            System.IO.File.Copy(m_WebFolderPath + "\\" + WebinputFileName, m_WebFolderPath_New_cache + "\\" + WebinputFileName, true);
            GC.Collect();

            m_Websign = new Sign();

            try
            {
                // Any exception from PasswordProtectPdf leaves the result false.
                WebsignResult = m_Websign.PasswordProtectPdf(m_WebFolderPath_New_cache + "\\" + WebinputFileName, m_WebFolderPath + "\\" + WebinputFileName, Webpassword);
            }
            catch (Exception)
            {

            }


            return WebsignResult;
        }

        // true when folder + "\" + fileName resolves to a location inside folder
        private static bool IsWithinFolder(string folder, string fileName)
        {
            // The trailing separator on basePath stops a sibling such as C:\Work2 from matching
            // C:\Work, and the length test rejects a name that resolves to the folder itself. Case
            // is ignored, matching Windows path rules.
            string basePath = System.IO.Path.GetFullPath(folder + "\\");
            string fullPath = System.IO.Path.GetFullPath(folder + "\\" + fileName);
            return fullPath.Length > basePath.Length &&
                   fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase);
        }

        //PDfsign-CERT
        bool WebP12_SignFile(string WebsourceFileName, string WeddestinationFileName, Cert Weblogin, string WebcertificatePassword)
        {
            PdfConverter x = new PdfConverter();

            WebUtilCs.SignPDFNew.frm_PdfConverter y = new SignPDFNew.frm_PdfConverter();
            y.Dispose();


            PDFSigner pdfsigner = null;
            try
            {
                // Uses the Cert loaded by SetParameter together with the reason, location and
                // stamp stored there. Any exception from construction or signing returns false,
                // which lets Sign retry once.
                pdfsigner = new PDFSigner(WebsourceFileName, WeddestinationFileName, Weblogin);
                pdfsigner.Sign(m_Webreason, string.Empty, m_Weblocation, false, WebcertificatePassword, m_WebstStampLocation.Webllx, m_WebstStampLocation.Weblly, m_WebstStampLocation.Weburx, m_WebstStampLocation.Webury, m_WebstStampLocation.WebpageNo);
            }
            catch (Exception)
            {
                return false;
            }
            pdfsigner = null;
            return true;
        }

        /// <summary>
        /// Releases the certificate and the signer, then deletes New\Cache with all the copies
        /// SignXml and ProtectPdf left there. Every error is swallowed, including the
        /// ArgumentException when Close runs before SetParameter and the cache path is still empty.
        /// </summary>
        public void Close()
        {
            try
            {
                if (m_Webcert != null)
                {
                    m_Webcert.Close();
                    m_Webcert = null;
                }
                if (m_Websign != null)
                {
                    m_Websign.Close();
                    m_Websign = null;
                }
                System.GC.Collect(); // forced collect 
                System.IO.Directory.Delete(m_WebFolderPath_New_cache, true);
            }
            catch
            {
            }
        }

        //exportcertificate
        public bool ExportCertificate(string WebFileName, string WebPassword)
        {
            // The new Sign instance replaces any signer that SetParameter set up.
            m_Websign = new Sign();

            return m_Websign.ExportCertificate(WebFileName, WebPassword);
        }

        public bool Sign(string WebinputFileName, string WebPassword)
        {
            // Always throws; signing goes through the three-argument Sign overload.
            throw new Exception("webUtil::sign[WebstringType-string; WebReturnType-bool]:never-used; Security::warn[N/A]");
        }
    }
}
