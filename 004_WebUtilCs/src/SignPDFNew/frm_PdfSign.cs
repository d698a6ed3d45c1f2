/*
 * The signing dialog the program's print screens open: SendOption names the unsigned PDF and the
 * file the signed PDF goes to; Sign asks for a certificate from the Windows certificate store
 * (clsPdfSign.SignByToken) and writes the signed file. IsProcessdone tells the caller afterwards
 * whether a signed file was written.
 */
namespace WebUtilCs.SignPDFNew
{
    using System;
    using System.Windows.Forms;

    /// <summary>
    /// A caller must call SendOption before showing the form, or Sign hands empty source and
    /// destination paths to clsPdfSign.SignByToken.
    /// </summary>
    public class frm_PdfSign : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components = null;

        private string sourcePdf = "";
        private string destinationPdf = "";
        /// <summary>
        /// The number the calling screen passes (0 to 3); no caller says what it selects, so
        /// signing is the same for every value.
        /// </summary>
        private int signOption;

        public frm_PdfSign()
        {
            InitializeComponent();
        }

        /// <summary>
        /// True once the signed PDF has been written to the destination.
        /// </summary>
        public bool IsProcessdone { get; private set; }

        public void SendOption(string WebSourcePdf, string WebDestinationPdf, int WebOption = 0)
        {
            sourcePdf = WebSourcePdf;
            destinationPdf = WebDestinationPdf;
            signOption = WebOption;
            // Resetting the flag keeps a reused form from reporting an earlier signing as done.
            IsProcessdone = false;
            // The box shows the destination rather than the source, because for a converted Word
            // or Excel file the source is a temporary PDF.
            txtPdf_PDFPath.Text = WebDestinationPdf;
        }

        private void btnPdf_Sign_Click(object sender, EventArgs e)
        {
            Cursor = Cursors.WaitCursor;
            // The reason and location come straight from the two text boxes, so empty boxes pass
            // empty strings.
            IsProcessdone = clsPdfSign.SignByToken(sourcePdf, destinationPdf, txtPdf_Reason.Text, txtPdf_Location.Text);
            Cursor = Cursors.Default;
            if (IsProcessdone)
            {
                // Setting DialogResult makes ShowDialog return OK. On failure the form stays open
                // so the user can pick another certificate and press Sign again.
                DialogResult = DialogResult.OK;
                Close();
            }
            else
            {
                MessageBox.Show("The PDF was not signed. Select a valid certificate and try again.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        private void btnPdf_Cancel_Click(object sender, EventArgs e)
        {
            // Cancelling leaves IsProcessdone false, as SendOption set it, unless an earlier Sign
            // press on this form already succeeded.
            DialogResult = DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// Nothing assigns components, so here base.Dispose does the real work of releasing the
        /// controls.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// AcceptButton and CancelButton make Enter press Sign and Escape press Cancel; the path
        /// box is read-only and skipped by Tab.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblPdf_Title = new System.Windows.Forms.Label();
            this.txtPdf_PDFPath = new System.Windows.Forms.TextBox();
            this.lblPdf_Reason = new System.Windows.Forms.Label();
            this.txtPdf_Reason = new System.Windows.Forms.TextBox();
            this.lblPdf_Location = new System.Windows.Forms.Label();
            this.txtPdf_Location = new System.Windows.Forms.TextBox();
            this.btnPdf_Sign = new System.Windows.Forms.Button();
            this.btnPdf_Cancel = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // lblPdf_Title
            // 
            this.lblPdf_Title.AutoSize = true;
            this.lblPdf_Title.Location = new System.Drawing.Point(12, 15);
            this.lblPdf_Title.Name = "lblPdf_Title";
            this.lblPdf_Title.Text = "Signed PDF";
            // 
            // txtPdf_PDFPath
            // 
            this.txtPdf_PDFPath.Location = new System.Drawing.Point(100, 12);
            this.txtPdf_PDFPath.Name = "txtPdf_PDFPath";
            this.txtPdf_PDFPath.ReadOnly = true;
            this.txtPdf_PDFPath.Size = new System.Drawing.Size(320, 20);
            this.txtPdf_PDFPath.TabStop = false;
            // 
            // lblPdf_Reason
            // 
            this.lblPdf_Reason.AutoSize = true;
            this.lblPdf_Reason.Location = new System.Drawing.Point(12, 45);
            this.lblPdf_Reason.Name = "lblPdf_Reason";
            this.lblPdf_Reason.Text = "Reason";
            // 
            // txtPdf_Reason
            // 
            this.txtPdf_Reason.Location = new System.Drawing.Point(100, 42);
            this.txtPdf_Reason.Name = "txtPdf_Reason";
            this.txtPdf_Reason.Size = new System.Drawing.Size(320, 20);
            this.txtPdf_Reason.TabIndex = 0;
            // 
            // lblPdf_Location
            // 
            this.lblPdf_Location.AutoSize = true;
            this.lblPdf_Location.Location = new System.Drawing.Point(12, 75);
            this.lblPdf_Location.Name = "lblPdf_Location";
            this.lblPdf_Location.Text = "Location";
            // 
            // txtPdf_Location
            // 
            this.txtPdf_Location.Location = new System.Drawing.Point(100, 72);
            this.txtPdf_Location.Name = "txtPdf_Location";
            this.txtPdf_Location.Size = new System.Drawing.Size(320, 20);
            this.txtPdf_Location.TabIndex = 1;
            // 
            // btnPdf_Sign
            // 
            this.btnPdf_Sign.Location = new System.Drawing.Point(264, 106);
            this.btnPdf_Sign.Name = "btnPdf_Sign";
            this.btnPdf_Sign.Size = new System.Drawing.Size(75, 23);
            this.btnPdf_Sign.TabIndex = 2;
            this.btnPdf_Sign.Text = "Sign";
            this.btnPdf_Sign.Click += new System.EventHandler(this.btnPdf_Sign_Click);
            // 
            // btnPdf_Cancel
            // 
            this.btnPdf_Cancel.Location = new System.Drawing.Point(345, 106);
            this.btnPdf_Cancel.Name = "btnPdf_Cancel";
            this.btnPdf_Cancel.Size = new System.Drawing.Size(75, 23);
            this.btnPdf_Cancel.TabIndex = 3;
            this.btnPdf_Cancel.Text = "Cancel";
            this.btnPdf_Cancel.Click += new System.EventHandler(this.btnPdf_Cancel_Click);
            // 
            // frm_PdfSign
            // 
            this.AcceptButton = this.btnPdf_Sign;
            this.CancelButton = this.btnPdf_Cancel;
            this.ClientSize = new System.Drawing.Size(436, 141);
            this.Controls.Add(this.lblPdf_Title);
            this.Controls.Add(this.txtPdf_PDFPath);
            this.Controls.Add(this.lblPdf_Reason);
            this.Controls.Add(this.txtPdf_Reason);
            this.Controls.Add(this.lblPdf_Location);
            this.Controls.Add(this.txtPdf_Location);
            this.Controls.Add(this.btnPdf_Sign);
            this.Controls.Add(this.btnPdf_Cancel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frm_PdfSign";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Digital Signature";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Label lblPdf_Title;
        private System.Windows.Forms.TextBox txtPdf_PDFPath;
        private System.Windows.Forms.Label lblPdf_Reason;
        private System.Windows.Forms.TextBox txtPdf_Reason;
        private System.Windows.Forms.Label lblPdf_Location;
        private System.Windows.Forms.TextBox txtPdf_Location;
        private System.Windows.Forms.Button btnPdf_Sign;
        private System.Windows.Forms.Button btnPdf_Cancel;
    }
}
