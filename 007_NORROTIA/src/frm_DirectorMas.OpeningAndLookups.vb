Imports W23ACBLL
Imports W23ACEntity
Imports NORROTIA.WebUtil23AC
Imports WebControl
Imports WebUtil

Partial Public Class Frm_DirectorMas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the "Please wait" form shown while the screen loads and while a save runs; a new
    ''' instance is created each time because formload_details disposes the previous one.
    ''' </summary>
    Private Formload_frm_wait As frm_wait    ' Created to allow the "Please wait" form to function Aug 2009
    Dim Dsg As DesignationMaster
    ''' <summary>
    ''' Chooses the save path in btn_Insert_Click: below 1 inserts a new director, 1 or more updates
    ''' that record; only the GNL3 and DIR12 entry points set it.
    ''' </summary>
    Dim DirId As Integer
    ''' <summary>
    ''' Raw designation list; get_Desg reads its "Table2", so it must be filled by Designation or
    ''' Designation_clone before any lookup.
    ''' </summary>
    Dim Directorset As DataSet
    Dim Dirdataset As DataSet
    Dim bll As XmlStructureMas_BLL
    Dim mOpenedFromGnl3 As Boolean
    Dim OpenedFromDir12 As Boolean
    Dim Dirds_clone As DataSet
    Dim bll_clone As XmlStructureMas_BLL
    ''' <summary>
    ''' Designations whose priority is not 18, sorted by name; source of the extra rows appended to
    ''' the combo in Designation_clone.
    ''' </summary>
    Dim Dirtable As DataTable
    ''' <summary>
    ''' Priority-18 designations plus the "Select" placeholder and the appended rows; this table is
    ''' bound to Cmb_Desg.
    ''' </summary>
    Dim Dirtable_Son As DataTable

    ''' <summary>
    ''' Fills the occupation, nationality and education lists without touching DirId, so a fresh
    ''' form saves through the insert path.
    ''' </summary>
    Public Sub Sendoption()
        SetFormFont(Me)
        Me.Cmb_Yos()
        Me.Cmb_Education()
        FillEducationCombo(Me.cmb_Eduction)
    End Sub

    ''' <summary>
    ''' Fills the same lists as Sendoption, then stores the director id so saving updates that
    ''' record.
    ''' </summary>
    Public Sub GNL3_SendOption(ByVal _DirID As Integer, ByVal openedFromGnl3 As Boolean)
        SetFormFont(Me)
        Me.Cmb_Yos()
        Me.Cmb_Education()
        FillEducationCombo(Me.cmb_Eduction)

        DirId = _DirID
        mOpenedFromGnl3 = openedFromGnl3

    End Sub
    ''' <summary>
    ''' Fills occupation and nationality only, stores the id and sets OpenedFromDir12 so saving
    ''' updates an existing director.
    ''' </summary>
    Public Sub DIR12_SendOption(ByVal _DirID As Integer)
        SetFormFont(Me)
        Me.Cmb_Yos()
        Me.Cmb_Education()

        DirId = _DirID
        OpenedFromDir12 = True

    End Sub

    ''' <summary>
    ''' Loads the district data into Dirds_clone and releases the BLL object once the call returns.
    ''' </summary>
    Private Sub Get_District()
        bll_clone = New XmlStructureMas_BLL
        Dirds_clone = bll_clone.GetData_Form18_District() '' USING FORM18'S DISTRICT
        bll_clone = Nothing
    End Sub
    ''' <summary>
    ''' Fills Cmb_ocuArea with nationality codes; Items and ItemData are added in lock-step, so
    ''' index i pairs a code with its name, e.g. index 2 holds "PAK" and "Pakistani".
    ''' </summary>
    Private Sub Cmb_Education()
        Cmb_ocuArea.Items.Clear()
        Cmb_ocuArea.ItemData.Clear()
        Dim _Idx0 As Integer = Cmb_ocuArea.Items.Add("None")
        Dim _itd0 As Integer = Cmb_ocuArea.ItemData.Add("None")
        Dim _Idx1 As Integer = Cmb_ocuArea.Items.Add("IND")
        Dim _itd1 As Integer = Cmb_ocuArea.ItemData.Add("Indian")
        Dim _Idx2 As Integer = Cmb_ocuArea.Items.Add("PAK")
        Dim _itd2 As Integer = Cmb_ocuArea.ItemData.Add("Pakistani")
        Dim _Idx3 As Integer = Cmb_ocuArea.Items.Add("BAN")
        Dim _itd3 As Integer = Cmb_ocuArea.ItemData.Add("Bangladeshi")
    End Sub
    ''' <summary>
    ''' Fills cmb_Occupation with display names in Items and codes in ItemData, added in pairs so
    ''' their indexes stay aligned, e.g. index 3 pairs "Chartered Accountant" with "CA".
    ''' </summary>
    Private Sub Cmb_Yos()
        cmb_Occupation.Items.Clear()
        cmb_Occupation.ItemData.Clear()
        cmb_Occupation.Items.Add("None")
        Dim _Idx0 As Integer = cmb_Occupation.ItemData.Add("None")
        cmb_Occupation.Items.Add("Advocate")
        Dim _Idx1 As Integer = cmb_Occupation.ItemData.Add("ADVOCATE")
        Dim _Idx2 As Integer = cmb_Occupation.Items.Add("Artist")
        cmb_Occupation.ItemData.Add("ARTIST")
        cmb_Occupation.Items.Add("Chartered Accountant")
        Dim _Idx3 As Integer = cmb_Occupation.ItemData.Add("CA")
        cmb_Occupation.Items.Add("Cost Accountant")
        cmb_Occupation.ItemData.Add("COSTACCT")
        Dim _Idx4 As Integer = cmb_Occupation.Items.Add("Company Secretary")
        cmb_Occupation.ItemData.Add("COMPSEC")
    End Sub
    ''' <summary>
    ''' Maps a nationality name to its code, such as "Bangladeshi" to "BAN"; any other text,
    ''' including "None", returns an empty string.
    ''' </summary>
    Private Function Get_NatCode(ByVal _Nation As String) As String
        Dim RetVal As String = ""

        Select Case _Nation
            Case "Indian"
                RetVal = "IND"

            Case "Pakistani"
                RetVal = "PAK"

            Case "Bangladeshi"
                RetVal = "BAN"

        End Select

        Return RetVal

    End Function
    ''' <summary>
    ''' Maps an occupation code back to its display name, such as "COSTACCT" to "Cost Accountant";
    ''' matching is case-sensitive, so "ca" returns an empty string.
    ''' </summary>
    Private Function Get_OccCode(ByVal _Occupn As String) As String
        Dim RetVal As String = ""

        Select Case _Occupn
            Case "ADVOCATE"
                RetVal = "Advocate"

            Case "ARTIST"
                RetVal = "Artist"

            Case "CA"
                RetVal = "Chartered Accountant"

            Case "COSTACCT"
                RetVal = "Cost Accountant"

            Case "COMPSEC"
                RetVal = "Company Secretary"

        End Select

        Return RetVal
    End Function
    ''' <summary>
    ''' Shows the wait form and pumps messages so it paints, loads the designations, directors and
    ''' districts, then closes the wait form. Designation_clone runs before the other loaders so
    ''' that Directorset is ready for designation lookups.
    ''' </summary>
    Private Sub formload_details()

        Formload_frm_wait = New frm_wait   ' Created to allow the "Please wait" form to function Aug 2009
        Formload_frm_wait.Show()
        System.Windows.Forms.Application.DoEvents()

        TestWebCombo(cmb_Country)
        Call Designation_clone()
        GetDirecotList()
        DB_Director()
        Get_District()
        Formload_frm_wait.Close()
        System.Windows.Forms.Application.DoEvents()
        Formload_frm_wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' The first country entry gets a fixed state list and locked dropdowns; any other country
    ''' clears the states and allows free text. The country master is then fetched again on every
    ''' change, and the row whose Field10 equals the trimmed combo text supplies the code. If no row
    ''' matches, txt_CntryCode keeps its previous value.
    ''' </summary>
    Private Sub CntryCode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Country.SelectedIndexChanged

        If Me.cmb_Country.SelectedIndex = 0 Then
            FillStateCombo(Me.cmb_State)
            Me.cmb_State.DropDownStyle = ComboBoxStyle.DropDownList
            Me.Cmb_District.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            Me.cmb_State.ItemData.Clear()
            Me.cmb_State.Items.Clear()
            Me.cmb_State.Text = ""
            Me.cmb_State.DropDownStyle = ComboBoxStyle.DropDown
            Me.Cmb_District.DropDownStyle = ComboBoxStyle.DropDown
        End If

        bll = New XmlStructureMas_BLL
        Dirdataset = bll.GetData_CountryCodeMaster()
        bll = Nothing
        If Not Dirdataset Is Nothing Then
            If Not Dirdataset.Tables("CountryMaster") Is Nothing Then
                If Dirdataset.Tables("CountryMaster").Rows.Count > 0 Then
                    Dim dr() As DataRow = Dirdataset.Tables("CountryMaster").Select("Field10='" & cmb_Country.Text.Trim.Replace("'", "''") & "'")
                    If dr.Length > 0 Then
                        Me.txt_CntryCode.Text = Noid2blank(dr(0)("Field0"), "Rest")
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Frm_DirectorMas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Key code 27 is Escape, which closes the form like the Cancel button.
        If e.KeyCode = 27 Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Binds the full designation list, with a "Select" placeholder inserted at index 0 and
    ''' priority 0, and selects that placeholder.
    ''' </summary>
    Private Sub Designation()

        Dsg = New DesignationMaster
        Directorset = Dsg.GetDesigList()

        If Not Directorset Is Nothing Then
            Dim drThisRow As DataRow = Me.Directorset.Tables("Table2").NewRow()
            drThisRow("DesigName") = "Select"
            drThisRow("DesigPriority") = 0
            Me.Directorset.Tables("Table2").Rows.InsertAt(drThisRow, 0)
            With Me.Cmb_Desg
                .DataSource = Directorset.Tables("Table2")
                .DisplayMember = "DesigName"
                .ValueMember = "DesigCode"
            End With

        End If
        Dsg = Nothing
        Cmb_Desg.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' removing the destination Designation Directorships in director screen
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub Designation_clone()

        ' Splits Table2 by DesigPriority. Only priority-18 rows go straight into the combo; rows
        ' from the rest whose first column exceeds 16 are appended after them. CopyToDataTable
        ' raises an exception on an empty selection, so both priority groups need at least one
        ' row.
        Dsg = New DesignationMaster
        Directorset = Dsg.GetDesigList()

        If Not Directorset Is Nothing Then

            If Directorset.Tables("Table2").Rows.Count > 0 Then

                Dirtable = New DataTable
                Dirtable = Directorset.Tables("Table2").Select("DesigPriority<>'18'", "DesigName").CopyToDataTable()
                Dirtable_Son = Directorset.Tables("Table2").Select("DesigPriority='18'", "DesigName").CopyToDataTable()

                ' The placeholder goes at index 0 so that valid_mastdir can reject a missing
                ' designation by index.
                Dim drThisRow As DataRow = Dirtable_Son.NewRow()
                drThisRow("DesigCode") = 0
                drThisRow("DesigName") = "Select"
                drThisRow("DesigPriority") = "Select Designation"
                Dirtable_Son.Rows.InsertAt(drThisRow, 0)

                ''START for designation 16

                Dim rowdesignation16 As DataRow
                For Each row1 As DataRow In Dirtable.Rows
                    ' Example: a row whose first column is 20 is appended, while one with 16 is
                    ' left out; columns 0 to 2 are copied by position, with column 2 as the name.
                    If row1(0) > 16 Then

                        rowdesignation16 = Dirtable_Son.NewRow()

                        ' Renaming row1 also changes Dirtable, because the new combo row copies
                        ' its value afterwards.
                        If CleanText(row1(2)).ToLower = "Uncategorised Dd and Append".Trim.ToLower Then
                            row1(2) = "Undesignated Director"

                        ElseIf CleanText(row1(2)).ToLower = "Uncategorised Dd no Append".Trim.ToLower Then
                            row1(2) = "Deep Uncategorised Director"

                        End If

                        rowdesignation16(0) = row1(0)
                        rowdesignation16(1) = row1(1)
                        rowdesignation16(2) = row1(2)
                        Dirtable_Son.Rows.Add(rowdesignation16)
                    End If

                Next
                ''END

                With Me.Cmb_Desg
                    .DataSource = Dirtable_Son
                    .DisplayMember = "DesigName"
                    .ValueMember = "DesigCode"
                End With

            End If
        End If
        Dsg = Nothing
        ' Selects the placeholder, so the user must pick a designation before saving.
        Cmb_Desg.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Looks up a designation name by its Id in the unfiltered Table2 and applies the same two
    ''' renames as Designation_clone. It returns an empty string if the list is not loaded or no row
    ''' matches.
    ''' </summary>
    Private Function get_Desg(ByVal dmId As Integer) As String

        Dim desgName As String = ""
        Dim objCat As New Object
        If Not Directorset Is Nothing Then
            If Not Directorset.Tables("Table2") Is Nothing Then
                Dim dr() As DataRow = Directorset.Tables("Table2").Select("Id=" & dmId)
                If dr.Length > 0 Then
                    objCat = Noid2blank(dr(0)("DesigName"), "Rest")
                    If CleanText(objCat).Trim.ToLower = "Uncategorised Dd and Append".Trim.ToLower Then
                        desgName = "Undesignated Director"
                    ElseIf CleanText(objCat).Trim.ToLower = "Uncategorised Dd no Append".Trim.ToLower Then
                        desgName = "Deep Uncategorised Director"
                    Else
                        desgName = CleanText(objCat)
                    End If
                End If
            End If
        End If
        Return desgName
    End Function

    Private Sub btn_Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Insert.Click
        ' Nothing is shown or saved unless every check passes.
        If valid_mastdir() Then
            Formload_frm_wait = New frm_wait
            Formload_frm_wait.Show()
            System.Windows.Forms.Application.DoEvents()

            ' An id below 1 means no existing director was passed in, so the record is inserted;
            ' otherwise it is updated.
            If DirId < 1 Then
                Insert_Update()
            Else
                update_newentry()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order; the first failure shows its message, focuses that field
    ''' and returns False. Any exception also yields False.
    ''' </summary>
    Private Function valid_mastdir() As Boolean

        Dim result As Boolean = False
        Try
            ' A name of one or two characters is rejected, but an empty name passes this check.
            ' For example, "Al" fails here, while "" moves on to the PIN check.
            If Len(Trim(txtName.Text)) > 0 And Len(Trim(txtName.Text)) < 3 Then
                Dim dd As DialogResult = MessageBox.Show(M48_STR03, WebC4AppMsgheader, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim fig As Boolean = txtName.Focus()
                Exit Try
            ElseIf Len(Trim(txt_Pin.Text)) = 0 Then
                Dim _r As DialogResult = MessageBox.Show(M48_STR06, WebC4AppMsgheader, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt_Pin.Focus()
                Exit Try
            ElseIf Cmb_Desg.SelectedIndex = 0 Then
                Dim _d As DialogResult = MessageBox.Show(M48_STR09, WebC4AppMsgheader, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim _v As Boolean = Cmb_Desg.Focus()
                Exit Try
            ElseIf Len(Trim(txtName.Text)) = 0 And Len(Trim(Txt_Fname.Text)) = 0 Then
                Dim _f As DialogResult = MessageBox.Show(M48_STR22, WebC4AppMsgheader, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim _e As Boolean = Txt_Fname.Focus()
                Exit Try
            End If
            result = True
        Catch ex As Exception
        End Try
        Return result
    End Function

End Class
