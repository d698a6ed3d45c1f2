Imports W23ACBLL
Imports BrasatiaException

Public Class frm_NewTempMast
    Dim oBLLWrdUtil As WordUtility_BLL
    Dim oException As BrasatiaException.BrasatiaException
    Dim RetVal As Integer
    Dim fDefaultImg As Boolean

    Public Sub New()
        fDefaultImg = NORROTIA.PO.DefaultTemplate <> 0
        RetVal = 0
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A name that is empty or only spaces is rejected before any database call; the dialog then
    ''' stays open and focus returns to the name box so the user can retry.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        If txt_Name.Text.Trim.Length > 0 Then

            'check for get the user entered name is already in db 
            'for this create the object 

            oException = BrasatiaException.BrasatiaException.getNewObject
            oBLLWrdUtil = New WordUtility_BLL

            oBLLWrdUtil.Data_TemplateMas.TemplateName = txt_Name.Text
            oBLLWrdUtil.AddTemplateMas()

            ' A positive RetVal counts as success and is handed to both panels below, so they open
            ' on the template just inserted; zero or less shows oException.DatabaseError and
            ' leaves the dialog open.
            RetVal = oBLLWrdUtil.InsertTemplate(oException)

            If RetVal > 0 Then
                ' All three panels are created and shown in the MDI panel before AddNewDocument
                ' and the SendOption calls that pass RetVal.
                App.ParentForm = New frm_Panelleft
                App.BookmarkForm = New frm_TempBookmark
                App.ChildForm = New frm_Panelmain
                App.BookmarkForm.SendOption(Rights.AddRights, WordIO.Save)
                App.BookmarkForm.Show(App.MDI.MDIPanel)
                App.ChildForm.Show(App.MDI.MDIPanel)
                App.ParentForm.Show(App.MDI.MDIPanel)
                App.ChildForm.AddNewDocument()
                App.ParentForm.SendOption(WordIO.Word, RetVal, WordParent.WH)
                App.ChildForm.SendOption(WordIO.Save, RetVal)
                ' The dialog closes on this path and through Cancel, never after a failed insert.
                Me.Close()

            Else
                MessageBox.Show(oException.DatabaseError, Application.BrasatiaXBRL, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Please enter the Template Name", Application.BrasatiaXBRL, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Dim tempb As Boolean = txt_Name.Focus()

        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub frm_NewTempMast_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

End Class
