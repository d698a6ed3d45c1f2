/*
 * Signs PDF and XML files with an X.509 certificate and can add password protection to PDFs. The
 * certificate is picked from the current user's store with a selection dialog or loaded from a PFX
 * file and kept in fields. The PDF signing methods reserve space for a signature, hash the PDF
 * bytes with SHA-1 and wrap that hash in a CMS SignedData blob through GetExternalDigest. They
 * then write the blob into the reserved Contents entry. The XML methods build XML-DSig signatures
 * with SignedXml, and ValidateSignature checks one against the held certificate. A certificate
 * must be assigned first, and Close clears the held state.
 */
using System;
using System.Data;
using System.Collections.Generic;
using System.Windows.Forms;
using System.IO;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography;
using System.Security.Cryptography.Pkcs;
using System.Xml;
using Org.BouncyCastle.X509;
using Org.BouncyCastle.Crypto;
using System.Text;
using System.Security.Cryptography.Xml;

// iText referecnes

using iTextSharp.text;
using iTextSharp.text.pdf;



namespace WebUtilCs
{
    /// <summary>
    /// Holds the signing certificate between calls, so one instance is set up once and then used
    /// for several signing calls.
    /// </summary>
    public class Sign
    {

        /// <summary>
        /// Signing certificate set by AssignCertificate, AssignPFXCertificate or ExportCertificate;
        /// its private key is what signs every PDF and XML output.
        /// </summary>
        X509Certificate2 cert = null;
        /// <summary>
        /// CMS bytes from the most recent PDF signature, overwritten by each signing call.
        /// </summary>
        byte[] signedBytes=null;
        /// <summary>
        /// Flags OR-ed together into the PDF permission mask, read only by the fixed-page branch of
        /// the ten-argument SignPdfFile when a password is given.
        /// </summary>
        public List<permissionType> Permissions = new List<permissionType>();
        /// <summary>
        /// BouncyCastle copy of the certificate, passed to the signature appearance and read for
        /// the signer's CN; only AssignCertificate fills it.
        /// </summary>
        Org.BouncyCastle.X509.X509Certificate[] certs=null;
        /// <summary>
        /// CmsSigner kept from the last GetExternalDigest call.
        /// </summary>
        CmsSigner signer=null;

        public Sign()
        {

        }

        /// <summary>
        /// Prompts for a certificate and fills both cert and certs. The PDF signing methods need
        /// both, so call this before them. If the dialog is cancelled, cert is null and reading
        /// RawData throws. The method never returns false.
        /// </summary>
        public bool AssignCertificate()
        {
            
            // Opens the store selection dialog; null comes back when nothing is picked.
            cert=GetSignCertificateFile();

            // Re-parses the DER bytes so iTextSharp, which works with BouncyCastle types, gets the
            // same certificate.
            X509CertificateParser cp = new X509CertificateParser();
            certs = new Org.BouncyCastle.X509.X509Certificate[] { 
                cp.ReadCertificate(cert.RawData)
            };

            return true;
        }
        /// <summary>
        /// Loads cert from a PFX file and its password, with the key marked exportable. It leaves
        /// certs untouched, so PDF signing still depends on an earlier AssignCertificate call.
        /// </summary>
        public bool AssignPFXCertificate(string WebPFXPath,string WebPassword)
        {
            cert=new X509Certificate2 (WebPFXPath,WebPassword,X509KeyStorageFlags.Exportable);

            return true;
        }

        /// <summary>
        /// Writes an encrypted copy of Websrc to Webdest that uses the same text as user and owner
        /// password. It returns false without touching any file when the password is empty.
        /// </summary>
        public bool PasswordProtectPdf(string Websrc, string Webdest,string Webpassword)
        {
            bool res=false;

            if (Webpassword.Length > 0)
            {
                PdfReader rd_pdf = new PdfReader(Websrc);
                Stream streamout = new FileStream(Webdest, FileMode.Create, FileAccess.Write);
                // Both user and owner passwords are Webpassword, and only copying is allowed.
                PdfEncryptor.Encrypt(rd_pdf, streamout,false, Webpassword,Webpassword, PdfWriter.ALLOW_COPY);
                
                rd_pdf.Close();
                streamout.Close();
                // Runs a collection right after closing, before another step reuses these paths.
                GC.Collect();

                res = true;
            }

            return res;
        }

        /// <summary>
        /// Signs page 1 with a fixed 150 by 50 box. With a password, Websrc is first encrypted into
        /// Webdest and reopened with that password. Without one, Websrc is copied to Webdest. The
        /// reader then reads Webdest while the signed bytes go to a stream opened on Websrc, so the
        /// signed result ends up in Websrc.
        /// </summary>
        public bool SignPdfFile(string Websrc, string Webdest, string Webpassword, string Reason, string Location)
        {
            PdfReader rd_pdf;

            if (Webpassword.Length > 0)
            {
                rd_pdf = new PdfReader(Websrc);
                Stream streamout = new FileStream(Webdest, FileMode.Create, FileAccess.Write);
                PdfEncryptor.Encrypt(rd_pdf, streamout, false, Webpassword, Webpassword, PdfWriter.ALLOW_COPY);
                rd_pdf.Close();
                streamout.Close();
                GC.Collect();
                ASCIIEncoding encoding = new ASCIIEncoding();
                // The ASCII encoder turns each non-ASCII character of the password into '?', so
                // the reopen only matches when the password used to encrypt gives the same bytes.
                rd_pdf = new PdfReader(Webdest, encoding.GetBytes(Webpassword));
            }
            else
            {
                // The copy overwrites Webdest, which then becomes the reader's input.
                System.IO.File.Copy(Websrc, Webdest, true);
                GC.Collect();
                rd_pdf = new PdfReader(Webdest);                
            }
            
            // iTextSharp.LGPLv2.Core leaves this stream open after a signature, so it is closed here.
            Stream signedout = new FileStream(Websrc , FileMode.Open, FileAccess.ReadWrite);
            // The final true asks for append mode, so the signature is added as an incremental
            // update and the earlier bytes, including earlier signatures, stay as they were.
            PdfStamper st_pdf = PdfStamper.CreateSignature(rd_pdf, signedout, '\0',null,true);
            

            PdfSignatureAppearance sa = st_pdf.SignatureAppearance;
            // Box from (100,100) to (250,150) on page 1.
            sa.SetVisibleSignature(new Rectangle(100, 100, 250, 150), 1, null);
            sa.SignDate = DateTime.Now;
            // Passes no private key, only the chain, because the signature is computed outside
            // iText and inserted later.
            sa.SetCrypto(null, certs, null, null);
            sa.Reason = Reason;
            sa.Location = Location;
            sa.Acro6Layers = false;

            // The dictionary names the adbe.pkcs7.sha1 subfilter, which matches the SHA-1 digest
            // wrapped in CMS below.
            PdfSignature dic = new PdfSignature(PdfName.AdobePpkms, PdfName.AdbePkcs7Sha1);
            dic.Date = new PdfDate(sa.SignDate);
            // certs[0] must exist, so AssignCertificate has to have run first.
            dic.Name = PdfPkcs7.GetSubjectFields(certs[0]).GetField("CN");

            if (sa.Reason != null)
                dic.Reason = sa.Reason;
                 

            if (sa.Location != null)
                dic.Location = sa.Location;
                
            sa.CryptoDictionary = dic;
            // Bytes reserved for the CMS blob; the blob from GetExternalDigest must not be longer,
            // or Array.Copy throws.
            int csize = 4000;

            System.util.INullValueDictionary<PdfName, int> exc = new System.util.NullValueDictionary<PdfName, int>();
            // The Contents entry is written as hex, with two characters per byte plus the angle
            // brackets: 4000 bytes gives 4000*2+2 = 8002 characters reserved.
            exc[PdfName.Contents] = (int)(csize * 2 + 2);
            // PreClose lays out the file with the placeholder so RangeStream covers every byte
            // except the reserved Contents.
            sa.PreClose(exc);

            // SHA-1 matches the AdbePkcs7Sha1 subfilter set above.
            HashAlgorithm sha1 = new SHA1CryptoServiceProvider();
            Stream s = sa.RangeStream;
            int read = 0;
            byte[] buff = new byte[8192];
            // Hashes the signed byte ranges in 8192-byte chunks; the final empty block finishes
            // the digest.
            while ((read = s.Read(buff, 0, 8192)) > 0)
            {
                sha1.TransformBlock(buff, 0, read, buff, 0);
            }
            sha1.TransformFinalBlock(buff, 0, 0);

            // false gives attached CMS, so the 20-byte hash itself is the embedded content that
            // gets signed.
            signedBytes =GetExternalDigest(sha1.Hash, cert, false);
            

            // The blob is zero-padded to exactly csize so it fills the reserved space.
            byte[] paddedSig = new byte[csize];
            Array.Copy(signedBytes, 0, paddedSig, 0, signedBytes.Length);

            PdfDictionary dic2 = new PdfDictionary();
            // Hex writing matches the 8002-character placeholder reserved by PreClose.
            dic2.Put(PdfName.Contents, new PdfString(paddedSig).SetHexWriting(true));
            // Close writes Contents into the placeholder and ends the incremental update.
            sa.Close(dic2);
            signedout.Close();

            rd_pdf = null;
            st_pdf = null;
            sa = null;
            dic = null;
            exc = null;
            sha1 = null;
            s = null;
            buff = null;
            paddedSig = null;
            dic2 = null;

            return true;
        }


        /// <summary>
        /// Same flow as the first SignPdfFile, but the box and the page come from the caller. It
        /// returns false instead of throwing, because every exception is swallowed. As above, the
        /// signed bytes go into Websrc and Webdest holds the copy or encrypted input.
        /// </summary>
        public bool SignPdfMultple(string Websrc, string Webdest, string Webpassword, string Reason, string Location,float Webllx,float Weblly,float Weburx,float Webury,int WebPageNo)
        {
            bool res=false;

            // Any failure, including a missing certificate or an I/O error, ends up in the empty
            // catch and the method returns false.
            try
            {
                PdfReader rd_pdf;

                if (Webpassword.Length > 0)
                {
                    rd_pdf = new PdfReader(Websrc);
                    Stream streamout = new FileStream(Webdest, FileMode.Create, FileAccess.Write);
                    PdfEncryptor.Encrypt(rd_pdf, streamout, false, Webpassword, Webpassword, PdfWriter.ALLOW_COPY);
                    rd_pdf.Close();
                    streamout.Close();
                    GC.Collect();
                    ASCIIEncoding encoding = new ASCIIEncoding();
                    rd_pdf = new PdfReader(Webdest, encoding.GetBytes(Webpassword));
                }
                else
                {
                    System.IO.File.Copy(Websrc, Webdest, true);
                    GC.Collect();
                    rd_pdf = new PdfReader(Webdest);
                }

                // Pages past the end skip signing and return false; -1 passes this test and is
                // mapped to the last page below.
                if (rd_pdf.NumberOfPages >= WebPageNo)
                {
                    // iTextSharp.LGPLv2.Core leaves this stream open after a signature, so it is closed here.
                    Stream signedout = new FileStream(Websrc, FileMode.Open, FileAccess.ReadWrite);
                    PdfStamper st_pdf = PdfStamper.CreateSignature(rd_pdf, signedout, '\0', null, true);


                    PdfSignatureAppearance sa = st_pdf.SignatureAppearance;

                    // -1 stands for the last page.
                    if (WebPageNo == -1)
                        WebPageNo = rd_pdf.NumberOfPages;

                    // Weburx and Webury act as width and height: (100, 100, 150, 50) gives the box
                    // (100,100)-(250,150).
                    sa.SetVisibleSignature(new Rectangle(Webllx, Weblly, Webllx+Weburx, Weblly+Webury), WebPageNo, null);
                    sa.SignDate = DateTime.Now;
                    sa.SetCrypto(null, certs, null, null);
                    sa.Reason = Reason;
                    sa.Location = Location;

                    PdfSignature dic = new PdfSignature(PdfName.AdobePpkms, PdfName.AdbePkcs7Sha1);
                    dic.Date = new PdfDate(sa.SignDate);
                    dic.Name = PdfPkcs7.GetSubjectFields(certs[0]).GetField("CN");

                    if (sa.Reason != null)
                        dic.Reason = sa.Reason;


                    if (sa.Location != null)
                        dic.Location = sa.Location;

                    sa.CryptoDictionary = dic;
                    int csize = 4000;

                    System.util.INullValueDictionary<PdfName, int> exc = new System.util.NullValueDictionary<PdfName, int>();
                    exc[PdfName.Contents] = (int)(csize * 2 + 2);
                    sa.PreClose(exc);

                    HashAlgorithm sha1 = new SHA1CryptoServiceProvider();
                    Stream s = sa.RangeStream;
                    int read = 0;
                    byte[] buff = new byte[8192];
                    while ((read = s.Read(buff, 0, 8192)) > 0)
                    {
                        sha1.TransformBlock(buff, 0, read, buff, 0);
                    }
                    sha1.TransformFinalBlock(buff, 0, 0);

                    // Same attached CMS wrapping of the SHA-1 hash as in the first overload.
                    signedBytes = GetExternalDigest(sha1.Hash, cert, false);


                    byte[] paddedSig = new byte[csize];
                    Array.Copy(signedBytes, 0, paddedSig, 0, signedBytes.Length);

                    PdfDictionary dic2 = new PdfDictionary();
                    dic2.Put(PdfName.Contents, new PdfString(paddedSig).SetHexWriting(true));
                    sa.Close(dic2);
                    signedout.Close();

                    rd_pdf = null;
                    st_pdf = null;
                    sa = null;
                    dic = null;
                    exc = null;
                    sha1 = null;
                    s = null;
                    buff = null;
                    paddedSig = null;
                    dic2 = null;

                    // Set only after Close has written the signature.
                    res = true;
                }
            }
            catch 
            {
            }

            return res;

        }
        /// <summary>
        /// Signs with a caller-placed box. With -1, each page is signed in turn through
        /// SignPdfMultple using temp files and the tracked result is copied to Webdest. Otherwise
        /// one signature goes on WebPageNo, written straight to Webdest, with optional encryption
        /// from Permissions. It returns true unless an exception escapes.
        /// </summary>
        public bool SignPdfFile(string Websrc, string Webdest, string Webpassword, string Reason, string Location, float Webllx, float Weblly, float Weburx, float Webury,int WebPageNo)
        {
            PdfReader rd_pdf;
            FileStream Input=null;
            string inputTemp="";
            string dest_t = "";
            string input_source = "";

            // -1 means every page, not just the last one.
            if (WebPageNo == -1)
            {
                int WebTotPages = 0;

                //get pages count
                rd_pdf = new PdfReader(Websrc);
                WebTotPages= rd_pdf.NumberOfPages;
                rd_pdf.Close();
                GC.Collect();

                // Pages are 1-based; i runs from 1 to the count read above.
                for (int i = 1; i <= WebTotPages;i=i+1 )
                {
                    if (i > 1)
                    {
                        dest_t = System.IO.Path.GetTempFileName();
                        // Only a failed call replaces input_source with the new temp file. A
                        // successful call has written its signature back into input_source, which
                        // keeps its value for the next page.
                        if (!SignPdfMultple(input_source, dest_t, Webpassword, Reason, Location, Webllx, Weblly, Weburx, Webury, i))
                        {
                            input_source = dest_t;
                        }
                    }
                    else
                    {
                        inputTemp = System.IO.Path.GetTempFileName();
                        // Page 1 signs Websrc itself. After success input_source is Websrc, so
                        // with 2 pages page 2 signs Websrc again and Websrc is finally copied to
                        // Webdest.
                        if (SignPdfMultple(Websrc, inputTemp, Webpassword, Reason, Location, Webllx, Weblly, Weburx, Webury, i))
                        {
                            input_source = Websrc;
                        }
                        else
                        {
                            input_source = inputTemp;
                        }
                    }
                }

                // input_source stays empty only when there are no pages, and then nothing is
                // copied.
                if (input_source.Trim().Length > 0)
                {
                    System.IO.FileInfo oCopyFile = new System.IO.FileInfo(input_source);
                    System.IO.FileInfo oCopiedFile = oCopyFile.CopyTo(Webdest, true);
                    oCopyFile = null;
                }

            }
            else
            {
                // Reads Websrc directly, without copying or pre-encrypting.
                rd_pdf = new PdfReader(Websrc);
                
                Input = new FileStream(Webdest, FileMode.Create, FileAccess.Write);
                // Append mode keeps existing content and signatures as an incremental update
                // written to Webdest.
                PdfStamper st_pdf = PdfStamper.CreateSignature(rd_pdf, Input , '\0',null,true);

                // Builds the permission mask by OR-ing every entry: an empty list gives 0, and
                // duplicates change nothing.
                if (Webpassword.Length > 0)
                {
                    int permission = 0;
                    foreach (permissionType vPermission in Permissions)
                    {
                        int iPermission = (int)vPermission;
                        permission = permission | iPermission;
                    }
                    // User and owner passwords are both Webpassword.
                    st_pdf.SetEncryption(false, Webpassword, Webpassword, permission);

                }

                PdfSignatureAppearance sa = st_pdf.SignatureAppearance;
                if (WebPageNo == -1)
                    WebPageNo = rd_pdf.NumberOfPages;


                sa.SetVisibleSignature(new Rectangle(Webllx, Weblly, Webllx + Weburx, Weblly + Webury), WebPageNo, null);      
                sa.SignDate = DateTime.Now;
                sa.SetCrypto(null, certs, null, null);
                sa.Reason = Reason;
                sa.Location = Location;

                PdfSignature dic = new PdfSignature(PdfName.AdobePpkms, PdfName.AdbePkcs7Sha1);
                dic.Date = new PdfDate(sa.SignDate);
                dic.Name = PdfPkcs7.GetSubjectFields(certs[0]).GetField("CN");

                if (sa.Reason != null)
                    dic.Reason = sa.Reason;


                if (sa.Location != null)
                    dic.Location = sa.Location;
                
                sa.CryptoDictionary = dic;
                int csize = 4000;

                System.util.INullValueDictionary<PdfName, int> exc = new System.util.NullValueDictionary<PdfName, int>();
                exc[PdfName.Contents] = (int)(csize * 2 + 2);
                sa.PreClose(exc);

                HashAlgorithm sha1 = new SHA1CryptoServiceProvider();
                Stream s = sa.RangeStream;
                int read = 0;
                byte[] buff = new byte[8192];
                while ((read = s.Read(buff, 0, 8192)) > 0)
                {
                    sha1.TransformBlock(buff, 0, read, buff, 0);
                }
                sha1.TransformFinalBlock(buff, 0, 0);
                signedBytes = GetExternalDigest(sha1.Hash, cert, false);

                // Processes pending Windows messages between signing and writing the result.
                Application.DoEvents();
                byte[] paddedSig = new byte[csize];
                Array.Copy(signedBytes, 0, paddedSig, 0, signedBytes.Length);

                PdfDictionary dic2 = new PdfDictionary();
                dic2.Put(PdfName.Contents, new PdfString(paddedSig).SetHexWriting(true));
                
                sa.Close(dic2);
                // iTextSharp.LGPLv2.Core leaves this stream open after a signature, so it is closed here.
                Input.Close();

                rd_pdf = null;
                Input = null;
                st_pdf = null;
                sa = null;
                dic = null;
                exc = null;
                sha1 = null;
                s = null;
                buff = null;
                paddedSig = null;
                dic2 = null;

            }
            // Reached on both branches; failures surface as exceptions, not as false.
            return true;
        }



        /// <summary>
        /// Checks the one XML-DSig Signature element in the given XML text against cert's public
        /// key. Zero or two or more Signature elements throw CryptographicException instead of
        /// returning false.
        /// </summary>
        public bool ValidateSignature(string signedServiceMetadataContent)
        {
            bool res = false;
            CspParameters cspParams = new CspParameters();
            cspParams.KeyContainerName = cert.PublicKey.Key.ToString();

            RSACryptoServiceProvider key = new RSACryptoServiceProvider(cspParams);

            XmlDocument doc = new XmlDocument();
            doc.PreserveWhitespace = true;
            doc.LoadXml(signedServiceMetadataContent);


            SignedXml signedXml = new SignedXml(doc);
            // Matches elements by tag name, so a prefixed dsig:Signature would not be found.
            XmlNodeList nodeList = doc.GetElementsByTagName("Signature");
            if (nodeList.Count <= 0)
            {
                throw new CryptographicException("No signature was found in the document.");
            }

            if (nodeList.Count >= 2)
            {
                throw new CryptographicException("More that one signature was found for the document.");
            }

            signedXml.LoadXml((XmlElement)nodeList[0]);
            // true checks only the signature value and digests with cert's key; the certificate
            // chain is not validated.
            res = signedXml.CheckSignature(cert, true);

            return res;
        }

        /// <summary>
        /// Builds an enveloping signature. The document's top-level nodes, with any XML declaration
        /// removed, go into an Object with Id PAN, and a reference to "#" + PAN signs that Object.
        /// Only the Signature element is written to Webdest, so the signed content lives inside it.
        /// It returns false on any exception.
        /// </summary>
        public bool SignXmlFile(string Websrc, string Webdest, string PAN)
        {
            bool result = false;
            try
            {
                SignedXml signedXml = new SignedXml();

                //Create/Load context
                XmlDocument xmlDocument = new XmlDocument();
                xmlDocument.Load(Websrc);

                {
                    // Drops the declaration so only the element content is placed inside the
                    // Object.
                    foreach (XmlNode child in xmlDocument)
                    {
                        if (child.NodeType == XmlNodeType.XmlDeclaration)
                        {
                            XmlNode node = xmlDocument.RemoveChild(child);
                        }
                    }
                }
                xmlDocument.PreserveWhitespace = false;

                // The Object is what the "#PAN" reference resolves to, so its Id and the reference
                // Uri must use the same PAN.
                System.Security.Cryptography.Xml.DataObject dataObject = new System.Security.Cryptography.Xml.DataObject();
                XmlNodeList nodelist = xmlDocument.ChildNodes;
                
                // Puts the document's own top-level nodes inside the signature.
                dataObject.Data = xmlDocument.ChildNodes;
                dataObject.Id = PAN;
                signedXml.AddObject(dataObject);

                //create the refrence object
                Reference reference = new Reference();
                // The Uri points at the Object's Id, not at an element of the source file.
                reference.Uri = "#" + PAN;
                signedXml.AddReference(reference);
                KeyInfo keyInfo = new KeyInfo();
                KeyInfoX509Data xdata = new KeyInfoX509Data(cert);
                xdata.AddSubjectName(cert.SubjectName.Name);
                keyInfo.AddClause(xdata);
                signedXml.KeyInfo = keyInfo;

                //sign the document
                signedXml.SignedInfo.CanonicalizationMethod = SignedXml.XmlDsigCanonicalizationUrl;
                // The cast requires an RSA private key held as RSACryptoServiceProvider; anything
                // else throws and the method returns false.
                RSACryptoServiceProvider rsakey = (RSACryptoServiceProvider)cert.PrivateKey;
                signedXml.SigningKey = rsakey;

                signedXml.ComputeSignature();
                XmlDocument doc = new XmlDocument();
                // The whole output is this element, including the embedded Object.
                XmlElement signature = signedXml.GetXml();
                //Write the signed context to an xml file
                XmlTextWriter xmlWriter = new XmlTextWriter(Webdest, new UTF8Encoding(false));
                // Written as UTF-8 without a byte-order mark.
                signature.WriteTo(xmlWriter);
                xmlWriter.Close();


                xmlWriter = null;

                
                xmlDocument = null;
                result = true;

            }
            catch
            {

            }

            return result;
        }
        /// <summary>
        /// Signs the file, appends the Signature to its root element and saves to Webdest. An
        /// enveloped transform is used, the second top-level node's children go into an Object with
        /// Id PAN, and the reference targets "#" + PAN. It returns false on any exception.
        /// </summary>
        public bool SignXmlFile1(string Websrc, string Webdest, string PAN)
        {
            bool result = false;
            try
            {
 

                //Create/Load context
                XmlDocument xmlDocument = new XmlDocument();
                xmlDocument.Load(Websrc);
                xmlDocument.PreserveWhitespace = true;

                // Tying SignedXml to the loaded document lets same-document references resolve
                // within it.
                SignedXml signedXml = new SignedXml(xmlDocument);

                KeyInfo keyInfo = new KeyInfo();
                KeyInfoX509Data xdata = new KeyInfoX509Data(cert);
                keyInfo.AddClause(xdata);
                signedXml.KeyInfo = keyInfo;
                signedXml.SignedInfo.CanonicalizationMethod = SignedXml.XmlDsigCanonicalizationUrl;
                RSACryptoServiceProvider key = (RSACryptoServiceProvider)cert.PrivateKey;
                signedXml.SigningKey = key;
                Reference reference = new Reference();
                reference.Id = PAN;
                reference.Uri = "#" + PAN;
                reference.Type = "";

                // The enveloped transform excludes the Signature element from its own digest once
                // it is appended to the document.
                XmlDsigEnvelopedSignatureTransform id_transform = new XmlDsigEnvelopedSignatureTransform();
                reference.AddTransform(id_transform);
                signedXml.AddReference(reference);


                System.Security.Cryptography.Xml.DataObject dataObject = new System.Security.Cryptography.Xml.DataObject();
                // ChildNodes[1] is the second top-level node, which is the root element when an
                // XML declaration comes first; with fewer than two nodes this throws and the
                // method returns false.
                dataObject.Data = xmlDocument.ChildNodes[1].ChildNodes; ;
                dataObject.Id = PAN;
                signedXml.AddObject(dataObject);
                
                signedXml.ComputeSignature();

                XmlElement signature = signedXml.GetXml();

                // The Signature becomes the last child of the root, and xmlDocument.Save then
                // writes the whole document.
                xmlDocument.DocumentElement.AppendChild(signature);
                
                //Write the signed context to an xml file
                xmlDocument.Save(Webdest);
                result = true;

            }
            catch (Exception)
            {
                
            }

            return result;
        }
        /// <summary>
        /// Prompts for a certificate, prints store, chain-policy and chain-element details to the
        /// console, and writes the public certificate to cer.cer in the current directory. If
        /// nothing is selected, sel[0] throws.
        /// </summary>
        private void GetCertInfoBackup()
        {
            X509Store st = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            st.Open(OpenFlags.ReadOnly);

            Console.WriteLine("Certificate store Info" );
            Console.WriteLine("Store Has Certificates # of Certificates = {0}", st.Certificates.Count);
            Console.WriteLine("Store Location = {0}", st.Location);
            Console.WriteLine("Store Name = {0} {1}", st.Name, Environment.NewLine);

            //Gets Selected Certificate    
            X509Certificate2Collection col = st.Certificates;
            // SingleSelection lets the user pick at most one certificate.
            X509Certificate2Collection sel = X509Certificate2UI.SelectFromCollection(col, "cert Select", "Select the cert that will sign the document", X509SelectionFlag.SingleSelection);
            // Throws when the dialog was cancelled, because sel is then empty.
            X509Certificate2 cert_selected = sel[0];

            //Display Select Certificate with MS UI  
            X509Certificate2UI.DisplayCertificate(cert_selected);

            //Show detailed info of the cert and CA chain 
            X509Chain ch2 = new X509Chain();
            ch2.Build(cert_selected);
            Console.WriteLine("Display the Chain Policy object details for the chain that has just been built. ");
            //Print detailed Info  
            ch2.ChainPolicy.RevocationMode = X509RevocationMode.Offline;
            Console.WriteLine("Revocation Flag = {0}", ch2.ChainPolicy.RevocationFlag);
            Console.WriteLine("Revocation Mode = {0}", ch2.ChainPolicy.RevocationMode);
            Console.WriteLine("Verification Flags = {0}", ch2.ChainPolicy.VerificationFlags);
            Console.WriteLine("Verification Time = {0}", ch2.ChainPolicy.VerificationTime);
            Console.WriteLine("Chain status length = {0}", ch2.ChainStatus.Length);
            Console.WriteLine("Application Policy count = {0}", ch2.ChainPolicy.ApplicationPolicy.Count);
            Console.WriteLine("Certificate Policy Count = {0} {1}", ch2.ChainPolicy.CertificatePolicy.Count, Environment.NewLine);


            Console.WriteLine("Display the ChainElements details  ");

            //Output chain element information.  
            Console.WriteLine("Chain element information.");
            Console.WriteLine("Number of chain elements: {0}", ch2.ChainElements.Count);
            Console.WriteLine("Chain elements synchronized? {0} {1}", ch2.ChainElements.IsSynchronized, Environment.NewLine);
            foreach (X509ChainElement element in ch2.ChainElements)
            {
                Console.WriteLine("Element issuer name: {0}", element.Certificate.Issuer);
                Console.WriteLine("Element certificate valid until: {0}", element.Certificate.NotAfter);
                Console.WriteLine("Element certificate is valid: {0}", element.Certificate.Verify());
                Console.WriteLine("Element error status length: {0}", element.ChainElementStatus.Length);
                Console.WriteLine("Element information: {0}", element.Information);
                Console.WriteLine("Number of element extensions: {0}{1}", element.Certificate.Extensions.Count, Environment.NewLine);

                if (ch2.ChainStatus.Length > 1)
                {
                    for (int index = 0; index < element.ChainElementStatus.Length; index++)
                    {
                        Console.WriteLine(element.ChainElementStatus[index].Status);
                        Console.WriteLine(element.ChainElementStatus[index].StatusInformation);
                    }
                }
            }
            //Written the Public key to disk. 
            Byte[] pubCert = cert_selected.Export(X509ContentType.Cert, "ads");
            // Relative path, so the file lands in the process's current directory.
            File.WriteAllBytes("cer.cer", pubCert);


            st.Close();

        }
        /// <summary>
        /// Shows the current user's personal store in a single-selection dialog and returns the
        /// picked certificate, or null when none is chosen.
        /// </summary>
        private X509Certificate2 GetSignCertificateFile()
        {
            X509Store st = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            st.Open(OpenFlags.ReadOnly);
            //Gets Selected Certificate    
            X509Certificate2Collection col = st.Certificates;
            X509Certificate2Collection sel = X509Certificate2UI.SelectFromCollection(col, "cert Select", "Select the cert that will sign the document", X509SelectionFlag.SingleSelection);

            X509Certificate2 cert_selected = null; ;
            // Takes the first entry of the selection, which holds at most one certificate.
            if (sel.Count > 0)
            {
                var enu = sel.GetEnumerator();
                enu.MoveNext();
                cert_selected = enu.Current;
            }

            st.Close();

            return cert_selected;
        }

        /// <summary>
        /// Wraps caldigest in CMS SignedData signed by signCert and returns the DER encoding; the
        /// PDF methods embed it as the signature value. With detached false the digest bytes are
        /// carried inside the CMS as its content.
        /// </summary>
        private byte[] GetExternalDigest(byte[] caldigest, X509Certificate2 signCert, bool detached)
        {
            // The computed hash is treated as the data being signed, not as an already computed
            // digest.
            ContentInfo content=new ContentInfo(caldigest);

            SignedCms signedCms = new SignedCms(content, detached);

            signer = new CmsSigner(signCert);

            // Only the signing certificate goes into the CMS, not the rest of its chain.
            signer.IncludeOption = X509IncludeOption.EndCertOnly;

            // false means no user prompt is allowed; signCert must carry a usable private key.
            signedCms.ComputeSignature(signer, false);

            return signedCms.Encode();
        }

        /// <summary>
        /// Replaces cert with a certificate picked in the store dialog and returns false.
        /// </summary>
        public bool ExportCertificate(string WebFileName, string WebPassword)
        {
            bool res = false;

            cert = GetSignCertificateFile();
            GC.Collect();

            return res;
        }
        private void Verify()
        {
        }

        /// <summary>
        /// Clears the held certificate and signing state, so a certificate must be assigned again
        /// before signing. Permissions is not cleared.
        /// </summary>
        public void Close ()
        {
            try
            {
                cert = null;
                signedBytes = null;
                certs = null;
                signer = null;
            }
            catch
            {
            }
        }
    }
}
