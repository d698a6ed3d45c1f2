' Members that the pieces of FormMGT_15vb use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class FormMGT_15vb
    ' The table of saved answers the data layer returns, and the filter that finds one answer:
    ' the label's Tag is stored in DataInput, the value in ElementName, per financial year.
    Private ClsstringMDetail As String = W23ACDALC.DatabaseSetup.tblmgt_15
    Private ClsstringorderDownbymdetID As String = "' AND FYear="
    Private ClstrssMitemID As String = "DataInput='"
    Private CollemsId As String = "id="
    ' The list the verified-by combo is filled from, under the name the data layer returns it.
    Private CollemsName As String = W23ACDALC.DatabaseSetup.CompID
    Private Item1 As Object
    Private Item2 As Object
    Private Item3 As Object
    Private ItemOrderid As String = "ElementName"
    Private Function KillTask(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object) As Object
        Return Nothing
    End Function
    Private MitemIds As String = "Id"
    Private NamePDFMGT15 As Object
    Private OptiontitlMGT15 As Object
    ''' <summary>Null or DBNull as empty text.</summary>
    Private Function RegNull(ByVal p1 As Object) As Object
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return ""
        Return CStr(p1)
    End Function
    ' The company and the financial year worked on.
    Private ReadOnly Property knCoId As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private knTemp As Object
    Private ReadOnly Property knfinid As Integer
        Get
            Return FinYear
        End Get
    End Property
    Private pdfportable As Object
    Private w23acCoDesc As Object
End Class
