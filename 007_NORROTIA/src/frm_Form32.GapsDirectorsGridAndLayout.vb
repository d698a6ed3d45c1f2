' More members that frm_Form32 and its callers use and no piece declares, written from their callers.
Partial Class frm_Form32

    ''' <summary>
    ''' The directors grid that frm_Form32_DtlsOfDirector fills row by row: the form's director
    ''' details grid under the name that form uses.
    ''' </summary>
    Friend ReadOnly Property grd_Director As GenericDataGridView.GenericDataGridView
        Get
            Return grd_DirectorDetails
        End Get
    End Property

    ''' <summary>The save behind btn_Save, run once its checks pass: procDataSave.</summary>
    Private Sub SaveData()
        procDataSave()
    End Sub

    ''' <summary>Qualification shown for a stored value: the combo item at that index, else the value as text.</summary>
    Private Function bgi(ByVal value As Object) As String
        Return ComboTextFor(cmbQualificationMD_MenDir, value)
    End Function

    ''' <summary>Designation shown for a stored value: the combo item at that index, else the value as text.</summary>
    Private Function bgj(ByVal value As Object) As String
        Return ComboTextFor(cmbDesignationMD_MenDir, value)
    End Function

    Private Shared Function ComboTextFor(ByVal cmb As ComboBox, ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Dim s As String = value.ToString().Trim()
        Dim i As Integer
        If cmb IsNot Nothing AndAlso Integer.TryParse(s, i) AndAlso i >= 0 AndAlso i < cmb.Items.Count Then
            Return cmb.Items(i).ToString()
        End If
        Return s
    End Function
End Class

Partial Class frm_Form32
    ''' <summary>The director master screen opened from the directors grid.</summary>
    Private Frm_DirectorMas_obj As Frm_DirectorMas
End Class

Partial Class frm_Form32
    ''' <summary>What the Form32 BLL calls take in this place: the signed-in company id.</summary>
    Private ReadOnly Property strConnection As Integer
        Get
            Return CompanyID
        End Get
    End Property
End Class

Partial Class frm_Form32
    ' The designer gives the form's controls no place: the entries the save's checks and the save read
    ' (validatedata, form32Data) are set beside their names, under Save, Close and the DIR-12 checklist.
    Private Sub PlaceFields(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        WebUtil.PlaceRows(Me, {New Control() {btn_save, btn_Close, btnChkToolDir}, New Control() {rbtn_ADWithDIN, rbtn_CDWithDIN},
            New Control() {txt_ResoNum}, New Control() {chk_DOF}, New Control() {cmb_DigiSignedBy}, New Control() {cmb_CertifiedBy},
            New Control() {dgv_Dirsdetails}, New Control() {dgv_AddDirsdetails}})
        dgv_Dirsdetails.Width = 900 : dgv_AddDirsdetails.Width = 900
    End Sub
End Class
