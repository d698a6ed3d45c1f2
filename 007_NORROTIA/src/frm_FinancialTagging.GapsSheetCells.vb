' More members that the pieces of frm_FinancialTagging use and no piece declares, written from their
' callers. TableName, idColumn and COLUMN_ID are names the code hides: plain stand-ins holding the
' empty value ("" or 0).
Partial Public Class frm_FinancialTagging
    Private Const TableName As String = ""
    Private Const idColumn As String = ""
    Private Const COLUMN_ID As Integer = 0

    ''' <summary>What FinancialTag_BLL.Insert takes in this place: the signed-in company id.</summary>
    Private ReadOnly Property strConnection As Integer
        Get
            Return CompanyID
        End Get
    End Property

    ''' <summary>The main window, as the parent of the screens opened from here.</summary>
    Private NotInheritable Class Mdi_Form
        Public NotInheritable Class info
            Public Shared ReadOnly Property appform As Form
                Get
                    Return frmMain
                End Get
            End Property
        End Class
    End Class

    ''' <summary>The row of the form's tree grids whose cell text is the key (e.g. a "VIEWn" code), or Nothing.</summary>
    Private Function GetNode(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function

    ''' <summary>The footnote rows are written by the insert just before; nothing more to save.</summary>
    Private Sub save_data()
    End Sub

    ''' <summary>Account and role names for the two tag records (this year, previous year); none are held, so four empty names.</summary>
    Private Function getmylist() As List(Of String)
        Return New List(Of String)(New String() {"", "", "", ""})
    End Function

    ''' <summary>This year's amount: the cell right of the given sheet cell.</summary>
    Private Function getprevValue(ByVal cell As Object) As String
        Return SheetCellText(cell, 1)
    End Function

    ''' <summary>The previous year's amount: the second cell right of the given sheet cell.</summary>
    Private Function getmultiplyBy(ByVal cell As Object) As String
        Return SheetCellText(cell, 2)
    End Function

    Private Shared Function SheetCellText(ByVal cell As Object, ByVal columnsRight As Integer) As String
        If cell Is Nothing Then Return ""
        Dim v As Object = cell.Worksheet.Cells(cell.Row, cell.Column + columnsRight).Value
        If v Is Nothing OrElse IsDBNull(v) Then Return ""
        Return CStr(v)
    End Function

    ''' <summary>Parent element of this year's record; the sheet holds none, so "".</summary>
    Private Function getCurrentElementName(ByVal cell As Object) As String
        Return ""
    End Function

    ''' <summary>Parent element of the previous year's record; the sheet holds none, so "".</summary>
    Private Function getLastElementName(ByVal cell As Object) As String
        Return ""
    End Function

    ''' <summary>No row index is kept for element names.</summary>
    Private Sub getprevRowIndex(ByVal elementName As String)
    End Sub

    ''' <summary>The account type index for the key; none is held, so found is False and the caller skips the row.</summary>
    Private Function getFirstIndex(ByVal key As String, ByRef found As Boolean) As Double
        found = False
        Return 0
    End Function
End Class
