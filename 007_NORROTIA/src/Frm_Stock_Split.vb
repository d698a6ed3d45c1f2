''' <summary>
''' Carries one share class's stock-split figures between a caller and the user. SendOption fills
''' the boxes and clears IsDatachange; Save parses the boxes back into the same public fields and
''' sets IsDatachange; Close or Escape leave the fields untouched. The caller should call SendOption
''' before showing the form, then check IsDatachange after it closes to tell a save from a cancel.
''' </summary>
Public Class Frm_Stock_Split
    Public Nosharbefrosplit, NoShareaftersplit, facevaluebdeforsplit, facevalueaftersplit As Double
    Public IsDatachange As Boolean
    Public Sub SendOption(ByVal ClassName As String, ByVal _Nosharbefrosplit As Double, ByVal _NoShareaftersplit As Double, ByVal _facevaluebdeforsplit As Double, ByVal _facevalueaftersplit As Double)
        Me.Nosharbefrosplit = _Nosharbefrosplit
        Me.NoShareaftersplit = _NoShareaftersplit
        Me.facevaluebdeforsplit = _facevaluebdeforsplit
        Me.facevalueaftersplit = _facevalueaftersplit
        IsDatachange = False
        ' Share counts go in the first column and face values in the second, the same boxes Save
        ' reads back.
        Txt_FaceValue1.Text = Nosharbefrosplit
        txt_Eqt_Auth1.Text = NoShareaftersplit
        Txt_FaceValue2.Text = facevaluebdeforsplit
        txt_Eqt_Auth2.Text = facevalueaftersplit
        lbl_classname.Text = ClassName
    End Sub

    Private Sub Stock_Split(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    Private Sub Stock_Split(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub btn_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' Val gives 0 when the text has no leading number, so a blank box saves as 0.
        Nosharbefrosplit = ParseBox(Txt_FaceValue1.Text)
        NoShareaftersplit = ParseBox(txt_Eqt_Auth1.Text)
        facevaluebdeforsplit = ParseBox(Txt_FaceValue2.Text)
        facevalueaftersplit = ParseBox(txt_Eqt_Auth2.Text)
        IsDatachange = True
        Me.Close()
    End Sub
    ' Reads a box in the current culture, the same culture SendOption wrote it in.
    Private Function ParseBox(ByVal s As String) As Double
        Dim d As Double
        If Double.TryParse(s, d) Then Return d
        Return Val(s)
    End Function
End Class
