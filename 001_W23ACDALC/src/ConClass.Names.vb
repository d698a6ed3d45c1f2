''' <summary>
''' Table and column names that Form 17 reads through ConClass.
''' </summary>
Partial Public Class ConClass
    Public Const Form7TblName As String = "Form17"
    Public Const Form7TabColName As String = "Form17"
    Public Const Form7TblNameCHG4 As String = "Form17_2"
    Public Const Form7TabColNameCHG4 As String = "Form17_2"
End Class
