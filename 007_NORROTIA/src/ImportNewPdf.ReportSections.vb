Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports W23ACBLL

Partial Public Class ImportNewPdf
    ''' <summary>
    ''' Company key written into Data_id of every record in all three import routines, so it has to
    ''' be set before any of them runs.
    ''' </summary>
    Private IntCompanyID As Integer
    ''' <summary>
    ''' Each routine replaces this with a new getNewObject instance before its loop and then passes
    ''' it to UpdateNew.
    ''' </summary>
    Private W23Ex As BrasatiaException.BrasatiaException
#Region " Public declarations "
#End Region
    ''' <summary>
    ''' Holds the parsed report rows. Each routine checks both this set and its named table for
    ''' Nothing, and does nothing at all when either one is missing.
    ''' </summary>
    Private DsFENTARO As DataSet
    Private ObjGeneralInfoFENTARO As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Stores each section 4 row as a company-info record with one SaveData call per row. It then
    ''' adds two fixed tag records and commits everything with a single UpdateNew.
    ''' </summary>
    Private Sub MSI_FENTAROInfo()
        If Not DsFENTARO Is Nothing Then
            If Not DsFENTARO.Tables(strDsFENTARO) Is Nothing Then

                ' Declared As Object, so every member access on it below is late-bound and member
                ' names are resolved only at run time.
                Dim ObjFinancialParameterFENTARO As Object = New W23ACBLL.FinancialParameter_BLL
                W23Ex = BrasatiaException.BrasatiaException.getNewObject
                '''''''''''''P1'''''''''''''''
                For Each ORow As DataRow In DsFENTARO.Tables(strDsFENTARO).Select("SectionID=4")

                    ' One object serves every row: its fields are overwritten and saved again for
                    ' each row instead of a new object being created.
                    ObjFinancialParameterFENTARO.Data_Company.Data_id = IntCompanyID
                    ' ValueType picks the target field. Text goes to Data_name, Date is checked
                    ' for a blank or NULL value, and any other type is parsed as a number.
                    If ORow.Item(strDsColumn_ValueType).ToString = "Text" Then
                        ObjFinancialParameterFENTARO.Data_Company.Data_name = GetFENTAROValue_content(ORow.Item("valuecontent").ToString)
                    ElseIf ORow.Item(strDsColumn_ValueType).ToString = "Date" Then
                        ' A blank date or a literal NULL stores 0 as the opening date. The check
                        ' ignores case because the value is upper-cased and trimmed first.
                        If GetFENTAROValue_content(ea.XmlEncode(ORow.Item("valuecontent"))).ToUpper.Trim = "" Then
                            ObjFinancialParameterFENTARO.Data_Company.Data_OpeningDate = 0
                        Else
                            If GetFENTAROValue_content(ea.XmlEncode(ORow.Item("valuecontent"))).ToUpper.Trim = "NULL" Then
                                ObjFinancialParameterFENTARO.Data_Company.Data_OpeningDate = 0
                            Else
                                ObjFinancialParameterFENTARO.Data_Company.Data_OpeningDate = Val(GetFENTAROValue_content(ORow.Item("valuecontent").ToString))
                            End If

                        End If
                    Else
                        ' Val reads only the leading numeric characters and gives 0 when there are
                        ' none; for example, "12.5 units" gives 12.5.
                        ObjFinancialParameterFENTARO.Data_Company.Data_OpeningDate = Val(GetFENTAROValue_content(ORow.Item("valuecontent").ToString))
                    End If
                    ' The fact name supplies both the tag, through GetFENTAROFactTag, and the
                    ' stored valuecontent.
                    ObjFinancialParameterFENTARO.Data_Company.Data_TextBlockTag = GetFENTAROFactTag(ORow.Item("fact").ToString)
                    ObjFinancialParameterFENTARO.Data_Company.valuecontent = ORow.Item("fact").ToString
                    ObjFinancialParameterFENTARO.SaveData()
                Next
                '''''''''''''P1'''''''''''''''

                ObjFinancialParameterFENTARO.Data_Company.Data_id = IntCompanyID
                ' These two fixed records are saved after the loop however many section 4 rows
                ' there were, so they are written even when the section is empty.
                ObjFinancialParameterFENTARO.Data_Company.Data_OpeningDate = Val(GetFENTAROValue_content("2012/03/12"))
                ObjFinancialParameterFENTARO.Data_Company.Data_TextBlockTag = GetFENTAROFactTag("P4@TradeModificationsAndRepresentatives")
                ObjFinancialParameterFENTARO.Data_Company.valuecontent = "P4@TradeModificationsAndRepresentatives"
                ObjFinancialParameterFENTARO.SaveData()

                ObjFinancialParameterFENTARO.Data_Company.Data_id = IntCompanyID
                ObjFinancialParameterFENTARO.Data_Company.Data_OpeningDate = Val(GetFENTAROValue_content("2012/03/12"))
                ObjFinancialParameterFENTARO.Data_Company.Data_TextBlockTag = GetFENTAROFactTag("P5@CommercialInfomationdtlType")
                ObjFinancialParameterFENTARO.Data_Company.valuecontent = "P5@CommercialInfomationdtlType"
                ObjFinancialParameterFENTARO.SaveData()

                ' UpdateNew runs once, after all SaveData calls, and the object is released
                ' afterwards.
                ObjFinancialParameterFENTARO.UpdateNew(W23Ex, _LocalTmpCompId)
                ObjFinancialParameterFENTARO = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Section 10 rows come in groups that share a fact. The first row of a new fact starts a
    ''' record, a following Text row fills its cell number, and a Date row fills its content and
    ''' saves it.
    ''' </summary>
    Private Sub MSI_FENTAROShareCapitaldetail()
        If Not DsFENTARO Is Nothing Then
            If Not DsFENTARO.Tables(strDsFENTARO) Is Nothing Then
                Dim StrCapitalType As String = ""
                Dim ObjShareCapitaldetail As Object = New W23ACBLL.ShareCapitaldetail_BLL
                W23Ex = BrasatiaException.BrasatiaException.getNewObject
                For Each ORow As DataRow In DsFENTARO.Tables(strDsFENTARO).Select("SectionID=10")
                    ' Example: rows A/Number, A/Text, A/Date. The first sets the amount, the
                    ' second sets the cell number, and the third sets the content, saves, and
                    ' clears StrCapitalType so that a later A row starts a new record.
                    If StrCapitalType = ORow("fact").ToString Then
                        If ORow("ValueType").ToString = "Text" Then
                            ObjShareCapitaldetail.Data_NumberInfoList.Data_NormalCellNumber = Val(GetFENTAROValue_content(ORow.Item("valuecontent").ToString))
                        ElseIf ORow("ValueType").ToString = "Date" Then
                            ObjShareCapitaldetail.Data_NumberInfoList.Data_TextBlockContent = Val(GetFENTAROValue_content(ORow.Item("valuecontent").ToString))
                            ObjShareCapitaldetail.SaveCapitalType()
                            StrCapitalType = ""
                        End If
                    Else

                        ' Starting a record only assigns fields. A save happens only when a Date
                        ' row with the same fact follows.
                        StrCapitalType = ORow("fact").ToString
                        ObjShareCapitaldetail.Data_NumberInfoList.Data_id = IntCompanyID
                        ObjShareCapitaldetail.Data_NumberInfoList.valuecontent = ORow.Item("fact").ToString
                        ObjShareCapitaldetail.Data_NumberInfoList.Data_Unit = "PureNumber"
                        ' On the opening row only a Number value is stored; a Text or Date value
                        ' on that row is ignored.
                        If ORow("ValueType").ToString = "Number" Then
                            ObjShareCapitaldetail.Data_NumberInfoList.Data_PaidInCapitalAmount = Val(GetFENTAROValue_content(ORow.Item("valuecontent").ToString))
                        End If

                    End If
                Next
                ObjShareCapitaldetail.UpdateNew(W23Ex, _LocalTmpCompId)
                ObjShareCapitaldetail = Nothing
            End If
        End If
    End Sub
    '審計者評論
    Private Sub MSI_FENTAROAuditorComment()
        If Not DsFENTARO Is Nothing Then
            If Not DsFENTARO.Tables(strDsFENTARO) Is Nothing Then
                Dim ObjAuditorComment As Object = New W23ACBLL.AuditorComment_BLL
                W23Ex = BrasatiaException.BrasatiaException.getNewObject
                For Each ORow As DataRow In DsFENTARO.Tables(strDsFENTARO).Select("SectionID=15")

                    ' The value is XML-encoded before it is matched, and the result of the mapping
                    ' is encoded again. A value that is not recognised gives an empty type tag.
                    ObjAuditorComment.Data_Company.Data_CommentType = ea.XmlEncode(ShareCapitaaDetailTypeFormat(ea.XmlEncode(GetFENTAROValue_content(ORow.Item("valuecontent").ToString))))
                    ObjAuditorComment.Data_Company.valuecontent = ORow.Item("fact").ToString
                    ObjAuditorComment.Data_Company.Data_id = IntCompanyID
                    ' The name is stored from the same encoded value, so name and type both come
                    ' from one field.
                    ObjAuditorComment.Data_Company.Data_name = ea.XmlEncode(GetFENTAROValue_content(ORow.Item("valuecontent").ToString))
                    ObjAuditorComment.Data_Company.Data_Unit = "PureNumber"
                    ObjAuditorComment.SaveData()
                Next
                ObjAuditorComment.UpdateNew(W23Ex, _LocalTmpCompId)
                ObjAuditorComment = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Matches four fixed labels exactly and case-sensitively and returns their MP1@ tags. Any
    ''' other input returns an empty string.
    ''' </summary>
    Private Function ShareCapitaaDetailTypeFormat(ByVal ShareCapitaaDetailType As String) As String
        Dim ReturnShareCapitaaDetailType As String = ""
        Select Case ShareCapitaaDetailType
            Case "註冊會計師"
                ReturnShareCapitaaDetailType = "MP1@Summary"
            Case "檢查意見"
                ReturnShareCapitaaDetailType = "MP1@CheckingOpinion"
            Case "覆核意見"
                ReturnShareCapitaaDetailType = "MP1@CollationOpinion"
            Case "審計師的其他解釋事項"
                ReturnShareCapitaaDetailType = "MP1@AuditorOtherComment"
            Case Else
                ReturnShareCapitaaDetailType = ""
        End Select
        Return ReturnShareCapitaaDetailType
    End Function
End Class
