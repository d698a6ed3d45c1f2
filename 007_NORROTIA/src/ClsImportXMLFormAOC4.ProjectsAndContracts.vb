Imports System.Xml
Imports W23ACBLL
Imports W23ACEntity
Imports WebControlCS

Partial Public Class ClsImportXMLFormAoc4


    ''' <summary>
    ''' Financial year set on every record this class stores: Forgnexchanearnexpdetail rows get it
    ''' as _FYear, form and project rows as FYear/Fyear, and related-party contract rows as FlagN2.
    ''' </summary>
    Private tmpFyear As Integer
    ''' <summary>
    ''' Source XML for the project and contract imports. Elements are found with
    ''' GetElementsByTagName on prefixed names such as "ns-etr:...", which matches the qualified
    ''' name, so the prefix in the file must be exactly "ns-etr".
    ''' </summary>
    Private Doc As XmlDocument
    Private objBrasatiaEx As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Staging data; only its table "TBaoc4" is read, using columns FlagC1, FlagC2, FlagC3 and
    ''' ImportantValue. FlagC3 picks the import ('N1' or 'frm'), and FlagC2 picks the target field
    ''' ('N1a' or 'N1b').
    ''' </summary>
    Private DTableData As DataSet

    Private objAoc4Bll As AOC4_BLL
    ''' <summary>
    ''' Sector lookup built by FilhauthSection and read by returnAuthSection; it stays Nothing until
    ''' FilhauthSection has run.
    ''' </summary>
    Private hsSection As Hashtable

    ''' <summary>
    ''' Does nothing when the staging set or its "TBaoc4" table is missing.
    ''' </summary>
    Private Sub ImportAFormAOC4()

        If Not DTableData Is Nothing Then

            If Not DTableData.Tables("TBaoc4") Is Nothing Then
                Dim itemexist As Boolean = 1
                Dim prevc1 As String = ""
                ' Declared As Object, so the Insert, AddForgnexchanearnexpdetail and DetailsReport
                ' members are bound at run time and a wrong member name only fails when reached.
                Dim frmAOC4do As Object
                frmAOC4do = New Forgnexchanearnexpdetail_BLL
                objBrasatiaEx = BrasatiaException.BrasatiaException.getNewObject
                Dim dr As DataRow
                ' Pairs rows by FlagC1 and relies on the two rows of one FlagC1 coming one after
                ' the other, N1a first. For example, rows (A, N1a, 100) then (A, N1b, 50) give one
                ' record with ImportantValue "A", _Output_1 100 and _Output_2 50.
                For Each dr In DTableData.Tables("TBaoc4").Select("FlagC3='N1'")
                    If prevc1 = dr("FlagC1").ToString Then
                        If dr("FlagC2").ToString = "N1b" Then
                            frmAOC4do.Insert._Output_2 = Val(Doc2000RoundPosex(dr("ImportantValue").ToString))
                            frmAOC4do.AddForgnexchanearnexpdetail()
                            ' Clearing prevc1 makes the next row start a new record even if it has
                            ' the same FlagC1. A record whose group has no N1b row is never added,
                            ' and the next group overwrites its fields.
                            prevc1 = ""
                        End If
                    Else
                        prevc1 = dr("FlagC1").ToString
                        frmAOC4do.Insert._FYear = tmpFyear
                        frmAOC4do.Insert.ImportantValue = dr("FlagC1").ToString
                        frmAOC4do.Insert._FlagN1 = "N1"
                        If dr("FlagC2").ToString = "N1a" Then
                            frmAOC4do.Insert._Output_1 = Val(Doc2000RoundPosex(dr("ImportantValue").ToString))
                        End If

                    End If
                Next
                ' All records gathered by AddForgnexchanearnexpdetail are written in one call
                ' here, after the loop.
                frmAOC4do.DetailsReport(_LocalTmpCompId, objBrasatiaEx)
                frmAOC4do = Nothing

            End If


        End If
    End Sub
    ''' <summary>
    ''' Stores the form's summary values, then runs the project import. The two related-party
    ''' imports run only when their switch value is positive. All of this happens only when the
    ''' "TBaoc4" table exists.
    ''' </summary>
    Private Sub ImportAFormAOC4frm()
        objBrasatiaEx = BrasatiaException.BrasatiaException.getNewObject
        ' Builds the sector table before ImportAoc4 uses it through returnAuthSection.
        FilhauthSection()
        If Not DTableData Is Nothing Then
            If Not DTableData.Tables("TBaoc4") Is Nothing Then
                Dim itemexist As Boolean = 1
                Dim prevc1 As String = ""
                objAoc4Bll = New AOC4_BLL
                objBrasatiaEx = BrasatiaException.BrasatiaException.getNewObject
                Dim dr As DataRow

                For Each dr In DTableData.Tables("TBaoc4").Select("FlagC3='frm'")

                    objAoc4Bll.Data_FormAOC4.FYear = tmpFyear
                    ' A row fills DataInput for N1a or DataInput1 for N1b, and is still added when
                    ' FlagC2 is neither.
                    If dr("FlagC2").ToString = "N1a" Then

                        objAoc4Bll.Data_FormAOC4.DataInput = Val(Doc2000RoundPosex(dr("ImportantValue").ToString))
                    ElseIf dr("FlagC2").ToString = "N1b" Then

                        objAoc4Bll.Data_FormAOC4.DataInput1 = Val(Doc2000RoundPosex(dr("ImportantValue").ToString))
                    End If
                    objAoc4Bll.Data_FormAOC4.FlagC1 = dr("FlagC1").ToString
                    objAoc4Bll.Data_FormAOC4.FYear = tmpFyear
                    ' Each 'frm' row is added as its own entry. Nothing is written until the
                    ' single Insert after the loop.
                    objAoc4Bll.AddFormAOC4()
                Next

                Dim intResOp As Integer = objAoc4Bll.Insert(_LocalTmpCompId, objBrasatiaEx)
                objAoc4Bll = Nothing
                ' Runs after the summary Insert, so the form values are stored before the project
                ' rows.
                ImportAoc4()
                If Val(Doc2000RoundPosex("datavalue10s")) > 0 Then
                    ImportFrmAoc4Ex()

                End If
                If Val(Doc2000RoundPosex("datavalue10t")) > 0 Then
                    ImportFrmAoc4Ex1()

                End If


            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads only the first element with this tag. Each of its child elements is one project, and a
    ''' missing or empty list stores nothing.
    ''' </summary>
    Private Sub ImportAoc4()
        Dim nodelist As XmlNodeList = Doc.GetElementsByTagName("ns-etr:FrmAOC-4-1-CSRProject-1")
        If nodelist.Count > 0 Then
            If nodelist(0).ChildNodes.Count > 0 Then
                ' Rebuilds the sector table. A new Hashtable is made each time, so repeated calls
                ' do not fail on duplicate keys.
                FilhauthSection()
                objAoc4Bll = New AOC4_BLL

                objBrasatiaEx = BrasatiaException.BrasatiaException.getNewObject
                Dim nodeItem As XmlNode
                ' Each child sets only the fields whose elements it contains. The XmlNode indexer
                ' returns the first child element with that name, or Nothing.
                For Each nodeItem In nodelist(0).ChildNodes
                    If Not nodeItem("ns-etr:FrmAOC-4-1-CSRProject-1-Name-1") Is Nothing Then
                        objAoc4Bll.Data_frmAOC4.CsrProject = Doc2000(nodeItem("ns-etr:FrmAOC-4-1-CSRProject-1-Name-1").InnerText, "")
                    End If
                    If Not nodeItem("ns-etr:FrmAOC-4-1-Sector-1") Is Nothing Then
                        ' The sector code is turned into text through hsSection; a code outside 0
                        ' to 28 yields Nothing.
                        objAoc4Bll.Data_frmAOC4.Sector = returnAuthSection(Doc2000(nodeItem("ns-etr:FrmAOC-4-1-Sector-1").InnerText, "0"))
                    End If
                    If Not nodeItem("ns-etr:FrmAOC-4-1-LocalArea-1") Is Nothing Then
                        objAoc4Bll.Data_frmAOC4.LocalArea = returnPrefectureName(CStr(Doc2000(nodeItem("ns-etr:FrmAOC-4-1-LocalArea-1").InnerText, "")))
                    End If
                    If Not nodeItem("ns-etr:FrmAOC-4-1-PrefectureCode-1") Is Nothing Then
                        objAoc4Bll.Data_frmAOC4.FlagC2 = returnPrefectureName1(CStr(Doc2000(nodeItem("ns-etr:FrmAOC-4-1-PrefectureCode-1").InnerText, "")))

                    End If


                    If Not nodeItem("ns-etr:FrmAOC-4-1-MonetaryValueofthegrantreceived-1") Is Nothing Then
                        objAoc4Bll.Data_frmAOC4.Amount = Doc2000(nodeItem("ns-etr:FrmAOC-4-1-MonetaryValueofthegrantreceived-1").InnerText, "")
                    End If

                    If Not nodeItem("ns-etr:FrmAOC-4-1MonetaryValueofthegrantspent-1") Is Nothing Then
                        objAoc4Bll.Data_frmAOC4.AmountSpent = Doc2000(nodeItem("ns-etr:FrmAOC-4-1MonetaryValueofthegrantspent-1").InnerText, "")
                    End If
                    If Not nodeItem("ns-etr:FrmAOC-4-1-Summaryreportoftheactivities-1") Is Nothing Then
                        objAoc4Bll.Data_frmAOC4.camulativereport = Doc2000(nodeItem("ns-etr:FrmAOC-4-1-Summaryreportoftheactivities-1").InnerText, "")
                    End If



                    If Not nodeItem("ns-etr:FrmAOC-4-1Amountofgrantreceivedis-1") Is Nothing Then
                        ' Turns the funding-mode label into "1", "2" or "3".
                        objAoc4Bll.Data_frmAOC4.ModeAmount = returnModeAmount(Doc2000(nodeItem("ns-etr:FrmAOC-4-1Amountofgrantreceivedis-1").InnerText, ""))
                    End If


                    objAoc4Bll.Data_frmAOC4.Fyear = tmpFyear
                    ' Queues the project; all projects are written by the one Insert after the
                    ' loop.
                    objAoc4Bll.AddfrmAoc4()
                Next
                objAoc4Bll.Insert(_LocalTmpCompId, objBrasatiaEx)
                objAoc4Bll = Nothing

            End If
        End If
    End Sub

    ''' <summary>
    ''' Keys 0 to 28 map sector codes to names. Key 0 and keys 21 to 28 hold empty strings, so those
    ''' codes give an empty sector rather than Nothing.
    ''' </summary>
    Private Sub FilhauthSection()
        hsSection = New Hashtable
        hsSection.Add(0, "")
        hsSection.Add(1, "ΤΑΛΩΣΙΠΩΡΙΑ")
        hsSection.Add(2, "ΙΣΟΤΗΤΑ ΤΩΝ ΦΥΛΩΝ")
        hsSection.Add(3, "ΑΝΔΡΩΣΗ ΚΑΙ ΚΑΤΑΠΟΛΕΜΗΣΗ ΤΗΣ ΒΙΑΣ")
        hsSection.Add(4, "ΚΑΛΗ ΚΑΙ ΚΑΘΟΛΙΚΗ ΥΓΕΙΑ")
        hsSection.Add(5, "ΠΟΙΟΤΙΚΗ ΕΚΠΑΙΔΕΥΣΗ")
        hsSection.Add(6, "ΠΡΟΩΘΗΣΗ ΤΗΣ ΗΜΕΔΑΠΗΣ ΕΡΓΑΣΙΑΣ")
        hsSection.Add(7, "ΜΕΙΩΣΗ ΤΩΝ ΑΝΙΣΟΤΗΤΩΝ –ΤΟΠΙΚΗ ΑΝΑΠΤΥΞΗ")
        hsSection.Add(8, "ΕΝΔΥΝΑΜΩΣΗ ΤΗΣ ΤΟΠΙΚΗΣ ΑΥΤΟΔΙΟΙΚΗΣΗΣ")
        hsSection.Add(9, "ΕΝΑΡΜΟΝΙΣΜΟΣ ΜΕ ΤΙΣ ΜΕΤΑΜΟΡΦΩΣΕΙΣ (ΜΕΡΙΜΝΑ ΚΑΙ ΜΕΤΑΝΑΣΤΕΥΣΗ)")
        hsSection.Add(10, "ΕΝΗΜΕΡΩΣΗ")
        hsSection.Add(11, "ΚΑΛΗ ΔΙΑΚΥΒΕΡΝΗΣΗ")
        hsSection.Add(12, "ΜΕΙΩΣΗ ΤΗΣ ΦΤΩΧΕΙΑΣ")
        hsSection.Add(13, "ΚΟΙΝΩΝΙΚΗ ΑΠΟΣΠΑΣΗ")
        hsSection.Add(14, "ΠΡΟΩΘΗΣΗ ΤΗΣ ΠΑΙΔΕΙΑΣ")
        hsSection.Add(15, "ΓΕΩΡΓΙΑ")
        hsSection.Add(16, "ΑΠΑΣΧΟΛΗΣΗ")
        hsSection.Add(17, "ΑΣΦΑΛΙΣΗ")
        hsSection.Add(18, "ΚΟΙΝΩΝΙΚΗ ΟΙΚΟΝΟΜΙΑ")
        hsSection.Add(19, "ΕΝΕΡΓΕΙΑ")
        hsSection.Add(20, "ΠΑΡΟΧΗ ΚΑΙ ΔΙΑΧΕΙΡΗΣΗ ΝΕΡΟΥ")
        hsSection.Add(21, "")
        hsSection.Add(22, "")
        hsSection.Add(23, "")
        hsSection.Add(24, "")
        hsSection.Add(25, "")
        hsSection.Add(26, "")
        hsSection.Add(27, "")
        hsSection.Add(28, "")
    End Sub
    ''' <summary>
    ''' Looks the code up in hsSection, which FilhauthSection must fill first or the lookup fails on
    ''' a null table. For example, code 5 returns the text stored under key 5, and code 29 or -1
    ''' skips the lookup and returns Nothing. The Object from the Hashtable is converted to String
    ''' implicitly.
    ''' </summary>
    Private Function returnAuthSection(ByVal inCode As Integer) As String
        Dim vResult As String

        If inCode >= 0 And inCode <= 28 Then
            vResult = hsSection.Item(inCode)

        End If

        Return vResult
    End Function

    ''' <summary>
    ''' Compares the text exactly, with case and accents counted, against three fixed labels,
    ''' returning "1", "2" or "3" in that order. Any other text, including empty, returns Nothing.
    ''' </summary>
    Private Function returnModeAmount(ByVal invalue As String) As String
        Dim vResult As String

        If invalue = "Εφαπαξ" Then
            vResult = "1"
        ElseIf invalue = "Επαναλαμβανόμενη" Then
            vResult = "2"
        ElseIf invalue = "Άλλο (καθορίστε)" Then
            vResult = "3"
        End If
        Return vResult
    End Function
    ''' <summary>
    ''' Builds related-party contract rows from two parallel lists matched by position. The Nth
    ''' child of "Feasibilitystudy-1" gives party, relationship and contract. The Nth child of
    ''' "Feasibilitystudy2-1" gives duration, approval date, amount and period.
    ''' </summary>
    Private Sub ImportFrmAoc4Ex()
        Dim nodelist As XmlNodeList = Doc.GetElementsByTagName("ns-etr:FrmAOC-4-1-Feasibilitystudy-1")
        If nodelist.Count > 0 Then
            If nodelist(0).ChildNodes.Count > 0 Then

                objAoc4Bll = New AOC4_BLL
                objBrasatiaEx = BrasatiaException.BrasatiaException.getNewObject
                ' Position of the current party row, used to pick its matching detail row.
                Dim rowIndex As Integer = 0
                Dim nodeItem As XmlNode

                For Each nodeItem In nodelist(0).ChildNodes
                    If Not nodeItem("ns-etr:FrmAOC-4-1-PartyName-1") Is Nothing Then
                        objAoc4Bll.Data_frmAoc4Ex.PartyName = Doc2000(nodeItem("ns-etr:FrmAOC-4-1-PartyName-1").InnerText, "")
                    End If
                    If Not nodeItem("ns-etr:FrmAOC-4-1-Relationship-1") Is Nothing Then
                        objAoc4Bll.Data_frmAoc4Ex.Relationship = Doc2000(nodeItem("ns-etr:FrmAOC-4-1-Relationship-1").InnerText, "")
                    End If
                    If Not nodeItem("ns-etr:FrmAOC-4-1-Contract-1") Is Nothing Then
                        objAoc4Bll.Data_frmAoc4Ex.contract = Doc2000(nodeItem("ns-etr:FrmAOC-4-1-Contract-1").InnerText, "")
                    End If

                    ' For example, the party child at rowIndex 2 takes its details from the third
                    ' child of the second list. If that list has only two children, the row is
                    ' stored without details.
                    Dim nodelist2 As XmlNodeList = Doc.GetElementsByTagName("ns-etr:FrmAOC-4-1-Feasibilitystudy2-1")
                    If nodelist2.Count > 0 Then
                        If nodelist2(0).ChildNodes.Count > rowIndex Then
                            If nodelist2(0).ChildNodes(rowIndex).ChildNodes.Count > 0 Then
                                Dim nodeItem1 As XmlNode
                                nodeItem1 = nodelist2(0).ChildNodes(rowIndex)
                                If nodeItem1.ChildNodes.Count > 0 Then
                                    If Not nodeItem1("ns-etr:FrmAOC-4-1-Duration-1") Is Nothing Then
                                        objAoc4Bll.Data_frmAoc4Ex.Duration = Doc2000(nodeItem1("ns-etr:FrmAOC-4-1-Duration-1").InnerText, "")
                                    End If

                                    If Not nodeItem1("ns-etr:FrmAOC-4-1-Dateofapproval-1") Is Nothing AndAlso nodeItem1("ns-etr:FrmAOC-4-1-Dateofapproval-1").InnerText.Trim() <> "" Then
                                        ' CDate parses the text with the current culture's date
                                        ' rules and throws on text it cannot read as a date.
                                        ' DateToNumber then stores the result as a number.
                                        objAoc4Bll.Data_frmAoc4Ex.DateApprobal = UtilHelper.DateToNumber(CDate(Doc2000(nodeItem1("ns-etr:FrmAOC-4-1-Dateofapproval-1").InnerText, "")))
                                    End If

                                    If Not nodeItem1("ns-etr:FrmAOC-4-1-AmountoftheContract-1") Is Nothing Then
                                        objAoc4Bll.Data_frmAoc4Ex.Amountpaid = Doc2000(nodeItem1("ns-etr:FrmAOC-4-1-AmountoftheContract-1").InnerText, "")
                                    End If

                                    If Not nodeItem1("ns-etr:FrmAOC-4-1-Forthespecificperiod-1") Is Nothing AndAlso nodeItem1("ns-etr:FrmAOC-4-1-Forthespecificperiod-1").InnerText.Trim() <> "" Then
                                        objAoc4Bll.Data_frmAoc4Ex.specialdate = UtilHelper.DateToNumber(CDate(Doc2000(nodeItem1("ns-etr:FrmAOC-4-1-Forthespecificperiod-1").InnerText, "")))
                                    End If

                                End If
                            End If
                        End If
                    End If

                    ' The year goes into FlagN2 here, not into a year field.
                    objAoc4Bll.Data_frmAoc4Ex.FlagN2 = tmpFyear
                    objAoc4Bll.AddFrmAoc4Ex()
                    rowIndex = rowIndex + 1
                Next
                Dim resId As Integer
                resId = objAoc4Bll.Insert(_LocalTmpCompId, objBrasatiaEx)
                objAoc4Bll = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same position-matched pairing as ImportFrmAoc4Ex, using the "Feasibilitystudy3-1" and
    ''' "Feasibilitystudy4-1" lists and Data_frmAoc4Ex1. The detail row here has no specific-period
    ''' date.
    ''' </summary>
    Private Sub ImportFrmAoc4Ex1()
        Dim nodelist As XmlNodeList = Doc.GetElementsByTagName("ns-etr:FrmAOC-4-1-Feasibilitystudy3-1")
        If nodelist.Count > 0 Then
            If nodelist(0).ChildNodes.Count > 0 Then

                objAoc4Bll = New AOC4_BLL
                objBrasatiaEx = BrasatiaException.BrasatiaException.getNewObject
                Dim rowIndex As Integer = 0
                Dim nodeItem As XmlNode

                For Each nodeItem In nodelist(0).ChildNodes
                    If Not nodeItem("ns-etr:FrmAOC-4-1-PartyName-1") Is Nothing Then
                        objAoc4Bll.Data_frmAoc4Ex1.PartyName = Doc2000(nodeItem("ns-etr:FrmAOC-4-1-PartyName-1").InnerText, "")
                    End If
                    If Not nodeItem("ns-etr:FrmAOC-4-1-Relationship-1") Is Nothing Then
                        objAoc4Bll.Data_frmAoc4Ex1.Relationship = Doc2000(nodeItem("ns-etr:FrmAOC-4-1-Relationship-1").InnerText, "")
                    End If
                    If Not nodeItem("ns-etr:FrmAOC-4-1-Contract-1") Is Nothing Then
                        objAoc4Bll.Data_frmAoc4Ex1.contract = Doc2000(nodeItem("ns-etr:FrmAOC-4-1-Contract-1").InnerText, "")
                    End If

                    ' Detail rows are matched by the same rowIndex as the party rows, so both
                    ' lists must list the same contracts in the same order.
                    Dim nodelist2 As XmlNodeList = Doc.GetElementsByTagName("ns-etr:FrmAOC-4-1-Feasibilitystudy4-1")
                    If nodelist2.Count > 0 Then
                        If nodelist2(0).ChildNodes.Count > rowIndex Then
                            If nodelist2(0).ChildNodes(rowIndex).ChildNodes.Count > 0 Then
                                Dim nodeItem1 As XmlNode
                                nodeItem1 = nodelist2(0).ChildNodes(rowIndex)
                                If nodeItem1.ChildNodes.Count > 0 Then
                                    If Not nodeItem1("ns-etr:FrmAOC-4-1-Duration-1") Is Nothing Then
                                        objAoc4Bll.Data_frmAoc4Ex1.Duration = Doc2000(nodeItem1("ns-etr:FrmAOC-4-1-Duration-1").InnerText, "")
                                    End If

                                    If Not nodeItem1("ns-etr:FrmAOC-4-1-Dateofapproval-1") Is Nothing AndAlso nodeItem1("ns-etr:FrmAOC-4-1-Dateofapproval-1").InnerText.Trim() <> "" Then
                                        objAoc4Bll.Data_frmAoc4Ex1.DateApprobal = UtilHelper.DateToNumber(CDate(Doc2000(nodeItem1("ns-etr:FrmAOC-4-1-Dateofapproval-1").InnerText, "")))
                                    End If

                                    If Not nodeItem1("ns-etr:FrmAOC-4-1-AmountoftheContract-1") Is Nothing Then
                                        objAoc4Bll.Data_frmAoc4Ex1.Amountpaid = Doc2000(nodeItem1("ns-etr:FrmAOC-4-1-AmountoftheContract-1").InnerText, "")
                                    End If

                                End If
                            End If
                        End If
                    End If

                    objAoc4Bll.Data_frmAoc4Ex1.FlagN2 = tmpFyear
                    ' Queues the contract; all of them are written by the single Insert after the
                    ' loop.
                    objAoc4Bll.AddFrmAoc4Ex1()
                    rowIndex = rowIndex + 1

                Next
                Dim resId As Integer
                resId = objAoc4Bll.Insert(_LocalTmpCompId, objBrasatiaEx)
                objAoc4Bll = Nothing
            End If
        End If
    End Sub

End Class
