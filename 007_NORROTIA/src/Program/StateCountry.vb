''' <summary>
''' State and country lookups that the address screens and the XML classes call. No state table
''' exists: a state's id is its place (from 1) in the list of Indian states that the director
''' master also shows (Frm_DirectorMas.LoadStateComBox), and the combos carry that id in ItemData.
''' Countries come from the country code master (id, Field0 = code, Field10 = name) through
''' XmlStructureMas_BLL.GetData_CountryCodeMaster; the address rows keep the country id.
''' </summary>
Public Module StateCountry

    Private ReadOnly StateNames As String() = {
        "ANDHRA PRADESH", "ARUNACHAL PRADESH", "ASSAM", "BIHAR", "CHHATTISGARH", "GOA", "GUJARAT",
        "HARYANA", "HIMACHAL PRADESH", "JAMMU & KASHMIR", "JHARKHAND", "KARNATAKA", "KERALA",
        "MADHYA PRADESH", "MAHARASHTRA", "MANIPUR", "MEGHALAYA", "MIZORAM", "NAGALAND", "ORISSA",
        "PUNJAB", "RAJASTHAN", "SIKKIM", "TAMIL NADU", "TRIPURA", "UTTARAKHAND", "UTTAR PRADESH",
        "WEST BENGAL", "ANDAMAN & NICOBAR", "CHANDIGARH", "DADARA & NAGAR HAVELI", "DAMAN & DIU",
        "DELHI", "LAKSHADEEP", "PUDUCHERRY"}

    ''' <summary>The name of the state with this id; "" for an unknown id.</summary>
    Public Function GetStateName(ByVal stateId As Integer) As String
        If stateId < 1 OrElse stateId > StateNames.Length Then Return ""
        Return StateNames(stateId - 1)
    End Function

    ''' <summary>A stored state: an id gives its name, a name stands as it is.</summary>
    Public Function GetStateName(ByVal state As String) As String
        If IsNumeric(state) Then Return GetStateName(CInt(state))
        Return If(state, "")
    End Function

    ''' <summary>The company screens' name for a state: the name of the state with this id.</summary>
    Public Function GetProvinceName(ByVal provinceId As Integer) As String
        Return GetStateName(provinceId)
    End Function

    ''' <summary>The id (as text) of the state with this name, ignoring case; "0" when not listed.</summary>
    Public Function GetStateCode(ByVal stateName As String) As String
        Dim i As Integer = Array.FindIndex(StateNames, Function(s) String.Equals(s, If(stateName, "").Trim, StringComparison.OrdinalIgnoreCase))
        Return CStr(i + 1)
    End Function

    ''' <summary>No table holds the states' filing codes, so a state id gives no code ("").</summary>
    Public Function GetStateCode(ByVal stateId As Integer) As String
        Return ""
    End Function

    ''' <summary>Lists the states in the combo; a WebCombo gets each state's id in ItemData.</summary>
    Public Sub FillStateCombo(ByVal cmb As ComboBox)
        Dim web As WebControl.WebCombo = TryCast(cmb, WebControl.WebCombo)
        cmb.Items.Clear()
        If web IsNot Nothing Then web.ItemData.Clear()
        For i As Integer = 0 To StateNames.Length - 1
            cmb.Items.Add(StateNames(i))
            If web IsNot Nothing Then web.ItemData.Add(i + 1)
        Next
    End Sub

    ''' <summary>The rows of the country code master, or Nothing when it can't be read.</summary>
    Private Function CountryRows() As DataRowCollection
        Dim ds As DataSet = New W23ACBLL.XmlStructureMas_BLL().GetData_CountryCodeMaster()
        If ds Is Nothing OrElse ds.Tables("Country_Code_Master") Is Nothing Then Return Nothing
        Return ds.Tables("Country_Code_Master").Rows
    End Function

    Private Function CountryField(ByVal countryId As Integer, ByVal field As String) As String
        Dim rows As DataRowCollection = CountryRows()
        If rows Is Nothing Then Return ""
        For Each r As DataRow In rows
            If NullToString(r("id")) = CStr(countryId) Then Return NullToString(r(field))
        Next
        Return ""
    End Function

    ''' <summary>The name of the country with this id; "" for an unknown id.</summary>
    Public Function GetCountryName(ByVal countryId As Integer) As String
        Return CountryField(countryId, "Field10")
    End Function

    ''' <summary>The code of the country with this id; "" for an unknown id.</summary>
    Public Function GetCountryCode(ByVal countryId As Integer) As String
        Return CountryField(countryId, "Field0")
    End Function

    ''' <summary>The id (as text) of the country with this name, ignoring case; "0" when not found.</summary>
    Public Function GetCountryCode(ByVal countryName As String) As String
        Dim rows As DataRowCollection = CountryRows()
        If rows Is Nothing Then Return "0"
        For Each r As DataRow In rows
            If String.Equals(NullToString(r("Field10")).Trim, If(countryName, "").Trim, StringComparison.OrdinalIgnoreCase) Then Return NullToString(r("id"))
        Next
        Return "0"
    End Function

    ''' <summary>The import screens' name for the same lookup: the id (as text) of the country with this name.</summary>
    Public Function GetCountryID(ByVal countryName As String) As String
        Return GetCountryCode(countryName)
    End Function

    ''' <summary>Lists the countries in the combo; a WebCombo gets each country's id in ItemData.</summary>
    Public Sub FillCountryCombo(ByVal cmb As ComboBox)
        Dim web As WebControl.WebCombo = TryCast(cmb, WebControl.WebCombo)
        cmb.Items.Clear()
        If web IsNot Nothing Then web.ItemData.Clear()
        Dim rows As DataRowCollection = CountryRows()
        If rows Is Nothing Then Return
        For Each r As DataRow In rows
            cmb.Items.Add(NullToString(r("Field10")).Trim)
            If web IsNot Nothing Then web.ItemData.Add(r("id"))
        Next
    End Sub

End Module

''' <summary>The same lookups as the screens call them through CommonFunctions.</summary>
Partial Public NotInheritable Class CommonFunctions

    Public Shared Function GetStateName(ByVal stateId As Integer) As String
        Return StateCountry.GetStateName(stateId)
    End Function

    Public Shared Function GetStateName(ByVal state As String) As String
        Return StateCountry.GetStateName(state)
    End Function

    ''' <summary>A state saved by its code (the id its combo carries) gives its name.</summary>
    Public Shared Function GetStateNameByCode(ByVal code As String) As String
        Return StateCountry.GetStateName(code)
    End Function

    Public Shared Function GetCountryName(ByVal countryId As Integer) As String
        Return StateCountry.GetCountryName(countryId)
    End Function

    ''' <summary>No table holds descriptions of numeric codes, so a code gives "".</summary>
    Public Shared Function GetCodeDescription(ByVal code As Integer) As String
        Return ""
    End Function

End Class
