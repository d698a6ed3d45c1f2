Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL
Imports W23ACEntity
''' <summary>
''' Callers must call Sendoption before showing the dialog, because that is what sets the mode
''' flags, fills the purpose combo and, in edit mode, loads the chosen row. Add runs isValidate and
''' then SaveDetails, which writes the entries into frmMain.qReso. That means either appending a new
''' item, or overwriting the row at recordNo.
''' </summary>
Public Class frm_Form23_DetailsOfResolution
#Region " Windows Form Designer generated code "

    Dim strFormType As String
    Dim frmWait As frm_wait
    Dim aryList_Attach As New ArrayList
    Dim arylist_Resignation As ArrayList
    Dim isApplicant As Boolean
    Private mIsEdited As Boolean
    ''' <summary>
    ''' Resolution ID passed in by the caller; it is written as the last sub-item of a newly added
    ''' row.
    ''' </summary>
    Dim Form23_Reso_ID As Integer
    ''' <summary>
    ''' Index of the row in frmMain.qReso that EditDetails reads from and AddDetails overwrites in
    ''' edit mode.
    ''' </summary>
    Dim recordNo As Integer
    Dim MainFormId As Integer
    Private W23ACLiquidator As Form23_Liquidator

    Dim isReso As Boolean
    Dim isPBReso As Boolean
    ''' <summary>
    ''' When True, the combo holds only a disabled "Others" entry with no ItemData, so no purpose
    ''' code is ever read for this mode.
    ''' </summary>
    Dim isProReso As Boolean


#End Region

    Dim Flag_Panel_1 As Integer
    Dim Flag_Panel_2 As Integer

    Dim aryList_Reso As ArrayList

    ''' <summary>
    ''' Kept after filling so the combo's change handler can look up section details by purpose code
    ''' without querying again.
    ''' </summary>
    Dim dtPurposeOfMeet As Data.DataSet
    ''' <summary>
    ''' Set True while the combo is being rebuilt so that
    ''' cmb_PurposeOfPassingReso_SelectedIndexChanged ignores the index changes this causes.
    ''' </summary>
    Dim isComboCheck As Boolean


    ''' <summary>
    ''' The order matters: the flags are stored first because FillPurOfReso reads isProReso, and
    ''' EditDetails runs last so the row's values override the defaults set by clear.
    ''' </summary>
    Sub Sendoption(ByVal Type As String, ByVal Form23_Reso_ID As Integer, ByVal recordNo As Integer, ByVal isEdited As Boolean, ByVal MainFormId As Integer, ByVal isReso As Boolean, ByVal isPBReso As Boolean, ByVal isProReso As Boolean)
        strFormType = Type

        Me.Form23_Reso_ID = Form23_Reso_ID
        Me.mIsEdited = isEdited
        Me.recordNo = recordNo
        Me.MainFormId = MainFormId
        Me.isReso = isReso
        Me.isPBReso = isPBReso
        Me.isProReso = isProReso


        FillPurposeOfReso()

        If mIsEdited = True Then
            EditDetails(Me.Form23_Reso_ID)
        End If

    End Sub


    ''' <summary>
    ''' clear runs before the combo is refilled, so every open starts from the designer defaults.
    ''' </summary>
    Private Sub FillPurposeOfReso()

        clear()
        FillPurOfReso()

    End Sub


    Private Sub FillPurOfReso()
        ' The flag stays True until the end of the method, covering Items.Clear and the
        ' SelectedIndex = 0 below.
        isComboCheck = True
        cmb_PurposeOfPassingReso.Items.Clear()
        cmb_PurposeOfPassingReso.ItemData.Clear()

        If isProReso = True Then

            cmb_PurposeOfPassingReso.Items.Add("Others")
            cmb_PurposeOfPassingReso.Enabled = False
            cmb_PurposeOfPassingReso.SelectedIndex = 0

            ' In this mode the section box is set directly instead of through the combo handler,
            ' which returns early while isComboCheck is True.
            txt_Reso_SectionNum.Text = "OTHERS"
            txt_Reso_SectionNum_1956.Text = ""
        Else

            Dim ObjBll As New W23ACBLL.XmlStructureMas_BLL

            ' The lookup is keyed by frmMain.refno; only the "PurposeOfPassingReso" table of the
            ' result is used.
            dtPurposeOfMeet = ObjBll.GetData_PurposeOfReso_Form23(frmMain.refno)
            ObjBll = Nothing

            Dim i As Integer

            Dim dr As DataRow

            If Not dtPurposeOfMeet Is Nothing Then
                If Not dtPurposeOfMeet.Tables("PurposeOfPassingReso") Is Nothing Then
                    If dtPurposeOfMeet.Tables("PurposeOfPassingReso").Rows.Count > 0 Then


                        For Each dr In dtPurposeOfMeet.Tables("PurposeOfPassingReso").Rows
                            ' Items and ItemData are appended in step, so an index into one
                            ' addresses the same row in the other. A missing description becomes
                            ' "" and a missing code becomes "0".
                            i = cmb_PurposeOfPassingReso.Items.Add(modGeneral.toString(dr("PurposeOfPassingResoDesc"), ""))
                            i = cmb_PurposeOfPassingReso.ItemData.Add(modGeneral.toString(dr("PurposeOfPassingResoCode"), "0"))
                        Next

                    End If
                End If
            End If
        End If
        isComboCheck = False

    End Sub

    ''' <summary>
    ''' This fires for keys pressed on any child control because the designer sets KeyPreview to
    ''' True.
    ''' </summary>
    Private Sub frm_Form23_DetailsOfResolution_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click

        If Me.isValidate = True Then
            SaveDetails()
        End If

    End Sub

    ''' <summary>
    ''' Each failed check shows a message, moves focus to the offending field and exits, leaving the
    ''' function at its default False. Only reaching the end returns True.
    ''' </summary>
    Private Function isValidate() As Boolean

        ' Index 0, the first entry in the combo, and an index of -1 are rejected; pro mode, whose
        ' only entry is "Others", skips this test.
        If isProReso = False AndAlso cmb_PurposeOfPassingReso.SelectedIndex < 1 Then
            MessageBox.Show("Select 'Purpose Of Passing Reso' information", _
                    resources.messages.g_MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim er As Boolean = cmb_PurposeOfPassingReso.Focus
            Exit Function
        End If

        ' The comparison trims and upper-cases the text, so " na " counts as "NA". Either section
        ' box being NA makes the other-purpose text required.
        If (txt_Reso_SectionNum.Text.Trim.ToUpper = "NA") Or (txt_Reso_SectionNum_1956.Text.Trim.ToUpper = "NA") Then


            If txt_Reso_OtherPurpose.Text.Trim.Length = 0 Then

                MessageBox.Show("Enter 'Other Details' information for 'Purpose Of Passing Reso' ", _
                      resources.messages.g_MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Dim er As Boolean = txt_Reso_OtherPurpose.Focus
                Exit Function
            End If
        End If

        ' Subject matter must hold at least one non-blank character.
        If (txt_SubjMatterOfReso.Text.Trim.Length = 0) Then
            MessageBox.Show("Enter 'Section of Companies Act, 1956' Information ", _
                  resources.messages.g_MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim er As Boolean = txt_SubjMatterOfReso.Focus
            Exit Function
        End If


        isValidate = True

    End Function

    ''' <summary>
    ''' DoEvents lets the wait window paint before AddDetails runs. This dialog closes before the
    ''' wait window does, and focus then returns to the main list.
    ''' </summary>
    Private Sub SaveDetails()

        frmWait = New frm_wait
        frmWait.Show()
        Application.DoEvents()

        Try
            AddDetails()

            Me.Close()
        Finally
            frmWait.Close()
            frmWait.Dispose()
        End Try
        Application.DoEvents()

        Dim i As Boolean = frmMain.qReso.Focus()

    End Sub

    ''' <summary>
    ''' Values are read from fixed sub-item positions of row recordNo: 4 purpose, 5 and 6 sections,
    ''' 10 authority, 11 type, 12 postal ballot, 13 other purpose and 14 subject. The order is
    ''' deliberate, as the comments below explain.
    ''' </summary>
    Private Sub EditDetails(ByVal ResoID As Integer)

        ' Setting Text selects the matching combo item, which fires the change handler and may
        ' load section text from the dataset.
        cmb_PurposeOfPassingReso.Text = frmMain.qReso.Items(recordNo).SubItems(4).Text

        ' The section boxes are assigned after the combo so the row's stored values replace
        ' whatever the combo handler loaded.
        txt_Reso_SectionNum.Text = frmMain.qReso.Items(recordNo).SubItems(5).Text
        txt_Reso_SectionNum_1956.Text = frmMain.qReso.Items(recordNo).SubItems(6).Text

        ' Any text other than the three named authorities falls through to Creditor.
        If frmMain.qReso.Items(recordNo).SubItems(10).Text = "Board of Director" Then
            rdb_Reso_BoardOfDirectors.Checked = True

        Else
            If frmMain.qReso.Items(recordNo).SubItems(10).Text = "Share Holders" Then
                rdb_Reso_ShareHolders.Checked = True

            Else
                If frmMain.qReso.Items(recordNo).SubItems(10).Text = "Class Of Shareholder" Then
                    rdb_Reso_ClsOfShareHolder.Checked = True

                Else
                    rdb_Reso_Creditors.Checked = True

                End If
            End If
        End If


        ' Any text other than "Ordinary Reso" or "Special Reso", including the "Requisite majority
        ' Reso" written by AddDetails, selects the requisite-majority option.
        If frmMain.qReso.Items(recordNo).SubItems(11).Text = "Ordinary Reso" Then
            rdb_OrdReso.Checked = True

        Else
            If frmMain.qReso.Items(recordNo).SubItems(11).Text = "Special Reso" Then
                rdb_SpclReso.Checked = True

            Else

                rdb_RequisiteMajority.Checked = True

            End If
        End If

        ' Checking Yes fires its handler, which disables Board of Director and checks Share
        ' Holders. A row holding "Board of Director" with "Yes" therefore loads as Share Holders.
        If frmMain.qReso.Items(recordNo).SubItems(12).Text = "Yes" Then
            rdb_ResoPassedByPostalBallot_Yes.Checked = True

        Else

            rdb_ResoPassedByPostalBallot_No.Checked = True

        End If

        ' This is assigned after the section boxes because their TextChanged handlers clear this
        ' box unless the text is NA.
        txt_Reso_OtherPurpose.Text = frmMain.qReso.Items(recordNo).SubItems(13).Text

        txt_SubjMatterOfReso.Text = frmMain.qReso.Items(recordNo).SubItems(14).Text

    End Sub
    ''' <summary>
    ''' In add mode, a new item's text is the purpose, followed by sub-items for section, 1956
    ''' section, authority, type, postal ballot, other purpose, subject and resolution ID. In edit
    ''' mode, the positions read by EditDetails are overwritten in place.
    ''' </summary>
    Private Sub AddDetails()
        Dim li As New ListViewItem

        If Me.mIsEdited = False Then


            li = frmMain.qReso.Items.Add(Me.cmb_PurposeOfPassingReso.Text)
            If isProReso = False Then
                ' The purpose code at the selected index is stored as the Tag of the new item. This
                ' step is skipped in pro mode because that branch fills no ItemData.
                li.Tag = Me.cmb_PurposeOfPassingReso.ItemData(Me.cmb_PurposeOfPassingReso.SelectedIndex)  'Form23_Purpose Code
            End If

            li.SubItems.Add(Me.txt_Reso_SectionNum.Text)
            li.SubItems.Add(Me.txt_Reso_SectionNum_1956.Text)

            If Me.rdb_Reso_BoardOfDirectors.Checked = True Then

                li.SubItems.Add("Board of Director")
            Else
                If Me.rdb_Reso_ShareHolders.Checked = True Then

                    li.SubItems.Add("Share Holders")
                Else
                    If rdb_Reso_ClsOfShareHolder.Checked = True Then
                        li.SubItems.Add("Class Of Shareholder")
                    Else
                        li.SubItems.Add("Creditor")
                    End If

                End If
            End If

            If Me.rdb_OrdReso.Checked = True Then
                li.SubItems.Add("Ordinary Reso")
            Else
                If Me.rdb_SpclReso.Checked = True Then
                    li.SubItems.Add("Special Reso")
                Else
                    li.SubItems.Add("Requisite majority Reso")


                End If
            End If


            If Me.rdb_ResoPassedByPostalBallot_Yes.Checked = True Then

                li.SubItems.Add("Yes")

            Else
                li.SubItems.Add("No")

            End If


            li.SubItems.Add(Me.txt_Reso_OtherPurpose.Text)
            li.SubItems.Add(Me.txt_SubjMatterOfReso.Text)
            ' The integer ID is appended as a sub-item's text.
            li.SubItems.Add(Me.Form23_Reso_ID)

        Else
            ''''Edit Mode On

            frmMain.qReso.Items(recordNo).SubItems(4).Text = Me.cmb_PurposeOfPassingReso.Text

            ' In edit mode the purpose code is kept on sub-item 4's Tag instead of the item's Tag.
            If isProReso = False Then
                frmMain.qReso.Items(recordNo).SubItems(4).Tag = Me.cmb_PurposeOfPassingReso.ItemData(Me.cmb_PurposeOfPassingReso.SelectedIndex)  'Form23_Purpose Code
            End If

            frmMain.qReso.Items(recordNo).SubItems(5).Text = Me.txt_Reso_SectionNum.Text
            frmMain.qReso.Items(recordNo).SubItems(6).Text = Me.txt_Reso_SectionNum_1956.Text

            If Me.rdb_Reso_BoardOfDirectors.Checked = True Then

                frmMain.qReso.Items(recordNo).SubItems(10).Text = "Board of Director"
            Else
                If Me.rdb_Reso_ShareHolders.Checked = True Then

                    frmMain.qReso.Items(recordNo).SubItems(10).Text = "Share Holders"
                Else
                    If rdb_Reso_ClsOfShareHolder.Checked = True Then

                        frmMain.qReso.Items(recordNo).SubItems(10).Text = "Class Of Shareholder"
                    Else

                        frmMain.qReso.Items(recordNo).SubItems(10).Text = "Creditor"
                    End If
                End If
            End If

            If Me.rdb_OrdReso.Checked = True Then

                frmMain.qReso.Items(recordNo).SubItems(11).Text = "Ordinary Reso"
            Else
                If Me.rdb_SpclReso.Checked = True Then

                    frmMain.qReso.Items(recordNo).SubItems(11).Text = "Special Reso"
                Else

                    frmMain.qReso.Items(recordNo).SubItems(11).Text = "Requisite majority Reso"

                End If
            End If


            If Me.rdb_ResoPassedByPostalBallot_Yes.Checked = True Then

                frmMain.qReso.Items(recordNo).SubItems(12).Text = "Yes"

            Else

                frmMain.qReso.Items(recordNo).SubItems(12).Text = "No"

            End If

            frmMain.qReso.Items(recordNo).SubItems(13).Text = Me.txt_Reso_OtherPurpose.Text
            frmMain.qReso.Items(recordNo).SubItems(14).Text = Me.txt_SubjMatterOfReso.Text

        End If

    End Sub

    ''' <summary>
    ''' These defaults match the designer's initial checked states: Board of Director, Special Reso
    ''' and postal ballot No.
    ''' </summary>
    Private Sub clear()

        rdb_Reso_BoardOfDirectors.Checked = True
        rdb_SpclReso.Checked = True
        rdb_ResoPassedByPostalBallot_No.Checked = True


        ' -1 leaves no purpose selected. This can fire the combo handler, which clears the section
        ' boxes.
        cmb_PurposeOfPassingReso.SelectedIndex = -1


        txt_SRN_Num.Text = ""
        txt_Reso_SectionNum.Text = ""
        txt_Reso_OtherPurpose.Text = ""
        txt_SubjMatterOfReso.Text = ""
        txt_Reso_SectionNum_1956.Text = ""

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        Me.Close()

    End Sub

    Private Sub cmb_PurposeOfPassingReso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_PurposeOfPassingReso.SelectedIndexChanged

        ' This returns while FillPurOfReso is rebuilding the list.
        If isComboCheck = True Then Exit Sub

        If Me.cmb_PurposeOfPassingReso.Text <> "Others" Then
            txt_Reso_SectionNum.Text = ""
            txt_Reso_SectionNum_1956.Text = ""

            ' Index 0, the first entry, and -1 leave the section boxes empty without a lookup.
            If cmb_PurposeOfPassingReso.SelectedIndex < 1 Then Exit Sub

            If dtPurposeOfMeet Is Nothing Then Exit Sub
            If dtPurposeOfMeet.Tables("PurposeOfPassingReso") Is Nothing Then Exit Sub

            ' This filters the table by the numeric code kept in ItemData; for example, code 12
            ' gives the filter "PurposeOfPassingResoCode=12". Only the first match is used.
            Dim DrM() As DataRow = dtPurposeOfMeet.Tables("PurposeOfPassingReso").Select("PurposeOfPassingResoCode=" & cmb_PurposeOfPassingReso.ItemData(cmb_PurposeOfPassingReso.SelectedIndex))
            If DrM.Length > 0 Then
                ' These assignments fire the section boxes' TextChanged handlers, which enable or
                ' clear the other-purpose box.
                txt_Reso_SectionNum.Text = modGeneral.toString(DrM(0)("PurposeOfPassingResoDesc"), "")
                txt_Reso_SectionNum_1956.Text = modGeneral.toString(DrM(0)("ResoDetails"), "")
            End If


        End If

    End Sub

    Private Sub rdb_Reso_BoardOfDirectors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_Reso_BoardOfDirectors.CheckedChanged

    End Sub


    Private Sub frm_Form23_DetailsOfResolution_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' In pro mode the combo is disabled and already holds "Others", so focus starts at the
        ' subject matter.
        If isProReso = True Then
            Me.txt_SubjMatterOfReso.Focus()
        Else
            Me.grp_postalresolution.Visible = False
            Me.cmb_PurposeOfPassingReso.Focus()
        End If


    End Sub

    ''' <summary>
    ''' This handler and the one for the 1956 box share the other-purpose box, so the last change
    ''' wins. For example, setting this box to "NA" and then the 1956 box to "X" leaves other
    ''' purpose empty and disabled.
    ''' </summary>
    Private Sub txt_Reso_SectionNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Reso_SectionNum.TextChanged

        If Me.txt_Reso_SectionNum.Text.Trim.ToUpper = "NA" Then


            Me.txt_Reso_OtherPurpose.Enabled = True
            Me.txt_Reso_OtherPurpose.Focus()
        Else

            txt_Reso_OtherPurpose.Text = ""


            Me.txt_Reso_OtherPurpose.Enabled = False

            Me.txt_SubjMatterOfReso.Focus()
        End If


    End Sub

    Private Sub txt_Reso_SectionNum_1956_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Reso_SectionNum_1956.TextChanged
        If Me.txt_Reso_SectionNum_1956.Text.Trim.ToUpper = "NA" Then
            Me.txt_Reso_OtherPurpose.Enabled = True
            Me.txt_Reso_OtherPurpose.Focus()
        Else
            Me.txt_Reso_OtherPurpose.Text = ""
            Me.txt_Reso_OtherPurpose.Enabled = False
            Me.txt_SubjMatterOfReso.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Choosing Yes disables Board of Director and moves the selection to Share Holders. Choosing
    ''' No only re-enables the option and does not restore the earlier choice.
    ''' </summary>
    Private Sub rdb_ResoPassedByPostalBallot_Yes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_ResoPassedByPostalBallot_Yes.CheckedChanged
        If rdb_ResoPassedByPostalBallot_Yes.Checked = True Then
            Me.rdb_Reso_BoardOfDirectors.Checked = False
            Me.rdb_Reso_BoardOfDirectors.Enabled = False
            Me.rdb_Reso_ShareHolders.Checked = True
        Else
            Me.rdb_Reso_BoardOfDirectors.Enabled = True

        End If
    End Sub


End Class
