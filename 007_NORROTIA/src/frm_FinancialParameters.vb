Imports System.Data.OleDb
Imports Brasatia.Web.WebUtil23AC
Imports System.Data.SqlClient
Imports WebControl.WebEnums
Imports WebControl.WebMessages
Imports com.itextpdf.text.pdf
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports W23ACEntity
Imports System.Drawing
Imports W23ACBLL
Imports WebControl
Imports WebControlCS.WebControlUtilCS
Imports WebControlCS.WebListEnumerations
Imports WebControlCS.WebMessagesCS
Imports WebControlCS.WebOpCodes
Imports WebControlCS.WebControlUtilCS_WebControl

Partial Public Class frm_FinancialParameters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a company's financial parameters through a large block of labels, alongside a text
    ''' box, a background worker and two buttons. Callers first invoke sendoption, which styles the
    ''' form and stores the application options and form type in the class fields Comptagen and
    ''' strFrmtype for other members to read. A click on Button1 then drives the load: a wait window
    ''' opens, ChargeGridView runs on the UI thread, and the wait window is closed and disposed. The
    ''' wait window lives in the class field frm, which each click replaces with a new instance.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox7 As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared WithEvents so that methods of this class can bind to the worker's events through
    ''' Handles clauses rather than by wiring them up with AddHandler.
    ''' </summary>
    Friend WithEvents BgwFinancialParameter As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button

#Region "Methode"
    ''' <summary>
    ''' Prepares the form in one call. Calling it again reapplies the style and replaces the
    ''' previous option and form-type values.
    ''' </summary>
    Sub sendoption(ByVal Frmtype As String)
        Dim Comptagen As Object
        Dim strFrmtype As Object
        ' Receives this form instance, so the styling reaches this form only.
        FormStyle.Apply(Me)
        ' Each call overwrites whatever Comptagen held before with the result of
        ' AppOptions.GetOptions.
        Comptagen = AppOptions.GetOptions()
        ' Kept in a class field so that members other than this method can branch on the form type
        ' passed by the caller.
        strFrmtype = Frmtype
        ' The parameters are saved and read under the form type and the year chosen.
        ConstFlagC2 = Frmtype
        FyearCurr = FinYear
    End Sub
    ''' <summary>
    ''' Runs the whole load on the UI thread, so the form cannot respond to input until
    ''' ChargeGridView returns. DoEvents after each step keeps the screen current in between.
    ''' </summary>
    Private Sub Affichage_frm_wait() Handles Button1.Click
        ' A new wait window is created on every click because the one from the previous click was
        ' disposed below and cannot be shown again.
        frm = New frm_wait
        frm.Show()
        ' Processes pending window messages so the wait window paints before the blocking call.
        ' Without this it would stay blank, because no messages are handled while ChargeGridView
        ' runs.
        Application.DoEvents()

        ' If ChargeGridView raises an exception, the Close and Dispose lines below do not run and
        ' the wait window stays on screen.
        ChargeGridView()

        ' Close comes before Dispose so the window is taken off the screen first. The DoEvents
        ' that follows lets the area it covered repaint.
        frm.Close()
        Application.DoEvents()
        ' Frees the window's resources. frm still refers to the disposed instance until the next
        ' click assigns a new one.
        frm.Dispose()
        Application.DoEvents()
    End Sub
#End Region


End Class
