' Members that frm_ShareFolioSetting uses and no piece declares, written from their callers.
Partial Public Class frm_ShareFolioSetting
    Private msgResult As System.Windows.Forms.DialogResult

    ' A reader value by database type: "NVarChar" gives text ("" for a null), other types a
    ' number (0 for a null).
    Private Function ChkNTDBNullNHand(ByVal value As Object, ByVal dbType As String) As Object
        Dim isNull As Boolean = value Is Nothing OrElse IsDBNull(value)
        If dbType = "NVarChar" Then
            If isNull Then Return ""
            Return value.ToString
        End If
        If isNull Then Return 0
        Return value
    End Function
End Class
