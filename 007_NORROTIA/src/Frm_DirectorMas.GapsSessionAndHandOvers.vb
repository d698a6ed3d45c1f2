' More members that Frm_DirectorMas (pieces Frm_DirectorMas.* and frm_DirectorMas.*) uses and no piece
' declares, written from their callers. Where a caller names a routine that another piece holds under
' another name, the member hands over to it.
Imports W23ACBLL
Partial Public Class Frm_DirectorMas

    ''' <summary>The signed-in company, as the director BLL calls take it.</summary>
    Private NotInheritable Class Company
        Public Shared ReadOnly Property StrCompId As String
            Get
                Return CStr(CompanyID)
            End Get
        End Property
    End Class

    ''' <summary>The signed-in company id and the program caption.</summary>
    Private NotInheritable Class GlobalClass
        Public Shared ReadOnly Property ObjLogin As Integer
            Get
                Return CompanyID
            End Get
        End Property
        Public Shared ReadOnly Property ProjectCaption As String
            Get
                Return AppTitle
            End Get
        End Property
    End Class

    ''' <summary>The main window (its company) and the director list window opened from here.</summary>
    Private NotInheritable Class Paywebob
        Public Shared frmdirectorlist As FrmDirectorList
        ''' <summary>Client access mode; this program runs without it.</summary>
        Public Shared Wf_ClientAccess23AC As Boolean = False
        Public Shared ReadOnly Property CurrentCompany As MdiMain
            Get
                Return frmMain
            End Get
        End Property
    End Class

    Private Enum CallFromComponent
        DirectorDet
    End Enum

    ''' <summary>The open company selection window (frm_GenerateXmlNew), whose lists are refreshed after a save; Nothing when none is open.</summary>
    Private ReadOnly Property frm_CompSelNew As frm_GenerateXmlNew
        Get
            For Each f As Form In Application.OpenForms
                If TypeOf f Is frm_GenerateXmlNew Then Return CType(f, frm_GenerateXmlNew)
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>Whether pre-added directors are configured for the component; no setting holds it, so False.</summary>
    Private Shared Function GetPreadded_YnConfig(ByVal component As CallFromComponent) As Boolean
        Return False
    End Function

    ''' <summary>Clears the entry fields (ClearData).</summary>
    Private Sub Remove()
        ClearData()
    End Sub

    ''' <summary>Fills the fields from the loaded director details (ModifyDirectorList).</summary>
    Private Sub bindlistbox(ByVal ds As DataSet)
        ModifyDirectorList(ds)
    End Sub

    ''' <summary>Loads the selected director's details on the UI thread.</summary>
    Private Sub BindFormData()
        FillDetails()
    End Sub

    ''' <summary>Finish saves the director (SaveMasterData).</summary>
    Private Sub SaveDirector()
        SaveMasterData()
    End Sub

    ''' <summary>Adds a new director (SaveMasterData).</summary>
    Private Sub Insert_Update()
        SaveMasterData()
    End Sub

    ''' <summary>Updates the existing director (UpdateDirectMas).</summary>
    Private Sub update_newentry()
        UpdateDirectMas()
    End Sub

    ''' <summary>Double-click on the list: the entry is kept as it is (no older copy is stored).</summary>
    Private Sub SaveOLD()
    End Sub

    ''' <summary>No activity log is kept for director updates.</summary>
    Private Sub AddLog()
    End Sub

    ''' <summary>Designation shown for a designation id: the item of cmbMainOccupation whose value is the id.</summary>
    Private Function FindbyKey(ByVal key As Integer) As Object
        For Each item As Object In cmbMainOccupation.Items
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing AndAlso cmbMainOccupation.ValueMember <> "" AndAlso CStr(drv(cmbMainOccupation.ValueMember)) = CStr(key) Then
                Return cmbMainOccupation.GetItemText(item)
            End If
        Next
        Return ""
    End Function

    ''' <summary>Nationality shown for a stored code: the cmbNational item whose ItemData is the code.</summary>
    Private Function getNationality(ByVal code As String) As String
        Return ItemTextForData(cmbNational, code)
    End Function

    ''' <summary>Occupation area shown for a stored code: the cmbOcuparea item whose ItemData is the code.</summary>
    Private Function getOccupationArea(ByVal code As String) As String
        Return ItemTextForData(cmbOcuparea, code)
    End Function

    Private Shared Function ItemTextForData(ByVal cmb As WebControl.WebCombo, ByVal code As String) As String
        If code Is Nothing Then Return ""
        For i As Integer = 0 To Math.Min(cmb.Items.Count, cmb.ItemData.Count) - 1
            If CStr(cmb.ItemData(i)).Trim = code.Trim Then Return cmb.Items(i).ToString()
        Next
        Return ""
    End Function

    ''' <summary>An empty or zero id reads as blank; any other value as its text.</summary>
    Private Shared Function Noid2blank(ByVal value As Object, ByVal kind As String) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Dim s As String = value.ToString().Trim()
        If s = "0" Then Return ""
        Return s
    End Function

    ''' <summary>Fills the country combo with the country names of the country code master.</summary>
    Private Sub TestWebCombo(ByVal cmb As ComboBox)
        Dim b As New XmlStructureMas_BLL
        Dim ds As DataSet = b.GetData_CountryCodeMaster()
        If ds Is Nothing OrElse ds.Tables("CountryMaster") Is Nothing Then Return
        cmb.Items.Clear()
        For Each r As DataRow In ds.Tables("CountryMaster").Rows
            cmb.Items.Add(NullToString(r("Field10")).Trim)
        Next
    End Sub

    ''' <summary>Lists the designation master's designations in cmb_Title; the save stores the chosen one's Id.</summary>
    Private Sub FillTitles()
        cmb_Title.DataSource = New DesignationMaster().GetDesigList().Tables(W23ACDALC.DatabaseSetup.TranMasTable)
        cmb_Title.DisplayMember = "Designation"
        cmb_Title.ValueMember = "Id"
    End Sub

    ''' <summary>The director list is loaded by GetDirecotList just before; nothing more to load.</summary>
    Private Sub DB_Director()
    End Sub

    ''' <summary>The form keeps the font its designer gave it.</summary>
    Private Sub SetFormFont(ByVal frm As Form)
    End Sub

    ''' <summary>No education list is held anywhere; the combo keeps what the designer gave it.</summary>
    Private Sub FillEducationCombo(ByVal cmb As ComboBox)
    End Sub
End Class
