Imports WebControlCS.UtilHelper
Imports BrasatiaException
Imports System.Runtime.Remoting
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class ImportNewPdf
    ''' <summary>
    ''' Financial year stamped on every record the import methods build, as FYear, Fyear or FlagN2.
    ''' </summary>
    Private aake As Integer
    ''' <summary>
    ''' XML document read by ImportAoc4Xml, ImportAoc4RelatedParties and ImportDonations; it must be
    ''' loaded before ImportPdfData reaches those calls, because they call GetElementsByTagName on
    ''' it directly.
    ''' </summary>
    Private aakl As System.Xml.XmlDocument
    ''' <summary>
    ''' A new instance is obtained by each import before its Insert or Insertv2 call and passed to
    ''' that call.
    ''' </summary>
    Private aakn As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Holds the "DataPdf" table of rows taken from the PDF; both PDF importers do nothing when the
    ''' DataSet or that table is missing.
    ''' </summary>
    Private aaks As DataSet
    ''' <summary>
    ''' Shared business object: each import creates a new one, queues records, inserts them and then
    ''' sets it to Nothing, so two imports must not run at the same time.
    ''' </summary>
    Private aaky As W23ACBLL.AOC4_BLL
    ''' <summary>
    ''' Sector code-to-text map, filled by LoadSectorTable and read by GetSectorText.
    ''' </summary>
    Private aakz As Hashtable
    ''' <summary>
    ''' Import new Data Of Pdf in CS Sheet
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ImportForeignExchangeData()

        ' Rows are paired by Cell1 value. The first row for a party sets the year, the party name
        ' and the fixed C2 text, plus plannedFinanceData when it is a CaseLiquiditer row. The next
        ' row with the same Cell1 completes the record only if it is a CaseValeur row. Example:
        ' (A, CaseLiquiditer, 100) then (A, CaseValeur, 50) queues one record with finance 100 and
        ' expense 50. A party with a single row queues nothing, and the next party's first row
        ' overwrites its fields.
        If aaks IsNot Nothing Then
            If aaks.Tables("DataPdf") IsNot Nothing Then
                Dim AOC4_2Found As Boolean = False
                Dim PartyOwn As String = ""
                ' Declared As Object, so the members used below are bound late and resolved only
                ' at run time.
                Dim dbBLL As Object = New Global.W23ACBLL.Forgnexchanearnexpdetail_BLL()
                aakn = Global.BrasatiaException.BrasatiaException.getNewObject()
                ' Only rows with a non-empty C3 are read, in the order Select returns them; the
                ' pairing by Cell1 depends on that order.
                For Each dw As DataRow In aaks.Tables("DataPdf").Select("C3<>''")
                    If PartyOwn = dw("Cell1").ToString() Then
                        'Insert
                        If dw("C2").ToString() = "CaseValeur" Then
                            ' Val reads only the leading numeric part of the text that abfi
                            ' returns, and gives 0 when there is none.
                            dbBLL.Data_formAOC41.plannedExpensData = Val(abfi(dw("C3").ToString()))
                            dbBLL.AjoutFormAOC41()

                            ' Cleared so that a later row with the same Cell1 starts a new record
                            ' instead of completing this one again.
                            PartyOwn = ""
                        End If


                    Else
                        PartyOwn = dw("Cell1").ToString()
                        dbBLL.Data_formAOC41.FYear = aake
                        dbBLL.Data_formAOC41.C3 = dw("Cell1").ToString()
                        dbBLL.Data_formAOC41.C2 = "case Causes_economiques"
                        If dw("C2").ToString() = "CaseLiquiditer" Then
                            dbBLL.Data_formAOC41.plannedFinanceData = Val(abfi(dw("C3").ToString()))
                        End If
                    End If
                Next

                ' One call after the loop sends all the records queued by AjoutFormAOC41 to the
                ' business layer.
                dbBLL.Insertv2(_LocalTmpCompId, aakn)


                dbBLL = Nothing

            End If
        End If
    End Sub
    ''' <summary>
    ''' Import new Data Of Pdf in CS Sheet
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub ImportPdfData()
        ' The sector map is built before the XML import, which looks up sector names through it.
        aakn = Global.BrasatiaException.BrasatiaException.getNewObject()
        LoadSectorTable()
        If aaks IsNot Nothing Then
            If aaks.Tables("DataPdf") IsNot Nothing Then
                Dim AOC4_2Found As Boolean = False
                Dim PartyOwn As String = ""
                aaky = New Global.W23ACBLL.AOC4_BLL()
                aakn = Global.BrasatiaException.BrasatiaException.getNewObject()

                ' Each row with a non-empty C0 becomes one queued record tagged with the year.
                For Each dw As DataRow In aaks.Tables("DataPdf").Select("C0<>''")

                    aaky.Data_FormAOC4.FYear = aake

                    ' Only one of DataInput and DataInput1 is set per row, chosen by C2; this
                    ' method does not clear the other one.
                    If dw("C2").ToString() = "CaseLiquiditer" Then

                        aaky.Data_FormAOC4.DataInput = Val(abfi(dw("C3").ToString()))

                    ElseIf dw("C2").ToString() = "CaseValeur" Then

                        aaky.Data_FormAOC4.DataInput1 = Val(abfi(dw("C3").ToString()))


                    End If
                    aaky.Data_FormAOC4.FlagC1 = dw("Cell1").ToString()
                    aaky.Data_FormAOC4.FYear = aake
                    aaky.AddFormAOC4()
                Next
                ' All records queued by AddFormAOC4 are written in this single call.
                Dim Id As Integer = aaky.Insert(_LocalTmpCompId, aakn)
                aaky = Nothing


                'Clause 
                ImportAoc4Xml()
                ' The AOC4 XML section is always imported after the PDF rows; the related-party
                ' and donation sections run only when Val of abfi's result for "10" or "11" is
                ' positive.
                If Val(abfi("10")) > 0 Then
                    ImportAoc4RelatedParties()
                End If
                If Val(abfi("11")) > 0 Then
                    ImportDonations()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Import new AOC 4 of Xml
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ImportAoc4Xml()
        ' Only the first AOC4 element is read, and each of its children becomes one project
        ' record; if the element is missing or has no children, nothing is inserted.
        Dim nl = aakl.GetElementsByTagName("AOC4")
        If nl.Count > 0 Then
            If nl(0).ChildNodes.Count > 0 Then
                LoadSectorTable()
                aaky = New W23ACBLL.AOC4_BLL()
                aakn = Global.BrasatiaException.BrasatiaException.getNewObject()

                ' Each child's p1 to p8 elements fill the record's fields; an absent element
                ' leaves that field as it was, since nothing here resets it between children.
                For Each asc As System.Xml.XmlNode In nl(0).ChildNodes
                    If asc("p1") IsNot Nothing Then
                        aaky.Data_frmAOC4.CsrProject = asc("p1").InnerText.Fn_Val2()
                    End If
                    If asc("p2") IsNot Nothing Then
                        ' p2 is read as an integer code and turned into sector text through
                        ' GetSectorText.
                        aaky.Data_frmAOC4.Sector = GetSectorText(asc("p2").InnerText.Fn_Val2("Integer"))
                    End If
                    If asc("p3") IsNot Nothing Then
                        aaky.Data_frmAOC4.LocalArea = asc("p3").InnerText.Fn_Val2().fn_ConvertTypeExoToTypeD()
                    End If
                    If asc("p4") IsNot Nothing Then

                        aaky.Data_frmAOC4.FlagC2 = asc("p4").InnerText.Fn_Val2().fn_ConvertMontantTTCFromLettres2Chiffres()
                    End If
                    If asc("p5") IsNot Nothing Then

                        aaky.Data_frmAOC4.Amount = asc("p5").InnerText.Fn_Val2("Double")
                    End If

                    If asc("p6") IsNot Nothing Then

                        aaky.Data_frmAOC4.AmountSpent = asc("p6").InnerText.Fn_Val2("Double")
                    End If
                    If asc("p7") IsNot Nothing Then
                        aaky.Data_frmAOC4.camulativereport = asc("p7").InnerText.Fn_Val2()
                    End If
                    If asc("p8") IsNot Nothing Then
                        ' p8 is mapped to a fixed label; unrecognised values give Nothing.
                        aaky.Data_frmAOC4.ModeAmount = GetModeAmountText(asc("p8").InnerText.Fn_Val2())
                    End If


                    aaky.Data_frmAOC4.Fyear = aake
                    aaky.AddfrmAoc4()
                Next


                Dim Id As Integer = aaky.Insert(_LocalTmpCompId, aakn)
                aaky = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Hashtable is recreated on every call, so calling this again does not fail on duplicate
    ''' keys from Add. The keys are boxed Integers, so a lookup finds an entry only when it passes
    ''' an Integer key, as GetSectorText does.
    ''' </summary>
    Private Sub LoadSectorTable()
        aakz = New Hashtable
        aakz.Add(0, "")
        aakz.Add(1, "Education")
        aakz.Add(2, "Entertainment facilities")
        aakz.Add(3, "Cultural, artistic and intellectual activities")
        aakz.Add(4, "Scientific research activities")
        aakz.Add(5, "Social activities")
        aakz.Add(6, "Humanitarian, medical and social activities")
        aakz.Add(7, "Activities for orphans  the widows of martyrs and their children")
        aakz.Add(8, "Religious activities")
        aakz.Add(9, "Construction, equipping and maintenance of places for worship in the sacred sites")
        aakz.Add(10, "Services for workers and job-seekers")
        aakz.Add(11, "Logistical support to support the mission of the association")
        aakz.Add(12, "Sports activities intended for the youth and the whole population to encourage and develop sports activities")
        aakz.Add(13, "The study and research and other studies in the field of activity of association")
        aakz.Add(14, "Agricultural study")
        aakz.Add(15, "Industrial research")
        aakz.Add(16, "Commercial and marketing research")
        aakz.Add(17, "The Legal research")
        aakz.Add(18, "Urban planning and territorial planning")
        aakz.Add(19, "Consulting activities in the fields of general guidance and management")
        aakz.Add(20, "The general administration and professions assimilated")
        aakz.Add(21, "Protection of public services")
        aakz.Add(22, "Environmental protection against harm and pollution and improvement of the environment")
        aakz.Add(23, "Public Communication Activities")
        aakz.Add(24, "Cooperation with subsidiaries and agencies and public and social institutions Tabaa")
        aakz.Add(25, "Other activities are approved and related by the supervisory ministry")
        aakz.Add(26, "Sector 26")
        aakz.Add(27, "Sector 27")
        aakz.Add(28, "Sector 28")
    End Sub
    ''' <summary>
    ''' Function get Sector Text By Code
    ''' </summary>
    ''' <param name="vcode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSectorText(ByVal vcode As Integer) As String
        Dim vrlt As String
        ' Only codes 0 to 28 are looked up: 5 gives "Social activities", while -1 or 29 return
        ' Nothing because vrlt is never assigned. LoadSectorTable must have run first.
        If (vcode < 0) = False And (vcode > 28) = False Then
            vrlt = aakz(vcode)
        End If
        Return vrlt
    End Function
    Private Function GetModeAmountText(ByVal vinput As String) As String
        Dim aalty As String
        ' Three exact, case-sensitive matches; any other input, including an empty string, returns
        ' Nothing.
        If vinput = "0" Then

            aalty = "prefinencement"
        ElseIf vinput = "prefinfrais" Then
            aalty = "Brennholt"
        ElseIf vinput = "frais" Then
            aalty = "Dur beitreage Dun"
        End If
        Return aalty
    End Function

    ''' <summary>
    ''' Party rows come from the children of the first AOC4_1 element. The i-th party is paired with
    ''' the i-th child of the first AOC4_1_1 element for duration, approval date, amount and special
    ''' date. The pairing is by position only, so both lists must be in the same order.
    ''' </summary>
    Private Sub ImportAoc4RelatedParties()
        Dim nl = aakl.GetElementsByTagName("AOC4_1")
        If nl.Count > 0 Then
            If nl(0).ChildNodes.Count > 0 Then
                aaky = New W23ACBLL.AOC4_BLL()
                aakn = Global.BrasatiaException.BrasatiaException.getNewObject()
                ' Counts the parties handled so far and serves as the index into the AOC4_1_1
                ' children.
                Dim i = 0
                For Each asc As System.Xml.XmlNode In nl(0).ChildNodes

                    If asc("p1") IsNot Nothing Then
                        aaky.Data_frmAoc4Ex.PartyName = asc("p1").InnerText.Fn_Val2()
                    End If
                    If asc("p2") IsNot Nothing Then
                        aaky.Data_frmAoc4Ex.Relationship = asc("p2").InnerText.Fn_Val2()
                    End If
                    If asc("p3") IsNot Nothing Then
                        aaky.Data_frmAoc4Ex.contract = asc("p3").InnerText.Fn_Val2()
                    End If
                    Dim nll = aakl.GetElementsByTagName("AOC4_1_1")
                    If nll.Count > 0 Then
                        ' When AOC4_1_1 has fewer children than there are parties, or the matching
                        ' child is empty, the detail fields are not set for this party.
                        If nll(0).ChildNodes.Count > i Then
                            If nll(0).ChildNodes(i).ChildNodes.Count > 0 Then
                                Dim arsc As System.Xml.XmlNode = nll(0).ChildNodes(i)
                                If arsc.ChildNodes.Count > 0 Then

                                    If arsc("p1") IsNot Nothing Then

                                        aaky.Data_frmAoc4Ex.Duration = arsc("p1").InnerText.Fn_Val2()
                                    End If

                                    'Date de validation 
                                    If arsc("p2") IsNot Nothing Then
                                        ' The approval date is read as a number and converted to a
                                        ' date by NumberToDate; p4 below is handled the same way.
                                        Dim dateapp As Decimal = arsc("p2").InnerText.Fn_Val2()
                                        aaky.Data_frmAoc4Ex.DateApprobal = NumberToDate(dateapp)
                                    End If

                                    If arsc("p3") IsNot Nothing Then
                                        aaky.Data_frmAoc4Ex.Amountpaid = arsc("p3").InnerText.Fn_Val2("Double")
                                    End If

                                    If arsc("p4") IsNot Nothing Then

                                        Dim dateapp As Decimal = arsc("p4").InnerText.Fn_Val2()
                                        aaky.Data_frmAoc4Ex.specialdate = NumberToDate(dateapp)
                                    End If


                                End If
                            End If
                        End If
                    End If

                    ' FlagN2 carries the financial year for these records.
                    aaky.Data_frmAoc4Ex.FlagN2 = aake


                    aaky.AddFrmAoc4Ex()
                    i += 1
                Next


                ' Every related-party record queued by AddFrmAoc4Ex is written in one call.
                Dim Id As Integer = aaky.Insert(_LocalTmpCompId, aakn)
                aaky = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same positional pairing as the related-party import: the i-th child of donation_2
    ''' is matched with the i-th child of donation_2_1.
    ''' </summary>
    Private Sub ImportDonations()
        Dim nl = aakl.GetElementsByTagName("donation_2")
        If nl.Count > 0 Then
            If nl(0).ChildNodes.Count > 0 Then
                aaky = New W23ACBLL.AOC4_BLL()
                aakn = Global.BrasatiaException.BrasatiaException.getNewObject()
                Dim i = 0
                For Each asc As System.Xml.XmlNode In nl(0).ChildNodes
                    If asc("p1") IsNot Nothing Then
                        aaky.Data_frmAoc4Ex1.PartyName = asc("p1").InnerText.Fn_Val2()
                    End If
                    If asc("p2") IsNot Nothing Then
                        aaky.Data_frmAoc4Ex1.Relationship = asc("p2").InnerText.Fn_Val2()
                    End If
                    If asc("p3") IsNot Nothing Then
                        aaky.Data_frmAoc4Ex1.contract = asc("p3").InnerText.Fn_Val2()
                    End If
                    Dim nll = aakl.GetElementsByTagName("donation_2_1")
                    If nll.Count > 0 Then
                        If nll(0).ChildNodes.Count > i Then
                            If nll(0).ChildNodes(i).ChildNodes.Count > 0 Then
                                Dim arsc As System.Xml.XmlNode = nll(0).ChildNodes(i)
                                If arsc.ChildNodes.Count > 0 Then


                                    If arsc("p1") IsNot Nothing Then

                                        aaky.Data_frmAoc4Ex1.Duration = arsc("p1").InnerText.Fn_Val2()
                                    End If

                                    'Date de validation 
                                    If arsc("p2") IsNot Nothing Then

                                        ' This is the opposite conversion to the related-party
                                        ' import: p2 is parsed as date text with CDate and stored
                                        ' as a number through DateToNumber. CDate throws
                                        ' InvalidCastException when the text is not a date it
                                        ' recognises in the current culture.
                                        aaky.Data_frmAoc4Ex1.DateApprobal = DateToNumber(CDate(arsc("p2").InnerText.Fn_Val2()))
                                    End If

                                    If arsc("p3") IsNot Nothing Then
                                        aaky.Data_frmAoc4Ex1.Amountpaid = arsc("p3").InnerText.Fn_Val2()
                                    End If


                                End If
                            End If


                        End If
                    End If


                    ' Each donation record is tagged with the financial year before it is queued.
                    aaky.Data_frmAoc4Ex1.FlagN2 = aake


                    aaky.AddFrmAoc4Ex1()
                    i += 1
                Next

                ' All donation records queued by AddFrmAoc4Ex1 are inserted together after the
                ' loop.
                Dim Id As Integer = aaky.Insert(_LocalTmpCompId, aakn)

                aaky = Nothing
            End If
        End If
    End Sub
End Class
