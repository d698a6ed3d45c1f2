/*
 * Defines a fixed-size dialog, centred on screen, holding a "Select PDF" label, a path text box
 * and a Select button laid out by InitializeComponent. No event handlers are attached, so the
 * button and text box act on nothing and the form closes only through the window's close control.
 */
namespace WebUtilCs.SignPDFNew
{
    public class frm_PdfConverter : System.Windows.Forms.Form
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        public frm_PdfConverter()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            // components stays null because InitializeComponent adds nothing to it, so only the
            // base disposal runs.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblPdf_Title = new System.Windows.Forms.Label();
            this.txtPdf_PDFPath = new System.Windows.Forms.TextBox();
            this.btnPdf_SelectPdf = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // lblPdf_Title
            // 
            this.lblPdf_Title.AutoSize = true;
            this.lblPdf_Title.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPdf_Title.ForeColor = System.Drawing.Color.Black;
            this.lblPdf_Title.Location = new System.Drawing.Point(12, 9);
            this.lblPdf_Title.Name = "lblPdf_Title";
            this.lblPdf_Title.Size = new System.Drawing.Size(113, 20);
            this.lblPdf_Title.TabIndex = 37;
            this.lblPdf_Title.Text = "Select PDF";
            // 
            // txtPdf_PDFPath
            // 
            this.txtPdf_PDFPath.Location = new System.Drawing.Point(131, 12);
            this.txtPdf_PDFPath.Name = "txtPdf_PDFPath";
            this.txtPdf_PDFPath.Size = new System.Drawing.Size(290, 20);
            this.txtPdf_PDFPath.TabIndex = 36;
            // 
            // btnPdf_SelectPdf
            // 
            this.btnPdf_SelectPdf.Font = new System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnPdf_SelectPdf.Image = global::WebUtilCs.Properties.Resources.Select;
            this.btnPdf_SelectPdf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnPdf_SelectPdf.Location = new System.Drawing.Point(424, 12);
            this.btnPdf_SelectPdf.Name = "btnPdf_SelectPdf";
            this.btnPdf_SelectPdf.Size = new System.Drawing.Size(100, 20);
            this.btnPdf_SelectPdf.TabIndex = 37;
            this.btnPdf_SelectPdf.Text = "Select";
            this.btnPdf_SelectPdf.UseVisualStyleBackColor = true;
            // 
            // frm_PdfConverter
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(536, 286);
            this.Controls.Add(this.btnPdf_SelectPdf);
            this.Controls.Add(this.txtPdf_PDFPath);
            this.Controls.Add(this.lblPdf_Title);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frm_PdfConverter";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Form1";
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Label lblPdf_Title;
        private System.Windows.Forms.TextBox txtPdf_PDFPath;
        private System.Windows.Forms.Button btnPdf_SelectPdf;

    }
}
