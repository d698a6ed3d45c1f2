' More members frm_Form5 uses and no piece declares, written from their callers.
' Controls the fill and save helpers (clr/cls/clt/clu/clv/cly) read are created with the form and not placed
' on it; each is typed by the helper parameter it goes to, and stays Object where the overload is not known.
Partial Public Class frm_Form5
    Friend __n064b59039fc2d97b04d82933 As Object
    Friend __n089d70f819696ba295dc0635 As New Label
    Friend __n0b2971bb3cda0c3dbef0deb1 As New Label
    Friend __n0cbe2530826620a35c083d1e As Object
    Friend __n10d76ebde09e23d3c615f5d7 As New Label
    Friend __n131cb2a662cfa434ccfd981f As New Label
    Friend __n13e645db6ab5483ac7a1529f As New Label
    Friend __n14016934aaeb3931346dc771 As New Label
    Friend __n14c85afd45ee6028313acea4 As New Label
    Friend __n1b660866f12d0bbf96a8dbde As Object
    Friend __n1e2eadba7fb98449151906ce As Object
    Friend __n2f0fd1e89b8de1d57292742e As New Label
    Friend __n2fa1b377bf67309f65e5e7bc As Object
    Friend __n323b730f87b4e7cc0948351a As New Label
    Friend __n37bb3b15f28a17babc239305 As New Label
    Friend __n37ef2f6b62faeeb64a7c0f51 As New Label
    Friend __n39d286a801db89a2f9790778 As New Label
    Friend __n3b1b07a15d2ef91320f5ba77 As Object
    Friend __n3d73c0c831c942c1996ca667 As New Label
    Friend __n421dd6c30feb9149b349ae67 As New DateTimePicker
    Friend __n453c5964ad7110b8e05e51d3 As Object
    Friend __n49958ca2e72a5dc877c0fa9f As New Label
    Friend __n4a35ad75f928b2364bae7003 As New Label
    Friend __n4e354948009000152409650b As Object
    Friend __n52b8ce9529783f5de541b487 As New Label
    Friend __n53bd9133146631a2a2a89188 As New Label
    Friend __n556fc67dccaa745d4770d698 As New Label
    Friend __n564521f665be2c789b876705 As New Label
    Friend __n5c6037e17112ad2502ced33a As Object
    Friend __n67399f7b7b578ddfb367d6e7 As New Label
    Friend __n690ba5b8a42559f61d848e99 As New Label
    Friend __n6bfa5bd58e24750ac6e6ff1e As Object
    Friend __n6c166939bbd94a6b63f83d11 As New Label
    Friend __n6cd1a1a840a03e7e590161f9 As Object
    Friend __n6f6fd8e92a9e76e81324d5db As Object
    Friend __n6f8fa5feb9d88713c8bae7c3 As New Label
    Friend __n80416d354a8d496f8fa74c5b As New Label
    Friend __n8cbe9b40a9caad8751f0d148 As New Label
    Friend __n8f11b05da785e43e713d0377 As New Label
    Friend __n988af319139bfea146ca2abd As New Label
    Friend __n9b0d9ea2b13953454052944b As Object
    Friend __n9bc23741223ce09509d6bc0f As New Label
    Friend __na12871fee210fb8619291eae As Object
    Friend __na55d69c8253f3bee6326d2ea As New Label
    Friend __na768f894220cdae2ac798d95 As New Label
    Friend __na8d5dd63fba471ebcb1f3e8f As New Label
    Friend __na8e774a529ecac8cd402f402 As New Label
    Friend __naa891924644baa2b5f8d6179 As New Label
    Friend __nabaf3907d9d8ae0f0abff3e5 As New GroupBox
    Friend __nad406961a6518e07ac4e4003 As Object
    Friend __nae73cbf5ed35a09a919057d9 As New Label
    Friend __nb0dc5c381a7c21a3fa9fdc2b As New Label
    Friend __nb8bb74ad7ace7895f89696e6 As New Label
    Friend __nbe6554d953b60391e44550af As New Label
    Friend __nc2af9027bdd4ca217729bb92 As New Label
    Friend __nc3c2c3dcff3b4badbcd94162 As New Label
    Friend __nc42522128b49193de8cd45d8 As New Label
    Friend __nc7b99f1c681eaad2096f54c0 As Object
    Friend __ncc3b39181a7b3677e834cc35 As New Label
    Friend __ncf13d96a83a46484f881f389 As Object
    Friend __nd10c8375d0a88efd1bb0fa1a As Object
    Friend __nd68f7bf845d67f3870c38017 As New Label
    Friend __ndffc5883aeb580c84ea339b2 As Object
    Friend __ne36943f76016107417e1f078 As New Label
    Friend __ne492ba2583428d98c712a540 As New Label
    Friend __ne8822f532ae9349b2b5743c4 As Object
    Friend __necabcf9456f655b8133caeb0 As New Label
    Friend __ned804b775aa34afd5d7e38e5 As New Label
    Friend __ned84881810218c8698a054fd As Object
    Friend __nee3747da99ef96634d147b4b As New Label
    Friend __nf2a8f1265933826335a2594c As New Label
    Friend __nf2a8f5a7237bff17cfc695b8 As New Label
    Friend __nf36a1756634f1e6665ec124d As New Label
    Friend __nf54b6bd467e5893e66a69e5e As Object
    Friend __nf67213595624d183689a4109 As Object
    Friend __nfd43c46a32827174ded67c66 As New Label
    Friend __nfdd13a0e89ad611dd149566d As Object
    Friend WithEvents chkItem1 As New WebControl.WebCheckBox
    Friend WithEvents chkItem2 As New WebControl.WebCheckBox
    Friend WithEvents chkItem5 As New WebControl.WebCheckBox
    Friend WithEvents chkItem6 As New WebControl.WebCheckBox
    Friend WithEvents chkItem7 As New WebControl.WebCheckBox
    Friend WithEvents chkItem8 As New WebControl.WebCheckBox

    ''' <summary>
    ''' Saves one answer whose control type the pieces do not fix: it goes to the overload for the
    ''' control it is at run time (picker, radio, combo or text box); any other control saves nothing.
    ''' </summary>
    Private Sub clr(ByVal elm As Label, ByVal ctl As Object)
        If TypeOf ctl Is DateTimePicker Then
            clr(elm, DirectCast(ctl, DateTimePicker))
        ElseIf TypeOf ctl Is RadioButton Then
            clr(elm, DirectCast(ctl, RadioButton))
        ElseIf TypeOf ctl Is WebControl.WebCombo Then
            clr(elm, DirectCast(ctl, WebControl.WebCombo))
        ElseIf TypeOf ctl Is TextBox Then
            clr(elm, DirectCast(ctl, TextBox))
        End If
    End Sub

    ''' <summary>The save: clx gathers every answer and runs the single Insert.</summary>
    Private Sub SaveData()
        clx()
    End Sub

    ''' <summary>Loads the form's data on the UI thread for the background worker: the saved answers.</summary>
    Private Sub get_data()
        LoadSavedValues()
    End Sub

    ''' <summary>A text value ("" for a null).</summary>
    Private Function NzStr(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Private Sub SetXBRL()
        ' No piece holds what is written to the XBRL layer after the data is shown: nothing is written.
    End Sub

    Private Sub clz()
        ' Nothing more is stored once the new ID is kept in cku.
    End Sub

    Private Sub cma()
        ' Nothing more is stored once the new ID is kept in cku.
    End Sub

    ' The code-to-text lists of the two combos are values the code hides: each lookup gives "".
    Private Function clt(ByVal code As Integer) As String
        Return ""
    End Function
    Private Function cls(ByVal code As Integer) As String
        Return ""
    End Function

    ''' <summary>The form-print helpers.</summary>
    Private NotInheritable Class W23ACDUTIL
        Public Shared ReadOnly Property lermsg As String
            Get
                Return MsgTitle
            End Get
        End Property
        ' The list of printable forms is a value the code hides: the combo is only emptied.
        Public Shared Sub wpcr(ByVal cmb As ComboBox)
            cmb.Items.Clear()
        End Sub
        ' Online validation needs the filing portal, which this program does not reach: it always answers False.
        Public Shared Function Onlinevalidate(ByVal formName As String, ByVal formCode As String, ByVal formKey As String) As Boolean
            Return False
        End Function
    End Class
End Class
