Imports BrasatiaException
Imports W23ACBLL
Imports System.Windows
Imports W23ACEntity
Imports W23ACBLL.Common
''' <summary>
''' Loads the one stored auto-fill row, lets the user edit it, and writes it back through
''' AutofillDetail_BLL. On load the flag combo is set to its first entry and a background worker
''' marshals FillFrom onto the UI thread to fill the fields from "list_Table". Save_fillData copies
''' the fields into Data_Autofill and inserts them, then either closes (insert mode, set through
''' SendOption before showing) or reloads and confirms. IsCloseWithoutSaving is the shared state:
''' True from SendOption until a successful save or reload sets it False, and read on closing to make the main
''' menu and parent label reload their settings.
''' </summary>
Public Class Frm_AutoFilDetaill
    Dim W_Frm_wait As frm_wait
    Dim W_BrasatiaException As BrasatiaException.BrasatiaException
    Dim W_AutofillDetail_BLL As W23ACBLL.AutofillDetail_BLL
    Dim dts As DataSet
    Dim _OpenType As Integer
    Dim _IsCloseWithoutSaving As Boolean

    Public Property IsCloseWithoutSaving() As Boolean
        Get
            Return _IsCloseWithoutSaving
        End Get
        Set(ByVal value As Boolean)
            _IsCloseWithoutSaving = value
        End Set
    End Property


    Public Sub SendOption(ByVal openType As Integer)
        _OpenType = openType
        ' A fresh open counts as closed without saving until a save succeeds.
        IsCloseWithoutSaving = True
    End Sub


    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' Index 0 ("Done") is the load-time default and is refused here, so the user must pick
        ' another flag before anything is written.
        If cmb_Round.SelectedIndex = 0 Then
            MessageBox.Show("You have not chosen the AutoFill Flag ,Please Choose AutoFill Flag  to save ", FORM_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Call Save_fillData()
        End If

    End Sub

    Private Sub Save_fillData()
        W_Frm_wait = New frm_wait
        W_Frm_wait.Show()
        Application.DoEvents()
        W_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        W_AutofillDetail_BLL = New W23ACBLL.AutofillDetail_BLL
        ' The Tag holds the KeyID that FillFrom loaded, so the insert carries the existing row's
        ' key when one was read.
        W_AutofillDetail_BLL.Data_Autofill.Id = CInt(NullToValue(txt_LblCol.Tag, "0"))
        ' Val reads leading digits only: "12" gives 12, while the designer default "a" gives 0.
        W_AutofillDetail_BLL.Data_Autofill.LabelCol = Val(txt_LblCol.Text)
        W_AutofillDetail_BLL.Data_Autofill.AfterRow = Val(txt_Row.Text)
        W_AutofillDetail_BLL.Data_Autofill.AfterCol = Val(txt_Col.Text)
        ' Stored flags are one-based: "Match" at index 1 is saved as 2, and FillFrom subtracts 1
        ' to restore it.
        W_AutofillDetail_BLL.Data_Autofill.AutoFillFlag = cmb_Round.SelectedIndex + 1
        W_AutofillDetail_BLL.AddAutoFill()
        If W_AutofillDetail_BLL.Insert(W_BrasatiaException, ActionCombo._Save) Then
            IsCloseWithoutSaving = False
            ' In insert mode the dialog closes straight away, skipping the reload and
            ' confirmation, so FormClosing sees the flag still False.
            If _OpenType = VariableConstant.OpentypeIsInsert Then
                W_Frm_wait.Close()
                Me.Close()
                Exit Sub
            End If
            Call FillFrom()
            W_Frm_wait.Close()
            Application.DoEvents()

            Dim W_Result_Add = MessageBox.Show("Colors Data information are Saved!" & vbCrLf & vbCrLf, FORM_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            W_Frm_wait.Close()
            Application.DoEvents()
            Dim w_result_and = MessageBox.Show(W_BrasatiaException.DatabaseError, FORM_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Each save builds its own BLL and wait form, so both are released here on either branch.
        W_AutofillDetail_BLL = Nothing
        W_Frm_wait.Dispose()
        Application.DoEvents()
    End Sub

    Private Sub FillFrom()
        W_AutofillDetail_BLL = New W23ACBLL.AutofillDetail_BLL
        dts = W_AutofillDetail_BLL.GetData(ActionCombo._Save)
        W_AutofillDetail_BLL = Nothing
        If Not dts Is Nothing Then
            If Not dts.Tables("Autofill") Is Nothing Then
                If dts.Tables("Autofill").Rows.Count > 0 Then
                    txt_LblCol.Tag = NullToValue(dts.Tables("Autofill").Rows(0)("Id"), "0")
                    txt_LblCol.Text = CType(NullToValue(dts.Tables("Autofill").Rows(0)("LabelCol"), "0"), String)
                    txt_Col.Text = CType(NullToValue(dts.Tables("Autofill").Rows(0)("AfterCol"), "0"), String)
                    ' A missing flag falls to "0", giving 0 - 1 = -1, which leaves the combo with
                    ' no selection.
                    cmb_Round.SelectedIndex = CInt(Val(NullToValue(dts.Tables("Autofill").Rows(0)("AutoFillFlag"), "0")) - 1)
                    txt_Row.Text = CType(NullToValue(dts.Tables("Autofill").Rows(0)("AfterRow"), "0"), String)
                    IsCloseWithoutSaving = 0
                End If
            End If
        End If
        dts = Nothing
    End Sub

    Private Sub Frm_AutoFilDetaill_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub bkw_filldata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_filldata.DoWork
        ' DoWork runs on a worker thread, so FillFrom is pushed back to the UI thread through
        ' Invoke before it touches any control.
        If Me.InvokeRequired Then
            Dim d As New update_Label(AddressOf FillFrom)
            Me.Invoke(d)
        Else
            Dim x As IAsyncResult = Me.BeginInvoke(New update_Label(AddressOf FillFrom))
        End If
    End Sub

    Private Delegate Sub update_Label()
    Private Sub Frm_AutoFilDetaill_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormCaption1.caption.Text = "AutoFill Detaill"
        cmb_Round.SelectedIndex = 0
        bkw_filldata.RunWorkerAsync()
    End Sub

    Private Sub Frm_AutoFilDetaill_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a dialog opened for insert that saved successfully refreshes the other screens;
        ' exceptions from those reloads are swallowed so closing always goes on.
        If IsCloseWithoutSaving = False And _OpenType = VariableConstant.OpentypeIsInsert Then
            If GL_MainMenu IsNot Nothing Then
                Try
                    GL_MainMenu.LoadSettings()
                Catch ex As Exception

                End Try
            End If
            If GL_LblParentMenu IsNot Nothing Then
                Try
                    GL_LblParentMenu.LoadSettings()
                Catch ex As Exception

                End Try
            End If

        End If
    End Sub
End Class
