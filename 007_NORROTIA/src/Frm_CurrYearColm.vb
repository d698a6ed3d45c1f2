Imports W23ACBusinessEntity
Imports W23ACBusinessLogic
Imports WebUtilCS.UIComponents
Imports Brasatia.Web.WebUtil23AC
Imports Brasatia.Web.WebUtil23AC.WebHelper
Imports Brasatia.Web.WebUtil23AC.W23ACWebHelper
Imports Brasatia.Web.WebUtil23AC.WebMessage
Imports WinFormsUtility.UIControls
Imports Brasatia.Web.WebUtil23AC.WebObject
''' <summary>
''' Keeps the typed column number in Num, so the caller can read it after the form closes through
''' the button or Escape.
''' </summary>
Public Class Frm_CurrYearColm
    Public Property Num As Integer

    Public Sub sendopton(ByVal path As String)


    End Sub

    Private Sub TxtPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txt_colnum.TextChanged


        ' Num is reset first, so empty or failing input leaves it at 0, and the empty Catch below
        ' swallows any error after whatever steps have already run.
        Num = 0
        Try
            If txt_colnum.Text.Trim().Length > 0 Then


                Dim Col As Integer = Eval(txt_colnum.Text, "x")
                Dim Coll As Char = Chr(Col)
                ' The label shows the character after Col, so Col 65 displays "B".
                Label2.Text = Chr(Col + 1)
                Me.Num = Eval(txt_colnum.Text, "x")
                ' Num is already set before these spreadsheet calls, so a failing Select still
                ' keeps the number.
                sheet.ActiveSheet.Columns(Col).Select()

                sheet.ActiveSheet.Columns(Col).Font.Color = System.Drawing.Color.Green

            Else
                Label2.Text = ""
            End If


        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()
    End Sub

    Private Sub Frm_CurrYearColm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormCaption1.Caption.Text = "Current Year Column"

    End Sub
    Private Sub Frm_CurrYearColm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Key code 27 is Escape, and KeyPreview on the form lets this run even while the text box
        ' has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
End Class
