Imports W23ACBLL
Imports W23ACEntity
Imports BrasatiaException

Public Class frm_AddFootNote
    Dim FootnoteBll As FootNotes_BLL
    Dim objException As BrasatiaException.BrasatiaException
    Dim elementName As String
    Dim FYear As Integer
    Dim noterow As DataRow
    Dim msgsuccess As Boolean
    Dim frmWaitAdd As frm_wait
    Dim mPrvYearIndicator As Integer
    ''' <summary>
    ''' Must run before the dialog is shown, because the save reads the element name, fiscal year
    ''' and previous-year indicator stored here. A Nothing row means a new note; otherwise the text
    ''' box is prefilled from the row's Footnote column.
    ''' </summary>
    Public Sub SendOption(ByVal elementName As String, ByVal noterow As DataRow, ByVal FYear As Integer, ByVal prvYearIndicator As Integer)
        tool.XbrlSetForm(Me)
        Me.elementName = elementName
        Me.FYear = FYear
        Me.noterow = noterow
        If Not noterow Is Nothing Then
            Me.txt_FootNote.Text = noterow("Footnote")

        End If

        'For delete row when text is empty, then send flag to reload and asc order again
        msgsuccess = False
        ' The indicator is passed unchanged to PreYear_Flag on save.
        mPrvYearIndicator = prvYearIndicator

    End Sub

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' The wait form is created here but never shown by this method.
        frmWaitAdd = New frm_wait
        System.Windows.Forms.Application.DoEvents()
        FootnoteBll = New FootNotes_BLL
        objException = BrasatiaException.BrasatiaException.getNewObject
        FootnoteBll.Data_footNote.FootNoteData = Me.txt_FootNote.Text
        FootnoteBll.Data_footNote.ElementName = elementName
        FootnoteBll.Data_footNote.FYear = FYear
        FootnoteBll.Data_footNote.PreYear_Flag = mPrvYearIndicator

        If noterow IsNot Nothing Then
            ' The ID is sent only when an existing row was passed in; a new note leaves ID at
            ' whatever FootNotes_BLL starts with.
            FootnoteBll.Data_footNote.ID = CInt(XbrlTools.CDbNullToSqlNull(noterow("ID"), ""))
        End If

        ' Whitespace-only text counts as empty, since "   " trims to length 0.
        If Me.txt_FootNote.Text.Trim.Length = 0 Then
            FootnoteBll.Data_footNote.DelFlag = False
        End If

        ' Runs after every Data_footNote field is filled and before Insert.
        FootnoteBll.AddfootNote()

        ' Only a successful Insert sets msgsuccess; on failure the database error text is shown
        ' and msgsuccess keeps its earlier value.
        If FootnoteBll.Insert(objException, con) Then
            'For delete row when text is empty, then send flag to reload and asc order again
            msgsuccess = True
            frmWaitAdd.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show("บันทึกข้อมูลสำเร็จ", AppConfig.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmWaitAdd.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(objException.DatabaseError, AppConfig.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Runs after both branches, so the wait form is released whether the save worked or not.
        frmWaitAdd.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Private Sub frm_AddFootNote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'For delete row when text is empty, then send flag to reload and asc order again
        If msgsuccess Then
            ' The main window's FootNodeSaved flag is raised only when a save succeeded while this
            ' dialog was open; closing without saving leaves the flag untouched.
            If frmMainXBRL IsNot Nothing Then

                frmMainXBRL.FootNodeSaved = True
            End If
        End If
        Me.Dispose(False)
    End Sub

    Private Sub _Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.FormCaption1.CaptionLabel.Text = "บันทึกหมายเหตุ"
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
