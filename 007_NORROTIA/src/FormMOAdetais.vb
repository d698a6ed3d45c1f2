Imports W23ACBLL
Public Class FormMOAdetais
    ''' <summary>
    ''' Holds a DirectorMaster only while grd_bind runs; it is created there and set back to Nothing
    ''' right after the fetch.
    ''' </summary>
    Dim objclass As DirectorMaster
    Public Sub SendOption()
        ShowFormGadgets(Me)
    End Sub
    ''' <summary>
    ''' Filled by grd_bind and read by Binddetails, so grd_bind must run first, as the Load handler
    ''' does.
    ''' </summary>
    Dim dtPromoter As DataSet
    Private Sub FormMOAdetais_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        grd_bind()
        Binddetails()
    End Sub

    Private Sub grd_bind()
        objclass = New DirectorMaster
        ' Fetches the director list for the filing held in FIRST_FORMNO.
        dtPromoter = objclass.GetDirectorList(FIRST_FORMNO)
        objclass = Nothing
    End Sub
    Private Sub Binddetails()
        ' Clearing first keeps a repeated call from appending a second copy of every director.
        grd_DirectorDetails.Rows.Clear()
        Dim i As Integer = 0
        ' A missing dataset or a missing "director" table leaves the grid empty rather than
        ' raising an error.
        If Not dtPromoter Is Nothing Then
            If Not dtPromoter.Tables("director") Is Nothing Then
                For Each row As DataRow In dtPromoter.Tables("director").Rows

                    Dim rownum As Integer = grd_DirectorDetails.Rows.Add
                    ' The DIN is looked up from three fields of the row, each read with
                    ' String.Empty as its fallback.
                    grd_DirectorDetails.Rows(i).Cells(2).Value = getdinfromdmdetailsid(GetStringfromDataRow(row("idirectorsarymaster"), String.Empty), GetStringfromDataRow(row("Formno"), String.Empty), GetStringfromDataRow(row("iDirectorType_l"), String.Empty))
                    grd_DirectorDetails.Rows(i).Cells(3).Value = GetStringfromDataRow(row("DPERNAME"), String.Empty) 'namestring
                    grd_DirectorDetails.Rows(i).Cells(6).Value = GetStringfromDataRow(row("Categorycode"), String.Empty)
                    ' Because the grid was cleared, i matches the index of the row just added; for
                    ' example, the third director goes into row 2.
                    i = i + 1
                Next
            End If
        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_DtlsOfPromoter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DtlsOfPromoter.Click
        Dim Frm As New FrmNonIndividual
        ' The dialog's result is not used; this screen does not reload after it closes.
        Frm.ShowDialog()
        Frm = Nothing
    End Sub


    ''' <summary>
    ''' Committing at once makes a checkbox click update the cell value immediately, instead of only
    ''' when the cell loses focus.
    ''' </summary>
    Private Sub grd_PartnersDetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_DirectorDetails.CurrentCellDirtyStateChanged
        If grd_DirectorDetails.IsCurrentCellDirty Then
            grd_DirectorDetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Handling this event keeps the grid from showing its default error dialog.
    ''' </summary>
    Private Sub grd_PartnersDetails_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd_DirectorDetails.DataError
        e.Cancel = False
    End Sub

    Private Sub grd_PartnersDetails_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd_DirectorDetails.CellMouseClick
        ' "e.RowIndex < 0 = False" means RowIndex >= 0, so a header click (index -1) is ignored.
        If e.RowIndex < 0 = False And e.ColumnIndex > -1 Then
            grd_DirectorDetails.Rows(e.RowIndex).Selected = True
            grd_DirectorDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            ' Detail forms open only for rows whose cell 1 holds True.
            If grd_DirectorDetails.Rows(e.RowIndex).Cells(1).Value = True Then
                If e.RowIndex < 0 = False And e.ColumnIndex = 8 Then
                    Dim Frm As New frmdtsdirector
                    Frm.sendoption()
                    Frm.ShowDialog()

                    Frm = Nothing

                End If
                If e.RowIndex < 0 = False And e.ColumnIndex = 7 Then
                    Dim Frm As New Frmregdir
                    ' Frmregdir is given the value in cell 5 of the clicked row.
                    Frm.SendOption(grd_DirectorDetails.Rows(e.RowIndex).Cells(5).Value)
                    Frm.ShowDialog()
                    Frm = Nothing
                End If
            End If

        End If
    End Sub

End Class
