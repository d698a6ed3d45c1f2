Partial Public Class frm_Form32
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LoaddirData does nothing while this is Nothing or has no ciloaddir table.
    ''' </summary>
    Private ds As DataSet

#Region " Delegate "

    Private Delegate Sub frm_Form32_Delegate()

#End Region

#Region " Form Load Data "

    ''' <summary>
    ''' Marks the checklist rows whose directory entry has no mapped concept
    ''' </summary>
    Public Sub LoaddirData()

        ' Invoke blocks the caller until the UI-thread run finishes.
        If Me.InvokeRequired = True Then
            Dim obj As New frm_Form32_Delegate(AddressOf LoaddirData)
            Me.Invoke(obj)
            Exit Sub
        End If

        If Not ds Is Nothing Then
            If Not ds.Tables("ciloaddir") Is Nothing Then
                Dim searchrow As DataRow()
                Dim pRow As System.Windows.Forms.DataGridViewRow
                For Each pRow In dgv_chklist.Rows

                    ' Single quotes are doubled for the Select filter, so a'b.xml becomes
                    ' fname='a''b.xml'.
                    searchrow = ds.Tables("ciloaddir").Select("fname='" & Replace(CStr(W23ACBLL.clsFunc.CrypText(pRow.Cells(colFile.Index).Value)), "'", "''") & "'")

                    ' Only the first match counts. Rows with no match, or with another folder,
                    ' keep their current color.
                    If searchrow.Length > 0 Then
                        If W23ACBLL.clsFunc.CrypText(searchrow(0).Item("foldername")) = "OTHR" Or W23ACBLL.clsFunc.CrypText(searchrow(0).Item("foldername")) = "BLANK" Then
                            If W23ACBLL.clsFunc.CrypText(searchrow(0).Item("xplatformconcept")).Trim.Length = 0 Then
                                'mark
                                pRow.DefaultCellStyle.BackColor = Color.Red
                            Else
                                'unmark
                                pRow.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If

                    End If

                Next

            End If
        End If

    End Sub

#End Region

#Region " Form Footer button "
    Private Sub btnChkToolDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChkToolDir.Click
        Dim frm As New Frm_chklistdir
        Dim result As DialogResult
        result = frm.ShowDialog()
        frm.Dispose()
        frm = Nothing
    End Sub

    Private Sub btnGib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGib.Click

        Try

            frmwait = New frm_wait
            frmwait.Show()
            ' Lets the wait window paint before the export holds the UI thread.
            Application.DoEvents()

            If W23ACBLL.clsBsucFunc.GibExportToExcelOrDataTable("", "", "") = True Then

                frmwait.Close()

                Dim result As DialogResult = MessageBox.Show("Successful completed")

            End If

            Application.DoEvents()
            ' Runs whether the export returned True or False. On False, this is the only place the
            ' window goes away.
            frmwait.Dispose()

        Catch ex As Exception
            If Not frmwait Is Nothing Then frmwait.Dispose()
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region

End Class
