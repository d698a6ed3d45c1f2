' Members that frm_LedgerFolio uses and no piece declares, written from their callers.
Partial Class frm_LedgerFolio
    ' Ledger grid columns, in the designer's order: tick, name, amount per share, folio, quantity,
    ' certificate, distinctive numbers, id (GvColNo1, 2, 4, 5 and 8 stand in frm_LedgerFolio.GapsTableNames.vb).
    Private Const GvColNo3 As Integer = 2
    Private Const GvColNo6 As Integer = 5
    Private Const GvColNo7 As Integer = 6
    ' Increase entry code of the increase/decrease rows: a value the code hides, plain stand-in like subt.
    Private Const add As String = ""

    ''' <summary>Fits the window to the screen's working area (the MDI client area when it has a parent).</summary>
    Private Sub SetWindowsFormSize(ByVal frm As Form)
        Dim area As System.Drawing.Rectangle = Screen.FromControl(frm).WorkingArea
        If frm.MdiParent IsNot Nothing Then
            For Each c As Control In frm.MdiParent.Controls
                If TypeOf c Is MdiClient Then area = New System.Drawing.Rectangle(0, 0, c.ClientSize.Width, c.ClientSize.Height)
            Next
        End If
        frm.Location = area.Location
        frm.Size = area.Size
    End Sub
End Class
