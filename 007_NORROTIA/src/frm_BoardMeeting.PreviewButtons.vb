Imports WeifenLuo.WinFormsUI
Imports Microsoft.Office.Interop
Imports BrasatiaException.ExceptionHandler
Imports System.IO.IsolatedStorage
Imports WebControl.WebListView

Partial Public Class frm_BoardMeeting
    ''' <summary>
    ''' Preview reads the tbl_brdmeeting table of this DataSet and goes on only when that table
    ''' holds at least one row.
    ''' </summary>
    Dim fillbrddt As DataSet
    Dim fillresolutiondt As DataSet
    ''' <summary>
    ''' Preview needs this to be above zero. It is passed to GetCurrentSelectedIndex and also to
    ''' Br.SendOption.
    ''' </summary>
    Dim frm_waitvar As Integer
    ''' <summary>
    ''' Preview creates this form and then closes or disposes it on every path that passes the
    ''' frm_waitvar check.
    ''' </summary>
    Dim mainwaitfrm As frm_wait

    Private Delegate Sub InvokeDelegate()

#Region "Buttons"


    ''' <summary>
    ''' To show preview
    ''' </summary>
    Private Sub Preview(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Br As frm_PanelleftBM
        Dim Byp As frm_PanelmainBM
        ' When the DataSet or its table is Nothing, Preview returns without any message. Only an
        ' empty table gives the Selectreport warning.
        If fillbrddt IsNot Nothing Then
            If fillbrddt.Tables(TableNames.tbl_brdmeeting) IsNot Nothing Then
                If fillbrddt.Tables(TableNames.tbl_brdmeeting).Rows.Count > 0 Then
                    ''''''Wait window'''''''''''''''''''
                    If frm_waitvar > 0 Then
                        ' The wait form is shown and DoEvents is called so that it paints before
                        ' the slow panel setup starts.
                        mainwaitfrm = New frm_wait
                        mainwaitfrm.Show()
                        System.Windows.Forms.Application.DoEvents()
                        ''''''Checks the report type selected. and returns the index value''''''''''
                        Dim current_indx As Integer = GetCurrentSelectedIndex(frm_waitvar)
                        ' Only an index above zero opens the panels. Otherwise the wait form is
                        ' disposed and this form stays open.
                        If (current_indx > 0) Then
                            Me.Hide()
                            'Changes document style to tabstrip before opening the form
                            Try
                                ' A failure while switching the document style is caught and
                                ' ignored, so the preview still opens.
                                If vsm.DockPanel.DocumentStyle <> DocumentStyles.DockingWindow Then
                                    vsm.DockPanel.DocumentStyle = DocumentStyles.DockingWindow
                                End If
                            Catch ex As Exception

                            End Try

                            ' Layout is suspended while both panels are built and docked, and
                            ' resumed only after both are shown.
                            vsm.DockPanel.SuspendLayout()
                            'Intializes Xbrl panels according to the index
                            Br = New frm_PanelleftBM
                            Byp = New frm_PanelmainBM
                            ' Both document calls run before SendOption. The same option 0 and
                            ' current_indx then go to both panels, and only Br also receives
                            ' frm_waitvar.
                            Byp.AddNewDocument()
                            Byp.AddNewDocumentPreview()
                            Byp.SendOption(0, current_indx)
                            Br.SendOption(0, current_indx, frm_waitvar, Nothing)
                            Byp.DocumentPanel.Select()

                            Byp.Show(vsm.DockPanel)
                            Br.Show(vsm.DockPanel)
                            'Allows the panels of the form(xbrl,data panel) to be viewed 
                            vsm.DockPanel.ResumeLayout(True, True)
                            '''''''Closing the Wait frm
                            mainwaitfrm.Close()
                            ' This form is closed after the panels are docked. DoEvents before and
                            ' after Dispose lets the pending close messages be processed.
                            Me.Close()
                            System.Windows.Forms.Application.DoEvents()
                            mainwaitfrm.Dispose()
                            System.Windows.Forms.Application.DoEvents()
                        Else
                            System.Windows.Forms.Application.DoEvents()
                            mainwaitfrm.Dispose()
                            System.Windows.Forms.Application.DoEvents()
                        End If
                    Else
                        ' A frm_waitvar of zero or less shows the enddatemsg warning, and no panel
                        ' or wait form is created.
                        Dim msgresult As DialogResult = MessageBox.Show(My.Resources.MsgConstants.enddatemsg, Mc.VersionStr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End If
                Else ''''if a report is not selected 
                    Dim msgresult As DialogResult = MessageBox.Show(My.Resources.MsgConstants.Selectreport, Mc.VersionStr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' To Show Resolution master form
    ''' </summary>
    Private Sub BtnResolMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResolMaster.Click
        ' The dialog is modal, so this handler returns only after the resolution master is closed.
        Dim frm As New frm_ResolMaster
        frm.SendOption()
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' To fill list of resolution
    ''' </summary>
    Sub FillResolutionData1()
        If fillresolutiondt IsNot Nothing Then
            If fillresolutiondt.Tables(TableNames.tbl_ResolutionMaster) IsNot Nothing Then
                ' The list is cleared first, so calling this again rebuilds it instead of
                ' appending duplicates.
                lvwTaskDetails.Items.Clear()
                For Each row As DataRow In fillresolutiondt.Tables(TableNames.tbl_ResolutionMaster).Rows
                    ' CStr throws on a DBNull field, so every resolution number, date and
                    ' particulars value must be filled in.
                    Dim itm As ListViewItem = lvwTaskDetails.Items.Add(CStr(row.Item(TableFields.flf_ResolutionNo)))
                    itm.SubItems.Add(CStr(row.Item(TableFields.resolutiondatefield)))
                    itm.SubItems.Add(CStr(row.Item(TableFields.fld_Particulars)))
                    ' A resolution whose number is already listed in lvwBrdResolution turns green,
                    ' which marks it as chosen for this meeting.
                    Dim found As ListViewItem = lvwBrdResolution.FindItemWithText(CStr(row.Item(TableFields.flf_ResolutionNo)))
                    If found IsNot Nothing Then
                        itm.ForeColor = Color.Green
                        Continue For
                    End If
                Next
            End If
        End If
        ' This line runs even when no resolution data was loaded. With 3 board resolutions the
        ' label reads "Resolutions selected : 3 / " followed by Mc.str_MasterResolution.
        lblStatus.Text = "Resolutions selected : " & CType(lvwBrdResolution.Items.Count, String) & " / " & Mc.str_MasterResolution & " "
        ' LVWCtlProperty is applied to both lists only after they have been filled.
        lvwTaskDetails.LVWCtlProperty()
        lvwBrdResolution.LVWCtlProperty()
    End Sub
    ''' <summary>
    ''' To selected all the rows into the corresponding textboxes
    ''' </summary>

    Private Sub chkselectall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkselectall.CheckedChanged
        ' Column 0 of every grid row is set to the Boolean value, so that column is expected to be
        ' the checkbox column.
        If Me.chkselectall.Checked = True Then
            For Each rowdata As DataGridViewRow In Me.DGBRDetails.Rows
                rowdata.Cells(0).Value = True
            Next
        Else
            For Each rowdata As DataGridViewRow In Me.DGBRDetails.Rows
                rowdata.Cells(0).Value = False
            Next
        End If
    End Sub
    Private Sub btn_mnually_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_mnually.Click
        Try
            ' The manual path comes from the resources and is handed to Explorer.exe. Any
            ' exception from starting the process is swallowed, so no message is shown.
            Dim filepath As String = My.Resources.MsgConstants.ADDIN_Manual_FileName
            'Opens the Mannual for the form
            Dim p As Process = Process.Start("Explorer.exe", filepath)

        Catch ex As Exception
        End Try

    End Sub
#End Region
End Class
