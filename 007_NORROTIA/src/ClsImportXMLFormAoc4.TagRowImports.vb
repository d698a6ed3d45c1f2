Partial Public Class ClsImportXMLFormAoc4
    ''' <summary>
    ''' Company id that every method stamps on each record it adds, since the business entities are
    ''' reused from row to row.
    ''' </summary>
    Dim m_CompId As Integer
    Dim m_BrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Parsed tag rows. Each import reads the table named by Configurations.machineName and returns
    ''' without saving anything if the DataSet or that table is missing.
    ''' </summary>
    Dim ds As DataSet
    Dim mLL_GeneralInfo As W23ACBLL.GeneralInfo_BLL

   
#Region "Icewil"
   
    ''' <summary>
    ''' Turns every tag row with parent_id 504787 into one financial parameter. It fills the one
    ''' shared entity and calls AddNewFinancialParameter for each row, then adds two fixed records
    ''' and saves everything in a single call.
    ''' </summary>
    Private Sub updatefinParamIcewil()
        If ds Is Nothing Then Exit Sub
        If ds.Tables(Configurations.machineName) Is Nothing Then Exit Sub

        Dim dtr As DataRow
        Dim bllFinancialParameter As Object = New W23ACBLL.FinancialParameter_BLL

        m_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        For Each dtr In ds.Tables(Configurations.machineName).Select("parent_id='504787' ")

            ' The same Data_FinancialParameter object is refilled on each pass, so CompanyId is
            ' set again before each add.
            bllFinancialParameter.Data_FinancialParameter.CompanyId = m_CompId
            ' Rows tagged ExactNumeric keep their content as text in TextValue rather than in
            ' Value.
            If dtr("TagName").ToString = "adx-ce:ExactNumeric" Then

                bllFinancialParameter.Data_FinancialParameter.TextValue = castDecimalIcewil(dtr("TagInnerText").ToString())
            ElseIf dtr("TagName").ToString = "adx-ce:ExactMonetary" Then

                ' The converted text is upper-cased and trimmed before comparing, so " yes "
                ' becomes "YES" and sets Value to 1, while "No" sets it to 0.
                If castDecimalIcewil(dtr("TagInnerText")).ToUpper().Trim() = "YES" Then
                    bllFinancialParameter.Data_FinancialParameter.Value = 1
                ElseIf castDecimalIcewil(dtr("TagInnerText")).ToUpper().Trim() = "NO" Then
                    bllFinancialParameter.Data_FinancialParameter.Value = 0
                Else
                    bllFinancialParameter.Data_FinancialParameter.Value = 0
                End If
            Else

                ' Val reads only the leading number, so "12.5abc" gives 12.5 and text with no
                ' leading digits gives 0.
                bllFinancialParameter.Data_FinancialParameter.Value = Val(castDecimalIcewil(dtr("TagInnerText").ToString()))
            End If
            ' Code is derived from the raw attribute text, while attRef keeps that text unchanged.
            bllFinancialParameter.Data_FinancialParameter.Code = _getCode3Icewil(dtr("TagAttributes").ToString())
            bllFinancialParameter.Data_FinancialParameter.attRef = dtr("TagAttributes").ToString
            bllFinancialParameter.AddNewFinancialParameter()

        Next

        ' After the loop, two more records are added. They are keyed by fixed names rather than by
        ' row data, and each one reuses the entity in the same way as the loop.
        bllFinancialParameter.Data_FinancialParameter.CompanyId = m_CompId
        bllFinancialParameter.Data_FinancialParameter.Value = Val(castDecimalIcewil("ei:DocumentPeriodCurrentEndDate"))
        bllFinancialParameter.Data_FinancialParameter.Code = _getCode3Icewil("ei:DocumentPeriodCurrentEndDate")
        bllFinancialParameter.Data_FinancialParameter.attRef = "ei:DocumentPeriodCurrentEndDate"
        bllFinancialParameter.AddNewFinancialParameter()

        bllFinancialParameter.Data_FinancialParameter.CompanyId = m_CompId
        bllFinancialParameter.Data_FinancialParameter.Value = Val(castDecimalIcewil("@contextref"))
        bllFinancialParameter.Data_FinancialParameter.Code = _getCode3Icewil("@contextref")
        bllFinancialParameter.Data_FinancialParameter.attRef = "@contextref"
        bllFinancialParameter.AddNewFinancialParameter()

        ' Records are only written here, after every row has been added.
        bllFinancialParameter.SaveData(m_BrasatiaException, _LocalTmpCompId)

        bllFinancialParameter = Nothing
    End Sub
   
    ''' <summary>
    ''' Groups rows with parent_id 504788 by their TagAttributes value. The first row of a group
    ''' starts a detail with code 211, and the rows that follow with the same attribute fill in the
    ''' capital figures.
    ''' </summary>
    Private Sub UpdateShareCapitalIcewil()
        If ds Is Nothing Then Exit Sub
        If ds.Tables(Configurations.machineName) Is Nothing Then Exit Sub

        Dim dtr As DataRow
        Dim insert As Boolean = False
        Dim pid As String = ""
        Dim bllShareCapitalDetail As Object = New W23ACBLL.ShareCapitaldetail_BLL
        m_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        For Each dtr In ds.Tables(Configurations.machineName).Select("parent_id='504788' ")
            ' For example, the rows (A, Shares, 100), (A, ExactNumeric, 1000) and (A,
            ' ExactMonetary, 10) give one detail with 100 shares, a total of 1000 and a nominal
            ' value of 10.
            If pid = dtr("TagAttributes").ToString Then

                If dtr("TagName").ToString = "adx-ce:ExactNumeric" Then
                    bllShareCapitalDetail.DataEntity.TotalCapital = Val(castDecimalIcewil(dtr("TagInnerText").ToString()))
                ElseIf dtr("TagName").ToString = "adx-ce:ExactMonetary" Then
                    bllShareCapitalDetail.DataEntity.nominalValue = Val(castDecimalIcewil(dtr("TagInnerText").ToString()))
                    bllShareCapitalDetail.updateShareCapitalDetail()
                    ' Clearing pid means the next row starts a new group, even if its attribute is
                    ' again A.
                    pid = ""
                End If
            Else
                pid = dtr("TagAttributes").ToString

                bllShareCapitalDetail.DataEntity.CompanyId = m_CompId
                bllShareCapitalDetail.DataEntity.attRef = dtr("TagAttributes").ToString()
                bllShareCapitalDetail.DataEntity.Code = "211"
                If dtr("TagName").ToString = "adx-ce:Shares" Then
                    bllShareCapitalDetail.DataEntity.NoOfShares = Val(castDecimalIcewil(dtr("TagInnerText").ToString()))
                End If

            End If

        Next

        ' Details are saved once, after all rows have been processed.
        bllShareCapitalDetail.SaveData(m_BrasatiaException, _LocalTmpCompId)

        bllShareCapitalDetail = Nothing
    End Sub

    ''' <summary>
    ''' Each row with parent_id 504789 becomes one auditor comment. AuditorComment gets a language
    ''' name mapped from the converted text, and TextValue gets the text itself.
    ''' </summary>
    Private Sub UpdateAuditorCommentsIcewil()
        If ds Is Nothing Then Exit Sub
        If ds.Tables(Configurations.machineName) Is Nothing Then Exit Sub

        Dim bllAuditorComment As Object = New W23ACBLL.AuditorComment_BLL
        m_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject

        Dim dtr As DataRow
        For Each dtr In ds.Tables(Configurations.machineName).Select("parent_id='504789' ")
            bllAuditorComment.DataEntity.AuditorComment = _whichLangIcewil(Me.castDecimalIcewil(dtr("TagInnerText").ToString()))
            bllAuditorComment.DataEntity.attRef = dtr("TagAttributes").ToString
            bllAuditorComment.DataEntity.CompanyId = m_CompId
            bllAuditorComment.DataEntity.TextValue = castDecimalIcewil(dtr("TagInnerText").ToString())
            bllAuditorComment.DataEntity.Code = "211"
            bllAuditorComment.AddNewAuditorComment()

        Next

        bllAuditorComment.SaveData(m_BrasatiaException, _LocalTmpCompId)

        bllAuditorComment = Nothing
    End Sub

    ''' <summary>
    ''' Maps a two-letter code to a language name by exact match; any other input, including an
    ''' empty string, returns an empty string.
    ''' </summary>
    Private Function _whichLangIcewil(ByVal lang As String) As String
        Dim result As String = ""
        Select Case lang
            Case "en"
                result = "English"
            Case "hi"
                result = "Hindi"
            Case "mr"
                result = "Marathi"
            Case "gu"
                result = "Gujarati"
            Case Else
                result = ""
        End Select
        Return result
    End Function

#End Region

End Class
