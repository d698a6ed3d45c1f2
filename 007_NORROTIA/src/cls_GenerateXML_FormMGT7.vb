Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Imports W23ACBLL
Imports WebControlCS

Imports System.Xml.XPath
Imports System.Xml.Xsl


Partial Public Class cls_GenerateXML_FormMGT7

    ''' <summary>
    ''' Holds all the XML text built by GenerateXml and by the group writers it calls. Nothing here
    ''' clears it, so a second GenerateXml call on the same instance writes the earlier output again
    ''' ahead of the new output.
    ''' </summary>
    Private sbXml As New System.Text.StringBuilder
    Private intFYear As Integer
    ''' <summary>
    ''' Set in the constructor to one year before intFYear; for example, 2024 gives 2023.
    ''' </summary>
    Private intPrevFYear As Integer

    ''' <summary>
    ''' Holds the form layout rows that GenerateXml walks. It reads Prefix, Visible, orderno,
    ''' TwoSameRowAsFirst, TwoSameRowAsFirstPrefix and the DataRef columns from them.
    ''' </summary>
    Dim dsFormData As DataSet
    ''' <summary>
    ''' GenerateXml looks up the table named "986311" in this set, and GetDataDocutoc writes one
    ''' confirmation entry for each row of table 0.
    ''' </summary>
    Dim dsGenData As DataSet
    Dim dsPageData As DataSet
    Dim strValue As String

    ''' <summary>
    ''' The ErrorSummary and Summary properties return these same list objects, so a caller that
    ''' changes a returned list changes the instance's state.
    ''' </summary>
    Private arrErrorSummary As New ArrayList()
    Private arrSummary As New ArrayList()

    Dim dsOrganisation As DataSet

    Public mdl_Decimal As Integer = 2
    Private intValue1 As Integer = 0
    Private intValue2 As Integer = 1



    Private dblAmount1 As Double = 0.0
    Private dblAmount2 As Double = 0.0
    Private dblAmount3 As Double = 0.0
    Private dblAmount4 As Double = 0.0
    Private dblAmount5 As Double = 0.0

    Private dblAmount6 As Double = 0.0
    Private dblAmount7 As Double = 0.0
    Private dblAmount8 As Double = 0.0
    Private dblAmount9 As Double = 0.0
    Private dblAmount10 As Double = 0.0

    Private dblAmount11 As Double = 0.0
    Private dblAmount12 As Double = 0.0
    Private dblAmount13 As Double = 0.0
    Private dblAmount14 As Double = 0.0
    Private dblAmount15 As Double = 0.0

    Private dblAmount16 As Double = 0.0

    Private intValue3 As Integer = 0


    ''' <summary>
    ''' Only stores the years. No data is loaded until Validate runs GetData.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer)
        intFYear = FYear
        intPrevFYear = FYear - 1

    End Sub

    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return arrErrorSummary
        End Get
    End Property
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return arrSummary
        End Get
    End Property

    ''' <summary>
    ''' Fills the three datasets that GenerateXml and GetDataDocutoc read. All three queries depend
    ''' on intFYear or on no argument at all, so repeated calls reload the same year.
    ''' </summary>
    Private Sub GetData()

        Dim ObjBll As New CompanyMaster

        dsFormData = ObjBll.GetData_GenerateXml_FormMGT7(intFYear)

        ObjBll = Nothing

        Dim objXML_BLL As New XMLdata_BLL


        dsGenData = objXML_BLL.GetData_FormMGT7_Gen(intFYear, AC_General.vvs)

        dsOrganisation = objXML_BLL.GetData_Formorgnation()


        objXML_BLL = Nothing


    End Sub

    ''' <summary>
    ''' Validate is the only code here that calls GetData, so it must run before GenerateXml.
    ''' Without it dsFormData is Nothing, the row loop is skipped, and only the opening MGT7 text is
    ''' written. The result is always True.
    ''' </summary>
    Public Function Validate() As Boolean

        GetData()

        Validate = True

    End Function

    ''' <summary>
    ''' Makes one pass over the layout rows and appends text for each row to sbXml. At the end it
    ''' writes the accumulated text to the file at PdfPath.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        sbXml.Append(vbCrLf & "  <MGT7>")
        If Not dsFormData Is Nothing Then
            If Not dsFormData.Tables(0) Is Nothing Then

                Dim ObjRows() As DataRow

                ' An empty filter with the sort "orderno" returns every row sorted by orderno.
                ' Output order therefore follows that column and not the order of rows in the
                ' table.
                For Each ObjRow As DataRow In dsFormData.Tables(0).Select("", "orderno")

                    ' A 6012 row is skipped when the first 6012 row of table "986311" has a
                    ' DataValue of zero. If that table has no 6012 row, the row is processed as
                    ' usual.
                    If AC.vxv(ObjRow("Prefix")).ToString.Trim = "6012" Then
                        ObjRows = dsGenData.Tables("986311").Select("Prefix = '6012'")
                        If ObjRows.Length > 0 Then
                            If AC.vxv(ObjRows(0)("DataValue"), AC.vvn) = 0 Then
                                Continue For
                            End If
                        End If
                    End If

                    ' When Visible is 0, the listed prefixes hand off to a group writer that
                    ' appends its own text to sbXml. Any other prefix falls through to the plain
                    ' element in the Else branch.
                    If AC.vxv(ObjRow("Visible"), AC.vvn) = 0 Then
                        If AC.vxv(ObjRow("Prefix")).ToString.Trim = "124" Then
                            GetDataDocutoc()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "999" Then
                            GrpMGT7_2()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "6014" Then
                            GrpMGT7_DC29_3()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "483" Then
                            GrpMGT7_GPGCP23()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "5156" Then
                            GrpMGT7_MS15()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "2236" Then
                            GrpMGT7_CH223()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "466" Then
                            GrpMGT7_5184()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "488" Then
                            GrpMGT7_SD28()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "490" Then
                            GrpMGT7_STD13()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "494" Then
                            GrpMGT7_SP10()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "5682" Then
                            GrpMGT7_INV14()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "79" Then
                            GrpMGT7_688()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "75" Then
                            GrpMGT7_689()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "76" Then
                            GrpMGT7_602()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "73" Then
                            GrpMGT7_603()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "74" Then
                            GrpMGT7_604()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "78" Then
                            GrpMGT7_605()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "81" Then
                            GrpMGT7_406()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "82" Then
                            GrpMGT7_407()
                        ElseIf AC.vxv(ObjRow("Prefix")).ToString.Trim = "84" Then
                            ' The 84 group is written only when this lookup returns exactly "Yes".
                            ' Any other answer, including an empty one, writes nothing for this
                            ' row.
                            If GetDataValue("986311", "986312", 0, 0) = "Yes" Then
                                GrpMGT7_408()
                            End If
                        Else
                            sbXml.Append("  <data  id=""" & AC.aazp(ObjRow("Prefix")).Trim & """>")
                            ' When TwoSameRowAsFirst is 1, a second element with the alternate
                            ' prefix is written before the closing tag.
                            If AC.vxv(ObjRow("TwoSameRowAsFirst"), AC.vvn) = 1 Then
                                sbXml.Append("  <data  id=""" & AC.aazp(ObjRow("TwoSameRowAsFirstPrefix")).Trim & """/>")
                            End If
                            sbXml.Append("</data>")
                        End If

                    ElseIf AC.vxv(ObjRow("Visible"), AC.vvn) = 1 Then
                        ' When Visible is 1, the element is written with no value. Rows whose
                        ' Visible value is anything other than 0, 1 or 2 write nothing at all.
                        sbXml.Append("  <data  id=""" & AC.aazp(ObjRow("Prefix")).Trim & """></data>")

                    ElseIf AC.vxv(ObjRow("Visible"), AC.vvn) = 2 Then

                        ' The three 410 rows depend on IsApplicable. When it is true, the 410_1
                        ' row also writes a 410_2 TRUE flag. When it is false, 410_1 writes FALSE,
                        ' and all three rows are skipped.
                        If AC.vxv(ObjRow("Prefix")).ToString.Trim = "410_1" _
                            Or AC.vxv(ObjRow("Prefix")).ToString.Trim = "410" _
                            Or AC.vxv(ObjRow("Prefix")).ToString.Trim = "410_2" Then

                            If IsApplicable() = True Then
                                If AC.vxv(ObjRow("Prefix")).ToString.Trim = "410_1" Then
                                    sbXml.Append("  <data  id=""410_2"">TRUE</data>")
                                End If

                                ' The length converts to a Boolean, so a lookup that trims to zero
                                ' characters takes the Else branch and skips the row. For example,
                                ' a value of "   " has length 0 after trimming.
                                If GetDataValue(AC.aazp(ObjRow("DataRef1")), AC.aazp(ObjRow("DataRef2")), CInt(AC.vxv(ObjRow("DataRef1Column"), AC.vvn)), CInt(AC.vxv(ObjRow("DataRef2Column"), AC.vvn))).ToString.Trim.Length Then
                                Else
                                    Continue For
                                End If
                            Else
                                If AC.vxv(ObjRow("Prefix")).ToString.Trim = "410_1" Then
                                    sbXml.Append("  <data  id=""410_2"">FALSE</data>")
                                End If
                                Continue For
                            End If

                        End If

                        ' These rows are dropped only when the answer is exactly "No". An empty or
                        ' different answer keeps them.
                        If AC.vxv(ObjRow("Prefix")).ToString.Trim = "362_1" _
                        Or AC.vxv(ObjRow("Prefix")).ToString.Trim = "362_2" _
                        Or AC.vxv(ObjRow("Prefix")).ToString.Trim = "362_3" Then
                            If GetDataValue("986311", "986312", 0, 0) = "No" Then
                                Continue For
                            End If
                        End If

                        ' This is the same rule as the 362_1 to 362_3 rows, but it is keyed on the
                        ' 986321 answer.
                        If AC.vxv(ObjRow("Prefix")).ToString.Trim = "362_5" _
                        Or AC.vxv(ObjRow("Prefix")).ToString.Trim = "362_6" _
                        Or AC.vxv(ObjRow("Prefix")).ToString.Trim = "362_7" Then
                            If GetDataValue("986311", "986321", 0, 0) = "No" Then
                                Continue For
                            End If
                        End If

                        If AC.vxv(ObjRow("Prefix")).ToString.Trim = "366" Then
                            ' The 366 row is written only when the single-key lookup for 986313 is
                            ' non-empty after trimming.
                            If GetDataValue("986313").Trim.Length Then
                            Else
                                Continue For
                            End If

                        End If

                        sbXml.Append("  <data  id=""" & AC.aazp(ObjRow("Prefix")).Trim & """>")

                        If AC.vxv(ObjRow("TwoSameRowAsFirst"), AC.vvn) = 1 Then
                            sbXml.Append("  <data  id=""" & AC.aazp(ObjRow("TwoSameRowAsFirstPrefix")).Trim & """/>")
                        End If

                        ' DataRefType picks the value source. Type 1 writes the DataRef2 text as
                        ' it stands. Type 2 looks up using both references and their column
                        ' indexes. Type 3 looks up using DataRef2 alone. Any other type writes no
                        ' value.
                        If AC.vxv(ObjRow("DataRefType"), AC.vvn) = 1 Then
                            sbXml.Append(AC.vxv(AC.aazp(ObjRow("DataRef2"))))
                        ElseIf AC.vxv(ObjRow("DataRefType"), AC.vvn) = 2 Then
                            sbXml.Append(AC.vxv(GetDataValue(AC.aazp(ObjRow("DataRef1")), AC.aazp(ObjRow("DataRef2")), CInt(AC.vxv(ObjRow("DataRef1Column"), AC.vvn)), CInt(AC.vxv(ObjRow("DataRef2Column"), AC.vvn)))))
                        ElseIf AC.vxv(ObjRow("DataRefType"), AC.vvn) = 3 Then
                            sbXml.Append(AC.vxv(GetDataValue(AC.aazp(ObjRow("DataRef2")))))
                        End If

                        sbXml.Append("</data>")

                    End If

                Next

            End If

        End If

        sbXml.Append(vbCrLf & "  </MGT7>")
        ' WriteAllText creates the file or replaces an existing one.
        IO.File.WriteAllText(PdfPath, sbXml.ToString)

    End Sub

    ''' <summary>
    ''' Writes the confirmation block from table 0 of dsGenData, with one inner data element per
    ''' signatory row. Each element uses fixed ids for name, designation, date, place, DSC holder
    ''' name and DSC serial number.
    ''' </summary>
    Private Sub GetDataDocutoc()

        ' Starts at 1 and is incremented once per row written, so after the loop it equals the row
        ' count plus one.
        Dim cont As Short = 1

        ' If dsGenData is missing or table 0 has no rows, the loop writes no confirmation block,
        ' and cont stays 1.
        If Not dsGenData Is Nothing Then
            If Not dsGenData.Tables(0) Is Nothing Then
                If dsGenData.Tables(0).Rows.Count > 0 Then

                    sbXml.Append("<confirmation>")

                    For Each dr As DataRow In dsGenData.Tables(0).Rows

                        cont += 1
                        sbXml.Append("<data>")
                        sbXml.Append("")
                        sbXml.Append("")
                        sbXml.Append("")
                        sbXml.Append("")
                        sbXml.Append("<data id='423870'>" & AC.vxv(AC.aazp(dr("Name")).Trim) & "</data>")
                        sbXml.Append("<data id='423885'>" & AC.vxv(AC.aazp(dr("Designation")).Trim) & "</data>")

                        ' A date is written only when date_Unformatted is positive. Otherwise an
                        ' empty self-closing element keeps the id present. In a custom .NET
                        ' format, the "/" is replaced by the current culture's date separator.
                        If AC.vxv(dr("date_Unformatted"), AC.vvn) > 0 Then
                            sbXml.Append("<data id='423900'>" & UtilHelper.NumberToDate(AC.aazp(dr("date_Unformatted")).Trim).ToString("dd/MM/yyyy") & "</data>")
                        Else
                            sbXml.Append("<data id='423900'/>")
                        End If
                        sbXml.Append("<data id='423935'>" & AC.vxv(AC.aazp(dr("Place")).Trim) & "</data>")
                        sbXml.Append("<data id='423950'>" & AC.vxv(AC.aazp(dr("DSC_holder_name")).Trim) & "</data>")
                        sbXml.Append("<data id='423983'>" & AC.vxv(AC.aazp(dr("DSC_serialno")).Trim) & "</data>")
                        sbXml.Append("")
                        sbXml.Append("")
                        sbXml.Append("")
                        sbXml.Append("</data>")

                    Next
                    sbXml.Append("</confirmation>")

                End If
            End If
        End If

        ' cont is 2 only when exactly one signatory row was written. For example, one row takes
        ' cont from 1 to 2. Only in that case is a second confirmation block with every field
        ' empty appended after it.
        If cont = 2 Then

            sbXml.Append("<confirmation>")
            sbXml.Append("<data>")
            sbXml.Append("")
            sbXml.Append("")
            sbXml.Append("")
            sbXml.Append("")
            sbXml.Append("<data id='423870'/>")
            sbXml.Append("<data id='423885'/>")
            sbXml.Append("<data id='423900'/>")
            sbXml.Append("<data id='423935'/>")
            sbXml.Append("<data id='423950'/>")
            sbXml.Append("<data id='423983'/>")
            sbXml.Append("")
            sbXml.Append("")
            sbXml.Append("")
            sbXml.Append("</data>")
            sbXml.Append("</confirmation>")

        End If

    End Sub

End Class
