' Members that frm_FinParameter uses and no piece declares, written from their callers.
Partial Public Class frm_FinParameter

    ''' <summary>The working financial year and the company whose parameters are kept.</summary>
    Private NotInheritable Class SystemSetting
        Public Shared ReadOnly Property Year As Integer
            Get
                Return FinYear
            End Get
        End Property
        Public Shared ReadOnly Property FglCon As Integer
            Get
                Return CompanyID
            End Get
        End Property
    End Class

    ''' <summary>A section header: the text in the cell, bold, over the columns fromCol to toCol.</summary>
    Private Sub SetHeader(ByVal cell As String, ByVal fromCol As Integer, ByVal toCol As Integer, ByVal text As String)
        With Me.AxSpreadsheet1.ActiveSheet
            .Range(cell).Value = text
            .Range(cell).Font.Bold = True
            Dim row As Integer = .Range(cell).Row
            For col As Integer = fromCol To toCol
                .Cells(row, col).Locked = True
            Next
        End With
    End Sub

    ''' <summary>
    ''' One parameter entry of the sheet: column A flags the row (1), the caption goes in
    ''' captionCol, F holds the record ID (0, a new record, until a record is loaded) and G the tag the loads and
    ''' saves key on; the amount in E is open for entry when editable. amountCell and nextRow name
    ''' the entry's amount cell and the row after it, which the layout leaves free.
    ''' </summary>
    Private Sub AppendCheckBox(ByVal captionCol As String, ByVal amountCell As String, ByVal editable As Boolean, ByVal row As Integer, ByVal caption As String, ByVal nextRow As Integer, ByVal tag As String, ByVal bold As Boolean)
        With Me.AxSpreadsheet1.ActiveSheet
            .Range("A" & row).Value = 1
            .Range(captionCol & row).Value = caption
            .Range(captionCol & row).Font.Bold = bold
            .Range(captionCol & row).Locked = True
            .Range("E" & row).Locked = Not editable
            .Range("F" & row).Value = 0
            .Range("G" & row).Value = tag
        End With
    End Sub
End Class
