' Members that the pieces of cls_ImportForm23AC use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_ImportForm23AC
    ' The many-files import (ImportDataFromMultipleFiles) reads each file's ART62_DATI part (zvq): a
    ' count is its number, a tag the text of its first element of that name ("" when none).
    Public Function abds(ByVal value As Object) As Integer
        ' Val reads only the leading numeric part of the text, so "12 items" gives 12 and text
        ' with no leading number gives 0. CInt then rounds half to even, so "2.5" gives 2 and
        ' "3.5" gives 4. A number beyond the Integer range throws an OverflowException rather than
        ' returning a count.
        Return CInt(Val(value))
    End Function
    ' zvk: how many values that register holds for the company and the year chosen.
    Public Sub abdt(ByVal register As Object)
        ' The data layer is asked for the year chosen and the company worked on. SavedTagId reads
        ' the same GetData_Compare table, taking its ElementName, FrmType, FlagC1 and ID columns,
        ' so both see the same stored rows.
        Dim ds As DataSet = New W23ACBLL.FinancialTag_BLL().GetData_Compare(Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear, CLSCompny.c_CompId)
        ' zvk is 0 when no DataSet or no table comes back. Otherwise it is the number of rows
        ' whose FrmType equals the register text, for example every row saved under MAGAZZINO. zvw
        ' only reads zvk, so abdt must run before zvw for the answer to reflect this register.
        zvk = If(ds Is Nothing OrElse ds.Tables.Count = 0, 0, ds.Tables(0).Select("FrmType = '" & CStr(register) & "'").Length)
    End Sub
    Public Function abdu(ByVal tagName As Object) As String
        ' GetElementsByTagName matches the qualified name, prefix included, anywhere below zvq.
        ' Results come in document order, so Item(0) is the earliest element of that name. zvq
        ' must be loaded before this call.
        Dim nodes As System.Xml.XmlNodeList = zvq.GetElementsByTagName(CStr(tagName))
        If nodes.Count = 0 Then Return ""
        ' InnerText joins the text of all descendants, so an element with child elements yields
        ' their texts run together. Trim drops only the surrounding whitespace.
        Return nodes.Item(0).InnerText.Trim
    End Function
    Public Function abdy() As Object
        Return Nothing
    End Function
    Public Function abdz() As Object
        Return Nothing
    End Function
    Friend NotInheritable Class Arabi_Import23AC
        Public Const VISIBLE_TRUE As String = ""
    End Class
    ' A file's part, its kind (warehouse or daily journal) and its number of values, and the registers
    ' the values of each kind are saved in (financial tags of that form type).
    Friend Const ART62_DATI As String = "ART62_DATI"
    Friend Const ART62_MAGAZZINO As String = "MAGAZZINO"
    Friend Const ART62_QUOTIDIANO As String = "QUOTIDIANO"
    ''' <summary>
    ''' zvz leaves out the elements named by these two constants when it collects values. The kind
    ''' and the count in a file are therefore never saved as amounts.
    ''' </summary>
    Friend Const ART62_TIPO_RET As String = "ART62_TIPO_RET"
    Friend Const ART62_TOTALE_COMPONENTI As String = "ART62_TOTALE_COMPONENTI"
    Friend Function changersrcd(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Nothing and DBNull become "". Any other value goes through SecurityElement.Escape, which
    ''' turns &lt;, &gt;, &amp;, " and ' into entity references. For example, "A&amp;B &lt;x&gt;"
    ''' becomes "A&amp;amp;B &amp;lt;x&amp;gt;", which can go into XML element content or an
    ''' attribute value.
    ''' </summary>
    Friend Function CleanStringForXML(ByVal text As Object) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return System.Security.SecurityElement.Escape(CStr(text))
    End Function
    Friend NotInheritable Class cls_ColOrderByNumbers23AC
        Public Const Col_First As String = "Col_First"
        Public Const currency As String = "currency"
    End Class
    Friend NotInheritable Class cls_ColumnNames23AC
        Public Const Element As String = "Element"
        Public Const PreviousValue As String = "PreviousValue"
        Public Const Value As String = "Value"
    End Class
    Friend NotInheritable Class cls_FinancialValidations23AC
        Public Shared cls_ColumnNames23AC As Object
        Public Shared cls_ReportKind23AC As Object
        Public Shared cls_TablesNames23AC As Object
    End Class
    Friend NotInheritable Class cls_ReportKind23AC
        Public Const Original As String = ""
        Public Const Standard As String = ""
        Public Const Summary As String = ""
    End Class
    Friend NotInheritable Class cls_T0802ElementConstant23AC
        Public Const VCp_Amortization As String = ""
        Public Const VCp_Bank_charges As String = ""
        Public Const VCp_Interest As String = ""
        Public Const VCp_Interest1 As String = ""
        Public Const VCp_Interest_expense As String = ""
        Public Const VCp_Lease_interest As String = ""
        Public Const VCp_Lease_interest1 As String = ""
        Public Const VCp_Others As String = ""
        Public Const VPr_Amortization As String = ""
        Public Const VPr_Bank_charges As String = ""
        Public Const VPr_Interest As String = ""
        Public Const VPr_Interest1 As String = ""
        Public Const VPr_Interest_expense As String = ""
        Public Const VPr_Lease_interest As String = ""
        Public Const VPr_Lease_interest1 As String = ""
        Public Const VPr_Others As String = ""
        Public Const ValCp_Advertising As String = ""
        Public Const ValCp_Amortisation As String = ""
        Public Const ValCp_Amortisation_expense As String = ""
        Public Const ValCp_Bad_debts As String = ""
        Public Const ValCp_Commission As String = ""
        Public Const ValCp_Communication As String = ""
        Public Const ValCp_Deferred_tax As String = ""
        Public Const ValCp_Depreciation As String = ""
        Public Const ValCp_Depreciation_expense As String = ""
        Public Const ValCp_Disposal_gain As String = ""
        Public Const ValCp_Disposal_loss As String = ""
        Public Const ValCp_Dividend_income As String = ""
        Public Const ValCp_Donations As String = ""
        Public Const ValCp_EDic As String = ""
        Public Const ValCp_Employee_welfare As String = ""
        Public Const ValCp_End_of_service As String = ""
        Public Const ValCp_Exchange_gain As String = ""
        Public Const ValCp_Exchange_loss As String = ""
        Public Const ValCp_Human_resources As String = ""
        Public Const ValCp_Impairment As String = ""
        Public Const ValCp_Impairment_receivables As String = ""
        Public Const ValCp_Income_tax As String = ""
        Public Const ValCp_Insurance As String = ""
        Public Const ValCp_Investment_gains As String = ""
        Public Const ValCp_Other_income As String = ""
        Public Const ValCp_Other_welfare As String = ""
        Public Const ValCp_Others As String = ""
        Public Const ValCp_Professional_fees As String = ""
        Public Const ValCp_Promotion As String = ""
        Public Const ValCp_Provisions As String = ""
        Public Const ValCp_Rent As String = ""
        Public Const ValCp_Repairs As String = ""
        Public Const ValCp_Research_development As String = ""
        Public Const ValCp_Royalties As String = ""
        Public Const ValCp_Salaries As String = ""
        Public Const ValCp_Scrap_sales As String = ""
        Public Const ValCp_Share_of_loss As String = ""
        Public Const ValCp_Share_of_profit As String = ""
        Public Const ValCp_Social As String = ""
        Public Const ValCp_Social_insurance As String = ""
        Public Const ValCp_Stationery As String = ""
        Public Const ValCp_Subscriptions As String = ""
        Public Const ValCp_Transport As String = ""
        Public Const ValCp_Travel As String = ""
        Public Const ValCp_Wage As String = ""
        Public Const ValCp_Water_electricity As String = ""
        Public Const ValCp_Zakat As String = ""
        Public Const ValCp_Zakat_adjustment As String = ""
        Public Const ValPr_Advertising As String = ""
        Public Const ValPr_Amortisation As String = ""
        Public Const ValPr_Amortisation_expense As String = ""
        Public Const ValPr_Bad_debts As String = ""
        Public Const ValPr_Commission As String = ""
        Public Const ValPr_Communication As String = ""
        Public Const ValPr_Deferred_tax As String = ""
        Public Const ValPr_Depreciation As String = ""
        Public Const ValPr_Depreciation_expense As String = ""
        Public Const ValPr_Disposal_gain As String = ""
        Public Const ValPr_Disposal_loss As String = ""
        Public Const ValPr_Dividend_income As String = ""
        Public Const ValPr_Donations As String = ""
        Public Const ValPr_EDic As String = ""
        Public Const ValPr_Employee_welfare As String = ""
        Public Const ValPr_End_of_service As String = ""
        Public Const ValPr_Exchange_gain As String = ""
        Public Const ValPr_Exchange_loss As String = ""
        Public Const ValPr_Human_resources As String = ""
        Public Const ValPr_Impairment As String = ""
        Public Const ValPr_Impairment_receivables As String = ""
        Public Const ValPr_Income_tax As String = ""
        Public Const ValPr_Insurance As String = ""
        Public Const ValPr_Investment_gains As String = ""
        Public Const ValPr_Other_income As String = ""
        Public Const ValPr_Other_welfare As String = ""
        Public Const ValPr_Others As String = ""
        Public Const ValPr_Professional_fees As String = ""
        Public Const ValPr_Promotion As String = ""
        Public Const ValPr_Provisions As String = ""
        Public Const ValPr_Rent As String = ""
        Public Const ValPr_Repairs As String = ""
        Public Const ValPr_Research_development As String = ""
        Public Const ValPr_Royalties As String = ""
        Public Const ValPr_Salaries As String = ""
        Public Const ValPr_Scrap_sales As String = ""
        Public Const ValPr_Share_of_loss As String = ""
        Public Const ValPr_Share_of_profit As String = ""
        Public Const ValPr_Social As String = ""
        Public Const ValPr_Social_insurance As String = ""
        Public Const ValPr_Stationery As String = ""
        Public Const ValPr_Subscriptions As String = ""
        Public Const ValPr_Transport As String = ""
        Public Const ValPr_Travel As String = ""
        Public Const ValPr_Wage As String = ""
        Public Const ValPr_Water_electricity As String = ""
        Public Const ValPr_Zakat As String = ""
        Public Const ValPr_Zakat_adjustment As String = ""
        Public Const cp_Depreciation As String = ""
        Public Const cp_Disposal As String = ""
        Public Const cp_Dividend_income As String = ""
        Public Const cp_Exchange As String = ""
        Public Const cp_General_administrative As String = ""
        Public Const cp_Impairment_receivables As String = ""
        Public Const cp_Income_tax As String = ""
        Public Const cp_Interest As String = ""
        Public Const cp_Interest_expense As String = ""
        Public Const cp_Lease_interest As String = ""
        Public Const cp_Other_income As String = ""
        Public Const cp_Other_operating As String = ""
        Public Const cp_Research_development As String = ""
        Public Const cp_Selling As String = ""
        Public Const cp_Share_of_profit As String = ""
        Public Const cp_Utilities As String = ""
        Public Const cp_Wage As String = ""
        Public Const cp_Zakat As String = ""
    End Class
    Friend NotInheritable Class cls_T0803ElementConstant23AC
        Public Const ValCp_Depre_amort As String = ""
        Public Const ValCp_Depreciation As String = ""
        Public Const ValCp_Insurance As String = ""
        Public Const ValCp_Lease As String = ""
        Public Const ValCp_Other_benefits As String = ""
        Public Const ValCp_Other_general As String = ""
        Public Const ValCp_Rent As String = ""
        Public Const ValCp_Social As String = ""
        Public Const ValCp_Trainning As String = ""
        Public Const ValCp_Vehicle As String = ""
        Public Const ValCp_Wage As String = ""
        Public Const ValCp_Wage_social_other As String = ""
        Public Const ValCp_Warehouse As String = ""
        Public Const ValCp_manage_office As String = ""
        Public Const ValPr_Depre_amort As String = ""
        Public Const ValPr_Depreciation As String = ""
        Public Const ValPr_Insurance As String = ""
        Public Const ValPr_Lease As String = ""
        Public Const ValPr_Other_benefits As String = ""
        Public Const ValPr_Other_general As String = ""
        Public Const ValPr_Rent As String = ""
        Public Const ValPr_Social As String = ""
        Public Const ValPr_Trainning As String = ""
        Public Const ValPr_Vehicle As String = ""
        Public Const ValPr_Wage As String = ""
        Public Const ValPr_Wage_social_other As String = ""
        Public Const ValPr_Warehouse As String = ""
        Public Const ValPr_manage_office As String = ""
        Public Const cp_Other_expenses As String = ""
        Public Const cp_Selling_general As String = ""
        Public Const cp_Total_expenses As String = ""
        Public Const cp_Wage_social_other As String = ""
    End Class
    Friend NotInheritable Class ClsCommon
        Public Const ApplicationTitle As String = ""
        Public Shared Function CheckNull(ParamArray args() As Object) As String
            Return ""
        End Function
        ''' <summary>
        ''' File.Copy is called with overwrite True, so an existing target file is replaced. A
        ''' missing source, a missing target folder or a denied access throws instead of returning
        ''' False, so True is the only value this function returns.
        ''' </summary>
        Public Shared Function CopyFile(ByVal sourcePath As Object, ByVal targetPath As Object) As Boolean
            System.IO.File.Copy(CStr(sourcePath), CStr(targetPath), True)
            Return True
        End Function
        Public Shared Function CountryID(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function GetYesNoSelection(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function IsNull(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function StateId(ParamArray args() As Object) As String
            Return ""
        End Function
        ' The id the imports pass to the data layer's Insert as the company: the company worked on.
        Public Shared ReadOnly Property UserLogId As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
    End Class
    Friend Const CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_NOME As String = "CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI"
    Friend CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_PERIODO_IMPOSTA As Object
    Friend Const CONTAB_GIORNALI_NOME As String = "CONTAB_GIORNALI"
    Friend CONTAB_GIORNALI_PERIODO_IMPOSTA As Object
    ''' <summary>
    ''' Behaves like ClsCommon.CopyFile: an existing target is overwritten, and any copy failure
    ''' surfaces as an exception, never as False.
    ''' </summary>
    Friend Function CopyFile(ByVal sourcePath As Object, ByVal targetPath As Object) As Boolean
        System.IO.File.Copy(CStr(sourcePath), CStr(targetPath), True)
        Return True
    End Function
    Friend DatasetNewTag As Object
    ' Removes the tags of that kind stored for the company and the year chosen.
    Friend Sub DeleteTagData(ByVal tagKind As Object)
        Dim tagBll As New W23ACBLL.FinancialTag_BLL
        ' Passes the same year and company pair that abdt counts with and that SaveTagData writes
        ' under, with the kind as the form type to remove.
        tagBll.DeleteFinanceTagdata(Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear, CLSCompny.c_CompId, CStr(tagKind))
    End Sub
    Friend dtResult As Object
    Friend FYearCr As Integer
    Friend FYearCur As Integer
    Friend FYearPr As Object
    Friend FYearPre As Object
    Friend FYearPreNumber As Object
    ' The text of the first element of that name in the file's Final_XBRL_Document part; "" when none.
    Friend Function GetCommon(ByVal tagName As Object) As String
        ' Without a loaded company document the lookup answers "" instead of throwing, so callers
        ' can read optional fields before a document is present.
        If XmlDoc_Company Is Nothing Then Return ""
        ' Matching uses the qualified name, so "ns:Name" and "Name" are different tags. Only the
        ' first match in document order is used below.
        Dim nodes As System.Xml.XmlNodeList = XmlDoc_Company.GetElementsByTagName(CStr(tagName))
        If nodes.Count = 0 Then Return ""
        Return nodes.Item(0).InnerText.Trim
    End Function
    ''' <summary>
    ''' The text begins with ": " so that it reads on from whatever the caller puts in front of it
    ''' when building the confirmation question.
    ''' </summary>
    Friend Const GIOR_IVA_ALREADY_IMPORTED As String = ": its daily journal is already imported for the year. Import it again?"
    Friend Const ID_CODICE_FORNITURA As String = "ID_CODICE_FORNITURA"
    Friend Sub importAttachment()
    End Sub
    Friend Const INFO_ALREADY_IMPORTED As String = ": its warehouse register is already imported for the year. Import it again?"
    ' The instance's contexts (table Context: ContextId, FYear = the financial year its period ends in,
    ' named by the year it starts, as the year chosen, e.g. 2026 for a period ending 2027-03-31). The
    ' database keeps no numbered context tables, so get_context finds none in them.
    Friend Sub load_contexts()
        ' ds_context is rebuilt on every call, so contexts from a previously loaded instance never
        ' remain for the next save_financialTag or save_Balance.
        ds_context = New DataSet
        Dim dt As DataTable = ds_context.Tables.Add("Context")
        dt.Columns.Add("ContextId", GetType(String))
        dt.Columns.Add("FYear", GetType(Integer))
        ' Only elements named exactly "xbrli:context" are read. An instance that binds the XBRL
        ' namespace to another prefix yields an empty Context table.
        For Each ctx As System.Xml.XmlElement In xmlDoc.GetElementsByTagName("xbrli:context")
            Dim periodEnd As System.Xml.XmlNodeList = ctx.GetElementsByTagName("xbrli:endDate")
            ' A duration context carries its end in endDate. An instant context has no endDate, so
            ' its instant date is used as the period end instead.
            If periodEnd.Count = 0 Then periodEnd = ctx.GetElementsByTagName("xbrli:instant")
            ' The length check guarantees the year (characters 0 to 3) and the month (characters 5
            ' and 6) of a "yyyy-mm-dd" date exist before Substring reads them. A context with no
            ' usable date gets no row.
            If periodEnd.Count > 0 AndAlso periodEnd.Item(0).InnerText.Trim.Length >= 7 Then
                Dim ends As String = periodEnd.Item(0).InnerText.Trim
                ' Months 1 to 3 belong to the year before. For example, "2027-03-31" gives 2027
                ' minus 1, which is 2026, while "2026-12-31" and "2026-04-30" both give 2026. A
                ' context without an id attribute is stored with ContextId "".
                dt.Rows.Add(ctx.GetAttribute("id"), CInt(Val(ends.Substring(0, 4))) - If(Val(ends.Substring(5, 2)) <= 3, 1, 0))
            End If
        Next
    End Sub
    Friend NotInheritable Class m_utility
        ' Writes the first file held in the zip archive to targetFile; False when the file is no zip.
        Public Shared Function UnZipAFile(ByVal zipPath As String, ByVal targetFile As String) As Boolean
            Try
                Using archive As System.IO.Compression.ZipArchive = System.IO.Compression.ZipFile.OpenRead(zipPath)
                    ' A directory entry has an empty Name, so this picks the first entry that is a
                    ' file. Any further entries in the archive are ignored.
                    Dim entry = archive.Entries.FirstOrDefault(Function(en) en.Name <> "")
                    If entry Is Nothing Then Return False
                    ' Overwrite is True, so an existing targetFile is replaced by the extracted
                    ' content.
                    System.IO.Compression.ZipFileExtensions.ExtractToFile(entry, targetFile, True)
                End Using
                Return True
            Catch ex As System.IO.InvalidDataException
                Return False
            End Try
        End Function
    End Class
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property MAIN_TITLE_MESSAGE As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend MSG_ADD As Object
    Friend MSG_ALREADY_EXISTS As Object
    Friend myRow As Object
    ' The elements inside the document's section of that name (e.g. <ProfitLoss><Revenue>1500</Revenue>...),
    ' each an element name and its amount for the year chosen; P_Counter counts them.
    Private m_ReadTags As New List(Of KeyValuePair(Of String, Double))
    Friend Sub ReadTagData(ByVal section As Object)
        ' Clearing first keeps tags from an earlier section out of the next SaveTagData.
        m_ReadTags.Clear()
        ' Only the first section of that name is read, and only its direct child elements. Deeper
        ' nesting is not walked, and comments and text nodes are skipped.
        Dim sections As System.Xml.XmlNodeList = XmlDoc_Company.GetElementsByTagName(CStr(section))
        If sections.Count > 0 Then
            For Each tag As System.Xml.XmlNode In sections.Item(0).ChildNodes
                If tag.NodeType = System.Xml.XmlNodeType.Element Then
                    ' Val stops at the first character it cannot read. So "1,500" is stored as 1,
                    ' "1500.75" as 1500.75, and non-numeric text as 0.
                    m_ReadTags.Add(New KeyValuePair(Of String, Double)(tag.Name, Val(tag.InnerText.Trim)))
                End If
            Next
        End If
        ' P_Counter is set even when the section is absent, and then becomes 0.
        P_Counter = m_ReadTags.Count
    End Sub
    Friend Function ReplacetextValueX(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ' A first import of a balance sheet (or of a CCF form) goes on only when the instance holds
    ' contexts, the years its values belong to.
    Friend Function save_Balance() As Boolean
        ' False when load_contexts has not run, so ds_context is Nothing. Also False when the
        ' instance yielded no context with a readable date.
        Return ds_context IsNot Nothing AndAlso ds_context.Tables("Context").Rows.Count > 0
    End Function
    Friend Function save_Ccf() As Boolean
        Return save_Balance()
    End Function
    Friend Sub save_contexts()
    End Sub
    ' Writes each value of the instance (an element carrying a contextRef) as a financial tag of the
    ' company worked on: element name, amount, the year of its context, the form type.
    Friend Sub save_financialTag(ByVal formType As Object)
        Dim tagBll As New W23ACBLL.FinancialTag_BLL
        ' The "*" query returns every element in document order, nested ones included. The checks
        ' below keep only the facts whose contextRef names a loaded context.
        For Each fact As System.Xml.XmlElement In xmlDoc.GetElementsByTagName("*")
            ' Doubling single quotes keeps the filter literal valid. For example, a contextRef of
            ' a'b is searched as 'a''b'. A missing attribute gives "", which matches no loaded id
            ' unless a context itself had no id.
            Dim years() As DataRow = ds_context.Tables("Context").Select("ContextId = '" & fact.GetAttribute("contextRef").Replace("'", "''") & "'")
            If fact.HasAttribute("contextRef") AndAlso years.Length > 0 Then
                ' LocalName drops the prefix, so "ifrs:Revenue" is stored as "Revenue". SavedTagId
                ' matches on that same unprefixed name.
                tagBll.Data_finTag.ElementName = fact.LocalName
                ' Amounts pass through Val, so a thousands separator or a non-numeric fact value
                ' truncates to the leading number or to 0.
                tagBll.Data_finTag.Amount = Val(fact.InnerText.Trim)
                tagBll.Data_finTag.FYear = CInt(years(0)("FYear"))
                tagBll.Data_finTag.FlagC1 = fact.GetAttribute("contextRef")
                tagBll.Data_finTag.FrmType = CStr(formType)
                tagBll.Data_finTag.FlagN1 = 1 ' a kept tag (FlagN1 0 asks the data layer to delete it)
                ' The context is passed so that a value saved before under the same context is
                ' updated. If none matches, the same element and form type under another context
                ' is reused.
                tagBll.Data_finTag.ID = SavedTagId(fact.LocalName, CStr(formType), CInt(years(0)("FYear")), fact.GetAttribute("contextRef"))
                tagBll.AddfinTag()
            End If
        Next
        Dim wex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' All rows gathered in the loop are written by this one Insert. When it returns False, the
        ' database error from wex is shown. Unlike SaveTagData, success shows no message.
        If Not tagBll.Insert(wex, CLSCompny.c_CompId) Then
            MessageBox.Show(CStr(wex.DatabaseError), MAIN_TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ' The id of the tag an earlier import saved for that element, form type, year (and context), 0 when
    ' none: a re-import updates its rows (the data layer updates a tag with an id) instead of adding them again.
    ' A year saved under another context (last year's file held it as its current year) is the same value.
    Private m_SavedTags As New Dictionary(Of Integer, DataTable)
    ''' <summary>
    ''' IDs already handed out during this object's life. Two values that match the same stored row,
    ''' such as two contexts of one year, therefore get different ids and do not overwrite each
    ''' other. The list is never cleared between saves.
    ''' </summary>
    Private ReadOnly m_TakenTags As New List(Of Integer)
    Private Function SavedTagId(ByVal elementName As String, ByVal formType As String, ByVal fyear As Integer, ByVal contextRef As String) As Integer
        ' The table is fetched once per year per object and then reused. A year with no table is
        ' cached as Nothing, so it is not asked for again.
        If Not m_SavedTags.ContainsKey(fyear) Then
            Dim ds As DataSet = New W23ACBLL.FinancialTag_BLL().GetData_Compare(fyear, CLSCompny.c_CompId)
            m_SavedTags(fyear) = If(ds IsNot Nothing AndAlso ds.Tables.Count > 0, ds.Tables(0), Nothing)
        End If
        If m_SavedTags(fyear) Is Nothing Then Return 0
        ' Candidates are the stored rows with the same element and form type whose ID is not yet
        ' taken. The query is lazy, so m_TakenTags is checked at the moment FirstOrDefault runs.
        Dim same = m_SavedTags(fyear).Select().Where(Function(r) NullToString(r("ElementName")) = elementName AndAlso NullToString(r("FrmType")) = formType AndAlso Not m_TakenTags.Contains(CInt(r("ID"))))
        ' A row with the same context is preferred, otherwise the first candidate is taken. For
        ' example, with rows ID 7 (context C1) and ID 9 (context C2), C2 gives 9 and C3 gives 7.
        ' Nothing as contextRef accepts any row, so it gives 7.
        Dim hit As DataRow = If(same.FirstOrDefault(Function(r) contextRef Is Nothing OrElse NullToString(r("FlagC1")) = contextRef), same.FirstOrDefault())
        If hit Is Nothing Then Return 0
        ' Marking the ID as taken makes the next value of this element and form type fall to
        ' another stored row, or to 0 (a new row).
        m_TakenTags.Add(CInt(hit("ID")))
        Return CInt(hit("ID"))
    End Function
    Friend Sub SaveCompanyTagData(ByVal arg1 As Object)
    End Sub
    ' Writes the tags ReadTagData read as financial tags of the company worked on for the year chosen.
    Friend Sub SaveTagData(ByVal section As Object)
        Dim tagBll As New W23ACBLL.FinancialTag_BLL
        For Each tag As KeyValuePair(Of String, Double) In m_ReadTags
            tagBll.Data_finTag.ElementName = tag.Key
            tagBll.Data_finTag.Amount = tag.Value
            ' Every value read goes under the year chosen, whatever year the document's contexts
            ' would imply, and with the section name as its form type.
            tagBll.Data_finTag.FYear = Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            tagBll.Data_finTag.FrmType = CStr(section)
            tagBll.Data_finTag.FlagN1 = 1
            ' No context is passed, so any stored row of this element and form type in the year
            ' chosen can be reused.
            tagBll.Data_finTag.ID = SavedTagId(tag.Key, CStr(section), Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear, Nothing)
            tagBll.AddfinTag()
        Next
        Dim wex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' One Insert writes every row added in the loop. Either a success box or the database
        ' error box is shown, so each call ends with one message.
        If tagBll.Insert(wex, CLSCompny.c_CompId) Then
            MessageBox.Show("All Imported data  Saved Successfully.", MAIN_TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(CStr(wex.DatabaseError), MAIN_TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Friend Sub ShowProgress()
    End Sub
    Friend StrFPFRN As Object
    Friend TransactionScopePb As Object
    Friend Const VServerName As String = ""
    ' True when the register abdt counted already holds values for the year.
    Public Function zvw(Optional ByVal register As Object = Nothing) As Boolean
        ' The argument is not read. The answer reflects whichever register abdt counted last, so
        ' callers must call abdt for the same register first.
        Return zvk > 0
    End Function
    Public Sub zvx(Optional ByVal arg1 As Object = Nothing)
    End Sub
    Public Sub zvy()
    End Sub
    ' Saves the file's values (each element of its ART62_DATI part and its amount) in that register.
    Public Sub zvz(ByVal register As Object)
        ' zvz fills m_ReadTags itself, so anything ReadTagData collected earlier is dropped before
        ' saving.
        m_ReadTags.Clear()
        ' Only the direct children of zvq's root element are read. zvq must hold a loaded
        ' document, because a Nothing DocumentElement would throw here.
        For Each tag As System.Xml.XmlNode In zvq.DocumentElement.ChildNodes
            If tag.NodeType = System.Xml.XmlNodeType.Element AndAlso tag.Name <> ART62_TIPO_RET AndAlso tag.Name <> ART62_TOTALE_COMPONENTI Then
                m_ReadTags.Add(New KeyValuePair(Of String, Double)(tag.Name, Val(tag.InnerText.Trim)))
            End If
        Next
        ' The register becomes the FrmType of every saved row. SaveTagData then shows its success
        ' or error message.
        SaveTagData(register)
    End Sub
    Public Sub zwa()
    End Sub
    Public Sub zwb()
    End Sub
End Class
