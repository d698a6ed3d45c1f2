Imports System.Data.OleDb
Imports WebControl
Imports iTextSharp.text.pdf
Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports Brasatia.Web.UserMaster
Imports WebUtilCs
Imports Brasatia.Web.WebUtil
Imports W23ACBll.W23ACUtil23AC


Partial Public Class frm_ShareCapital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a company's share capital figures for one report type and financial year, and shows
    ''' them in the save's ten rows of three amount boxes plus the other reserves. sendoption must run first, because it
    ''' stores the company code and form type that the load reads. The Show button then opens a wait
    ''' window and runs the load on the UI thread. The load fills each row through FillRow, keyed by
    ''' that row label's Tag, and then fills the other reserves through FillTotal.
    ''' </summary>
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents lblRow10 As System.Windows.Forms.Label
    Friend WithEvents lblRow9 As System.Windows.Forms.Label
    Friend WithEvents lblRow8 As System.Windows.Forms.Label
    Friend WithEvents lblRow7 As System.Windows.Forms.Label
    Friend WithEvents lblRow6 As System.Windows.Forms.Label
    Friend WithEvents lblRow5 As System.Windows.Forms.Label
    Friend WithEvents lblRow4 As System.Windows.Forms.Label
    Friend WithEvents lblRow3 As System.Windows.Forms.Label
    Friend WithEvents lblRow2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblRow1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnShow As System.Windows.Forms.Button
    ''' <summary>
    ''' The text boxes are named by row and column. Each row's three boxes are passed together to
    ''' FillRow in Col1, Col2, Col3 order.
    ''' </summary>
    Friend WithEvents txtRow10Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow9Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow8Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow7Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow5Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow4Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow6Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow3Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow2Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow1Col3 As WebControl.WebTextBox
    Friend WithEvents txtRow10Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow9Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow8Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow7Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow5Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow4Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow6Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow3Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow2Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow1Col2 As WebControl.WebTextBox
    Friend WithEvents txtRow10Col1 As WebControl.WebTextBox
    Friend WithEvents txtRow9Col1 As WebControl.WebTextBox
    Friend WithEvents txtRow8Col1 As WebControl.WebTextBox
    Friend WithEvents txtRow7Col1 As WebControl.WebTextBox
    Friend WithEvents txtRow5Col1 As WebControl.WebTextBox
    Friend WithEvents txtRow4Col1 As WebControl.WebTextBox
    Friend WithEvents txtRow6Col1 As WebControl.WebTextBox
    Friend WithEvents txtRow3Col1 As WebControl.WebTextBox
    Friend WithEvents txtRow2Col1 As WebControl.WebTextBox
    Friend WithEvents txtRow1Col1 As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    ''' <summary>
    ''' Filled by FillTotal, keyed by lblTotal's Tag, and never by FillRow.
    ''' </summary>
    Friend WithEvents txtTotal As WebControl.WebTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button



    ''' <summary>
    ''' Call this before the form is shown. If it is skipped, LoadShareCapital queries with whatever
    ''' companyCode and formType already hold.
    ''' </summary>
    Public Sub sendoption(ByVal FrmType As String, ByVal FrmLable As String)
        Brasatia.Web.WebUtil23AC.SetFormProperties(Me)

        ' The company code is captured once here, so a later change to the current company is not
        ' seen until sendoption runs again.
        companyCode = Brasatia.Web.WebUtil23AC.GetCompanyCode()
        formType = FrmType
        ' The save writes the rows under the same form type and year that the load reads.
        m_FormType = FrmType
        m_YA = Brasatia.Web.WebUtil23AC.FinancialYear
        Me.lblHeader.Text = FrmLable '//// header for the form 
    End Sub

    ''' <summary>
    ''' The load runs synchronously on the UI thread, so the window only stays responsive through
    ''' the DoEvents calls.
    ''' </summary>
    Private Sub ShowShareCapital() Handles btnShow.Click
        Me.waitForm = New frm_wait
        Me.waitForm.Show()
        ' Lets the wait window paint before the blocking load starts.
        Application.DoEvents()

        Try
            LoadShareCapital()
        Finally
            ' These lines run even if LoadShareCapital throws, so the wait window is always closed.
            Me.waitForm.Close()
            Application.DoEvents()
            Me.waitForm.Dispose()
            Application.DoEvents()
        End Try

    End Sub

    Private Sub LoadShareCapital()
        Dim shareCapitalBll As ShareCapitaldetail_BLL, dsShareCapital As DataSet

        ' A new BLL object is made for each load, and its reference is dropped right after
        ' GetData.
        shareCapitalBll = New ShareCapitaldetail_BLL
        ' The financial year comes from the shared utility at load time, not from sendoption.
        dsShareCapital = shareCapitalBll.GetData(Brasatia.Web.WebUtil23AC.FinancialYear, formType, companyCode)
        shareCapitalBll = Nothing
        m_DataSet = dsShareCapital


        If Not dsShareCapital Is Nothing Then
            ' DataTableCollection returns Nothing for an unknown table name, so a result without
            ' the sjpb table skips the rows.
            If Not dsShareCapital.Tables(Brasatia.Web.WebUtil23AC.sjpb) Is Nothing Then

                ' The ten rows are filled only when the row count is strictly greater than sjqm.
                ' Otherwise the boxes keep their earlier values.
                If dsShareCapital.Tables(Brasatia.Web.WebUtil23AC.sjpb).Rows.Count > Brasatia.Web.WebUtil23AC.sjqm Then
                    ' Every row label must carry a Tag, because Tag.ToString throws on Nothing.
                    Me.FillRow(Me.m_lblORDINARY.Tag.ToString, Me.m_equsharesORDINARYTextBox, Me.m_prefsharesORDINARYTextBox, Me.m_totalamtORDINARYTextBox)
                    Me.FillRow(Me.m_lblORDINARYTREASURY.Tag.ToString, Me.m_equsharesORDINARYTREASURY_TextBox, Me.m_prefsharesORDINARYTREASURY_TextBox, Me.m_totalamtORDINARYTREASURY_TextBox)
                    Me.FillRow(Me.m_lblPREFERENCE.Tag.ToString, Me.m_equsharesPREFERENCETextBox, Me.m_prefsharesPREFERENCETextBox, Me.m_totalamtPREFERENCETextBox)
                    '23october2012
                    Me.FillRow(Me.m_lblPREFERENCETREASURY.Tag.ToString, Me.m_equsharesPREFERENCETREASURY_TextBox, Me.m_prefsharesPREFERENCETREASURY_TextBox, Me.m_totalamtPREFERENCETREASURY_TextBox)
                    Me.FillRow(Me.m_lblSHARESUBSCRIPTION.Tag.ToString, Me.m_equsharesSHARESUBSCRIPTION_textbox, Me.m_prefsharesSHARESUBSCRIPTION_TextBox, Me.m_totalamtSHARESUBSCRIPTION_TextBox)
                    Me.FillRow(Me.m_lblPremium.Tag.ToString, Me.m_equsharesPremiumTextBox, Me.m_prefsharesPremiumTextBox, Me.m_totalamtPremiumTextBox)

                    '//// end
                    Me.FillRow(Me.m_lblShareRedemptionReserve.Tag.ToString, Me.m_equsharesShareRedemptionReserveTextBox, Me.m_prefsharesShareRedemptionReserveTextBox, Me.m_totalamtShareRedemptionReserveTextBox)

                    Me.FillRow(Me.m_lblCapitalReserveforAmalgamation.Tag.ToString, Me.m_equsharesCapitalReserveforAmalgamationTextBox, Me.m_prefsharesCapitalReserveforAmalgamationTextBox, Me.m_totalamtCapitalReserveforAmalgamationTextBox)
                    Me.FillRow(Me.m_lblReserveforTreasuryHeldasTreasuryShares.Tag.ToString, Me.m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox, Me.m_prefsharesReserveforTreasuryHeldasTreasurySharesTextBox, Me.m_totalamtReserveforTreasuryHeldasTreasurySharesTextBox)
                    Me.FillRow(Me.m_lblTotal.Tag.ToString, Me.m_equsharesTotalTextBox, Me.m_prefsharesTotalTextBox, Me.m_totalamtTotalTextBox)
                End If
            End If
            ' This runs whenever a dataset came back, even if the table was missing or the row
            ' check failed.
            Me.FillTotal(Me.m_lblOTHERRESERVES.Tag.ToString, Me.m_OTHERRESERVESTextBox)
        End If
        ' Clearing the dataset makes every click fetch fresh data.
        dsShareCapital = Nothing

    End Sub


End Class
