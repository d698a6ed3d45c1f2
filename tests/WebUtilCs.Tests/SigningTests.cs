/*
 * End-to-end tests of the signing code against files made on the fly. xUnit builds a new instance
 * for each test, so each test gets its own temporary folder, made in the constructor and deleted
 * with all its contents by Dispose. Each test creates a self-signed PKCS#12 key and small PDFs or
 * XML there, drives PDFSigner or SignDoc in its "P12" mode, and reads the results back with
 * iTextSharp to check signatures, page counts, encryption and XML validation. Where that folder is
 * SignDoc's working folder, the bare file names given to ProtectPdf and SignXml resolve inside it.
 */
using System;
using System.IO;
using System.Text;
using iTextSharp.text;
using iTextSharp.text.pdf;
using Org.BouncyCastle.Asn1.X509;
using Org.BouncyCastle.Crypto;
using Org.BouncyCastle.Crypto.Generators;
using Org.BouncyCastle.Crypto.Operators;
using Org.BouncyCastle.Math;
using Org.BouncyCastle.Pkcs;
using Org.BouncyCastle.Security;
using Org.BouncyCastle.X509;
using Xunit;

namespace WebUtilCs.Tests
{
    public class SigningTests : IDisposable
    {
        /// <summary>
        /// The same password encrypts the PKCS#12 file in MakeP12 and is handed to Cert and
        /// SetParameter, so the two must match.
        /// </summary>
        private const string P12Password = "test-pass";
        private readonly string dir;

        public SigningTests()
        {
            // The "N" format gives 32 hex digits with no hyphens, so repeated or parallel runs
            // never share a folder.
            dir = Path.Combine(Path.GetTempPath(), "WebUtilCsTests-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
        }

        public void Dispose()
        {
            // The delete is recursive, and a file still held open can make it throw on Windows,
            // which is why the tests close every PdfReader.
            Directory.Delete(dir, true);
        }

        // A self-signed RSA certificate and its key in a PKCS#12 file, as a DSC file would be.
        private string MakeP12()
        {
            RsaKeyPairGenerator gen = new RsaKeyPairGenerator();
            gen.Init(new KeyGenerationParameters(new SecureRandom(), 2048));
            AsymmetricCipherKeyPair keys = gen.GenerateKeyPair();
            X509Name name = new X509Name("CN=Test Signer, O=WebUtilCs Tests");
            X509V3CertificateGenerator cg = new X509V3CertificateGenerator();
            // Issuer and subject are the same name, so the certificate is self-signed; a signature
            // check then needs only the certificate embedded in the PDF, not a trust chain.
            cg.SetSerialNumber(BigInteger.One);
            cg.SetIssuerDN(name);
            cg.SetSubjectDN(name);
            // Starting validity a day back keeps a small clock difference from making the
            // certificate not yet valid.
            cg.SetNotBefore(DateTime.UtcNow.AddDays(-1));
            cg.SetNotAfter(DateTime.UtcNow.AddYears(1));
            cg.SetPublicKey(keys.Public);
            Org.BouncyCastle.X509.X509Certificate cert = cg.Generate(new Asn1SignatureFactory("SHA256WITHRSA", keys.Private));

            Pkcs12Store store = new Pkcs12StoreBuilder().Build();
            // The key is stored under the alias "signer" with a chain of just this one
            // certificate.
            store.SetKeyEntry("signer", new AsymmetricKeyEntry(keys.Private), new[] { new X509CertificateEntry(cert) });
            string path = Path.Combine(dir, "signer.p12");
            using (FileStream fs = File.Create(path))
            {
                store.Save(fs, P12Password.ToCharArray(), new SecureRandom());
            }
            return path;
        }

        private string MakePdf(string fileName, int pages = 1)
        {
            string path = Path.Combine(dir, fileName);
            Document doc = new Document();
            using (FileStream fs = new FileStream(path, FileMode.Create))
            {
                PdfWriter.GetInstance(doc, fs);
                doc.Open();
                doc.Add(new Paragraph("Form ADT-1"));
                // Page 1 holds the title paragraph and each loop pass adds one page, so pages = 2
                // gives two pages, while 1 or less gives one.
                for (int page = 2; page <= pages; page++)
                {
                    doc.NewPage();
                    doc.Add(new Paragraph("Page " + page));
                }
                doc.Close();
            }
            return path;
        }

        [Fact]
        public void PdfSignedWithP12CarriesAVerifiableSignature()
        {
            string p12 = MakeP12();
            string src = MakePdf("form.pdf");
            string dest = Path.Combine(dir, "form-signed.pdf");

            PDFSigner signer = new PDFSigner(src, dest, new Cert(p12, P12Password));
            signer.Sign("Approved", "", "Mumbai", true, "", 100, 100, 250, 150, 1);

            PdfReader reader = new PdfReader(dest);
            AcroFields fields = reader.AcroFields;
            var names = fields.GetSignatureNames();
            // Exactly one signature field must exist; VerifySignature then rebuilds the PKCS#7
            // data and Verify checks that the signed bytes are unchanged.
            Assert.Single(names);
            PdfPkcs7 pk = fields.VerifySignature(names[0]);
            Assert.True(pk.Verify());
            Assert.Equal("Approved", pk.Reason);
            Assert.Contains("CN=Test Signer", pk.SigningCertificate.SubjectDN.ToString());
            reader.Close();
        }

        [Fact]
        public void PageNumberMinusTwoSignsEveryPageInTurn()
        {
            string dest = Path.Combine(dir, "pages-signed.pdf");
            // With -2 as the last argument on a two-page PDF, the result must carry two signature
            // fields, one for each page.
            new PDFSigner(MakePdf("pages.pdf", 2), dest, new Cert(MakeP12(), P12Password)).Sign("Approved", "", "Mumbai", true, "", 100, 100, 250, 150, -2);

            PdfReader reader = new PdfReader(dest);
            Assert.Equal(2, reader.AcroFields.GetSignatureNames().Count);
            reader.Close();
        }

        [Fact]
        public void SignInP12ModeSignsWithoutWaitingForAWindow()
        {
            // The PDF is made inside dir, which SetParameter below also makes SignDoc's working
            // folder.
            MakePdf("return.pdf");
            SignDoc doc = new SignDoc();
            Assert.True(doc.SetParameter("P12", MakeP12(), P12Password, dir, "", ""));
            string dest = Path.Combine(dir, "return-signed.pdf");

            // A caller with nobody at the screen: the call must end on its own.
            bool signed = false;
            // Sign runs on a background thread, so a call that waits for a window fails the Join
            // after 60 seconds instead of hanging the run, and it cannot keep the process alive.
            var call = new System.Threading.Thread(() => signed = doc.Sign(Path.Combine(dir, "return.pdf"), dest, "")) { IsBackground = true };
            call.Start();
            Assert.True(call.Join(TimeSpan.FromSeconds(60)), "Sign is still waiting");
            Assert.True(signed);

            PdfReader reader = new PdfReader(dest);
            Assert.Single(reader.AcroFields.GetSignatureNames());
            reader.Close();
        }

        [Fact]
        public void ProtectedPdfOpensOnlyWithItsPassword()
        {
            MakePdf("notice.pdf");
            SignDoc doc = new SignDoc();
            Assert.True(doc.SetParameter("P12", MakeP12(), P12Password, dir, "", ""));

            // ProtectPdf takes a name relative to the working folder and replaces that file, since
            // the checks below read the same path.
            Assert.True(doc.ProtectPdf("notice.pdf", "secret"));

            string path = Path.Combine(dir, "notice.pdf");
            // Without the user password the file cannot be opened; given as ASCII bytes, the
            // password opens it and all its pages are still there.
            Assert.Throws<BadPasswordException>(() => new PdfReader(path));
            PdfReader reader = new PdfReader(path, Encoding.ASCII.GetBytes("secret"));
            Assert.True(reader.IsEncrypted());
            Assert.Equal(1, reader.NumberOfPages);
            reader.Close();
            doc.Close();
        }

        [Fact]
        public void FileNamesOutsideTheWorkingFolderAreRefused()
        {
            // The work subfolder is not created here, and "..\\outside.pdf" points one level up
            // into dir, where the PDF really is.
            string work = Path.Combine(dir, "work");
            MakePdf("outside.pdf");
            SignDoc doc = new SignDoc();
            doc.SetParameter("P12", MakeP12(), P12Password, work, "", "");

            Assert.False(doc.ProtectPdf("..\\outside.pdf", "secret"));
            Assert.False(doc.SignXml("..\\outside.pdf", "PAN1"));

            // The file beside the working folder is left as it was.
            PdfReader reader = new PdfReader(Path.Combine(dir, "outside.pdf"));
            // Both refusals must leave the file untouched, so it still opens without a password.
            Assert.False(reader.IsEncrypted());
            reader.Close();
            doc.Close();
        }

        [Fact]
        public void SignedXmlValidatesAndFailsOnceChanged()
        {
            // The XML goes into the working folder; SignXml then signs that file in place, as the
            // reread below shows.
            File.WriteAllText(Path.Combine(dir, "form.xml"), "<?xml version=\"1.0\"?><Form><CIN>U12345MH2020PTC000001</CIN><Amount>1000</Amount></Form>");
            SignDoc doc = new SignDoc();
            Assert.True(doc.SetParameter("P12", MakeP12(), P12Password, dir, "", ""));

            Assert.True(doc.SignXml("form.xml", "PAN1"));

            string signedXml = File.ReadAllText(Path.Combine(dir, "form.xml"));
            Assert.Contains("U12345MH2020PTC000001", signedXml);
            Assert.True(doc.ValidateSignature(signedXml));
            // Changing one element value after signing must make validation fail, while the
            // unchanged text must pass.
            Assert.False(doc.ValidateSignature(signedXml.Replace("<Amount>1000</Amount>", "<Amount>9000</Amount>")));
            doc.Close();
        }
    }
}
