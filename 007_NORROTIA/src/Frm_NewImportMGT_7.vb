Imports BKLib
Imports W23ACBLL
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Xml

''' <summary>
''' Imports a parsed annual-return XML into the company's records for one financial year, one
''' section for each grid row the user ticks. A caller must first pass the company id, year and
''' loaded XmlDocument through SendOption. SendOption also caches the director list and the
''' tag-mapping dataset, and clears any stored FormMGT-7 data for that year. Save clears that data
''' again and then walks the ticked rows, each running a fixed set of import routines. Each routine
''' finds a tag with GetElementsByTagName, queues every child row on a business object through its
''' Add method, then writes the batch with one Insert or InsertMGT call. The routines share the
''' year, company id, XML and exception object held in fields, and htdircessed carries cessation
''' dates from the FII section to the Other section, so FII must run before Other for those dates to
''' be used.
''' </summary>
Public Class Frm_NewImportMGT_7
    ''' <summary>
    ''' Section names shown in the grid. DefineRowFromGrid appends to this list, so each name's row
    ''' index follows the order of adding: Directors 0, Shares 1, FII 2, Other 3.
    ''' </summary>
    Dim liAval As ArrayList = New ArrayList
    Dim compIdv As String
    ''' <summary>
    ''' Company key passed to every Insert and InsertMGT call and to the director and general-info
    ''' lookups; only SendOption sets it.
    ''' </summary>
    Dim compId As Integer

    ''' <summary>
    ''' The filing being imported. Every read in this class goes through GetElementsByTagName on it,
    ''' so for single values only the first element with a given tag name is ever used.
    ''' </summary>
    Dim xmlDoc1 As Xml.XmlDocument
    ''' <summary>
    ''' Shared by several import routines; each one creates a new MGT7 before filling it, so rows
    ''' queued by one routine never go into another routine's Insert.
    ''' </summary>
    Dim objFormMGT7 As W23ACBLL.MGT7
    ''' <summary>
    ''' Error holder handed to each Insert or InsertMGT; most routines take a fresh one before they
    ''' start queuing rows.
    ''' </summary>
    Dim objBrasatiaExp As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Result of GetDataFormMGT17; only the row count of its FormMGT-7 table is used, to decide
    ''' whether to delete.
    ''' </summary>
    Dim dsDatamgt7 As DataSet
    ''' <summary>
    ''' Financial year from the caller. Most records store it as is, but ImportSecurities stamps
    ''' fyear - 1 on its child entities.
    ''' </summary>
    Dim fyear As Integer
    ''' <summary>
    ''' General-info business object, recreated by each routine that writes through InsertMGT.
    ''' </summary>
    Dim objgeneral As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Additional-details business object used by ImportOther and by each remuneration section;
    ''' each of them creates its own before adding rows.
    ''' </summary>
    Dim objaddition As W23ACBLL.FormMGtAdditional_BLL
    ''' <summary>
    ''' Mapping rows from GetData_Import_FormMGT7New. Its table Cellname_Target links each stored
    ''' element code (CommanF) to the XML tag named in Value, grouped by TypeofValue and switched on
    ''' by AddRemove values 1 or 3.
    ''' </summary>
    Dim dsPassData As DataSet
    Dim dsGenralInfo As DataSet
    ''' <summary>
    ''' Director list for the company. Get_DirctorId and Get_DirctorIdByName scan its first table to
    ''' turn XML keys into director ids, returning 0 when nothing matches.
    ''' </summary>
    Dim dsGenralGIM As DataSet
    Dim objDir As W23ACBLL.DirectorMaster
    ''' <summary>
    ''' Message for the caller, set only after a Save has run through all the ticked sections.
    ''' </summary>
    Public msg1 As String = ""
    ''' <summary>
    ''' Keys accepted by ImportOther: a KMP row is imported only when its Cellname_m1h1 text is a
    ''' key here.
    ''' </summary>
    Dim htDin As New Hashtable
    ''' <summary>
    ''' Maps a director key taken from a remuneration row's Cellname_d1 to the name passed to
    ''' Get_DirctorIdByName. Only keys present here produce remuneration or cessation records.
    ''' </summary>
    Dim htdir As New Hashtable
    ''' <summary>
    ''' Cessation dates with slashes removed, keyed like htDin. ImportOther fills it, and
    ''' ImportAdditional_Details_new drains it, removing each key once the date is attached to a
    ''' remuneration row.
    ''' </summary>
    Dim htdircessed As New Hashtable

    ''' <summary>
    ''' Must be called before the form is used, because the import routines read compId, fyear and
    ''' xmlDoc1 and the datasets loaded here. All three fields are set first because the loaders
    ''' below take compId and fyear from them.
    ''' </summary>
    Public Sub SendOption(ByVal compId As Integer, ByVal _fyear1 As Integer, ByVal xmldoc1 As System.Xml.XmlDocument)
        Me.compId = compId
        Me.fyear = _fyear1
        Me.xmlDoc1 = xmldoc1
        INI_DirMaster()
        FillControlsFormAuth()
        ' Clears stored FormMGT-7 data for the year as soon as the filing is handed over;
        ' btn_Save_Click clears it again before importing.
        DeletePEGetDatamgt7()
    End Sub

    ''' <summary>
    ''' Adds one grid row per entry in liAval and puts the section name in Cells(1). Cells(0) is the
    ''' tick box that FillDataValidateCompany reads, and the hidden DocumentPath column stays empty.
    ''' </summary>
    Private Sub DefineRowFromGrid()
        liAval.Add("Directors")
        liAval.Add("Shares")
        liAval.Add("FII")
        liAval.Add("Other")
        For a As Integer = 0 To liAval.Count - 1
            gdv_Import.Rows.Add()
            ' Row index a matches the list index because the grid starts empty and users cannot
            ' add rows.
            gdv_Import.Rows(a).Cells(1).Value = liAval(a)
        Next
    End Sub

    ''' <summary>
    ''' Walks the rows in grid order and runs the routines tied to each ticked name; the name in
    ''' Cells(1) must match the literal exactly. A tick box that was never touched holds Nothing,
    ''' which does not equal True here, so that row is skipped. FII comes before Other in the grid,
    ''' so ImportOther has filled htdircessed before ImportAdditional_Details_new reads it.
    ''' </summary>
    Private Sub FillDataValidateCompany()
        For Each r1 As DataGridViewRow In gdv_Import.Rows
            ' Directors imports both the directors' share-holding rows and the per-class share
            ' rows; ImportSecurities stores its child entities against fyear - 1.
            If r1.Cells(0).Value = True And r1.Cells(1).Value = "Directors" Then
                ImportDirectors_Det()
                ImportSecurities()
            ElseIf r1.Cells(0).Value = True And r1.Cells(1).Value = "Shares" Then
                ' ImportSecurites, spelled differently, reads another tag, Cellname_y7001:g8001,
                ' into the securities records.
                ImportSecurites()
            ElseIf r1.Cells(0).Value = True And r1.Cells(1).Value = "FII" Then
                ' Order inside FII: general-info and FormMGT-7 fields from the mapping table, then
                ' investor details, stock exchanges, KMP rows (which also record cessation dates),
                ' and principal business activities.
                ImportGetDatagmt7()
                ImportFIIDetails_v3()
                ImportNameStockEx()
                ImportOther()
                ImportHolding_Comp()
            ElseIf r1.Cells(0).Value = True And r1.Cells(1).Value = "Other" Then

                ' readFileValue returns "" when the tag is missing and Val("") is 0, so holding
                ' companies are imported only when this count is present and positive.
                If Val(readFileValue("y1:g12043")) > 0 Then
                    ImportHolding()
                End If

                ImportMembers_Meeting()

                ' Penalty and compounding details are skipped when their cell says NA. A missing
                ' cell reads as "" and still lets the routine run, and the routine then checks for
                ' its own tag.
                If readFileValue("y13:g4029") <> "NA" Then
                    ImportPenality()
                End If
                If readFileValue("y13:g4032") <> "NA" Then
                    ImportCompounding()
                End If
                ' Runs last in this branch, so it can also emit cessation-only rows for dates that
                ' ImportOther stored but that no remuneration row used.
                ImportAdditional_Details_new()
            End If
        Next

        ' Close only asks the form to close; the handler keeps running, so msg1 is still set and
        ' the caller can read it afterwards.
        Me.Close()
        msg1 = "Please Validate from Certification"

    End Sub

    ''' <summary>
    ''' Loads the company's directors once per SendOption and then drops the DirectorMaster; later
    ''' lookups use only the cached dataset.
    ''' </summary>
    Private Sub INI_DirMaster()
        objDir = New DirectorMaster
        dsGenralGIM = objDir.GetDirectorList(compId)
        objDir = Nothing
    End Sub

    Private Sub Frm_NewImportMGT_7_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' lbl_cin sits beside the Upload on caption and shows the current date and time.
        lbl_cin.Text = clsCFX.NowDateTime()
        ' + binds tighter than &, so a current year of 2023 gives 2023-2024. The label uses
        ' clsCFX's current year, not the fyear passed to SendOption.
        lbl_fyear.Text = clsCFX.getCurrentFy & "-" & clsCFX.getCurrentFy + 1
        DefineRowFromGrid()
    End Sub

    Private Sub gdv_Import_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gdv_Import.DataError
        ' Handling this event keeps the grid from showing its default error dialog for a bad cell
        ' value.
        e.Cancel = False
    End Sub

    Private Sub gdv_Import_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdv_Import.CurrentCellDirtyStateChanged
        ' Commits a tick as soon as the check box changes, so Cells(0).Value already holds a
        ' Boolean when Save reads it, even if the cell still has focus.
        If gdv_Import.IsCurrentCellDirty Then
            gdv_Import.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored FormMGT-7 data for fyear and calls deleteGetDataFormMGT17 only when that
    ''' table exists and has rows, so an empty year triggers no delete. It leaves objBrasatiaExp set
    ''' to a fresh object, which ImportGetDatagmt7 later passes on without making its own.
    ''' </summary>
    Private Sub DeletePEGetDatamgt7()
        objFormMGT7 = New W23ACBLL.MGT7
        objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
        dsDatamgt7 = objFormMGT7.GetDataFormMGT17(fyear, objBrasatiaExp, clsCFX.ConnectionString)

        If dsDatamgt7 IsNot Nothing Then
            If dsDatamgt7.Tables("FormMGT-7") IsNot Nothing Then
                If dsDatamgt7.Tables("FormMGT-7").Rows.Count > 0 Then
                    Dim bval As Boolean = objFormMGT7.deleteGetDataFormMGT17(fyear, objBrasatiaExp, clsCFX.ConnectionString)
                End If
            End If
        End If

        objFormMGT7 = Nothing
    End Sub

    ''' <summary>
    ''' Imports directors' holdings only when the count in y1:g5016 is above zero. Each child of the
    ''' first Cellname_y1:g7001 element is one director row; its cells become child entities,
    ''' AddMasterShareDetailsFormMGT7 queues the row, and one Insert writes all rows. No Insert
    ''' happens when the tag is missing or has no children.
    ''' </summary>
    Private Sub ImportDirectors_Det()
        If Val(readFileValue("y1:g5016")) > 0 Then
            Dim xn As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y1:g7001")
            If xn.Count > 0 Then
                If xn(0).ChildNodes.Count > 0 Then
                    objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
                    objFormMGT7 = New W23ACBLL.MGT7
                    For Each node1 As XmlNode In xn(0).ChildNodes
                        objFormMGT7.DataSharedetais_MGT_7.ClassName = "Directors"
                        objFormMGT7.DataSharedetais_MGT_7.Type = "Directors"
                        objFormMGT7.DataSharedetais_MGT_7.Fyear = fyear
                        ' Childs receives this row's entity list before the row is queued;
                        ' ClassName, Type and Fyear above are set again on each pass.
                        objFormMGT7.DataPEFormMGT7.Childs = ImportDirectors_Det(node1)
                        objFormMGT7.AddMasterShareDetailsFormMGT7()
                    Next
                    Dim bval As Boolean = objFormMGT7.Insert(objBrasatiaExp, compId)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one entity for each cell present among Cellname_a1 to Cellname_l1, in that fixed
    ''' order. Absent cells add nothing, so a row holding only a1, c1 and d1 yields three entities
    ''' tagged with those names.
    ''' </summary>
    Private Function ImportDirectors_Det(ByVal val1 As XmlNode) As List(Of W23ACEntity.EntityBaseNew)
        Dim li As New List(Of W23ACEntity.EntityBaseNew)
        If val1("Cellname_a1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_a1", NVL(val1("Cellname_a1").InnerText)))
        End If
        If val1("Cellname_b1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_b1", NVL(val1("Cellname_b1").InnerText)))
        End If
        If val1("Cellname_c1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_c1", NVL(val1("Cellname_c1").InnerText)))
        End If
        If val1("Cellname_d1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_d1", NVL(val1("Cellname_d1").InnerText)))
        End If
        If val1("Cellname_e1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_e1", NVL(val1("Cellname_e1").InnerText)))
        End If
        If val1("Cellname_f1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_f1", NVL(val1("Cellname_f1").InnerText)))
        End If
        If val1("Cellname_g1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_g1", NVL(val1("Cellname_g1").InnerText)))
        End If
        If val1("Cellname_h1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_h1", NVL(val1("Cellname_h1").InnerText)))
        End If
        If val1("Cellname_i1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_i1", NVL(val1("Cellname_i1").InnerText)))
        End If
        If val1("Cellname_j1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_j1", NVL(val1("Cellname_j1").InnerText)))
        End If
        If val1("Cellname_k1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_k1", NVL(val1("Cellname_k1").InnerText)))
        End If
        If val1("Cellname_l1") IsNot Nothing Then
            li.Add(ImportDirectors_Det("Cellname_l1", NVL(val1("Cellname_l1").InnerText)))
        End If
        Return li
    End Function
    ''' <summary>
    ''' Returns the text of the first element named cellNo, passed through NVL, or "" when no
    ''' element has that name. It never returns Nothing, so callers test for "" or use Val to turn a
    ''' missing tag into 0.
    ''' </summary>
    Private Function readFileValue(ByVal cellNo As String) As String
        Dim value As String = ""
        Dim xn As XmlNodeList = xmlDoc1.GetElementsByTagName(cellNo)
        If xn.Count > 0 Then
            value = NVL(xn.Item(0).InnerText)
        End If
        Return value
    End Function
    ''' <summary>
    ''' Wraps one cell value as a new record with Id 0, tagged with its cell name, the import year
    ''' and the Directors flag.
    ''' </summary>
    Private Function ImportDirectors_Det(ByVal tagId As String, ByVal inputData As String) As W23ACEntity.FormMGT7
        Dim dspEntity As New W23ACEntity.FormMGT7
        dspEntity.Id = 0
        dspEntity.DataInput = inputData
        dspEntity.TagId = tagId
        dspEntity.Fyear = fyear
        dspEntity.FlagC1 = "Directors"
        Return dspEntity
    End Function

    ''' <summary>
    ''' Same shape as ImportDirectors_Det, but gated by y1:g6010 and reading Cellname_y1:g8001. Rows
    ''' keep ClassName Directors but take Type Shares.
    ''' </summary>
    Private Sub ImportSecurities()
        If Val(readFileValue("y1:g6010")) > 0 Then
            Dim xn As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y1:g8001")
            If xn.Count > 0 Then
                If xn(0).ChildNodes.Count > 0 Then
                    objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
                    objFormMGT7 = New W23ACBLL.MGT7
                    For Each node1 As XmlNode In xn(0).ChildNodes
                        objFormMGT7.DataSharedetais_MGT_7.ClassName = "Directors"
                        objFormMGT7.DataSharedetais_MGT_7.Type = "Shares"
                        objFormMGT7.DataSharedetais_MGT_7.Fyear = fyear
                        objFormMGT7.DataPEFormMGT7.Childs = ImportSecurities(node1)
                        objFormMGT7.AddMasterShareDetailsFormMGT7()
                    Next
                    objFormMGT7.Insert(objBrasatiaExp, compId)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collects cells a1 to l1 of one share row in fixed order, skipping any that are absent.
    ''' </summary>
    Private Function ImportSecurities(ByVal val1 As XmlNode) As List(Of W23ACEntity.EntityBaseNew)
        Dim li As New List(Of W23ACEntity.EntityBaseNew)
        If val1("Cellname_a1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_a1", NVL(val1("Cellname_a1").InnerText)))
        End If
        If val1("Cellname_b1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_b1", NVL(val1("Cellname_b1").InnerText)))
        End If
        If val1("Cellname_c1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_c1", NVL(val1("Cellname_c1").InnerText)))
        End If
        If val1("Cellname_d1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_d1", NVL(val1("Cellname_d1").InnerText)))
        End If
        If val1("Cellname_e1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_e1", NVL(val1("Cellname_e1").InnerText)))
        End If
        If val1("Cellname_f1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_f1", NVL(val1("Cellname_f1").InnerText)))
        End If
        If val1("Cellname_g1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_g1", NVL(val1("Cellname_g1").InnerText)))
        End If
        If val1("Cellname_h1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_h1", NVL(val1("Cellname_h1").InnerText)))
        End If
        If val1("Cellname_i1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_i1", NVL(val1("Cellname_i1").InnerText)))
        End If
        If val1("Cellname_j1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_j1", NVL(val1("Cellname_j1").InnerText)))
        End If
        If val1("Cellname_k1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_k1", NVL(val1("Cellname_k1").InnerText)))
        End If
        If val1("Cellname_l1") IsNot Nothing Then
            li.Add(ImportSecurities("Cellname_l1", NVL(val1("Cellname_l1").InnerText)))
        End If
        Return li
    End Function
    Private Function ImportSecurities(ByVal tagId As String, ByVal inputData As String) As W23ACEntity.FormMGT7
        Dim dspEntity As New W23ACEntity.FormMGT7
        dspEntity.Id = 0
        dspEntity.DataInput = inputData
        dspEntity.TagId = tagId
        ' Child entities here are stored against the previous year. With fyear 2024 each entity
        ' gets Fyear 2023, while the master row set in ImportSecurities gets 2024.
        dspEntity.Fyear = fyear - 1
        dspEntity.FlagC1 = "Shares"
        Return dspEntity
    End Function

    Private Sub ImportDebentureTransfers()
        Dim dbtransfer As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y10001:g11008")
        If dbtransfer.Count > 0 Then
            If dbtransfer(0).ChildNodes.Count > 0 Then
                objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
                objFormMGT7 = New W23ACBLL.MGT7
                For Each node1 As XmlNode In dbtransfer(0).ChildNodes
                    If node1("Cellname_d1") IsNot Nothing Then
                        If node1("Cellname_d1").InnerText = "" = False Then
                            objFormMGT7.DataDebentureTransfer.Regdate = NVL(node1("Cellname_d1").InnerText).Replace("/", "")
                        End If
                    End If
                    If node1("Cellname_e1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.FlagC1 = NVL(node1("Cellname_e1").InnerText)
                    End If
                    If (objFormMGT7.DataDebentureTransfer.FlagC1 = "Debentures") = True Then
                        objFormMGT7.DataDebentureTransfer.TransferType = "Debentures"
                    ElseIf (objFormMGT7.DataDebentureTransfer.FlagC1 = "Share Warrants") = True Then
                        objFormMGT7.DataDebentureTransfer.TransferType = "ShareWarrants"
                    ElseIf (objFormMGT7.DataDebentureTransfer.FlagC1 = "Equity Shares") = True Then
                        objFormMGT7.DataDebentureTransfer.TransferType = "EquityShares"
                    ElseIf (objFormMGT7.DataDebentureTransfer.FlagC1 = "Preference Shares") = True Then
                        objFormMGT7.DataDebentureTransfer.TransferType = "PreferenceShares"
                    End If
                    If node1("Cellname_f1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.Numofshare = NVL(node1("Cellname_f1").InnerText)
                    End If
                    If node1("Cellname_g1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.Amount = NVL(node1("Cellname_g1").InnerText)
                    End If
                    If node1("Cellname_h1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.LedgerfolioTransferor = NVL(node1("Cellname_h1").InnerText)
                    End If
                    If node1("Cellname_i1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.TranferoeLName = NVL(node1("Cellname_i1").InnerText)
                    End If
                    If node1("Cellname_j1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.TranferoeFName = NVL(node1("Cellname_j1").InnerText)
                    End If
                    If node1("Cellname_k1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.TranferoeMName = NVL(node1("Cellname_k1").InnerText)
                    End If
                    If node1("Cellname_l1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.TransfereeFName = NVL(node1("Cellname_l1").InnerText)
                    End If
                    If node1("Cellname_m1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.TransfereeMName = NVL(node1("Cellname_m1").InnerText)
                    End If
                    If node1("Cellname_n1") IsNot Nothing Then
                        objFormMGT7.DataDebentureTransfer.TransfereeLName = NVL(node1("Cellname_n1").InnerText)
                    End If

                    objFormMGT7.DataDebentureTransfer.FlagN1 = fyear - 1
                    objFormMGT7.AddDebentureTransfer()
                Next
                Dim bval As Boolean = objFormMGT7.Insert(objBrasatiaExp, compId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports securities from the first Cellname_y7001:g8001 element; iterating the node itself
    ''' walks its child nodes. Only children that carry Cellname_e1, the type, become records.
    ''' Numeric cells go through Val, which keeps the leading number and gives 0 for text: "1500.50"
    ''' becomes 1500.5, "1,500" becomes 1 and "abc" becomes 0.
    ''' </summary>
    Private Sub ImportSecurites()
        Dim XN As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y7001:g8001")
        If XN.Count > 0 Then
            If XN(0).ChildNodes.Count > 0 Then
                objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
                objFormMGT7 = New W23ACBLL.MGT7
                For Each node1 As XmlNode In XN(0)
                    If node1("Cellname_e1") IsNot Nothing Then
                        objFormMGT7.DataSecuDetailMGT7.Fyear = fyear
                        objFormMGT7.DataSecuDetailMGT7.Type = NVL(node1("Cellname_e1").InnerText)
                        If node1("Cellname_f1") IsNot Nothing Then
                            objFormMGT7.DataSecuDetailMGT7.SecurityNumber = Val(node1("Cellname_f1").InnerText)
                        End If
                        If node1("Cellname_g1") IsNot Nothing Then
                            objFormMGT7.DataSecuDetailMGT7.NominalValue = Val(node1("Cellname_g1").InnerText)
                        End If
                        If node1("Cellname_h1") IsNot Nothing Then
                            objFormMGT7.DataSecuDetailMGT7.TotNominalValue = Val(node1("Cellname_h1").InnerText)
                        End If
                        If node1("Cellname_i1") IsNot Nothing Then
                            objFormMGT7.DataSecuDetailMGT7.PaidUpvalue = Val(node1("Cellname_i1").InnerText)
                        End If
                        If node1("Cellname_j1") IsNot Nothing Then
                            objFormMGT7.DataSecuDetailMGT7.TotpaidUpvalue = Val(node1("Cellname_j1").InnerText)
                        End If
                        objFormMGT7.AddDataSecurites()
                    End If
                Next
                ' One Insert writes all queued rows, and it runs even when no child had
                ' Cellname_e1.
                objFormMGT7.Insert(objBrasatiaExp, compId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies single-valued fields named in the mapping table into two stores, and does nothing
    ''' when dsPassData or its table is missing. First pass: if any FII mapping rows exist, every
    ''' FII row with AddRemove 1 or 3 becomes a general-info record, with the value read from the
    ''' XML tag named in Value. Second pass: if any FIISIDetails rows exist, the FormMGT-7 rows with
    ''' AddRemove 1 or 3 become FormMGT-7 records in the same way.
    ''' </summary>
    Private Sub ImportGetDatagmt7()

        Dim cntr As Integer = 4004001
        If dsPassData IsNot Nothing Then
            If dsPassData.Tables("Cellname_Target") IsNot Nothing Then
                ' This select only tests that FII rows exist; the loop below selects the whole
                ' table again and filters row by row.
                Dim dr() As DataRow = dsPassData.Tables("Cellname_Target").Select("TypeofValue='FII'", "CommanF asc")
                If dr.Length() > 0 Then
                    objgeneral = New W23ACBLL.GeneralInfo_BLL
                    ' Rows are walked in ascending CommanF order, so records are added in code
                    ' order.
                    For Each dr2 As DataRow In dsPassData.Tables("Cellname_Target").Select("", "CommanF asc")
                        If (DefaultValue(dr2("TypeofValue"), "String") = "FII") And ((DefaultValue(dr2("AddRemove"), "Integer") = 1) Or (DefaultValue(dr2("AddRemove"), "Integer") = 3)) Then

                            ' Code 4004002 is read with its slashes removed, so 31/03/2024 becomes
                            ' 31032024.
                            If CDbl(NVL(dr2("CommanF"))) = 4004002 Then
                                objgeneral.Data_GeneralInfo.Data = ImportGetDatagmt7(NVL(dr2("Value")))
                            ElseIf CDbl(NVL(dr2("CommanF"))) = 4004010 Then
                                ' Code 4004010 turns an answer into a number: Yes 1, No 2, NA 3,
                                ' and anything else, including a missing tag, 4. Matching is exact
                                ' and case-sensitive, so "yes" gives 4.
                                If readFileValue(NVL(dr2("Value"))) = "Yes" Then
                                    objgeneral.Data_GeneralInfo.Data = 1
                                ElseIf readFileValue(NVL(dr2("Value"))) = "No" Then
                                    objgeneral.Data_GeneralInfo.Data = 2
                                ElseIf readFileValue(NVL(dr2("Value"))) = "NA" Then
                                    objgeneral.Data_GeneralInfo.Data = 3
                                Else
                                    objgeneral.Data_GeneralInfo.Data = 4
                                End If
                            Else
                                ' Other codes store the tag's text as is, or "" when the tag is
                                ' absent.
                                objgeneral.Data_GeneralInfo.Data = readFileValue(NVL(dr2("Value")))
                            End If

                            ' The element name stored is the CommanF code itself, not the XML tag.
                            objgeneral.Data_GeneralInfo.Elementname = NVL(dr2("CommanF"))
                            objgeneral.Data_GeneralInfo.Fyear = fyear
                            objgeneral.Data_GeneralInfo.FlagC1 = "FII"
                            objgeneral.AddGeneralInfo()
                            cntr += 1
                        End If
                    Next

                    If cntr > 4004001 Then
                        Dim bval As Boolean = objgeneral.InsertMGT(compId, objBrasatiaExp)
                    End If

                End If

                cntr = 4001001

                ' The existence test looks for FIISIDetails, but the loop below keeps FormMGT-7
                ' rows, so FIISIDetails rows must be present for any FormMGT-7 field to be
                ' imported.
                Dim dr1() As DataRow = dsPassData.Tables("Cellname_Target").Select("TypeofValue='FIISIDetails'", "CommanF asc")
                If dr1.Length() > 0 Then
                    objFormMGT7 = New W23ACBLL.MGT7

                    For Each dr2 As DataRow In dsPassData.Tables("Cellname_Target").Select("", "CommanF asc")
                        If (DefaultValue(dr2("TypeofValue"), "String") = "FormMGT-7") And ((DefaultValue(dr2("AddRemove"), "Integer") = 1) Or (DefaultValue(dr2("AddRemove"), "Integer") = 3)) Then

                            ' Same special codes as the first pass, in the 4001 range: 4001002 is
                            ' stored without slashes and 4001010 as 1 to 4.
                            If CDbl(NVL(dr2("CommanF"))) = 4001002 Then
                                objFormMGT7.DataFormMGT7.DataInput = ImportGetDatagmt7(NVL(dr2("Value")))

                            ElseIf CDbl(NVL(dr2("CommanF"))) = 4001010 Then
                                If readFileValue(NVL(dr2("Value"))) = "Yes" Then
                                    objFormMGT7.DataFormMGT7.DataInput = 1
                                ElseIf readFileValue(NVL(dr2("Value"))) = "No" Then
                                    objFormMGT7.DataFormMGT7.DataInput = 2
                                ElseIf readFileValue(NVL(dr2("Value"))) = "NA" Then
                                    objFormMGT7.DataFormMGT7.DataInput = 3
                                Else
                                    objFormMGT7.DataFormMGT7.DataInput = 4
                                End If


                            Else
                                objFormMGT7.DataFormMGT7.DataInput = readFileValue(NVL(dr2("Value")))
                            End If

                            ' TagId holds the CommanF code, not the XML tag that supplied the
                            ' value.
                            objFormMGT7.DataFormMGT7.TagId = NVL(dr2("CommanF"))
                            objFormMGT7.DataFormMGT7.Fyear = fyear
                            objFormMGT7.AddDataFormMGT7()
                            cntr += 1
                        End If
                    Next
                    If cntr > 4001001 Then
                        ' Passes the objBrasatiaExp left by the last routine that set it; this
                        ' method creates none.
                        objFormMGT7.Insert(objBrasatiaExp, compId)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the tag-mapping dataset for fyear, then the company's stored general data for that
    ''' year into dsGenralInfo.
    ''' </summary>
    Private Sub FillControlsFormAuth()
        Dim objbokofAcc As W23ACBLL.CompanyMaster = New W23ACBLL.CompanyMaster
        dsPassData = objbokofAcc.GetData_Import_FormMGT7New(fyear)
        objbokofAcc = Nothing

        Dim objGencompany As W23ACBLL.XMLdata_BLL = New W23ACBLL.XMLdata_BLL
        dsGenralInfo = objGencompany.GetData_FormMGT7_Gen(fyear, compId)
        objGencompany = Nothing
    End Sub
    ''' <summary>
    ''' Works like readFileValue but also strips every slash, turning 31/03/2024 into 31032024;
    ''' returns "" when the tag is absent.
    ''' </summary>
    Private Function ImportGetDatagmt7(ByVal tagId As String) As String
        Dim dspEntity As String = ""
        Dim xn As XmlNodeList = xmlDoc1.GetElementsByTagName(tagId)
        If xn.Count > 0 Then
            dspEntity = NVL(xn.Item(0).InnerText).Replace("/", "")
        End If
        Return dspEntity
    End Function
    ''' <summary>
    ''' Imports foreign investor rows from the first Cellname_y13:g4046 element. Each child row sets
    ''' only the fields whose cells are present; the date, share count and percentage are set only
    ''' when non-blank, and the date loses its slashes. cntr1 counts queued rows, so Insert runs
    ''' only when at least one was added.
    ''' </summary>
    Private Sub ImportFIIDetails_v3()
        Dim xn As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y13:g4046")
        If xn.Count > 0 Then

            Dim cntr1 As Short = 0
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objFormMGT7 = New W23ACBLL.MGT7
            For Each node1 As XmlNode In xn(0).ChildNodes

                If xn(0).ChildNodes.Count > 0 Then

                    If node1("Cellname_a1") IsNot Nothing Then
                        objFormMGT7.DataFormMGT7_FIIdtl.Inve_Name = NVL(node1("Cellname_a1").InnerText)
                    End If

                    If node1("Cellname_b1") IsNot Nothing Then
                        objFormMGT7.DataFormMGT7_FIIdtl.Address = NVL(node1("Cellname_b1").InnerText)
                    End If

                    If node1("Cellname_d1") IsNot Nothing Then
                        If NVL(node1("Cellname_d1").InnerText).Trim.Length > 0 Then
                            objFormMGT7.DataFormMGT7_FIIdtl.DateOfIncrop = NVL(node1("Cellname_d1").InnerText).Replace("/", "")
                        End If
                    End If

                    If node1("Cellname_e1") IsNot Nothing Then
                        objFormMGT7.DataFormMGT7_FIIdtl.CountryofIncrop = NVL(node1("Cellname_e1").InnerText)
                    End If

                    If node1("Cellname_f1") IsNot Nothing Then
                        If NVL(node1("Cellname_f1").InnerText).Trim.Length > 0 Then
                            objFormMGT7.DataFormMGT7_FIIdtl.Noofshare = NVL(node1("Cellname_f1").InnerText)
                        End If
                    End If

                    If node1("Cellname_g1") IsNot Nothing Then
                        If (DefaultValue(node1("Cellname_g1").InnerText, "String") <> "") Then
                            objFormMGT7.DataFormMGT7_FIIdtl.Persentofshare = NVL(node1("Cellname_g1").InnerText)
                        End If
                    End If
                    objFormMGT7.DataFormMGT7_FIIdtl.Fyear = fyear
                    objFormMGT7.AddDataFormMGT7_FIIdtl()
                    cntr1 += 1
                End If
            Next

            If cntr1 > 0 Then
                Dim bval As Boolean = objFormMGT7.Insert(objBrasatiaExp, compId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when Cellname_a3 reads Yes. readFileValue returns "" rather than Nothing, so the
    ''' inner test always passes. The loop then always adds exactly three stock-exchange rows, from
    ''' b1/c1, b2/c2 and b3/c3, with "" for any cell not in the file.
    ''' </summary>
    Private Sub ImportNameStockEx()

        If readFileValue("Cellname_a3") = "Yes" Then
            Dim cntr As Integer = 1
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objgeneral = New W23ACBLL.GeneralInfo_BLL
            If readFileValue("Cellname_b" & cntr) IsNot Nothing Then
                cntr = 1
                Do
                    objgeneral.data_Tbl_detailsStock.Fyear = fyear
                    objgeneral.data_Tbl_detailsStock.StockName = readFileValue("Cellname_b" & cntr)
                    objgeneral.data_Tbl_detailsStock.Code = readFileValue("Cellname_c" & cntr)
                    objgeneral.AddStock()
                    cntr += 1
                Loop Until cntr > 3
                Dim Bva As Boolean = objgeneral.InsertMGT(compId, objBrasatiaExp)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports key managerial rows from Cellname_y5000:g7016 and records cessation dates for
    ''' ImportAdditional_Details_new. A child counts only when it has Cellname_i1h1; such a child is
    ''' read as also having m1h1 and n1h1. Its key is the trimmed Cellname_m1h1 text, and rows whose
    ''' key is not in htDin are dropped. One Insert writes all queued rows, even when there are
    ''' none.
    ''' </summary>
    Private Sub ImportOther()
        Dim dirData As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y5000:g7016")

        Dim dirKey As String
        If dirData.Count > 0 Then
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objaddition = New W23ACBLL.FormMGtAdditional_BLL
            Dim node1 As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y5000:g7016")

            ' Walks the children of the first matching element; dirData and node1 hold the same
            ' lookup.
            For Each nod As XmlNode In node1(0).ChildNodes
                If nod("Cellname_i1h1") IsNot Nothing Then
                    dirKey = NVL(nod("Cellname_m1h1").InnerText).Trim

                    If (htDin.Contains(dirKey) = True) Then

                        objaddition.DataKmp.Fyear = fyear

                        ' Resolves the key against the Pan column of the cached director list; the
                        ' result is 0 when no director matches.
                        objaddition.DataKmp.DirId = Get_DirctorId(dirKey)

                        objaddition.DataKmp.FlagC1 = NVL(nod("Cellname_n1h1").InnerText).Trim
                        objaddition.AddDataFormKMP()

                        If nod("Cellname_n5h1") IsNot Nothing Then
                            If NVL(nod("Cellname_n5h1").InnerText).Trim.Length > 0 Then
                                ' Only the first non-blank date per key is kept. 12/06/2024 is
                                ' stored as 12062024, and later rows with the same key do not
                                ' overwrite it.
                                If Not (htdircessed.Contains(dirKey)) Then

                                    htdircessed.Add(dirKey, NVL(nod("Cellname_n5h1").InnerText).Trim.Replace("/", ""))
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            Dim bval As Boolean = objaddition.Insert(objBrasatiaExp, compId)
        End If
    End Sub

    ''' <summary>
    ''' Scans the first table row by row, comparing each Pan to the trimmed key. The loop does not
    ''' stop at a match, so if two rows share a Pan the last one's Id is returned; with no match, or
    ''' no rows, the result is 0.
    ''' </summary>
    Private Function Get_DirctorId(ByVal DirId As String) As Long
        Dim dirId1 As Long = 0
        If dsGenralGIM IsNot Nothing Then
            If dsGenralGIM.Tables(0) IsNot Nothing Then
                For Each drow As DataRow In dsGenralGIM.Tables(0).Rows
                    If DefaultValue(drow("Pan"), "String") = DirId.Trim Then
                        dirId1 = DefaultValue(drow("Id"), "Integer")

                    End If

                Next
            End If

        End If
        Return dirId1
    End Function

    ''' <summary>
    ''' Compares the name, trimmed and lower-cased, with ConcatName of last, first and middle name,
    ''' also trimmed and lower-cased. Unlike Get_DirctorId, it returns the first matching Id and
    ''' stops; the result is 0 when nothing matches.
    ''' </summary>
    Private Function Get_DirctorIdByName(ByVal name As String) As Long
        Dim dirId As Long = 0
        If dsGenralGIM IsNot Nothing Then
            If dsGenralGIM.Tables(0) IsNot Nothing Then
                For Each drow As DataRow In dsGenralGIM.Tables(0).Rows
                    If ConcatName(DefaultValue(drow("L_name"), "String"), DefaultValue(drow("F_name"), "String"), DefaultValue(drow("M_name"), "String")).Trim.ToLower = name.Trim.ToLower Then
                        dirId = DefaultValue(drow("Id"), "Integer")
                        Exit For
                    End If
                Next
            End If

        End If
        Return dirId
    End Function

    ''' <summary>
    ''' Imports principal business activities when y1:g13006 is above zero. Children without
    ''' Cellname_a1 are skipped, turnover goes through Val, and one InsertMGT writes the batch.
    ''' </summary>
    Private Sub ImportHolding_Comp()
        If Val(readFileValue("y1:g13006")) > 0 Then
            Dim dirData As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y1:g13007")

            If dirData.Count > 0 Then
                If dirData(0).ChildNodes.Count > 0 Then
                    objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
                    objgeneral = New W23ACBLL.GeneralInfo_BLL

                    For Each node1 As XmlNode In dirData(0).ChildNodes
                        If node1("Cellname_a1") IsNot Nothing Then
                            objgeneral.data_Tbl_princpalBuss.Fyear = fyear
                            If node1("Cellname_a1") IsNot Nothing Then
                                objgeneral.data_Tbl_princpalBuss.MainActivityCode = NVL(node1("Cellname_b1").InnerText)
                            End If
                            If node1("Cellname_b1") IsNot Nothing Then
                                objgeneral.data_Tbl_princpalBuss.DescpritionCode = NVL(node1("Cellname_c1").InnerText)
                            End If
                            If node1("Cellname_d1") IsNot Nothing Then
                                objgeneral.data_Tbl_princpalBuss.TotalTurnover = Val(node1("Cellname_d1").InnerText)
                            End If
                            objgeneral.AddBusiness()
                        End If
                    Next
                    objgeneral.InsertMGT(compId, objBrasatiaExp)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports related companies from Cellname_y7001:g3011 when y7001:g3010 is above zero. Each
    ''' child sets the cells that are present, and its relation text goes through returnVal.
    ''' AddHoliday queues the row even when every cell is missing.
    ''' </summary>
    Private Sub ImportHolding()
        If Val(readFileValue("y7001:g3010")) > 0 Then
            Dim dirData As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y7001:g3011")

            If dirData.Count > 0 Then
                objgeneral = New W23ACBLL.GeneralInfo_BLL
                objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
                objgeneral = New W23ACBLL.GeneralInfo_BLL

                For Each node1 As XmlNode In dirData(0).ChildNodes
                    objgeneral.data_Holiday.Fyear = fyear
                    If node1("Cellname_a1") IsNot Nothing Then
                        objgeneral.data_Holiday.CIN = NVL(node1("Cellname_a1").InnerText)
                    End If
                    If node1("Cellname_b1") IsNot Nothing Then
                        objgeneral.data_Holiday.ComName = NVL(node1("Cellname_b1").InnerText)
                    End If
                    If node1("Cellname_c1") IsNot Nothing Then
                        objgeneral.data_Holiday.Holiding = NVL(returnVal(node1("Cellname_c1").InnerText))
                    End If
                    If node1("Cellname_d1") IsNot Nothing Then
                        objgeneral.data_Holiday.FlagN1 = NVL(node1("Cellname_d1").InnerText)
                    End If
                    objgeneral.AddHoliday()
                Next
                Dim Bval As Boolean = objgeneral.InsertMGT(compId, objBrasatiaExp)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the filed relation text to a stored label. Only exact, case-sensitive matches after
    ''' trimming count: " subsidiary " gives Subsidiary, but "Subsidiary" or "Joint Venture" gives
    ''' "".
    ''' </summary>
    Private Function returnVal(ByVal input As String) As String
        Dim output As String = ""
        Dim s As String = input.Trim
        If s = "Holding" Then
            output = "Holding"
        ElseIf s = "subsidiary" Then
            output = "Subsidiary"
        ElseIf s = "associate" Then
            output = "Associate"
        ElseIf s = "joint venture" Then
            output = "Jointventure"
        End If


        Return output
    End Function

    ''' <summary>
    ''' Imports members' meetings from Cellname_y12005:g9002. The date loses its slashes and goes
    ''' through Val, so 15/09/2024 is stored as 15092024 and 05/09/2024 as 5092024, losing the
    ''' leading zero. Counts and percentage also go through Val, which gives 0 for blank cells.
    ''' </summary>
    Private Sub ImportMembers_Meeting()
        Dim dirData As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y12005:g9002")

        If dirData.Count > 0 Then
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objgeneral = New W23ACBLL.GeneralInfo_BLL
            Dim node1 As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y12005:g9002")
            For Each nod As XmlNode In node1(0).ChildNodes
                objgeneral.data_MemberMeeting.FlagN1 = fyear
                If nod("Cellname_b1") IsNot Nothing Then
                    objgeneral.data_MemberMeeting.FlagC1 = NVL(nod("Cellname_b1").InnerText)
                End If
                If nod("Cellname_c1") IsNot Nothing Then
                    objgeneral.data_MemberMeeting.DateMemberMeeting = Val(NVL(nod("Cellname_c1").InnerText).Replace("/", ""))
                End If
                If nod("Cellname_d1") IsNot Nothing Then
                    objgeneral.data_MemberMeeting.TotNumEntiled = Val(nod("Cellname_d1").InnerText)
                End If
                If nod("Cellname_e1") IsNot Nothing Then
                    objgeneral.data_MemberMeeting.NoMemberattend = Val(nod("Cellname_e1").InnerText)
                End If
                If nod("Cellname_f1") IsNot Nothing Then
                    objgeneral.data_MemberMeeting.perShareheld = Val(nod("Cellname_f1").InnerText)
                End If
                objgeneral.AddMemberMeetiong()
            Next
            objgeneral.InsertMGT(compId, objBrasatiaExp)
        End If
    End Sub

    ''' <summary>
    ''' Imports penalties from the first Cellname_y13:g4029 element, one record per child. Each
    ''' child is read as carrying cells e1 to j1, since their text is taken without a presence
    ''' check. The order date becomes digits only through Val, so 01/04/2024 becomes 1042024.
    ''' </summary>
    Private Sub ImportPenality()
        Dim dirData As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y13:g4029")

        If dirData.Count > 0 Then
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objgeneral = New W23ACBLL.GeneralInfo_BLL
            Dim node1 As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y13:g4029")
            For Each nod As XmlNode In node1(0)
                objgeneral.data_Tbl_Penality.FlagN1 = fyear
                objgeneral.data_Tbl_Penality.DirName = NVL(nod("Cellname_e1").InnerText)
                objgeneral.data_Tbl_Penality.AuthName = NVL(nod("Cellname_f1").InnerText)
                objgeneral.data_Tbl_Penality.Dateorder = Val(NVL(nod("Cellname_g1").InnerText).Replace("/", ""))
                objgeneral.data_Tbl_Penality.NameofAct = NVL(nod("Cellname_h1").InnerText)
                objgeneral.data_Tbl_Penality.DetailPanlity = NVL(nod("Cellname_i1").InnerText)
                objgeneral.data_Tbl_Penality.DetailsofAppel = NVL(nod("Cellname_j1").InnerText)
                objgeneral.AddPanality()
            Next
            objgeneral.InsertMGT(compId, objBrasatiaExp)
        End If
    End Sub

    ''' <summary>
    ''' Compounding records follow the penalty layout, with cells e1 to j1 on every child, the order
    ''' date stored as a number and the amount passed through Val.
    ''' </summary>
    Private Sub ImportCompounding()
        Dim dirData As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y13:g4032")

        If dirData.Count > 0 Then
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objgeneral = New W23ACBLL.GeneralInfo_BLL
            Dim node1 As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y13:g4032")
            For Each nod As XmlNode In node1(0)
                objgeneral.data_Tbl_CommpoundingOff.FlagN1 = fyear
                objgeneral.data_Tbl_CommpoundingOff.NameDir = NVL(nod("Cellname_e1").InnerText)
                objgeneral.data_Tbl_CommpoundingOff.NameofcountAuth = NVL(nod("Cellname_f1").InnerText)
                objgeneral.data_Tbl_CommpoundingOff.OrderDate = Val(NVL(nod("Cellname_g1").InnerText).Replace("/", ""))
                objgeneral.data_Tbl_CommpoundingOff.NameAct = NVL(nod("Cellname_h1").InnerText)
                objgeneral.data_Tbl_CommpoundingOff.Particularoffice = NVL(nod("Cellname_i1").InnerText)
                objgeneral.data_Tbl_CommpoundingOff.AmountComm = Val(nod("Cellname_j1").InnerText)
                objgeneral.AddCommpoundingOff()
            Next
            Dim pan As Boolean = objgeneral.InsertMGT(compId, objBrasatiaExp)

        End If
    End Sub

    ''' <summary>
    ''' Imports remuneration from three sections in turn, Cellname_y13:g4042, g4044 and g4048, each
    ''' with its own business object and Insert. A child needs Cellname_d1 whose trimmed text is a
    ''' key in htdir; the name stored under that key is resolved to a director id. If ImportOther
    ''' stored a cessation date for the same key, the row is marked Cessation with that date and the
    ''' key is removed, so the date is attached only once across the three sections.
    ''' </summary>
    Private Sub ImportAdditional_Details_new()
        Dim dirData As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y13:g4042")

        If dirData.Count > 0 Then
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objaddition = New W23ACBLL.FormMGtAdditional_BLL

            For Each nod As XmlNode In dirData(0).ChildNodes
                If nod("Cellname_d1") IsNot Nothing Then
                    Dim dirKey As String = NVL(nod("Cellname_d1").InnerText).Trim
                    If (htdir.Contains(dirKey) = True) Then
                        objaddition.DataAdd.FlagN3 = fyear
                        If nod("Cellname_d1") IsNot Nothing Then
                            ' htdir.Item returns the stored name as an Object, and that value is
                            ' passed on as the lookup name.
                            objaddition.DataAdd.directorId = Get_DirctorIdByName(htdir.Item(dirKey))
                        End If
                        If nod("Cellname_e1") IsNot Nothing Then
                            ' DefaultValue with Decimal converts the gross salary; commission,
                            ' stock options and other amounts are stored as text.
                            objaddition.DataAdd.grossSalery = DefaultValue(nod("Cellname_e1").InnerText, "Decimal")
                        End If
                        If nod("Cellname_f1") IsNot Nothing Then
                            objaddition.DataAdd.commission = NVL(nod("Cellname_f1").InnerText)
                        End If
                        If nod("Cellname_g1") IsNot Nothing Then
                            objaddition.DataAdd.stockopt = NVL(nod("Cellname_g1").InnerText)
                        End If
                        If nod("Cellname_h1") IsNot Nothing Then
                            objaddition.DataAdd.other = NVL(nod("Cellname_h1").InnerText)
                        End If

                        If (htdircessed.Contains(dirKey) = True) Then
                            objaddition.DataAdd.naturechange = "Cessation"
                            objaddition.DataAdd.dateofcess = htdircessed.Item(dirKey)
                            ' Removing the key here stops the final loop from adding a second,
                            ' cessation-only record for this director.
                            htdircessed.Remove(dirKey)
                        End If
                        objaddition.AddDataFormAddtional()
                    End If
                End If
            Next

            Dim bval As Boolean = objaddition.Insert(objBrasatiaExp, compId)
        End If

        ' Second section, same rules; keys used by the first section no longer carry a cessation
        ' date here.
        Dim dirData1 As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y13:g4044")
        If dirData1.Count > 0 Then
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objaddition = New W23ACBLL.FormMGtAdditional_BLL

            For Each nod As XmlNode In dirData1(0).ChildNodes
                If nod("Cellname_d1") IsNot Nothing Then
                    Dim dirKey As String = NVL(nod("Cellname_d1").InnerText).Trim
                    If (htdir.Contains(dirKey) = True) Then
                        objaddition.DataAdd.FlagN3 = fyear
                        If nod("Cellname_d1") IsNot Nothing Then
                            objaddition.DataAdd.directorId = Get_DirctorIdByName(htdir.Item(dirKey))
                        End If
                        If nod("Cellname_e1") IsNot Nothing Then
                            objaddition.DataAdd.grossSalery = DefaultValue(nod("Cellname_e1").InnerText, "Decimal")
                        End If
                        If nod("Cellname_f1") IsNot Nothing Then
                            objaddition.DataAdd.commission = NVL(nod("Cellname_f1").InnerText)
                        End If
                        If nod("Cellname_g1") IsNot Nothing Then
                            objaddition.DataAdd.stockopt = NVL(nod("Cellname_g1").InnerText)
                        End If
                        If nod("Cellname_h1") IsNot Nothing Then
                            objaddition.DataAdd.other = NVL(nod("Cellname_h1").InnerText)
                        End If
                        If (htdircessed.Contains(dirKey) = True) Then
                            objaddition.DataAdd.naturechange = "Cessation"
                            objaddition.DataAdd.dateofcess = htdircessed.Item(dirKey)
                            htdircessed.Remove(dirKey)
                        End If
                        objaddition.AddDataFormAddtional()
                    End If
                End If
            Next
            Dim bval As Boolean = objaddition.Insert(objBrasatiaExp, compId)
        End If


        ' Third section, same rules as the first two.
        Dim dirData2 As XmlNodeList = xmlDoc1.GetElementsByTagName("Cellname_y13:g4048")
        If dirData2.Count > 0 Then
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objaddition = New W23ACBLL.FormMGtAdditional_BLL

            For Each nod As XmlNode In dirData2(0).ChildNodes
                If nod("Cellname_d1") IsNot Nothing Then
                    Dim dirKey As String = NVL(nod("Cellname_d1").InnerText).Trim
                    If (htdir.Contains(dirKey) = True) Then
                        objaddition.DataAdd.FlagN3 = fyear
                        If nod("Cellname_d1") IsNot Nothing Then
                            objaddition.DataAdd.directorId = Get_DirctorIdByName(htdir.Item(dirKey))
                        End If
                        If nod("Cellname_e1") IsNot Nothing Then
                            objaddition.DataAdd.grossSalery = DefaultValue(nod("Cellname_e1").InnerText, "Decimal")
                        End If
                        If nod("Cellname_f1") IsNot Nothing Then
                            objaddition.DataAdd.commission = NVL(nod("Cellname_f1").InnerText)
                        End If
                        If nod("Cellname_g1") IsNot Nothing Then
                            objaddition.DataAdd.stockopt = NVL(nod("Cellname_g1").InnerText)
                        End If
                        If nod("Cellname_h1") IsNot Nothing Then
                            objaddition.DataAdd.other = NVL(nod("Cellname_h1").InnerText)
                        End If

                        If (htdircessed.Contains(dirKey) = True) Then
                            objaddition.DataAdd.naturechange = "Cessation"
                            objaddition.DataAdd.dateofcess = htdircessed.Item(dirKey)
                            htdircessed.Remove(dirKey)
                        End If
                        objaddition.AddDataFormAddtional()
                    End If
                End If
            Next
            Dim bval As Boolean = objaddition.Insert(objBrasatiaExp, compId)
        End If

        ' Any dates still left belong to directors who had no remuneration row. Each such key that
        ' is also in htdir gets a record carrying only the cessation, and novar keeps Insert from
        ' running when none qualify.
        If htdircessed.Count > 0 Then
            Dim novar As Boolean = False
            objBrasatiaExp = BrasatiaException.BrasatiaException.getNewObject()
            objaddition = New W23ACBLL.FormMGtAdditional_BLL
            For Each key As String In htdircessed.Keys
                If htdir.Contains(key) Then

                    objaddition.DataAdd.FlagN3 = fyear
                    objaddition.DataAdd.directorId = Get_DirctorIdByName(htdir.Item(key))
                    objaddition.DataAdd.naturechange = "Cessation"
                    objaddition.DataAdd.dateofcess = htdircessed.Item(key)
                    objaddition.AddDataFormAddtional()
                    novar = True
                End If

            Next
            If novar = True Then
                Dim bval As Boolean = objaddition.Insert(objBrasatiaExp, compId)
            End If
        End If
    End Sub


    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Closes without importing; the FormMGT-7 data that SendOption already cleared stays
        ' cleared.
        Me.Close()
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' Clears the year's FormMGT-7 data again before importing, so that table is emptied for
        ' the year before the ticked sections are written.
        DeletePEGetDatamgt7()
        FillDataValidateCompany()
    End Sub

End Class
