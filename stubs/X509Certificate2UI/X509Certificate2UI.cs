/*
 * Stand-in for the Windows certificate dialogs (System.Security.Cryptography.X509Certificates.
 * X509Certificate2UI), which exist only on Windows: a plain list to pick certificates from and a
 * plain window with a certificate's main fields. Only the members the programs call are here.
 * Compiled into each part that uses it; the type in source wins over the one in System.Security.
 */
namespace System.Security.Cryptography.X509Certificates
{
    using System.Drawing;
    using System.Windows.Forms;

    public static class X509Certificate2UI
    {
        /// <summary>
        /// Shows the certificates by subject; returns the ones chosen (none when cancelled).
        /// </summary>
        public static X509Certificate2Collection SelectFromCollection(X509Certificate2Collection certificates, string title, string message, X509SelectionFlag selectionFlag)
        {
            X509Certificate2Collection chosen = new X509Certificate2Collection();
            using (Form dlg = new Form())
            {
                dlg.Text = title;
                dlg.StartPosition = FormStartPosition.CenterScreen;
                dlg.ClientSize = new Size(480, 300);
                Label lbl = new Label { Text = message, Dock = DockStyle.Top, Height = 24 };
                ListBox list = new ListBox { Dock = DockStyle.Fill };
                list.SelectionMode = selectionFlag == X509SelectionFlag.MultiSelection ? SelectionMode.MultiExtended : SelectionMode.One;
                foreach (X509Certificate2 cert in certificates)
                {
                    list.Items.Add(cert.Subject + "  (" + cert.NotAfter.ToShortDateString() + ")");
                }
                FlowLayoutPanel buttons = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 36, FlowDirection = FlowDirection.RightToLeft };
                Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel };
                Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK };
                buttons.Controls.Add(cancel);
                buttons.Controls.Add(ok);
                dlg.Controls.Add(list);
                dlg.Controls.Add(lbl);
                dlg.Controls.Add(buttons);
                dlg.AcceptButton = ok;
                dlg.CancelButton = cancel;
                if (dlg.ShowDialog() == DialogResult.OK)
                {
                    foreach (int i in list.SelectedIndices)
                    {
                        chosen.Add(certificates[i]);
                    }
                }
            }
            return chosen;
        }

        /// <summary>
        /// Shows the certificate's subject, issuer, validity and thumbprint.
        /// </summary>
        public static void DisplayCertificate(X509Certificate2 certificate)
        {
            MessageBox.Show("Subject: " + certificate.Subject + "\r\nIssuer: " + certificate.Issuer +
                            "\r\nValid from: " + certificate.NotBefore + "\r\nValid to: " + certificate.NotAfter +
                            "\r\nThumbprint: " + certificate.Thumbprint, "Certificate");
        }
    }
}
