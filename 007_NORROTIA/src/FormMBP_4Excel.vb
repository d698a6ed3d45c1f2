Imports System.Data.OleDb

Imports W23ACBLL
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports WebControlCS
Public Class FormMBP_4Excel
    Private Delegate Sub Disp() ' Defines Delegate

    ''' <summary>
    ''' Holds the framer control that OpenDocument drives; OpenDocument always points it at
    ''' axFrameOut_File before use.
    ''' </summary>
    Private axFGK As AxDSOFramer.AxFramerControl
    Private _MBP_4_BLLObj As MBP_4_BLL
    Private _commonExceptionObj As BrasatiaException.BrasatiaException
    Private FwaitFrm As frm_wait
    ''' <summary>
    ''' Full path of the HTML guideline that OpenDocument loads; it stays Nothing until sendoption
    ''' runs, so sendoption must be called first.
    ''' </summary>
    Private StartupPath1 As String
    Private sectorIdValue As Integer
    Private MainDS As DataSet
    Private taxId1 As Integer
    ''' <summary>
    ''' Numeric date bounds; sendoption sets them and getData overwrites them before each query.
    ''' </summary>
    Private dt_to As Integer
    Private dt_from As Integer
     
    Private wExcel As Excel.Workbook
    Private wsExcel As Excel.Worksheet
    Private oAL As ArrayList
    Private wuAL As ArrayList
    Private woAL As ArrayList

    ''' <summary>
    ''' Entry point for a caller: centres the form, stores the date range and builds the guideline
    ''' path under the application folder.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        Utils.CenterFormInContainingControl(Me)
        Me.dt_from = dt_from
        Me.dt_to = dt_to
        Me.StartupPath1 = Application.StartupPath & "\UserGuideLines\XBRL\standaloneFile.html"
    End Sub

    ''' <summary>
    ''' The wait form is shown and DoEvents lets it paint before getData blocks the UI thread, then
    ''' it is closed and disposed.
    ''' </summary>
    Private Sub Fetch_MBP_4Data()
        Me.FwaitFrm = New frm_wait
        Me.FwaitFrm.Show()
        Application.DoEvents()
        Try
            Me.getData()
        Finally
            Me.FwaitFrm.Close()
            Application.DoEvents()
            Me.FwaitFrm.Dispose()
            Application.DoEvents()
        End Try
    End Sub
    Private Sub getData()
        _MBP_4_BLLObj = New MBP_4_BLL
        ' Both pickers must be ticked to use chosen dates; if either is unticked, the fixed values
        ' 1 and 100101 replace the dates sendoption stored.
        If dtp_Dated.Checked = True And dtp_from.Checked = True Then
            Me.dt_to = Convert.ToInt32(UtilHelper.DateToNumber(dtp_from.Value))
            Me.dt_from = Convert.ToInt32(UtilHelper.DateToNumber(dtp_Dated.Value))
        Else
            Me.dt_to = 1
            Me.dt_from = 100101
        End If
        ' MainDS is replaced on every call; the business object is dropped right after the query.
        MainDS = _MBP_4_BLLObj.GetData_MBP_4(dt_from, dt_to, W23ACEntity.docID)
        _MBP_4_BLLObj = Nothing
    End Sub
    Private Sub DisplayresultinExcel()
        ' The tab page is added and selected first so the framer is on the visible page when the
        ' document opens.
        AdjustActiveXControls()
        OpenDocument()
    End Sub

    '*************************************************
    Public Sub OpenDocument()
        axFGK = axFrameOut_File
        Try
            ' An open failure is swallowed, so the later blocks run anyway and each catches its
            ' own failure.
            axFGK.Open(StartupPath1)
        Catch ex As Exception

        End Try
        ' Focusing the control and pumping messages lets it finish activating before its chrome is
        ' changed.
        axFrameOut_File.Select()
        Application.DoEvents()
        Try
            axFGK.MenuAccelerators = False
            axFGK.Titlebar = False
            axFGK.Toolbars = False
            axFGK.Menubar = False
            ' With these file commands off, the user cannot create, open, save or print through
            ' the host.
            axFGK.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileNew) = False
            axFGK.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileOpen) = False
            axFGK.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSave) = False
            axFGK.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSaveAs) = False
            axFGK.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFilePrint) = False

            axFrameOut_File.Select()
            Application.DoEvents()
        Catch ex As Exception

        End Try
        Try
            ' If the active document is not an Excel workbook, the conversion fails and the rest
            ' of this block is skipped.
            wExcel = axFGK.ActiveDocument
            wExcel.Application.ActiveWindow.DisplayWorkbookTabs = False
            wExcel.Application.DisplayFormulaBar = False
            wExcel.Application.ActiveWindow.DisplayFormulas = False

            wExcel.ActiveSheet.Columns("B").Hidden = False
            wExcel.ActiveSheet.Columns("C").Hidden = False
            wExcel.ActiveSheet.Columns("F").Hidden = False
            wExcel.ActiveSheet.Columns("G").Hidden = False

            wExcel.ActiveSheet.Columns("D").Hidden = False
            wExcel.ActiveSheet.Columns("AE").Hidden = False
            wExcel.ActiveSheet.Columns("D").Hidden = False

            wExcel.ActiveSheet.Columns("BB").Hidden = False
            wExcel.ActiveSheet.Columns("33").Hidden = False
            wExcel.ActiveSheet.Columns("34").Hidden = False

        Catch ex As Exception

        Finally
            ' After this release the RCW is detached, so wExcel must not be used again without
            ' being reassigned.
            If wExcel IsNot Nothing Then
                Dim i As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(wExcel)
            End If
            wExcel = Nothing
        End Try

    End Sub

    '*************************************************
    Private Sub AdjustActiveXControls()
        Try
            ' tbDoc1 is renamed and becomes a page of tbcDocsCont here.
            Dim myTp As TabPage = tbDoc1
            myTp.Text = "Statement of Financial Position"
            tbcDocsCont.Controls.Add(myTp)
            tbcDocsCont.SelectedTab = myTp
            With axFrameOut_File
                .Menubar = False
                .Titlebar = False
                .EventsEnabled = True
                .ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoActivationPolicyDefault
                .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub

End Class
