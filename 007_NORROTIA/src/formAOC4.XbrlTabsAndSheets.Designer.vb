Imports System.Data.SqlClient
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports Microsoft.Office.Interop.Owc11
Partial Class formAOC4
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents cmdGetValuesXBRL As System.Windows.Forms.Button
    Friend WithEvents cmdSetValuesXBRL As System.Windows.Forms.Button
    Friend WithEvents TabPage60 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage61 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage62 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage63 As System.Windows.Forms.TabPage
    Friend WithEvents bwCheckModelXBRL As System.ComponentModel.BackgroundWorker
    Friend WithEvents TabPage64 As System.Windows.Forms.TabPage
    Friend WithEvents quitXBRL5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox45 As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents objExcelFolio158 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents TabPage65 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents objExcelFolio159 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents cmdRegistroXBRL2 As System.Windows.Forms.Button
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents TabPage66 As System.Windows.Forms.TabPage
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents btnSendAllFieldsToClipboard As System.Windows.Forms.Button
    Friend WithEvents zoom As WebControl.WebTextBox
    Friend WithEvents ZoomTextBox As WebControl.WebTextBox
    Friend WithEvents objExcelFolioInicial As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents NumComboBox1 As WebControl.WebTextBox
    Friend WithEvents NumComboBox2 As WebControl.WebTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdCopyFields As System.Windows.Forms.Button
    Friend WithEvents cmdPeg5 As System.Windows.Forms.Button
    Friend WithEvents cmdPegar As System.Windows.Forms.Button
    Friend WithEvents cmdPegar2 As System.Windows.Forms.Button
    Friend WithEvents TabPage67 As System.Windows.Forms.TabPage
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox49 As WebControl.WebTextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox50 As WebControl.WebTextBox
    Friend WithEvents WebTextBox51 As WebControl.WebTextBox
    Friend WithEvents WebTextBox52 As WebControl.WebTextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents NumComboBox10 As WebControl.WebTextBox
    Friend WithEvents NumComboBox13 As WebControl.WebTextBox
    Friend WithEvents WebTextBox53 As WebControl.WebTextBox
    Friend WithEvents WebTextBox54 As WebControl.WebTextBox
    Friend WithEvents GroupBox47 As System.Windows.Forms.GroupBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents NumComboBox11 As WebControl.WebTextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmdSituacion As System.Windows.Forms.Button
    Friend WithEvents cmbSituacon As WebControl.WebCombo
End Class
