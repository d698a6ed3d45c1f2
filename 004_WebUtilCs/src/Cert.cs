/*
 * Loads a PKCS#12 store from a file with Bouncy Castle and keeps one private key and its
 * certificate chain, which PDFSigner hands to iTextSharp for signing. The path constructors load
 * at once, and the password must be set before LoadCertificate runs. Close drops both references.
 */
using System;
using System.Collections;
using System.IO;
using Org.BouncyCastle.Crypto;
using Org.BouncyCastle.X509;
using Org.BouncyCastle.X509.Store;
using Org.BouncyCastle.Pkcs;
using Org.BouncyCastle.Security;
using iTextSharp;
using iTextSharp.text;
using iTextSharp.text.pdf;

namespace WebUtilCs
{
    /// <summary>
    /// Summary description for Cert.
    /// </summary>
    public class Cert
    {
        private AsymmetricKeyParameter key;
        /// <summary>
        /// Certificates from the store's chain for the chosen entry, kept in the order the store
        /// returns them.
        /// </summary>
        private X509Certificate[] _chain;
        private string certPath = "";
        /// <summary>
        /// Empty by default, so the one-argument constructor opens the store with an empty
        /// password.
        /// </summary>
        private string certPassword = "";

        /// <summary>
        /// Loads nothing, so Akp and Chain return null.
        /// </summary>
        public Cert()
        {
        }

        public Cert(string Webcpath)
        {
            certPath = Webcpath;
            LoadCertificate();
        }

        public Cert(string Webcpath, string Webcpassword)
        {
            certPath = Webcpath;
            this.WebPassword = Webcpassword;
            LoadCertificate();
        }

        /// <summary>
        /// Returns the chain of X509 certificates mentioned for private key this store.
        /// Mainly for use when Cert is used for PDF signing
        /// In general returns one X509 certificate for a private key.
        /// </summary>
		public X509Certificate[] Chain
		{
			get
			{
				return _chain;
			}
		}

        /// <summary>
        /// Returns the private key of the mentioned X509 certificate for this store.
        /// Mainly for use when Cert is used for PDF signing
        /// Returns a single private key
        /// </summary>
		public AsymmetricKeyParameter Akp
		{
			get
			{
				return key;
			}
		}

		public string Path
		{
			get
			{
				return certPath;
			}
		}

        public string WebPassword
        {
            get {return certPassword;}
            set {certPassword = value;}
        }

        /// <summary>
        /// Where all the work for this is done.
        /// </summary>
        private void LoadCertificate()
        {
            String alias = null;
            // Parses the file with the password as characters; a wrong password or an unreadable
            // file makes the constructor throw.
            Pkcs12Store pk12 = new Pkcs12StoreBuilder().Build();
            pk12.Load(new FileStream(Path, FileMode.Open, FileAccess.Read), certPassword.ToCharArray());
            
            // first search for the private key
            IEnumerable al = pk12.Aliases;
            IEnumerator e = al.GetEnumerator();
            // Stops at the first alias that is a key entry; if none is, alias keeps the last alias
            // seen, and for an empty store it stays null.
            while (e.MoveNext())
            {
                alias = (string)e.Current;
                if (pk12.IsKeyEntry(alias)) break;
            }
            // GetKey returns an entry wrapper, and Key unwraps the key parameter from it.
            key = pk12.GetKey(alias).Key;

            X509CertificateEntry[] entries = pk12.GetCertificateChain(alias);
            _chain = new X509Certificate[entries.Length];

            // Unwraps each chain entry to its X509Certificate, keeping the store's order.
            for (int k = 0; k < entries.Length; ++k)
            {
                _chain[k] = entries[k].Certificate;
            }
            pk12 = null;
            entries = null;
        }

        /// <summary>
        /// After this call Akp and Chain return null, so the object can no longer supply a key for
        /// signing.
        /// </summary>
        public void Close()
        {
            try
            {
                key = null;
                _chain = null;
            }
            catch 
            { }
        }
    }
}
