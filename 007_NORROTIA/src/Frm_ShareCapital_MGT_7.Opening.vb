Partial Public Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set from the global class ID in SendOption, not from that method's arguments.
    ''' </summary>
    Private Class_ID As Integer
    Private CLass_Name As String

    ''' <summary>
    ''' Call this before the form is used: it fixes the class ID, shows the class name in the label
    ''' and keeps the caller's record list. CInt throws if the global class ID cannot convert to
    ''' Integer.
    ''' </summary>
    Public Sub SendOption(ByVal clsName As String, ByVal FormMGT7list As List(Of W23ACEntity.EntityBaseNew))
        Class_ID = CInt(VB.GlobalVar.gClass_ID)
        CLass_Name = clsName
        Me.lblclassname.Text = CLass_Name
        ' List is a reference type, so the form and the caller share one list, and changes made
        ' here are seen by the caller.
        al_FormMGT7 = FormMGT7list
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, btn_Close.Click
        ' The key code becomes a character and is compared with ChrW(Keys.Escape), code 27; any
        ' other key falls through and nothing happens.
        Select Case Chr(e.KeyCode)
            Case ChrW(Keys.Escape)
                Me.Close()
        End Select
    End Sub

End Class
