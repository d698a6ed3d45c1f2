Imports W23ACBLL
Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Menu handlers for the main window, most of which decide whether a filing needs a brand-new
    ''' entry form or a chooser for an existing record. They ask a business-layer object about the
    ''' current GetBizsno and GetassType, either through a Boolean from CheckRecordExist or by
    ''' checking whether a named table in a returned DataSet exists and has rows. Shared form
    ''' references such as frmDocumentWord, OBJcomp, FrmDeleteComp, frmRestore and DPT3Frm are
    ''' reused while alive: a Nothing or disposed reference is replaced and a live one is focused,
    ''' so each of those windows opens once at a time. The pg field holds the wait window for the
    ''' slower loads; it is shown and painted with DoEvents before the work, then closed and
    ''' disposed afterwards. Other handlers open report PDFs from Output\Reports under the startup
    ''' path, launch a helper executable, print and sign ADT1, produce Form 3B, and repair the
    ''' database after confirmation.
    ''' </summary>
    Private pg As frm_wait

    ''' <summary>
    ''' Option 0 marks the first creation of the window and option 1 marks a re-creation after the
    ''' earlier instance was disposed. No MdiParent is set, so the window is a separate top-level
    ''' form. menuWordDoc_Click runs the same logic on the same frmDocumentWord reference, so either
    ''' menu item focuses a window that the other one opened.
    ''' </summary>
    Private Sub FilingDtls_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles __n2d88972e9536ba54deed37db.Click
        If frmDocumentWord Is Nothing Then
            frmDocumentWord = New frmWrdAutomation
            frmDocumentWord.SendOption(0)
            frmDocumentWord.Show()
        ElseIf frmDocumentWord.IsDisposed = True Then
            frmDocumentWord = New frmWrdAutomation
            frmDocumentWord.SendOption(1)
            frmDocumentWord.Show()
        Else
            frmDocumentWord.Focus()
        End If
    End Sub
    Private Sub ImpITR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __nc8375c97ff4de7ffd388c9d4.Click

    End Sub
    ''' <summary>
    ''' When a record already exists, only the chooser frm_Form5_NewOrUpdate is shown, and it
    ''' decides between editing and starting over. Otherwise fb_form5 is created as an MDI child in
    ''' "ADD" mode. Each branch resets the cursor before Show, so the wait cursor is cleared while
    ''' the new form loads.
    ''' </summary>
    Private Sub ITRRIT_Form5() Handles __nca358758f6d27e6cf4527293.Click
        Me.Cursor = Cursors.WaitCursor
        Dim bllITRRIT_Form5 As New Form5_BLL
        Dim blnRecExist As Boolean
        blnRecExist = bllITRRIT_Form5.CheckRecordExist(GetBizsno, GetassType)
        If blnRecExist = True Then
            Dim shwNew As New frm_Form5_NewOrUpdate
            Me.Cursor = Cursors.Default
            shwNew.Show()
        Else
            fb_form5 = New frm_Form5
            fb_form5.MdiParent = objMdiMain
            Me.Cursor = Cursors.Default
            fb_form5.Sendoption("ADD", 0)
            fb_form5.Show()
        End If
        bllITRRIT_Form5 = Nothing
    End Sub
    ''' <summary>
    ''' There are three outcomes. A Form8_Temp table with rows opens the chooser in "Edit" mode. A
    ''' table that is present but empty opens frm_Form8 with option 1. A missing table opens
    ''' frm_Form8 with option 0. For example, a DataSet holding Form8_Temp with 0 rows takes the
    ''' middle branch and passes 1.
    ''' </summary>
    Private Sub ITRRIT_Form8() Handles __n9d1e0e2d9459d06523ad13e2.Click

        ' The wait window is shown and DoEvents lets it paint before GetData blocks the UI thread
        ' during the load.
        pg = New frm_wait
        pg.Show()
        Application.DoEvents()
        Try
        Dim ObjForm8_Blll As New Form8_BLL
        Dim ds As Data.DataSet = ObjForm8_Blll.GetData(GetassType, GetBizsno)
        ' A missing table and an empty table are treated as different cases, so this check must
        ' stay ahead of reading Rows.Count.
        If Not ds.Tables("Form8_Temp") Is Nothing Then
            If ds.Tables("Form8_Temp").Rows.Count > 0 Then
                Dim shwNew As New frm_Form8_NewOrUpdate
                shwNew.Sendoption("Edit")
                shwNew.Show()
            Else
                fb_form8 = New frm_Form8
                fb_form8.Sendoption("Edit", 1)
                fb_form8.MdiParent = objMdiMain
                fb_form8.Show()
            End If
        Else
            fb_form8 = New frm_Form8
            fb_form8.Sendoption("Edit", 0)
            fb_form8.MdiParent = objMdiMain
            fb_form8.Show()
        End If

        ObjForm8_Blll = Nothing
        ds = Nothing


        ' The wait window closes only after the chosen form has been shown, and DoEvents lets the
        ' close be processed before the handler returns.
        Finally
        pg.Close()
        pg.Dispose()
        Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as Form 5. When a record exists, the chooser frm_NewOrUpdate is
    ''' shown without any option. Otherwise fb_form17 opens in "ADD" mode as an MDI child.
    ''' </summary>
    Private Sub ITRRIT_Form17() Handles __n2b4c342f5433ebe591a1da77.Click
        Me.Cursor = Cursors.WaitCursor
        Dim bllITRRIT_Form17 As New Form17_BLL
        Dim blnRecExist As Boolean
        blnRecExist = bllITRRIT_Form17.CheckRecordExist(GetBizsno, GetassType)
        If blnRecExist = True Then
            Dim shwNew As New frm_NewOrUpdate
            Me.Cursor = Cursors.Default
            shwNew.Show()
        Else
            fb_form17 = New frm_Form17
            fb_form17.MdiParent = objMdiMain
            Me.Cursor = Cursors.Default
            fb_form17.Sendoption("ADD", 0)
            fb_form17.Show()
        End If
        bllITRRIT_Form17 = Nothing
    End Sub


    ''' <summary>
    ''' Unlike Form 8, both no-data branches here pass option 0. The new frm18 is shown only when
    ''' OBJcomp is Nothing or disposed; otherwise it is created, given its option and then closed
    ''' without being shown. A disposed company master form assigned earlier in CompanyMst is
    ''' treated like Nothing, so frm18 is shown.
    ''' </summary>
    Private Sub ITRRIT_Form18() Handles __n83891d7fe85c33e52c8b4e58.Click

        pg = New frm_wait
        pg.Show()
        Application.DoEvents()
        Try
        Dim ObjForm18_Blll As New Form18_BLL
        Dim ds As Data.DataSet = ObjForm18_Blll.GetData(GetassType, GetBizsno)
        If Not ds.Tables("Form18_Temp") Is Nothing Then
            If ds.Tables("Form18_Temp").Rows.Count > 0 Then
                Dim shwNew As New frm_Form18_NewOrUpdate
                shwNew.Sendoption("EDIT")
                shwNew.Show()
            Else
                frm18 = New frm_Form18
                frm18.Sendoption("EDIT", 0)
                If OBJcomp Is Nothing OrElse OBJcomp.IsDisposed Then
                    frm18.MdiParent = objMdiMain
                    frm18.Show()
                Else
                    frm18.Close()
                End If
            End If
        Else
            frm18 = New frm_Form18
            frm18.Sendoption("EDIT", 0)
            If OBJcomp Is Nothing OrElse OBJcomp.IsDisposed Then
                frm18.MdiParent = objMdiMain
                frm18.Show()
            Else
                frm18.Close()
            End If
        End If


        Finally
        pg.Close()
        pg.Dispose()
        Application.DoEvents()
        End Try
    End Sub
    ''' <summary>
    ''' The table name doubles as the option string for both the chooser and the entry form. A
    ''' present but empty tblForm23 passes 1 and a missing table passes 0, the same mapping as
    ''' Form 8.
    ''' </summary>
    Private Sub ITRRIT_Form23() Handles __nab897fbdedfa502b2d839b6a.Click

        pg = New frm_wait
        pg.Show()
        Application.DoEvents()
        Try
        Dim ObjForm23_BLL As New Form23_BLL
        Dim ds As Data.DataSet = ObjForm23_BLL.GetData(GetassType, GetBizsno)
        If Not ds.Tables("tblForm23") Is Nothing Then
            If ds.Tables("tblForm23").Rows.Count > 0 Then
                Dim shwNew As New frm_Form23_NewOrUpdate
                shwNew.Sendoption("Form23_TEMP")
                shwNew.Show()
            Else
                fb_form23 = New frm_Form23
                fb_form23.Sendoption("Form23_TEMP", 1)
                fb_form23.MdiParent = objMdiMain
                fb_form23.Show()
            End If
        Else
            fb_form23 = New frm_Form23
            fb_form23.Sendoption("Form23_TEMP", 0)
            fb_form23.MdiParent = objMdiMain
            fb_form23.Show()
        End If


        Finally
        pg.Close()
        pg.Dispose()
        Application.DoEvents()
        End Try
    End Sub


    ''' <summary>
    ''' PrintADT and SignPdf are called in sequence on the same instance, which was built with the
    ''' "PNL" argument.
    ''' </summary>
    Private Sub Prt_ADT1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __n332078622e9d44ebffd2e1df.Click
        ' The filled form and its signed copy go to the Output folder beside the exe.
        Dim ADT1 As New clsPrintADT1(Application.StartupPath & "\Output\ADT-1.pdf", Application.StartupPath & "\Output\ADT-1_Signed.pdf")
        ' The company worked on and the auditors of its saved ADT-1.
        ADT1.SetADT1Data = New FormADT1_BLL().GetPrintADT1(GetassType)
        ADT1.PrintADT()
        ADT1.SignPdf()
    End Sub
    ''' <summary>
    ''' Uses FormGNL2_BLL with the key "ITR_GNL2". ITRRIT_LHDN1 runs the same flow with
    ''' "LHDNM_GNL2", and both assign fb_GNL2, so opening one variant replaces the reference to the
    ''' other's window.
    ''' </summary>
    Private Sub ITRRIT_GN1() Handles __n7cb7c4547cf2653590d7a9ac.Click
        Me.Cursor = Cursors.WaitCursor
        Dim bllITRRIT_GN1 As New FormGNL2_BLL
        Dim blnRecExist As Boolean
        blnRecExist = bllITRRIT_GN1.CheckRecordExist(GetBizsno, GetassType, "ITR_GNL2")
        If blnRecExist = True Then
            Dim shwNew As New frm_FormGNL2_NewOrUpdate
            Me.Cursor = Cursors.Default
            shwNew.Sendoption("ITR_GNL2")
            shwNew.Show()
        Else
            fb_GNL2 = New frm_FormGNL2
            fb_GNL2.MdiParent = objMdiMain
            Me.Cursor = Cursors.Default
            fb_GNL2.Sendoption("ITR_GNL2", 0)
            fb_GNL2.Show()
        End If
        bllITRRIT_GN1 = Nothing
    End Sub

    ''' <summary>
    ''' The key "LHDNM_GNL2" is passed to CheckRecordExist, to the chooser and to the new form
    ''' alike, so all three work on the same variant.
    ''' </summary>
    Private Sub ITRRIT_LHDN1() Handles __n8f11b05da785e43e713d0377.Click
        Me.Cursor = Cursors.WaitCursor
        Dim bllITRRIT_LHDN1 As New FormGNL2_BLL
        Dim blnRecExist As Boolean
        blnRecExist = bllITRRIT_LHDN1.CheckRecordExist(GetBizsno, GetassType, "LHDNM_GNL2")
        If blnRecExist = True Then
            Dim shwNew As New frm_FormGNL2_NewOrUpdate
            Me.Cursor = Cursors.Default
            shwNew.Sendoption("LHDNM_GNL2")
            shwNew.Show()
        Else
            fb_GNL2 = New frm_FormGNL2
            fb_GNL2.MdiParent = objMdiMain
            Me.Cursor = Cursors.Default
            fb_GNL2.Sendoption("LHDNM_GNL2", 0)
            fb_GNL2.Show()
        End If
        bllITRRIT_LHDN1 = Nothing
    End Sub
    ''' <summary>
    ''' Process.Start on a file path hands the PDF to whatever program Windows associates with .pdf.
    ''' When the file is missing, the handler does nothing and shows no message.
    ''' </summary>
    Private Sub Viewpdf1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __n3d73c0c831c942c1996ca667.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & "\Output\Reports\BorangE.pdf"
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' Follows the same existence check and shell open as the other report viewers, here for
    ''' 21A7C.Pdf.
    ''' </summary>
    Private Sub ViewPDF_21A7C(ByVal sender As Object, ByVal e As EventArgs) Handles __n19d2caac5b173e21e7f0e6a7.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & "\Output\Reports\21A7C.Pdf"
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' Opens 22B7C.Pdf from the reports folder, doing nothing if the file has not been generated.
    ''' </summary>
    Private Sub ViewPDF_22B7C(ByVal sender As Object, ByVal e As EventArgs) Handles __n907fc8ee5625eb4ce539e155.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & "\Output\Reports\22B7C.Pdf"
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    Private Sub ViewPDF_Report03(ByVal sender As Object, ByVal e As EventArgs) Handles __n873003201bf934ec46e1bb3e.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & ""
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' Opens 179687.Pdf from the reports folder when it exists.
    ''' </summary>
    Private Sub ViewPDF_179687(ByVal sender As Object, ByVal e As EventArgs) Handles __nf25a3ecbac0116fdbb747757.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & "\Output\Reports\179687.Pdf"
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub

    ''' <summary>
    ''' Opens 8As7C.Pdf from the reports folder when it exists.
    ''' </summary>
    Private Sub ViewPDF_8AS7C(ByVal sender As Object, ByVal e As EventArgs) Handles __nae592fea7a46588094901044.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & "\Output\Reports\8As7C.Pdf"
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    Private Sub ViewPDF_Report06(ByVal sender As Object, ByVal e As EventArgs) Handles __n0cbe2530826620a35c083d1e.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & ""
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' Opens 10A7C.Pdf from the reports folder when it exists.
    ''' </summary>
    Private Sub ViewPDF_10A7C(ByVal sender As Object, ByVal e As EventArgs) Handles __n2d37035d29adb13da1bc43a5.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & "\Output\Reports\10A7C.Pdf"
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' Opens 11B7C.Pdf from the reports folder when it exists.
    ''' </summary>
    Private Sub ViewPDF_11B7C(ByVal sender As Object, ByVal e As EventArgs) Handles __nf038decc242e73ab95e6a7bc.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & "\Output\Reports\11B7C.Pdf"
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' Opens 49A7C.Pdf from the reports folder when it exists.
    ''' </summary>
    Private Sub ViewPDF_49A7C(ByVal sender As Object, ByVal e As EventArgs) Handles __nba3f41a0f9a89d07b7bfb26e.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & "\Output\Reports\49A7C.Pdf"
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    Private Sub ViewPDF_Report10(ByVal sender As Object, ByVal e As EventArgs) Handles __nb0dc5c381a7c21a3fa9fdc2b.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & ""
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    Private Sub ViewPDF_Report11(ByVal sender As Object, ByVal e As EventArgs) Handles __n556fc67dccaa745d4770d698.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & ""
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    Private Sub ViewPDF_Report12(ByVal sender As Object, ByVal e As EventArgs) Handles __n742ef2bb209e9ea73760a276.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & ""
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    Private Sub ViewPDF_Report13(ByVal sender As Object, ByVal e As EventArgs) Handles __ne52a17ac92fe77c8d553d5a4.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & ""
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
        End If
    End Sub
    Private Sub ViewPDF_Report14(ByVal sender As Object, ByVal e As EventArgs) Handles __nffd2b38b328fe2e10d03587f.Click
        Dim path As String = System.Windows.Forms.Application.StartupPath & ""
        Dim fileFound As Boolean = System.IO.File.Exists(path)
        If fileFound = True Then
            System.Diagnostics.Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' Follows the same pattern as Form 5. The chooser is shown with no option, and a new fb_GNL3
    ''' receives "FORM_GNL3" with option 0.
    ''' </summary>
    Private Sub ITRRIT_GNL3() Handles __ndc0e9c3658a1a3ed1ec94274.Click
        Me.Cursor = Cursors.WaitCursor
        Dim bllITRRIT_GNL3 As New FormGNL3_BLL
        Dim blnRecExist As Boolean
        blnRecExist = bllITRRIT_GNL3.CheckRecordExist(GetBizsno, GetassType)
        If blnRecExist = True Then
            Dim shwNew As New frm_FormGNL3_NewOrUpdate
            Me.Cursor = Cursors.Default
            shwNew.Show()
        Else
            fb_GNL3 = New frm_FormGNL3
            fb_GNL3.MdiParent = objMdiMain
            Me.Cursor = Cursors.Default
            fb_GNL3.Sendoption("FORM_GNL3", 0)
            fb_GNL3.Show()
        End If
        bllITRRIT_GNL3 = Nothing
    End Sub
    ''' <summary>
    ''' Focuses a live fb_MBP1 instead of building another one. ITRRIT_Form1 runs only when the
    ''' reference is Nothing or disposed.
    ''' </summary>
    Private Sub ITRRIT_Form1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FormNoMBP1ToolStripMenuItem1.Click
        If fb_MBP1 Is Nothing Then
            ITRRIT_Form1()
        ElseIf fb_MBP1.IsDisposed = True Then
            ITRRIT_Form1()
        Else
            fb_MBP1.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Follows the same pattern as Form 5, with the new fb_MBP1 opened under the key "ITR_FORM1A".
    ''' The menu item wired here calls this method directly, without the fb_MBP1 check in
    ''' ITRRIT_Form1_Click.
    ''' </summary>
    Private Sub ITRRIT_Form1() Handles __n452ba1ddef80246c48be7690.Click
        Me.Cursor = Cursors.WaitCursor
        Dim bllITRRIT_Form1 As New FormMBP1_BLL
        Dim blnRecExist As Boolean
        blnRecExist = bllITRRIT_Form1.CheckRecordExist(GetBizsno, GetassType)
        If blnRecExist = True Then
            Dim shwNew As New frm_FormMBP1_NewOrUpdate
            Me.Cursor = Cursors.Default
            shwNew.Show()
        Else
            fb_MBP1 = New frm_FormMBP1
            fb_MBP1.MdiParent = objMdiMain
            Me.Cursor = Cursors.Default
            fb_MBP1.Sendoption("ITR_FORM1A", 0)
            fb_MBP1.Show()
        End If
        bllITRRIT_Form1 = Nothing
    End Sub


    ''' <summary>
    ''' The command line is the executable path, a space, then wBizsno as its argument. Shell with
    ''' style 0 (AppWinStyle.Hide) and Wait False starts the process hidden and returns at once with
    ''' its process id. Any exception, such as a missing executable, is caught and discarded, so the
    ''' user sees nothing.
    ''' </summary>
    Private Sub Pub_22c_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __nf299791cddd3d6664f667084.Click
        Try
            Dim path As String
            path = System.Windows.Forms.Application.StartupPath & "\EDS_VB6_Interface.exe" & " " & wBizsno
            Dim pid As Integer
            pid = Shell(path, 0, False, 0)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as Form 5. The chooser frm_Form32_NewOrUpdate is shown when a
    ''' record exists; otherwise fb_frm32 opens in "ADD" mode.
    ''' </summary>
    Private Sub Form32_CheckORadd() Handles __n68aa2e2ee5dff96e3355e6c7.Click

        Me.Cursor = Cursors.WaitCursor
        Dim objBLL As New Form32_BLL
        Dim blnRecExist As Boolean

        blnRecExist = objBLL.CheckRecordExist(GetBizsno, GetassType)
        If blnRecExist = True Then
            Dim shwNew As New frm_Form32_NewOrUpdate
            Me.Cursor = Cursors.Default
            shwNew.Show()
        Else
            fb_frm32 = New frm_Form32
            fb_frm32.MdiParent = objMdiMain
            Me.Cursor = Cursors.Default
            fb_frm32.Sendoption("ADD", 0)
            fb_frm32.Show()
        End If
        objBLL = Nothing
    End Sub
    ''' <summary>
    ''' Reads F2B_ZIP and F2B_JUR from the first row of Comp_TEMP into the variables country and
    ''' salary. Gform3B and then PrintToCrystalReport run when both values are non-blank. If
    ''' either is blank, a Yes/No warning is shown; No still runs both, and Yes ends the
    ''' handler.
    ''' </summary>
    Private Sub frm3B_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __n421dd6c30feb9149b349ae67.Click
        Dim ds_CompList As Data.DataSet
        Dim country As String = ""
        Dim salary As String = ""
        Dim bllFormMBP1 As New FormMBP1_BLL
        ds_CompList = bllFormMBP1.GetMasterdata(GetassType, GetBizsno)
        bllFormMBP1 = Nothing
        ' A Nothing DataSet, a missing Comp_TEMP table and an empty table all leave both strings
        ' as "", which leads to the warning branch.
        If Not ds_CompList Is Nothing Then
            If Not ds_CompList.Tables("Comp_TEMP") Is Nothing Then
                If ds_CompList.Tables("Comp_TEMP").Rows.Count > 0 Then
                    country = NullToString(ds_CompList.Tables("Comp_TEMP").Rows(0)("F2B_ZIP")).Trim
                    salary = NullToString(ds_CompList.Tables("Comp_TEMP").Rows(0)("F2B_JUR")).Trim
                End If
            End If
        End If
        bllFormMBP1 = Nothing
        ds_CompList = Nothing
        ' Either value blank is enough. For example, F2B_ZIP "10" with a blank F2B_JUR still shows
        ' the warning.
        If country.Trim.Length = 0 Or salary.Trim.Length = 0 Then
            Dim result = MessageBox.Show("Total Employees and Empoyees Remuneration both are required to complete Form 3B." & vbCr & vbCr & " Click on YES if you wish to Go back to the Data input Screen or NO to Continue ", CAPTION, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Warning)
            If result = DialogResult.No Then
                Call Gform3B(country, salary, "SC", "")
                Call PrintToCrystalReport()
            End If
        Else
            Call Gform3B(country, salary, "SC", "")
            Call PrintToCrystalReport()
        End If
    End Sub
    ''' <summary>
    ''' Creates a new support window on every click, with Me as its MDI parent rather than
    ''' objMdiMain, so repeated clicks stack several instances.
    ''' </summary>
    Private Sub MnuSupport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __n0ce3940bebf2b22a5d2108ec.Click
        Dim Support As frm_Support
        Support = New frm_Support
        Support.SendOption()
        Support.MdiParent = Me
        Support.Show()
    End Sub
    Private Sub mnuButtonHidden_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens company data only after checkmand confirms the mandatory company fields are filled.
    ''' GetDataMain is passed only GetassType, not the business number. Rows in ADT1 open the
    ''' chooser, an empty ADT1 opens frm_Form1A with option 0, and a missing table uses option 1. If
    ''' checkmand fails, a warning is shown and the company master form is opened or focused so the
    ''' user can fill the fields.
    ''' </summary>
    Private Sub CompanyMst() Handles __n58f7b0780592032e4d8602a3.Click
        Me.Cursor = Cursors.WaitCursor
        If checkmand() Then
            Dim bllFormADT1 As New Form1A_BLL
            Dim ds_CompList As Data.DataSet = bllFormADT1.GetDataMain(GetassType)
            If Not ds_CompList.Tables("tblForm1A") Is Nothing Then
                If ds_CompList.Tables("tblForm1A").Rows.Count > 0 Then
                    Dim instance As New frm_Form1A_NewOrUpdate
                    instance.Sendoption("EDIT")
                    Me.Cursor = Cursors.Default
                    instance.Show()
                Else
                    fbfrm1A = New frm_Form1A
                    fbfrm1A.Sendoption("EDIT", 0)
                    fbfrm1A.MdiParent = objMdiMain
                    fbfrm1A.Show()
                End If
            Else
                fbfrm1A = New frm_Form1A
                fbfrm1A.Sendoption("EDIT", 1)
                fbfrm1A.MdiParent = objMdiMain
                Me.Cursor = Cursors.Default
                fbfrm1A.Show()
            End If
            bllFormADT1 = Nothing
            ds_CompList = Nothing
        Else
            Dim result = MessageBox.Show("Select Year of Assessment by clicking Menu 'Year of Assessment'.", "Year of Assessment Mandatory Field(Form Form.A,Form.B,Form.C)", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
            If result = DialogResult.OK Then
                If OBJcomp Is Nothing Then
                    OBJcomp = New Frm_CompanyMas
                    OBJcomp.MdiParent = Me
                    ' The company master form is opened with SendOption(1, False) in both the new
                    ' and the re-created branch.
                    OBJcomp.SendOption(1, False)
                    OBJcomp.Show()
                ElseIf OBJcomp.IsDisposed = True Then
                    OBJcomp = New Frm_CompanyMas
                    OBJcomp.MdiParent = Me
                    OBJcomp.SendOption(1, False)
                    OBJcomp.Show()
                Else
                    OBJcomp.Focus()
                End If
            End If
        End If
        ' This final reset covers every branch, including the empty-table branch and the warning
        ' path, none of which reset the cursor themselves.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts as True and returns False when any mandatory field is blank. Select Case True stops
    ''' at the first case that matches, so the checks run in order: F2A_NETT, F2A_PB, F2A_NP and
    ''' F2A_EXACHG from the first Comp_TEMP row, then ARD1_MONTH from the first Comp2_TEMP row. For
    ''' example, a filled NETT with a blank PB stops at the second case with False. An empty
    ''' Comp_TEMP skips every check and returns True.
    ''' </summary>
    Private Function checkmand() As Boolean
        checkmand = True
        Try
            Dim bllCompanyMast As New CompanyMaster
            Dim ds_CompList As Data.DataSet = bllCompanyMast.GetCompanydata(GetassType)
            If ds_CompList.Tables("Comp_TEMP").Rows.Count > 0 Then
                Select Case True
                    Case NVL(ds_CompList.Tables("Comp_TEMP").Rows(0)("F2A_NETT"), "").ToString.Trim = "" : checkmand = False
                    Case NVL(ds_CompList.Tables("Comp_TEMP").Rows(0)("F2A_PB"), "").ToString.Trim = "" : checkmand = False
                    Case NVL(ds_CompList.Tables("Comp_TEMP").Rows(0)("F2A_NP"), "").ToString.Trim = "" : checkmand = False
                    Case NVL(ds_CompList.Tables("Comp_TEMP").Rows(0)("F2A_EXACHG"), "").ToString.Trim = "" : checkmand = False
                    ' Comp2_TEMP is read only after the four earlier fields passed. If that table
                    ' is missing or has no rows, the exception is caught below and the result
                    ' becomes False.
                    Case NVL(ds_CompList.Tables("Comp2_TEMP").Rows(0)("ARD1_MONTH"), "").ToString.Trim.Length = 0 : checkmand = False
                End Select
            End If


        Catch ex As Exception
            ' Any failure, such as a missing Comp_TEMP table, is reported as unfilled mandatory
            ' data rather than propagated.
            checkmand = False
        End Try
    End Function

    ''' <summary>
    ''' Keeps a single delete window: it is created and configured when the reference is Nothing or
    ''' disposed, and focused otherwise.
    ''' </summary>
    Private Sub FilDelete(ByVal sender As Object, ByVal e As EventArgs) Handles __nb4cc09a903fa62a167ff8ad0.Click

        If FrmDeleteComp Is Nothing Then
            FrmDeleteComp = New Frm_DeleteComp
            FrmDeleteComp.MdiParent = objMdiMain
            FrmDeleteComp.SendOption()
            FrmDeleteComp.Show()
        Else
            If FrmDeleteComp.IsDisposed = True Then
                FrmDeleteComp = New Frm_DeleteComp
                FrmDeleteComp.MdiParent = objMdiMain
                FrmDeleteComp.SendOption()
                FrmDeleteComp.Show()
            Else
                FrmDeleteComp.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same single-instance rule as FilDelete, applied to the restore window.
    ''' </summary>
    Private Sub menuRestoreComp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __n9eefa461c6e7babd740914c9.Click
        If frmRestore Is Nothing Then
            frmRestore = New Frm_RestoreDeleteComp
            frmRestore.MdiParent = objMdiMain
            frmRestore.SendOption()
            frmRestore.Show()
        Else
            If frmRestore.IsDisposed = True Then
                frmRestore = New Frm_RestoreDeleteComp
                frmRestore.MdiParent = objMdiMain
                frmRestore.SendOption()
                frmRestore.Show()
            Else
                frmRestore.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focuses a live DPT3Frm; otherwise it loads through DpT3_checkandwork. That method also
    ''' handles another menu item directly, and that path skips this check.
    ''' </summary>
    Private Sub menuDPT3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __nae73cbf5ed35a09a919057d9.Click
        If DPT3Frm Is Nothing Then
            DpT3_checkandwork()
        Else
            If DPT3Frm.IsDisposed = True Then
                DpT3_checkandwork()
            Else
                DPT3Frm.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rows in Master_Form_DPT3 open the Form_Update_DP3 chooser in "EDIT" mode. An empty table passes
    ''' option 0 and a missing table passes option 1, the reverse of the Form 8 and Form 23 mapping.
    ''' Only the new-entry form is tracked in DPT3Frm, so the chooser is not covered by the
    ''' single-instance check.
    ''' </summary>
    Private Sub DpT3_checkandwork() Handles __n01ba4719c80b6fe911b091a7.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ObjDPT3_BLL As New Form_DPT3_BLL
        Dim ds As Data.DataSet = ObjDPT3_BLL.GetMaster_Form_DPT3(GetassType, GetBizsno)
        If Not ds.Tables("Master_Form_DPT3") Is Nothing Then
            If ds.Tables("Master_Form_DPT3").Rows.Count > 0 Then
                Dim frmEdit As Form_Update_DP3 = New Form_Update_DP3
                frmEdit.Sendoption("EDIT")
                Me.Cursor = Cursors.Default
                frmEdit.Show()
            Else
                DPT3Frm = New FORMDPT_3
                DPT3Frm.SendOption("EDIT", 0)
                DPT3Frm.MdiParent = objMdiMain
                Me.Cursor = Cursors.Default
                DPT3Frm.Show()
            End If
        Else
            DPT3Frm = New FORMDPT_3
            DPT3Frm.SendOption("EDIT", 1)
            DPT3Frm.MdiParent = objMdiMain
            Me.Cursor = Cursors.Default
            DPT3Frm.Show()
        End If
        ObjDPT3_BLL = Nothing
        ds = Nothing
    End Sub

    Private Sub menuRepair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __nf0f639189843668f480629df.Click
        Dim CnfReset As DialogResult
        ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter does not start
        ' the destructive reset.
        CnfReset = MessageBox.Show("Reset Database Table? This will delete all Form_ADT1 Database Table and Script Temp Table & cannot be undone.", CAPTION, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2)
        If CnfReset = System.Windows.Forms.DialogResult.Yes Then
            pg = New frm_wait
            pg.Show()
            Application.DoEvents()
            Dim objbll As New UpdateDatabase_BLL
            Try
            ' RepairDatabase reports success as a Boolean, and each branch closes the wait window
            ' before showing its message so the message is not hidden behind it.
            If objbll.RepairDatabase = True Then
                pg.Close()
                Application.DoEvents()
                Dim rslt = MessageBox.Show("All Form_ADT1 and Scripts Table deleted Successfully.", CAPTION, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Else
                pg.Close()
                Application.DoEvents()
                MessageBox.Show("Update Database Can not be carried out due to some Updates already done in the Database Table," & vbCr & " or due to some error.Please contact Administrator.", CAPTION, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End If
            ' Disposal runs after both branches, so the business object and the wait window are
            ' released whichever way the repair went.
            Finally
            objbll.Dispose()
            pg.Dispose()
            Application.DoEvents()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Uses the same three-way branching and option mapping as DpT3_checkandwork, here on the ADT1
    ''' table returned by GetMaster_Form_ADT1 for the current assessment type and business number.
    ''' </summary>
    Private Sub MnuADT1_Click() Handles __n9652595f37edd08c51dfa265.Click

        Me.Cursor = Cursors.WaitCursor
        Dim BLL As New FormADT1_BLL
        Dim ds As Data.DataSet = BLL.GetMaster_Form_ADT1(GetassType, GetBizsno)
        If Not ds.Tables("MasterFormADT_1") Is Nothing Then
            If ds.Tables("MasterFormADT_1").Rows.Count > 0 Then
                Dim frmEdit As Form_Update_ADT1 = New Form_Update_ADT1
                frmEdit.Sendoption("EDIT")
                Me.Cursor = Cursors.Default
                frmEdit.Show()
            Else
                FrmADT1 = New FormADT_1
                FrmADT1.SendOption("EDIT", 0)
                FrmADT1.MdiParent = objMdiMain
                Me.Cursor = Cursors.Default
                FrmADT1.Show()
            End If
        Else
            FrmADT1 = New FormADT_1
            FrmADT1.SendOption("EDIT", 1)
            FrmADT1.MdiParent = objMdiMain
            Me.Cursor = Cursors.Default
            FrmADT1.Show()
        End If
        BLL = Nothing
        ds = Nothing
    End Sub
    ''' <summary>
    ''' Repeats the logic of FilingDtls_Click on the shared frmDocumentWord reference: option 0 for
    ''' first creation, option 1 after disposal, and focus for a live window.
    ''' </summary>
    Private Sub menuWordDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __nab34c342b3b99152861b162b.Click
        If frmDocumentWord Is Nothing Then
            frmDocumentWord = New frmWrdAutomation
            frmDocumentWord.SendOption(0)
            frmDocumentWord.Show()
        Else
            If frmDocumentWord.IsDisposed = True Then
                frmDocumentWord = New frmWrdAutomation
                frmDocumentWord.SendOption(1)
                frmDocumentWord.Show()
            Else
                frmDocumentWord.Focus()
            End If
        End If
    End Sub
End Class
