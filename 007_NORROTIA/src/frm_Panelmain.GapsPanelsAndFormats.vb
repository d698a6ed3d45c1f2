' Members that frm_Panelmain uses and no piece declares, written from their callers.
Partial Public Class frm_Panelmain

    ''' <summary>The bookmark panel opened beside the template (frm_TempMaslist opens it), if any.</summary>
    Private ReadOnly Property PropSet As frm_TempBookmark
        Get
            Return Application.OpenForms.OfType(Of frm_TempBookmark)().FirstOrDefault()
        End Get
    End Property

    ''' <summary>The list panel opened beside an imported document (frm_TempMaslist opens it), if any.</summary>
    Private ReadOnly Property PropSetList As frm_RightPanel
        Get
            Return Application.OpenForms.OfType(Of frm_RightPanel)().FirstOrDefault()
        End Get
    End Property

    ''' <summary>The document tabs (frm_Minutes selects them before showing the panel).</summary>
    Friend ReadOnly Property GetTag As TabControl
        Get
            Return tbcDocsCont
        End Get
    End Property

    ''' <summary>The report-tree panel; no file holds such a form, so none is ever open.</summary>
    Private frm_Advtree_Pnmain As Object = Nothing

    ''' <summary>Case formats for a text value; the runtime form applies the one chosen by its Text.</summary>
    Private Sub LoadComboTextFormat(ByVal cbo As WebControl.WebCombo)
        cbo.Items.Clear()
        cbo.ItemData.Clear()
        cbo.ItemData1.Clear()
        For Each caseName As String In New String() {"AsItIs", "UpperCase", "LowerCase", "ProperCase"}
            cbo.Items.Add(caseName)
            cbo.ItemData.Add(caseName)
        Next
        cbo.ItemData1.Add("String")
        cbo.SelectedIndex = 0
    End Sub

    ''' <summary>Date patterns (ItemData) for a date value, marked "Date" for the runtime form.</summary>
    Private Sub LoadComboDateFormat(ByVal cbo As WebControl.WebCombo)
        FillDateFormatCombo(cbo)
        cbo.ItemData1.Clear()
        cbo.ItemData1.Add("Date")
        If cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
    End Sub

    ''' <summary>Time patterns (ItemData) for a time value, marked "DateTime" for the runtime form.</summary>
    Private Sub LoadComboTimeFormat(ByVal cbo As WebControl.WebCombo)
        cbo.Items.Clear()
        cbo.ItemData.Clear()
        cbo.ItemData1.Clear()
        For Each pattern As String In New String() {"hh:mm tt", "HH:mm", "hh:mm:ss tt", "HH:mm:ss"}
            cbo.Items.Add(Date.Now.ToString(pattern, Globalization.CultureInfo.InvariantCulture))
            cbo.ItemData.Add(pattern)
        Next
        cbo.ItemData1.Add("DateTime")
        cbo.SelectedIndex = 0
    End Sub

    ''' <summary>The city's name from the company database's City table ("" when unknown).</summary>
    Private Function GetCityCodeCompany(ByVal cityId As Integer) As String
        If cityId = 0 Then Return ""
        Dim query As New Generic.Dictionary(Of String, String)
        query.Add("City", "SELECT CityId, CityName FROM City")
        Dim ds As DataSet = New W23ACDALC.BaseDALC(CompanyID).GetData(query, BrasatiaException.BrasatiaException.getNewObject())
        If ds Is Nothing OrElse ds.Tables("City") Is Nothing Then Return ""
        Dim rows() As DataRow = ds.Tables("City").Select("CityId = " & cityId)
        If rows.Length = 0 Then Return ""
        Return NullToString(rows(0)("CityName"))
    End Function

    ''' <summary>The post code by its id: no table holds post codes, so it is "".</summary>
    Private Function GetPostCodeCompany(ByVal postCodeId As Integer) As String
        Return ""
    End Function
End Class
