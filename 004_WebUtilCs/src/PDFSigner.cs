/*
 * Signs PDF files with iTextSharp, using the private key and certificate chain held by a Cert and
 * adding Info and XMP metadata from a MetaData object. Each signing path first prepares a readable
 * copy of the input. With a non-empty password it writes an encrypted copy that allows only
 * printing and reopens it with that password; otherwise it copies the file unchanged. A PdfStamper
 * in append mode then attaches the signature, optionally drawn in a rectangle on a chosen page.
 * The page number -2 makes the ten-argument Sign call SignPdfMultple repeatedly over temporary
 * files, and that method reports success as a bool instead of throwing.
 */
using System;
using System.Text;
using System.IO;
using iTextSharp;
using iTextSharp.text;
using iTextSharp.text.pdf;
using Org.BouncyCastle.X509;
using Org.BouncyCastle.Pkcs;

namespace WebUtilCs
{
	/// <summary>
	/// Summary description for PDFSigner.
	/// </summary>
	public class PDFSigner
	{		
        /// <summary>
        /// Supplies the key and chain passed to SetCrypto in every signing path; only the
        /// constructors that take a Cert set it.
        /// </summary>
        private Cert pdfcert;
        /// <summary>
        /// Supplies the Info dictionary and XMP stream to every stamper; the two-string constructor
        /// and the Cert-only path-less case leave it as set by their own constructor, so the
        /// two-string constructor leaves it null.
        /// </summary>
        private MetaData pdfmetadata;
		/// <summary>
		/// Source path for every signing step; the prepared copy is written to and reopened from
		/// Weboutfile.
		/// </summary>
		string Webinputfile ="";
		string Weboutfile = "";

		/// <summary>
		/// Sets only the two paths, leaving pdfcert and pdfmetadata null.
		/// </summary>
		public PDFSigner(string Webinput, string Weboutput)
		{			
			Webinputfile  = Webinput;
			Weboutfile = Weboutput;
		}

        /// <summary>
        /// Constructor for use when just the message to sign and the certificate to be used are available. 
        /// </summary>
        /// <param name="Webinpdffile">Path of the input PDF file</param>
        /// <param name="Weboutpdffile">Path of the output PDF file</param>
        /// <param name="pdfcert">Certificate to be used for signing</param>
        public PDFSigner(string Webinpdffile, String Weboutpdffile, Cert pdfcert) 
        {
            Webinputfile = Webinpdffile;
            Weboutfile = Weboutpdffile;
            this.pdfcert = pdfcert;

			// Default metadata: empty author, title, subject and producer, with keywords and
			// creator set to the literal shown.
			pdfmetadata = new MetaData();
			pdfmetadata.Author = "";
			pdfmetadata.Title = "";
			pdfmetadata.Subject = "";
			pdfmetadata.Keywords = "WEBTOP";
			pdfmetadata.Creator = "WEBTOP";
			pdfmetadata.Producer = "";
		}

		/// <summary>
		/// Constructor for use when just the message to sign and the metadata (for PDF) to be used are available. 
		/// </summary>
		/// <param name="Webinpdffile">Path of the input PDF file</param>
		/// <param name="Weboutpdffile">Path of the output PDF file</param>
		/// <param name="pdfmetadata">Metadata</param>
		public PDFSigner(string Webinpdffile, string Weboutpdffile, MetaData pdfmetadata) 
		{
			// Metadata only; pdfcert stays null here.
			Webinputfile = Webinpdffile;
			Weboutfile = Weboutpdffile;
			this.pdfmetadata = pdfmetadata;
		}

        /// <param name="Webinpdffile">Path of the input PDF file</param>
        /// <param name="Weboutpdffile">Path of the output PDF file</param>
        /// <param name="pdfcertificate">Certificate to be used for signing</param>
        /// <param name="pdfmetadata">Metadata</param>
		public PDFSigner(string Webinpdffile, string Weboutpdffile, Cert pdfcertificate, MetaData pdfmetadata) 
		{
			Webinputfile = Webinpdffile;
			Weboutfile = Weboutpdffile;
			this.pdfcert = pdfcertificate;
			this.pdfmetadata = pdfmetadata;
		}

		/// <param name="WebSignatureReason">Reason for the signing</param>
		/// <param name="WebSignatureContact">User contact</param>
		/// <param name="Webvisible">Should the signature be visible?</param>
		/// <param name="Webpassword">Password used to encrypt the output PDF.</param>
        public void Sign(String WebSignatureReason, String WebSignatureContact, String WebSignatureLocation, bool Webvisible, string Webpassword)
        {
            PdfReader reader;
			// Webpassword must not be null, since Length is read directly. The true flag selects
			// 128-bit encryption, and the password serves as both user and owner password.
			if (Webpassword.Length > 0)
			{
				Stream temp = new FileStream(Weboutfile, FileMode.Create, FileAccess.Write);
                reader = new PdfReader(Webinputfile);
                PdfEncryptor.Encrypt(reader, temp, true, Webpassword, Webpassword, PdfWriter.ALLOW_PRINTING);
                // The reader and stream are closed before the output path is reopened for reading,
                // so no handle on it is still open.
                reader.Close();
                temp.Close();
                GC.Collect();
                ASCIIEncoding encoding = new ASCIIEncoding();
				// The password is passed as ASCII bytes so the reader can decrypt the copy;
				// ASCIIEncoding turns any non-ASCII character into '?'.
				reader = new PdfReader(Weboutfile, encoding.GetBytes(Webpassword));
			}
			else
			{
				// Without a password the file is copied unchanged, overwriting any existing
				// output, and that copy is what gets read.
				File.Copy(Webinputfile, Weboutfile, true);
                GC.Collect();
				reader = new PdfReader(Weboutfile);
			}
            // '\0' keeps the reader's PDF version, null keeps the pending output in memory instead
            // of a temp file, and true writes an incremental update so existing content and
            // earlier signatures are not rewritten.
            // iTextSharp.LGPLv2.Core leaves this stream open after a signature, so it is closed here.
            Stream signedout = new FileStream(Webinputfile, FileMode.Create, FileAccess.Write);
            PdfStamper stp = PdfStamper.CreateSignature(reader, signedout, '\0', null, true);
            // Replaces the Info dictionary and XMP stream from pdfmetadata, so pdfmetadata must be
            // non-null.
            stp.MoreInfo = pdfmetadata.getMetaData();
            stp.XmpMetadata = pdfmetadata.getStreamedMetaData();
            
            PdfSignatureAppearance sap = stp.SignatureAppearance;
            // Uses the Cert's key and chain with the WINCER_SIGNED filter; null passes no
            // revocation lists.
            sap.SetCrypto(pdfcert.Akp, pdfcert.Chain, null, PdfSignatureAppearance.WincerSigned);
            sap.Reason = WebSignatureReason;
            sap.Contact = WebSignatureContact;
            sap.Location = WebSignatureLocation;
            if (Webvisible)
            {
				// The visible box is always on page 1 with corners (100,100) and (250,150), so 150
				// by 50 points; the null field name lets iText generate one.
				sap.SetVisibleSignature(new iTextSharp.text.Rectangle(100, 100, 250, 150), 1, null);
            }
            // Closing the stamper computes and writes the signature, so it must happen before the
            // reader it draws from is closed.
            stp.Close();
            signedout.Close();
            reader.Close();

            reader = null;
            stp = null;
            sap = null;
        }

		/// <param name="Webpdfsrc">Path of the input PDF file</param>
		/// <param name="Webpdfdest">Path of the output PDF file</param>
		/// <param name="WebSignatureReason">Reason for the signing</param>
		/// <param name="WebSigContact">User contact</param>
		/// <param name="Webvisible">Should the signature be visible?</param>
		/// <param name="Webpassword">Password used to encrypt the output PDF.</param>
		/// <param name="Webllx">If the signature is visible means the X coordinates at the bottom left of the rectangle containing the signature</param>
		/// <param name="Weblly">If the signature is visible means the Y coordinates at the bottom left of the rectangle containing the signature</param>
		/// <param name="Weburx">If the signature is visible means the X coordinates at the top right of the rectangle containing the signature</param>
		/// <param name="Webury">If the signature is visible means the Y coordinates at the top right of the rectangle containing the signature</param>
		/// <param name="WebPageNo">If the signature is visible means the page no. on which to display the signature</param>
		public bool SignPdfMultple(string Webpdfsrc, string Webpdfdest, string WebSignatureReason, string WebSigContact, string WebSigLocation, bool Webvisible, string Webpassword, float Webllx, float Weblly, float Weburx, float Webury, int WebPageNo)
		{
			// Stays false unless a whole signing pass completes; the empty catch swallows every
			// exception, so false covers both a page past the end and any failure.
			bool flag = false;
			try
			{
				PdfReader reader;
				if (Webpassword.Length > 0)
				{
					// Same preparation as in Sign: an encrypted copy at the destination when a
					// password is given, a plain copy otherwise.
					Stream streamout = new FileStream(Webpdfdest , FileMode.Create, FileAccess.Write);
                    reader = new PdfReader(Webpdfsrc);
					PdfEncryptor.Encrypt(reader, streamout, true, Webpassword, Webpassword, PdfWriter.ALLOW_PRINTING);
					reader.Close();
					streamout.Close();
					GC.Collect();
					ASCIIEncoding encoding = new ASCIIEncoding();
					reader = new PdfReader(Webpdfdest, encoding.GetBytes(Webpassword));
				}
				else
				{
					File.Copy(Webpdfsrc, Webpdfdest, true);
					GC.Collect();
					reader = new PdfReader(Webpdfdest);
				}
				// Only a page number above the page count skips signing; for example a 3-page file
				// with WebPageNo 4 returns false after the copy has already been written, while -2
				// and 0 pass the check.
				if (reader.NumberOfPages >= WebPageNo)
				{
					// iTextSharp.LGPLv2.Core leaves this stream open after a signature, so it is closed here.
					Stream signedout = new FileStream(Webpdfsrc, FileMode.Create, FileAccess.Write);
					PdfStamper stp = PdfStamper.CreateSignature(reader, signedout, '\0', null, true);
					stp.MoreInfo = pdfmetadata.getMetaData();
					stp.XmpMetadata = pdfmetadata.getStreamedMetaData();

					PdfSignatureAppearance sap = stp.SignatureAppearance;
					sap.SetCrypto(pdfcert.Akp, pdfcert.Chain, null, PdfSignatureAppearance.WincerSigned);
					sap.Reason = WebSignatureReason;
					sap.Contact = WebSigContact;
					sap.Location = WebSigLocation;

					// -2 means the last page: for a 5-page file the visible signature goes on page
					// 5.
					if (WebPageNo == -2)
					{
						WebPageNo = reader.NumberOfPages;
					}
					if (Webvisible)
					{
						// Rectangle takes the lower-left corner then the upper-right corner in PDF
						// points; (100,100,250,150) gives a 150 by 50 box.
						sap.SetVisibleSignature(new iTextSharp.text.Rectangle(Webllx, Weblly, Weburx, Webury), WebPageNo, null);						
					}
					stp.Close();
					signedout.Close();
					reader.Close();

					reader = null;
					stp = null;
					sap = null;
					flag = true;
				}
			}
			catch
			{				
			}
			return flag;
		}
        
        /// <summary>
        /// Use this method for signing the PDF file
        /// </summary>
        /// <param name="WebSignatureReason">Text to be entered in 'Reason' of 'Appearance' of 'Signature Properties'</param>
        /// <param name="WebSignatureContact">Text to be entered in 'Contant Info' of 'Signature' of 'Signature Properties'</param>
        /// <param name="WebSignatureLocation">Text to be entered in 'Location' of 'Signature' of 'Signature Properties'</param>
        /// <param name="Webvisible">If true signature will be visible. If false signature will be invisible</param>
		/// <param name="Webpassword">Password to be used when saving the PDF as well as signing.</param>
		/// <param name="Webllx">if visible signature; X coordinate of the bottom left of the Rectangle</param>
		/// <param name="Weblly">if visible signature; Y coordinate of the bottom left of the Rectangle</param>
		/// <param name="Weburx">if visible signature; X coordinate of the top right of the Rectangle</param>
		/// <param name="Webury">if visible signature; Y coordinate of the top right of the Rectangle</param>
		/// <param name="WebPageNo">if visible signature; Page No. where visible signature data to be displayed</param>
        public void Sign(String WebSignatureReason, String WebSignatureContact, String WebSignatureLocation, bool Webvisible, string Webpassword, float Webllx, float Weblly, float Weburx, float Webury, int WebPageNo)
        {
            PdfReader reader;
            // tmp holds the first pass's temp file, tmp1 each later pass's temp file, and
            // dest_TEMP the file that is finally copied to the output.
            String tmp = "", tmp1 = "", dest_TEMP = "";
            // If page number is -2 - sign the pages of the PDF one after another
            if (WebPageNo == -2)
            {
                int numberofpages = 0;
                // Opens the input only to count its pages, then closes it so the passes below can
                // open the same file.
                reader = new PdfReader(Webinputfile);
                numberofpages = reader.NumberOfPages;
                reader.Close();
                GC.Collect();
                // k steps through every page, so a 3-page file is passed pages 1, 2 and 3.
                for (int k = 1; k <= numberofpages; k = k + 1)
                {
                    if (k > 1)
                    {
                        // Later passes take the file chosen by the previous pass as their source
                        // and a fresh temp file as their destination.
                        tmp1 = Path.GetTempFileName();
                        if (!SignPdfMultple(dest_TEMP, tmp1, WebSignatureReason, WebSignatureContact, WebSignatureLocation, Webvisible, Webpassword, Webllx, Weblly, Weburx, Webury, k))
                        {
                            dest_TEMP = tmp1;
                        }
                    }
                    else
                    {
                        // Path.GetTempFileName creates an empty file on disk, which the first pass
                        // overwrites when it copies or encrypts the input into it.
                        tmp = Path.GetTempFileName();
                        if (SignPdfMultple(Webinputfile, tmp, WebSignatureReason, WebSignatureContact, WebSignatureLocation, Webvisible, Webpassword, Webllx, Weblly, Weburx, Webury, k))
                        {
                            dest_TEMP = Webinputfile;
                        }
                        else
                        {
                            dest_TEMP = tmp;
                        }
                    }
                }

                // Copy signed file into dest file, if temp file is used
                if (dest_TEMP.Trim().Length > 0)
                {
                    FileInfo fi = new System.IO.FileInfo(dest_TEMP);
                    FileInfo fi2 = fi.CopyTo(Weboutfile, true);
                    fi = null;
                }
            }
            else
            {
                // Any other page number signs once, with the same preparation and stamping as the
                // five-argument Sign but using the caller's rectangle and page.
                if (Webpassword.Length > 0)
                {
                    Stream temp = new FileStream(Weboutfile, FileMode.Create, FileAccess.Write);
                    reader = new PdfReader(Webinputfile);
                    PdfEncryptor.Encrypt(reader, temp, true, Webpassword, Webpassword, PdfWriter.ALLOW_PRINTING);
                    reader.Close();
                    temp.Close();
                    GC.Collect();
                    ASCIIEncoding encoding = new ASCIIEncoding();
                    reader = new PdfReader(Weboutfile, encoding.GetBytes(Webpassword));
                }
                else
                {
                    File.Copy(Webinputfile, Weboutfile, true);
                    GC.Collect();
                    reader = new PdfReader(Weboutfile);
                }
                // iTextSharp.LGPLv2.Core leaves this stream open after a signature, so it is closed here.
                Stream signedout = new FileStream(Webinputfile, FileMode.Create, FileAccess.Write);
                PdfStamper stp = PdfStamper.CreateSignature(reader, signedout, '\0', null, true);
                stp.MoreInfo = pdfmetadata.getMetaData();
                stp.XmpMetadata = pdfmetadata.getStreamedMetaData();

                PdfSignatureAppearance sap = stp.SignatureAppearance;
                sap.SetCrypto(pdfcert.Akp, pdfcert.Chain, null, PdfSignatureAppearance.WincerSigned);
                sap.Reason = WebSignatureReason;
                sap.Contact = WebSignatureContact;
                sap.Location = WebSignatureLocation;

                if (WebPageNo == -2)
                {
                    WebPageNo = reader.NumberOfPages;
                }
                if (Webvisible)
                {
                    sap.SetVisibleSignature(new iTextSharp.text.Rectangle(Webllx, Weblly, Weburx, Webury), WebPageNo, null);
                }

                // The stamper is closed before its reader, for the same reason as in the other
                // Sign.
                stp.Close();
                signedout.Close();
                reader.Close();
                // The signature went into the input file, as in each -2 pass; like the -2 branch,
                // the signed file is then copied to the output.
                File.Copy(Webinputfile, Weboutfile, true);

                reader = null;
                stp = null;
                sap = null;
            }
        }
    }
}
