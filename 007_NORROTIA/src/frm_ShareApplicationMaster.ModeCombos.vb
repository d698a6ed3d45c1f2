Imports WebControlCS

Partial Public Class frm_ShareApplicationMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set from the SHAREAPPID column at the very end of a successful row load, so it keeps its
    ''' previous value whenever gridMaster_RowColChange finds no matching row.
    ''' </summary>
    Dim intShareAppId As Integer
    ''' <summary>
    ''' Holds SHAREHELDMODEID of the loaded row, with -1 as the fallback passed to CheckNull; it is
    ''' the same id that Fill_cmb_AllotmentList looks up in dsModeOfShareheld.
    ''' </summary>
    Dim intModeOfShareheldId As Integer
    ''' <summary>
    ''' Filled through Val and CInt, so a stored value that does not start with digits becomes 0
    ''' rather than raising a conversion error.
    ''' </summary>
    Dim intRequirementRefId As Integer
    ''' <summary>
    ''' Expected to hold a table named ModeOfShareheld with ModeOfShareheldId and MODEOFSHAREHELD
    ''' columns; both the id-to-text lookup and the allotment list read that one table.
    ''' </summary>
    Dim dsModeOfShareheld As DataSet  'Shares Type Data
    ''' <summary>
    ''' Only its ShareApplicationInputInfo table is read; while the dataset is Nothing or that table
    ''' is empty, selecting a row changes nothing on the form.
    ''' </summary>
    Dim dsShareApplication As DataSet
    ''' <summary>
    ''' Replaced with a new instance every time subfilldictionary runs; it maps stored input-type
    ''' codes to labels, with the empty key standing for the placeholder.
    ''' </summary>
    Dim dicModeOfShareheld As System.Collections.Generic.Dictionary(Of String, String)
    ''' <summary>
    ''' Read through its CurrencyMst table, which is filtered on STOCKEXCHANGEID and supplies the
    ''' STOCKEXCHANGE label shown in cmbStockExchange.
    ''' </summary>
    Dim dsStockExchange As DataSet

    ''' <summary>
    ''' Copies the row whose ShareApplicationID equals e into the form controls. The nested checks
    ''' make it return quietly when the dataset, the table or its rows are absent. e is concatenated
    ''' into the Select filter, so for e = 42 the filter is "ShareApplicationID= 42", and only the
    ''' first matching row is used.
    ''' </summary>
    Private Sub gridMaster_RowColChange(ByVal e As System.Int32)
        If Not (Me.dsShareApplication Is Nothing) Then
            If Me.dsShareApplication.Tables.Count > 0 Then
                If Me.dsShareApplication.Tables("ShareApplicationInputInfo") IsNot Nothing Then
                    If Me.dsShareApplication.Tables("ShareApplicationInputInfo").Rows.Count > 0 Then
                        Dim Rows() As DataRow
                        Rows = Me.dsShareApplication.Tables("ShareApplicationInputInfo").Select("ShareApplicationID= " & e)
                        If Rows.Length > 0 Then
                            txtApplicationNo.Text = Utility.CheckNull(Rows(0)("APPLICATIONNO"), "")

                            Dim IntTryPayLastModeofShareheld As Integer

                            Dim IntTryPayLastCategoryIndian As Integer

                            ' The date is applied only when the column does not come back as the
                            ' -1 fallback; otherwise the picker's value and checked state are left
                            ' untouched.
                            If Utility.CheckNull(Rows(0)("TRYPAYLASTMODEOFSHAREHELD"), "-1") <> -1 Then
                                npcm_dtm.Checked = True
                                npcm_dtm.Value = UtilHelper.ReadUnicodeUTF8(Rows(0)("TRYPAYLASTMODEOFSHAREHELD"))
                            End If
                            ' Type code 2 selects rbMode and fills txtMode, code 1 selects RBS1,
                            ' and zero, a negative value or the -1 fallback skips the whole block,
                            ' so both buttons keep their current state.
                            IntTryPayLastModeofShareheld = Utility.CheckNull(Rows(0)("TRYPAYLASTTYPEOFSHAREHELD"), "-1")
                            If IntTryPayLastModeofShareheld > 0 Then

                                If IntTryPayLastModeofShareheld = 2 Then
                                    ' Changing rbMode.Checked raises its CheckedChanged event,
                                    ' which runs subfilldictionary and rebuilds
                                    ' dicModeOfShareheld.
                                    rbMode.Checked = True
                                    txtMode.Text = Utility.CheckNull(Rows(0)("RADIOMODEVALUE"), "")
                                Else
                                    rbMode.Checked = False
                                End If

                                If IntTryPayLastModeofShareheld = 1 Then
                                    ' Changing RBS1.Checked raises CheckedChanged, which runs
                                    ' FillModeDetailsFromDictionary and refills cmbModeDetails
                                    ' before the stored mode text is set further down.
                                    RBS1.Checked = True
                                Else
                                    RBS1.Checked = False
                                End If
                            End If

                            ' Same pattern as the type code above: 2 selects rbAllotment and fills
                            ' txtAllotment, 1 selects RBS3, and anything not above zero leaves
                            ' both buttons alone.
                            IntTryPayLastCategoryIndian = Utility.CheckNull(Rows(0)("TRYPAYLASTCATEGORYINDIAN"), "-1")
                            If IntTryPayLastCategoryIndian > 0 Then
                                If IntTryPayLastCategoryIndian = 2 Then
                                    ' Checking or unchecking rbAllotment raises CheckedChanged,
                                    ' which runs fill_BBack and rebuilds the buy-back list.
                                    rbAllotment.Checked = True
                                    txtAllotment.Text = Utility.CheckNull(Rows(0)("RADIOALLOTMENTVALUE"), "")
                                Else
                                    rbAllotment.Checked = False
                                End If
                                If IntTryPayLastCategoryIndian = 1 Then
                                    RBS3.Checked = True
                                Else
                                    RBS3.Checked = False
                                End If
                            End If
                            nmtbAllotment.Text = Utility.CheckNull(Rows(0)("ALLOTMENTQTY"), "")
                            ' Same -1 guard as the first date; the back-date picker is changed
                            ' only when a value is stored.
                            If Utility.CheckNull(Rows(0)("BACKDATEALLOTDT"), "-1") <> -1 Then
                                dttpBackDate.Checked = True
                                dttpBackDate.Value = UtilHelper.ReadUnicodeUTF8(Rows(0)("BACKDATEALLOTDT"))
                            End If
                            nmDailyRate.Text = Utility.CheckNull(Rows(0)("DAILYRATE"), "")
                            nmDaysDelay.Text = Utility.CheckNull(Rows(0)("NODAYSDELAY"), "")
                            txtShareholderCategory.Text = Utility.CheckNull(Rows(0)("SHAREHOLDERCATEGORY"), "")
                            ' The text lookup runs only for a non-blank id, but the id itself is
                            ' stored on the next line in every case, falling back to -1.
                            If Utility.ReadUnicodeUTF8(Rows(0)("SHAREHELDMODEID")).ToString().Trim().Length > 0 Then
                                Me.cmbAllotmentList.Text = Fill_cmb_AllotmentList(Utility.CheckNull(Rows(0)("SHAREHELDMODEID"), "-1"))
                            End If
                            intModeOfShareheldId = Utility.CheckNull(Rows(0)("SHAREHELDMODEID"), "-1")
                            If Utility.ReadUnicodeUTF8(Rows(0)("STOCKINPUTTYPE")).ToString().Trim().Length > 0 Then
                                ' STOCKINPUTTYPE holds a code such as "03", which ReadModecombo
                                ' turns into "Physical"; the combo shows the label through Text
                                ' rather than through an index.
                                Me.cmbModeDetails.Text = ReadModecombo(Utility.CheckNull(Rows(0)("STOCKINPUTTYPE"), ""))
                            End If
                            ' Val reads the leading number, so a stored "12abc" shows as 12, and
                            ' the "0" fallback shows as 0.
                            txtNoOfShares.Text = Val(Utility.CheckNull(Rows(0)("NOOFSHARES"), "0"))
                            intRequirementRefId = CInt(Val(Utility.CheckNull(Rows(0)("REQUIREMENTREFID"), "-1")))
                            txtAmountPaid.Text = Val(Utility.CheckNull(Rows(0)("AMOUNTPAID"), "0"))
                            txtAmountDue.Text = Val(Utility.CheckNull(Rows(0)("AMOUNTDUE"), "0"))
                            ' The "0" fallback is passed as the exchange id; when no exchange row
                            ' matches, FillModeCombobox returns Nothing and that becomes the combo
                            ' text.
                            Me.cmbStockExchange.Text = FillModeCombobox(Utility.CheckNull(Rows(0)("STOCKEXCHANGEID"), "0"))
                            intShareAppId = Utility.CheckNull(Rows(0)("SHAREAPPID"), "-1")

                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks every CurrencyMst row that matches ModeId and keeps the label of the last one. With no
    ''' dataset, no table, no rows or no match, nothing is assigned and the function returns
    ''' Nothing.
    ''' </summary>
    Private Function FillModeCombobox(ByVal ModeId As Integer) As String
        If Not (Me.dsStockExchange Is Nothing) Then
            If Not (Me.dsStockExchange.Tables("CurrencyMst") Is Nothing) Then
                If Me.dsStockExchange.Tables("CurrencyMst").Rows.Count > 0 Then
                    Dim Rows() As DataRow
                    Rows = Me.dsStockExchange.Tables("CurrencyMst").Select("STOCKEXCHANGEID=" & ModeId)
                    For ctr As Integer = 0 To Rows.Length - 1
                        Dim dr As DataRow = Rows(ctr)
                        FillModeCombobox = UtilHelper.ReadUnicodeUTF8(dr("STOCKEXCHANGE"))
                    Next
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns MODEOFSHAREHELD for the first row whose ModeOfShareheldId matches, or an empty
    ''' string when the dataset, the table or a match is missing; for id 4 the filter is
    ''' "ModeOfShareheldId=4".
    ''' </summary>
    Private Function Fill_cmb_AllotmentList(ByVal ModeofShareheldId As Integer) As String
        Dim Rows() As DataRow
        Fill_cmb_AllotmentList = ""
        If Not (Me.dsModeOfShareheld Is Nothing) Then
            If Not (Me.dsModeOfShareheld.Tables("ModeOfShareheld") Is Nothing) Then
                Rows = Me.dsModeOfShareheld.Tables("ModeOfShareheld").Select("ModeOfShareheldId=" & ModeofShareheldId)
                If Rows.Length > 0 Then
                    Fill_cmb_AllotmentList = Utility.CheckNull(Rows(0)("MODEOFSHAREHELD"), "")
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Turns a stored input-type code into the label used in Fill_cmb_Modeofshareheld: "03" gives
    ''' "Physical", "01" gives "NSDL", and any other code gives an empty string.
    ''' </summary>
    Private Function ReadModecombo(ByVal _mode As String) As String

        ReadModecombo = ""

        Select Case _mode
            Case ""
                ReadModecombo = ""
            Case "03"
                ReadModecombo = "Physical"
            Case "01"
                ReadModecombo = "NSDL"
        End Select

    End Function

    ''' <summary>
    ''' Rebuilds cmbAllotmentList each time the category selection changes. Items and ItemData are
    ''' cleared and appended in step, so index n of each describes the same entry, with the
    ''' placeholder at 0 carrying data "0".
    ''' </summary>
    Private Sub Fill_cmb_ModeDetails() Handles cmbCategoryIndian.SelectedIndexChanged, __n8d7f7d4d96368539325e532f.SelectedIndexChanged
        cmbAllotmentList.Items.Clear()
        cmbAllotmentList.ItemData.Clear()
        Dim intBlank As Integer = Me.cmbAllotmentList.Items.Add("--Select--")
        Me.cmbAllotmentList.ItemData.Add("0")
        If Not (Me.dsModeOfShareheld Is Nothing) Then
            If Not (Me.dsModeOfShareheld.Tables("ModeOfShareheld") Is Nothing) Then
                For Each fundSolRow As DataRow In Me.dsModeOfShareheld.Tables("ModeOfShareheld").Rows
                    ' The label goes through ReadUnicodeUTF8, while ItemData receives the raw
                    ' MODEOFSHAREHELDID value from the row.
                    Me.cmbAllotmentList.Items.Add(Utility.ReadUnicodeUTF8(fundSolRow("MODEOFSHAREHELD")))
                    Dim cmbIns As Integer = Me.cmbAllotmentList.ItemData.Add(fundSolRow("MODEOFSHAREHELDID"))
                Next
            End If
        End If
        ' Resetting to the placeholder drops any earlier choice, including text set by
        ' gridMaster_RowColChange, whenever the category changes later.
        cmbAllotmentList.SelectedIndex = 0
    End Sub
    'Mode of shareheld
    '--------------------------------------------------------------------------------------------------'
    Public Sub Fill_cmb_Modeofshareheld()
        ' Builds the fixed mode list with paired Items and ItemData additions, so index 0 is the
        ' placeholder with "", index 1 is Physical with "03" and index 2 is NSDL with "01".
        cmbModeDetails.Items.Clear()
        cmbModeDetails.ItemData.Clear()
        Dim AddBlank As Integer = cmbModeDetails.Items.Add("--Select--")
        cmbModeDetails.ItemData.Add("")
        Dim Physical As Integer = cmbModeDetails.Items.Add("Physical")
        Dim PhysicalId As Integer = cmbModeDetails.ItemData.Add("03")
        Dim NSDL As Integer = cmbModeDetails.Items.Add("NSDL")
        Dim NSDLId As Integer = cmbModeDetails.ItemData.Add("01")
    End Sub

    ''' <summary>
    ''' Runs on every rbMode change, whether the button becomes checked or unchecked, and creates a
    ''' fresh dictionary each time, so the Add calls never meet a duplicate key.
    ''' </summary>
    Private Sub subfilldictionary() Handles rbMode.CheckedChanged
        dicModeOfShareheld = New System.Collections.Generic.Dictionary(Of String, String)()

        dicModeOfShareheld.Add("", "--Select--")
        dicModeOfShareheld.Add("03", "Physical")
        dicModeOfShareheld.Add("01", "NSDL")
    End Sub

    ''' <summary>
    ''' Runs on every RBS1 change. Calling subfilldictionary first ensures the dictionary exists
    ''' even if rbMode has never changed, and then each pair adds its label to Items and its code to
    ''' ItemData.
    ''' </summary>
    Private Sub FillModeDetailsFromDictionary() Handles RBS1.CheckedChanged
        If cmbModeDetails.Items.Count > 0 Then
            cmbModeDetails.Items.Clear()
        End If
        subfilldictionary()
        For Each kv As KeyValuePair(Of String, String) In dicModeOfShareheld
            Dim intItem As Integer = cmbModeDetails.Items.Add(kv.Value)
            Dim intData As Integer = cmbModeDetails.ItemData.Add(kv.Key)
        Next
    End Sub

    ''' <summary>
    ''' Fills the category list with a placeholder carrying "" and seventeen entries whose codes run
    ''' from "0801" to "0817"; each label shares its index with its code, so index 11 is Category 11
    ''' with "0811", the code subbyback tests for.
    ''' </summary>
    Public Sub Fill_cmb_CategoryIndian()

        cmbCategoryIndian.Items.Clear()
        cmbCategoryIndian.ItemData.Clear()

        cmbCategoryIndian.Items.Add("--Select--")
        cmbCategoryIndian.ItemData.Add("")

        Dim Cat1 As Integer = cmbCategoryIndian.Items.Add("Category 1")
        cmbCategoryIndian.ItemData.Add("0801")

        cmbCategoryIndian.Items.Add("Category 2")
        Dim Cat2Id As Integer = cmbCategoryIndian.ItemData.Add("0802")

        cmbCategoryIndian.Items.Add("Category 3")
        Dim Cat3Id As Integer = cmbCategoryIndian.ItemData.Add("0803")

        Dim Cat4 As Integer = cmbCategoryIndian.Items.Add("Category 4")
        Dim Cat4Id As Integer = cmbCategoryIndian.ItemData.Add("0804")

        Dim Cat5 As Integer = cmbCategoryIndian.Items.Add("Category 5")
        Dim Cat5Id As Integer = cmbCategoryIndian.ItemData.Add("0805")

        Dim Cat6 As Integer = cmbCategoryIndian.Items.Add("Category 6")
        cmbCategoryIndian.ItemData.Add("0806")

        Dim Cat7 As Integer = cmbCategoryIndian.Items.Add("Category 7")
        Dim Cat7Id As Integer = cmbCategoryIndian.ItemData.Add("0807")

        Dim Cat8 As Integer = cmbCategoryIndian.Items.Add("Category 8")
        Dim Cat8Id As Integer = cmbCategoryIndian.ItemData.Add("0808")

        Dim Cat9 As Integer = cmbCategoryIndian.Items.Add("Category 9")
        Dim Cat9Id As Integer = cmbCategoryIndian.ItemData.Add("0809")

        Dim Cat10 As Integer = cmbCategoryIndian.Items.Add("Category 10")
        cmbCategoryIndian.ItemData.Add("0810")

        Dim Cat11 As Integer = cmbCategoryIndian.Items.Add("Category 11")
        cmbCategoryIndian.ItemData.Add("0811")

        Dim Cat12 As Integer = cmbCategoryIndian.Items.Add("Category 12")
        Dim Cat12Id As Integer = cmbCategoryIndian.ItemData.Add("0812")

        Dim Cat13 As Integer = cmbCategoryIndian.Items.Add("Category 13")
        Dim Cat13Id As Integer = cmbCategoryIndian.ItemData.Add("0813")

        Dim Cat14 As Integer = cmbCategoryIndian.Items.Add("Category 14")
        Dim Cat14Id As Integer = cmbCategoryIndian.ItemData.Add("0814")

        cmbCategoryIndian.Items.Add("Category 15")
        cmbCategoryIndian.ItemData.Add("0815")

        cmbCategoryIndian.Items.Add("Category 16")
        Dim Cat16Id As Integer = cmbCategoryIndian.ItemData.Add("0816")

        Dim Cat17 As Integer = cmbCategoryIndian.Items.Add("Category 17")
        cmbCategoryIndian.ItemData.Add("0817")
    End Sub

    ''' <summary>
    ''' Converts only the category codes listed here back to labels; any other code, for example
    ''' "0805", and the empty string both give an empty string.
    ''' </summary>
    Private Function subDtls(ByVal _cms As String) As String

        subDtls = ""

        Select Case _cms
            Case ""
                subDtls = ""
            Case "0811"
                subDtls = "Category 11"
            Case "0810"
                subDtls = "Category 10"
            Case "0803"
                subDtls = "Category 3"
            Case "0815"
                subDtls = "Category 15"
            Case "0802"
                subDtls = "Category 2"
            Case "0801"
                subDtls = "Category 1"
            Case "0818"
                subDtls = "Category 18"
            Case "0817"
                subDtls = "Category 17"
        End Select

    End Function

    ''' <summary>
    ''' Runs on key presses in the search box and on column clicks in the list. It reads the code at
    ''' the current category index: "0811" checks RBS2 and clears rbCategoryOther, any other real
    ''' choice does the reverse, and the placeholder at index 0 leaves both buttons alone.
    ''' </summary>
    Private Sub subbyback(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShareApplicationSearch.KeyDown, lvwShareApplication.ColumnClick

        If cmbCategoryIndian.SelectedIndex > 0 Then

            ' ItemData is indexed by SelectedIndex, which relies on Fill_cmb_CategoryIndian having
            ' added labels and codes in matching order.
            If cmbCategoryIndian.ItemData(cmbCategoryIndian.SelectedIndex) = "0811" Then

                RBS2.Checked = True
                rbCategoryOther.Checked = False
            Else
                RBS2.Checked = False
                rbCategoryOther.Checked = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs on every rbAllotment change and rebuilds cmbBack: a placeholder with "0" followed by
    ''' five buy-back types, each label sharing its index with its code.
    ''' </summary>
    Private Sub fill_BBack() Handles rbAllotment.CheckedChanged

        Me.cmbBack.Items.Clear()

        Me.cmbBack.ItemData.Clear()

        Dim BackBlank As Integer = Me.cmbBack.Items.Add("--Select--")
        Dim BackBlankId As Integer = Me.cmbBack.ItemData.Add("0")

        Dim Back1 As Integer = Me.cmbBack.Items.Add("Type 1")
        Dim Back1Id As Integer = Me.cmbBack.ItemData.Add("1001")

        Dim Back2 As Integer = Me.cmbBack.Items.Add("Type 2")
        Me.cmbBack.ItemData.Add("1201")

        Dim Back3 As Integer = Me.cmbBack.Items.Add("Type 3")
        Dim Back3Id As Integer = Me.cmbBack.ItemData.Add("1202")

        Dim Back4 As Integer = Me.cmbBack.Items.Add("Type 4")
        Dim Back4Id As Integer = Me.cmbBack.ItemData.Add("1011")

        Me.cmbBack.Items.Add("Type 5")
        Dim Back5Id As Integer = Me.cmbBack.ItemData.Add("1021")

    End Sub
    'Buy-Back Code
    '-------------------------------------------------------------------------------------------------------'
    Private Function subBack(ByVal _col As String) As String

        ' Reverses the fill_BBack pairs. The input is trimmed first, so " 1001 " still gives "Type
        ' 1", while "0" and unknown codes give an empty string, and a Nothing argument would throw
        ' when Trim is called.
        subBack = ""

        Select Case _col.Trim()
            Case "1001"
                subBack = "Type 1"
            Case "1201"
                subBack = "Type 2"
            Case "1202"
                subBack = "Type 3"
            Case "1011"
                subBack = "Type 4"
            Case "1021"
                subBack = "Type 5"
        End Select

    End Function

End Class
