Imports W23ACBLL.BoardMeeting_Word_BLL
Imports W23ACEntity.Word_Automation
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports W23ACBLL
Imports W23ACBLL.Agenda_BLL
Imports W23ACEntity.Agenda_LibraryEntity
Imports BrasatiaException.BrasatiaException
Imports itextsharp
Imports W23ACEntity

Partial Public Class frmWrdAutomation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the file-type code passed in through SendOption; it is a field so that the value set
    ''' by one call outlives that call.
    ''' </summary>
    Dim option1 As Integer 'This is used to assign type of file got selected.DO NOT CHANGE.HAS TO BE GLOBAL INT

    ''' <summary>
    ''' dsEditorData, WordBLL and BrasatiaException live at form level; the board-meeting and
    ''' extract-minutes paths overwrite WordBLL and BrasatiaException with fresh objects before each
    ''' IsData call.
    ''' </summary>
    Dim dsEditorData As DataSet
    Dim WordBLL As BoardMeeting_Word_BLL
    Dim BrasatiaException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Stores the caller's file-type code as given, with no range check, so whatever integer
    ''' arrives is what option1 holds.
    ''' </summary>
    Public Sub SendOption(ByVal FileType As Integer)
        option1 = FileType

    End Sub
    Private Sub frmWrdAutomation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        formCollection.frmWrdAutomation = Me
    End Sub

    ''' <summary>
    ''' Creates nothing itself: it calls AddNewDocument on the editor held by BrasatiaMDIBaseForm,
    ''' so every caller works on that one editor. It has no Handles clause, so it runs only when
    ''' attached to an event by AddHandler.
    ''' </summary>
    Private Sub AddNewWrod(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BrasatiaMDIBaseForm.DocWrdEditor1.AddNewDocument()
    End Sub

    ''' <summary>
    ''' Closes the document in the same editor on BrasatiaMDIBaseForm that AddNewWrod adds to.
    ''' </summary>
    Private Sub CloseToolMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BrasatiaMDIBaseForm.DocWrdEditor1.CloseDoc()
    End Sub

    ''' <summary>
    ''' Opens frm_NewTempMast modeless with Show, so this menu stays usable while it is open. It has
    ''' no Handles clause.
    ''' </summary>
    Private Sub NewTemplateMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frm_NewTempMast
        frm.Show()
    End Sub

    Private Sub TemplateMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Every master screen follows this pattern: create the form, call its SendOption, then show it
    ''' modally. Because SendOption runs before ShowDialog, whatever it sets is already in place
    ''' when the dialog's Load runs. The DialogResult is stored but never read, so any button closes
    ''' the dialog with the same outcome here.
    ''' </summary>
    Private Sub ResolutionTypeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResolutionTypeToolStripMenuItem.Click

        Dim obp As New frm_Resolutiontype
        obp.SendOption()
        Dim result As DialogResult
        result = obp.ShowDialog

    End Sub

    Private Sub ResolutionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResolutionToolStripMenuItem.Click
        Dim obp As New frm_ResolMaster
        obp.SendOption()
        Dim result As DialogResult
        result = obp.ShowDialog

    End Sub

    Private Sub MinuteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinuteToolStripMenuItem.Click
        Dim obp As New frm_Minutes
        obp.SendOption()
        Dim result As DialogResult
        result = obp.ShowDialog

    End Sub


    ''' <summary>
    ''' This item is hidden in the designer (Visible = False). The reachable path to frm_TempMaslist
    ''' with the "DBF" option is the top-level Drafting Template item below, which does the same
    ''' thing.
    ''' </summary>
    Private Sub TemplateMasterToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TemplateMasterToolStripMenuItem.Click

        Dim ObjfrmTempMaslist As New frm_TempMaslist
        ObjfrmTempMaslist.SendOption("DBF")
        Dim Result As DialogResult
        Result = ObjfrmTempMaslist.ShowDialog
    End Sub

    ''' <summary>
    ''' This is the only master opened without a SendOption call; frm_VariableFormatSetting is shown
    ''' modally straight away.
    ''' </summary>
    Private Sub FormatSettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormatSettingToolStripMenuItem.Click
        Dim ObjfrmTempMaslist As New frm_VariableFormatSetting
        Dim Result As DialogResult
        Result = ObjfrmTempMaslist.ShowDialog
    End Sub

    Private Sub VariableMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VariableMasterToolStripMenuItem.Click


        Dim obp As New frm_variableMaster
        obp.SendOption()
        Dim result As DialogResult
        result = obp.ShowDialog
    End Sub

    ''' <summary>
    ''' Same behaviour as the hidden Drafting Template item: the list form gets "DBF" before it is
    ''' shown modally.
    ''' </summary>
    Private Sub DraftingTemplateToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DraftingTemplateToolStripMenuItem.Click

        Dim ObjfrmTempMaslist As New frm_TempMaslist
        ObjfrmTempMaslist.SendOption("DBF")
        ObjfrmTempMaslist.ShowDialog()

    End Sub
    ''' <summary>
    ''' The clause is the text of AuthorisedCapital followed by the current company id, and IsData
    ''' is asked about it for the current financial year. The board-meeting form is kept in a shared
    ''' field on BrasatiaMDIBaseForm, so later clicks can find the instance that is already open.
    ''' </summary>
    Private Sub BoardMeetingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoardMeetingToolStripMenuItem.Click
        Dim WhereClause As String = Web23ACBLL.BoardMeeting_Word_Property.AuthorisedCapital.ToString() & Web23ACBLL.GlobalData.CompanyId()

        ' Handles three cases. If no form has been created, or the last one was closed and
        ' disposed, IsData decides the route. True opens the frm_BoardMeetingList picker modally;
        ' False creates a new frm_BoardMeeting. If a live form already exists, it only receives
        ' focus, so a second click never opens a second copy.
        If BrasatiaMDIBaseForm.objfrmBoardMeeting Is Nothing Then
            WordBLL = New BoardMeeting_Word_BLL
            BrasatiaException = Global.BrasatiaException.BrasatiaException.getNewObject()

            If WordBLL.IsData(WhereClause, BrasatiaException, Web23ACBLL.GlobalData.FinancialYear) = True Then
                Dim frm As New frm_BoardMeetingList
                Me.Cursor = Cursors.Default
                frm.Sendoption()
                Dim result As DialogResult
                result = frm.ShowDialog()
            Else
                ' The new form is written to the shared field before it is shown, so the next
                ' click takes the Focus branch instead of creating another one.
                BrasatiaMDIBaseForm.objfrmBoardMeeting = New frm_BoardMeeting
                BrasatiaMDIBaseForm.objfrmBoardMeeting.MdiParent = Me
                BrasatiaMDIBaseForm.objfrmBoardMeeting.Sendoption()
                BrasatiaMDIBaseForm.objfrmBoardMeeting.Show()
            End If
        Else
            ' A modeless form that has been closed stays in the field as a disposed object. This
            ' check sends that case back through the IsData decision instead of focusing a form
            ' that can no longer be used.
            If BrasatiaMDIBaseForm.objfrmBoardMeeting.IsDisposed Then
                WordBLL = New BoardMeeting_Word_BLL
                BrasatiaException = Global.BrasatiaException.BrasatiaException.getNewObject()

                If WordBLL.IsData(WhereClause, BrasatiaException, Web23ACBLL.GlobalData.FinancialYear) = True Then
                    Dim frm As New frm_BoardMeetingList
                    Me.Cursor = Cursors.Default
                    frm.Sendoption()
                    Dim result As DialogResult
                    result = frm.ShowDialog()
                Else
                    BrasatiaMDIBaseForm.objfrmBoardMeeting = New frm_BoardMeeting
                    BrasatiaMDIBaseForm.objfrmBoardMeeting.MdiParent = Me
                    BrasatiaMDIBaseForm.objfrmBoardMeeting.Sendoption()
                    BrasatiaMDIBaseForm.objfrmBoardMeeting.Show()
                End If

            Else
                ' Reached only when the stored form is neither Nothing nor disposed.
                BrasatiaMDIBaseForm.objfrmBoardMeeting.Focus()
            End If
        End If
    End Sub

    Private Sub ExtractMinutesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtractMinutesToolStripMenuItem.Click

        exportminutes()

    End Sub

    ''' <summary>
    ''' Mirrors the board-meeting handler but works on objfrmExtractMinut. When IsData is True it
    ''' shows the frm_ExportList picker modally; when it is False it creates and stores a
    ''' frm_ExtractMinutBM. A live instance is only focused.
    ''' </summary>
    Private Sub exportminutes()
        Dim WhereClause As String = Web23ACBLL.BoardMeeting_Word_Property.AuthorisedCapital.ToString() & Web23ACBLL.GlobalData.CompanyId()
        If BrasatiaMDIBaseForm.objfrmExtractMinut Is Nothing Then
            WordBLL = New BoardMeeting_Word_BLL
            BrasatiaException = Global.BrasatiaException.BrasatiaException.getNewObject()

            If WordBLL.IsData(WhereClause, BrasatiaException, Web23ACBLL.GlobalData.FinancialYear) = True Then
                Dim frm As New frm_ExportList
                Me.Cursor = Cursors.Default
                frm.Sendoption()
                Dim result As DialogResult
                result = frm.ShowDialog()
            Else
                ' Kept only once Sendoption has run, so a form that failed to load is not focused later.
                Dim frmExtract As New frm_ExtractMinutBM
                frmExtract.MdiParent = Me
                frmExtract.Sendoption()
                BrasatiaMDIBaseForm.objfrmExtractMinut = frmExtract
                frmExtract.Show()
            End If
        Else
            ' A closed extract form is disposed but still referenced. It is treated like the
            ' Nothing case and goes back through IsData.
            If BrasatiaMDIBaseForm.objfrmExtractMinut.IsDisposed Then
                WordBLL = New BoardMeeting_Word_BLL
                BrasatiaException = Global.BrasatiaException.BrasatiaException.getNewObject()

                If WordBLL.IsData(WhereClause, BrasatiaException, Web23ACBLL.GlobalData.FinancialYear) = True Then
                    Dim frm As New frm_ExportList
                    Me.Cursor = Cursors.Default
                    frm.Sendoption()
                    Dim result As DialogResult
                    result = frm.ShowDialog()
                Else
                    Dim frmExtract As New frm_ExtractMinutBM
                    frmExtract.MdiParent = Me
                    frmExtract.Sendoption()
                    BrasatiaMDIBaseForm.objfrmExtractMinut = frmExtract
                    frmExtract.Show()
                End If

            Else
                BrasatiaMDIBaseForm.objfrmExtractMinut.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' FrmSpecial, Frm_ordnarey, Deed and Agreement all use the same lowercase
    ''' sendoption-then-ShowDialog pattern. Setting obj_SR to Nothing afterwards only clears the
    ''' local variable.
    ''' </summary>
    Private Sub SpecialResolutionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecialResolutionToolStripMenuItem.Click

        Dim obj_SR As New FrmSpecial
        obj_SR.sendoption()
        Dim result As DialogResult
        result = obj_SR.ShowDialog
        obj_SR = Nothing

    End Sub

    Private Sub OrdinaryResolutionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdinaryResolutionToolStripMenuItem.Click

        Dim obj_SR As New Frm_ordnarey
        obj_SR.sendoption()
        Dim result As DialogResult
        result = obj_SR.ShowDialog
        obj_SR = Nothing

    End Sub

    ''' <summary>
    ''' Each Format item that opens an external program builds its path from Application.StartupPath
    ''' plus the Audit subfolder. This item starts frm_Audit_BoardMtg.exe. File.Exists means a
    ''' missing executable does nothing, and any failure from Process.Start is shown to the user
    ''' in a message box. The started process runs on its own;
    ''' this form never waits for it.
    ''' </summary>
    Private Sub MinutesOfAGMToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinutesOfAGMToolStripMenuItem1.Click
        Try
            Dim path As String
            path = Application.StartupPath
            path = path & "\Audit\frm_Audit_BoardMtg.exe"
            If System.IO.File.Exists(path) Then
                Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The AGM notice item starts frm_Audit_AGMNoticeManfacturingcompany.exe, using the same
    ''' existence check and message.
    ''' </summary>
    Private Sub AGMToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AGMToolStripMenuItem.Click

        Try
            Dim path As String
            path = Application.StartupPath
            path = path & "\Audit\frm_Audit_AGMNoticeManfacturingcompany.exe"
            If System.IO.File.Exists(path) Then

                Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The Board Meeting notice item targets frm_Audit_AGM.exe. The #If DEBUG block compiles
    ''' Process.Start out of Debug builds, so there the existence check passes but nothing is
    ''' launched. Only Release builds start the program.
    ''' </summary>
    Private Sub BoardMeetingToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoardMeetingToolStripMenuItem1.Click

        Try
            Dim path As String
            path = Application.StartupPath
            path = path & "\Audit\frm_Audit_AGM.exe"
            If System.IO.File.Exists(path) Then
#If DEBUG Then

#Else
                Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(path)
#End If

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The Director Report sub-item "Private Company" starts frm_Audit_DirectorReport.exe.
    ''' </summary>
    Private Sub PrivateCompanyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrivateCompanyToolStripMenuItem.Click
        Try

            Dim path As String
            path = Application.StartupPath
            path = path & "\Audit\frm_Audit_DirectorReport.exe"
            If System.IO.File.Exists(path) Then

                System.Diagnostics.Process.Start(path)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The second sub-item, "Public Company", starts frm_Audit_AGMNoticePublic.exe instead.
    ''' </summary>
    Private Sub PublicCompanyToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PublicCompanyToolStripMenuItem.Click
        Try

            Dim path As String
            path = Application.StartupPath
            path = path & "\Audit\frm_Audit_AGMNoticePublic.exe"
            If System.IO.File.Exists(path) Then

                System.Diagnostics.Process.Start(path)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Starts frm_AuditorReport.exe from the Audit folder under the same guard.
    ''' </summary>
    Private Sub AuditorReportToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuditorReportToolStripMenuItem1.Click
        Try
            Dim path As String
            path = Application.StartupPath
            path = path & "\Audit\frm_AuditorReport.exe"
            If System.IO.File.Exists(path) Then
                System.Diagnostics.Process.Start(path)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The Secretarial Audit Report item starts frmSecretariatReport.exe, with no Audit_ prefix in
    ''' the file name unlike its siblings.
    ''' </summary>
    Private Sub SecretarialAuditReportMR3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecretarialAuditReportMR3ToolStripMenuItem.Click
        Try
            Dim path As String
            path = Application.StartupPath
            path = path & "\Audit\frmSecretariatReport.exe"
            If System.IO.File.Exists(path) Then
                System.Diagnostics.Process.Start(path)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The Deed form follows the sendoption-then-modal pattern used for the resolution forms.
    ''' </summary>
    Private Sub DeedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeedToolStripMenuItem.Click

        Dim obj_SR As New Deed
        obj_SR.sendoption()
        Dim result As DialogResult
        result = obj_SR.ShowDialog
        obj_SR = Nothing

    End Sub

    Private Sub AgreementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgreementToolStripMenuItem.Click

        Dim obj_SR As New Agreement
        obj_SR.sendoption()
        Dim result As DialogResult
        result = obj_SR.ShowDialog
        obj_SR = Nothing

    End Sub
    ''' <summary>
    ''' Starts the browser executable named in the call and passes the video address as its
    ''' argument. If that executable cannot be found, Process.Start throws and the empty Catch hides
    ''' it, so nothing visible happens.
    ''' </summary>
    Private Sub VideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoToolStripMenuItem.Click
        Try
            Dim mystr As String = "https://www.youtube.com/watch?v=UD58X4h8nU0"
            System.Diagnostics.Process.Start("chrome", mystr)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same call as the top-level Video item; the Format menu's Video entry and the top-level one
    ''' open the same address in the same way.
    ''' </summary>
    Private Sub VideoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoToolStripMenuItem1.Click
        Try
            Dim mystr As String = "https://www.youtube.com/watch?v=UD58X4h8nU0"
            Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start("chrome", mystr)

        Catch ex As Exception

        End Try

    End Sub
End Class
