Imports Net.Sgoliver.NRtfTree.Core

Public Class ClsPrintRtf
    Dim WHT As New Hashtable
    ''' <summary>
    ''' Folder that holds the original templates; the fill methods always copy from here and never
    ''' write into it.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath & "\PrintformatXBRL"
    Dim WHTName As String = ""
    Public outputpath As String = ""
    ''' <summary>
    ''' Working folder for the GUID-named copies of templates and for filled output; the constructor
    ''' creates it if it is missing.
    ''' </summary>
    Private Wtemplatefilepath As String = Application.StartupPath & "\PrintformatXBRL\XBRLUsingRegistrationForm\"
    ''' <summary>
    ''' Tree shared by the fill methods; each fill method builds a new one before it scans rows.
    ''' </summary>
    Private WRtfTree As Net.Sgoliver.NRtfTree.Core.RtfTree
    Private WXMLdatads As DataSet
    Private WXMLdatabll As W23ACBLL.XMLdata_BLL
    Dim Wfrmadt1 As W23ACBLL.FormADT1_BLL
    Private Wrptds As DataSet
    Private wghktbsd1 As DataSet
    Private Wft As String = ""
    ''' <summary>
    ''' Create a New Instance of ClsPrintRtf
    ''' </summary>
    ''' <remarks></remarks> 
    Public Sub New()
        ' A failure to create the folder is swallowed, so later copies into it throw and are
        ' caught silently in the callers.
        If Not System.IO.Directory.Exists(Wtemplatefilepath) Then
            Try
                Dim di As IO.DirectoryInfo = IO.Directory.CreateDirectory(Wtemplatefilepath)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lists the fields in a template by scanning a private copy of it; the result is the WHT
    ''' field, which is reset here, so each call returns only this template's entries, keyed by the
    ''' second and third cell values joined with "|" and mapped to an empty string. If the folder or
    ''' file is missing, a message is shown and the empty table is returned.
    ''' </summary>
    Public Function GetBookMarklist(ByVal Templatefilename As String) As Hashtable
        WHT = New Hashtable
        If Not System.IO.Directory.Exists(rtfpath) Then
            MessageBox.Show("Sorry, Cannot find the Template File." & vbCrLf & "Please Select the other template file.", str_GenMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf (System.IO.File.Exists(rtfpath & "\" & Templatefilename)) Then
            Dim tempfile As String
            Try
                ' A fresh GUID name keeps this copy from colliding with copies made by earlier or
                ' parallel calls, and the original template is never opened.
                tempfile = Guid.NewGuid().ToString() & ".rtf"
                If (System.IO.File.Exists(Wtemplatefilepath & "\" & tempfile)) Then
                    Try
                        System.IO.File.Delete(rtfpath & "\" & tempfile)
                    Catch ex As Exception

                    End Try

                End If
                ' With overwrite set to False, Copy throws if the target exists; that exception is
                ' caught below, and WHT is returned empty.
                System.IO.File.Copy(rtfpath & "\" & Templatefilename, Wtemplatefilepath & "\" & tempfile, False)

                If (System.IO.File.Exists(Wtemplatefilepath & "\" & tempfile)) Then
                    Wsubfindbk(tempfile)
                    Try
                        System.IO.File.Delete(Wtemplatefilepath & "\" & tempfile)
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
            End Try
        Else
            MessageBox.Show("Sorry, Cannot find the Template File." & vbCrLf & "Please Select the other template file.", str_GenMsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
        End If


        Return WHT
    End Function


    ''' <summary>
    ''' Scans every table row of the copied template and adds new entries to WHT. It returns False
    ''' only when loading fails; the scan still runs on the empty tree.
    ''' </summary>
    Private Function Wsubfindbk(ByVal namerpt As String) As Boolean
        ' This local tree shadows the class field, so the shared tree used by the fill methods is
        ' left untouched.
        Dim WRtfTree As Net.Sgoliver.NRtfTree.Core.RtfTree = New Net.Sgoliver.NRtfTree.Core.RtfTree()
        Dim WHT1 As Hashtable
        Wsubfindbk = True
        WHT1 = New Hashtable
        Try
            WRtfTree.LoadRtfFile(Wtemplatefilepath & "\" & namerpt)
        Catch ex As Exception
            Wsubfindbk = False
        End Try
        Try
            ' Counter for the numbered company-name rows: it starts at 2 and moves on only when a
            ' row's first cell equals BookMark_Pretext plus the current number, so rows numbered
            ' 2, 3, 4 in order are all skipped, while a 5 that follows a 2 is added to WHT like
            ' any other row.
            Dim pp As Integer = 2
            'check  duplicate bookmark code
            For Each WRtfTableNode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In WRtfTree.RootNode.SelectNodes("Row")  ' each row in table
                Try
                    ' Each row's cells come back as a list. The third cell drives both the skip
                    ' test and the duplicate count, and rows whose third cell is empty are
                    ' ignored.
                    Dim w As ArrayList = modReadRtf.Wgetcell(WRtfTableNode)
                    If w(2).ToString() = "" Or w(2) Is Nothing Then
                        Continue For
                    End If
                    Dim cnt As Integer = 0
                    ' WHT1 counts how often each third-cell value appears; a value seen twice ends
                    ' with a count of 2.
                    If WHT1.Item(w(2)) Is Nothing Then
                        WHT1.Add(w(2), 1)
                        cnt = WHT1.Item(w(2))
                    Else
                        cnt = WHT1.Item(w(2))
                        WHT1.Item(w(2)) = cnt + 1
                        cnt = WHT1.Item(w(2))
                    End If
                    If WHT.Contains(NullToString(w(1)).Trim) Then
                        Continue For
                    Else
                        If w(0).Trim = BookMark_Pretext & pp.ToString Then
                            pp = pp + 1
                        Else
                            ' Hashtable.Add throws on a key that is already present; the per-row
                            ' catch then drops that row and the scan continues.
                            WHT.Add(NullToString(w(1)).Trim() & "|" & NullToString(w(2)).Trim, "")
                        End If

                    End If
                Catch ex As Exception
                End Try
            Next

        Catch ex As Exception
        End Try
        Try
            WRtfTree = Nothing
        Catch ex As Exception

        End Try


    End Function
    ''' <summary>
    ''' Fills wghktbsd1 with company detail and Wrptds with report data for the current database
    ''' number; LoadRptInFrm needs both before its fill helpers run.
    ''' </summary>
    Private Sub LoadData()
        Dim BIZCOM As New W23ACBLL.CompanyMaster
        wghktbsd1 = BIZCOM.GetDataCompanyDetailWordUtil(dbnameno)
        BIZCOM = Nothing
        Wfrmadt1 = New W23ACBLL.FormADT1_BLL
        Wrptds = Wfrmadt1.GetfrmRepot(dbnameno)
        Wfrmadt1 = Nothing
    End Sub
    ''' <summary>
    ''' Runs the same row scan as Wsubfindbk, but on the template named by WHTName, read straight
    ''' from the templates folder, and saves a copy of the tree under the bin folder as
    ''' filename.rtf.
    ''' </summary>
    Private Function Wsubtt(Optional ByVal filename As String = "") As Boolean
        Dim WHTResult As New Hashtable
        Wsubtt = True
        Try
            WRtfTree = New Net.Sgoliver.NRtfTree.Core.RtfTree()
            WRtfTree.LoadRtfFile(rtfpath & "\" & WHTName)
        Catch ex As Exception
            Wsubtt = False
        End Try
        Try
            Dim pp As Integer = 2
            For Each WRtfTableNode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In WRtfTree.RootNode.SelectNodes("Row")  ' each row in table
                Try
                    Dim w As ArrayList = modReadRtf.Wgetcell(WRtfTableNode)
                    If w(2).ToString() = "" Or w(2) Is Nothing Then
                        Continue For
                    End If
                    Dim cnt As Integer = 0
                    If WHTResult.Item(w(2)) Is Nothing Then
                        WHTResult.Add(w(2), 1)
                        cnt = WHTResult.Item(w(2))
                    Else
                        cnt = WHTResult.Item(w(2))
                        WHTResult.Item(w(2)) = cnt + 1
                        cnt = WHTResult.Item(w(2))
                    End If

                    If WHT.Contains(NullToString(w(1)).Trim) Then
                        Continue For
                    Else
                        If w(0).Trim = BookMark_Pretext & pp.ToString Then
                            pp = pp + 1
                        Else
                            WHT.Add(NullToString(w(1)).Trim() & "|" & NullToString(w(2)).Trim, "")
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
            Dim svfilesavergb As RtfTree
            modReadRtf.CopyRtf(svfilesavergb, WRtfTree)
            Try
                Try
                    svfilesavergb.SaveRtf(Application.StartupPath & "\bin\" & filename & ".rtf")
                Catch ex As Exception
                    MessageBox.Show("Save Fail")
                End Try
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' The helper is typed as Object, so GetData is bound late; the result feeds the AmendFrom and
    ''' AmendTo fields.
    ''' </summary>
    Public Sub LoadMasterData()
        Dim Driverbll As Object = New W23ACBLL.XMLdata_BLL
        WXMLdatads = Driverbll.GetData(dbnameno)
        Driverbll = Nothing
    End Sub
    ''' <summary>
    ''' Fills a template with database values and saves the result in the working folder as FName;
    ''' any earlier file of that name is deleted first.
    ''' </summary>
    Public Function LoadRptInFrm(ByVal Templatefilename As String, ByVal FName As String) As Boolean
        LoadRptInFrm = False
        If System.IO.File.Exists(rtfpath & "\" & Templatefilename) Then
            Dim tempfile As String
            Try
                tempfile = Guid.NewGuid().ToString() & ".rtf"
                If (System.IO.File.Exists(Wtemplatefilepath & "\" & tempfile)) Then
                    Try
                        System.IO.File.Delete(Wtemplatefilepath & "\" & tempfile)
                    Catch ex As Exception

                    End Try

                End If
                System.IO.File.Copy(rtfpath & "\" & Templatefilename, Wtemplatefilepath & "\" & tempfile, False)

                If (System.IO.File.Exists(Wtemplatefilepath & "\" & tempfile)) Then
                    If (System.IO.File.Exists(Wtemplatefilepath & "\" & FName)) Then
                        Try
                            System.IO.File.Delete(Wtemplatefilepath & "\" & FName) ' File.Delete เพื่อลบไฟล์

                        Catch ex As Exception

                        End Try

                    End If
                    ' Both loads must come before the row loop, because every fill helper below
                    ' reads WXMLdatads, wghktbsd1 or Wrptds.
                    LoadMasterData()
                    LoadData()
                    Dim pp As Integer
                    Try
                        WRtfTree = New Net.Sgoliver.NRtfTree.Core.RtfTree()
                        Dim X As Integer = WRtfTree.LoadRtfFile(Wtemplatefilepath & "\" & tempfile)
                    Catch ex As Exception
                        LoadRptInFrm = False
                    End Try
                    Try
                        System.IO.File.Delete(Wtemplatefilepath & "\" & tempfile)
                    Catch ex As Exception
                    End Try

                    Try
                        ' Same sequence rule as in Wsubfindbk, but tested on the third cell: each
                        ' numbered company-name row gets wqstr_CmpName, and the expected number
                        ' moves up by one.
                        pp = 2
                        For Each WRtfTableNode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In WRtfTree.RootNode.SelectNodes("Row")  ' each row in table
                            Try
                                Dim w As ArrayList = modReadRtf.Wgetcell(WRtfTableNode)
                                If w(2).ToString() = "" Or w(2) Is Nothing Then
                                    Continue For
                                End If
                                ' The If chain picks one fill per row, and the first matching test
                                ' wins. A row that matches nothing keeps its template text.
                                If w(2).Trim = BookMark_Pretext & pp.ToString() Then
                                    modReadRtf.Wsetcell(w(3), wqstr_CmpName)
                                    pp = pp + 1
                                ElseIf w(2).Trim = "WorkingPeriod" Then
                                    modReadRtf.Wsetcell(w(3), GetWorkingPeriod())
                                ElseIf w(2).Trim = "AmendFrom" Then
                                    ' Builds the text as WDate1By and WDate1To run together, a
                                    ' space, WDate2By, a line break, then WDate2To, all
                                    ' upper-cased. If the four columns yield jan, 1, feb and 2,
                                    ' the cell reads "JAN1 FEB" over "2". AmendTo below gets the
                                    ' same text.
                                    modReadRtf.Wsetcell(w(3), (CheckDBNull(WXMLdatads.Tables("FormAPage1").Rows(0).Item("WDate1By"), "A") & CheckDBNull(WXMLdatads.Tables("FormAPage1").Rows(0).Item("WDate1To"), "A") & " " & CheckDBNull(WXMLdatads.Tables("FormAPage1").Rows(0).Item("WDate2By"), "A") & vbCrLf & CheckDBNull(WXMLdatads.Tables("FormAPage1").Rows(0).Item("WDate2To"), "A")).ToString().ToUpper())
                                ElseIf w(2).Trim = "AmendTo" Then
                                    modReadRtf.Wsetcell(w(3), (CheckDBNull(WXMLdatads.Tables("FormAPage1").Rows(0).Item("WDate1By"), "A") & CheckDBNull(WXMLdatads.Tables("FormAPage1").Rows(0).Item("WDate1To"), "A") & " " & CheckDBNull(WXMLdatads.Tables("FormAPage1").Rows(0).Item("WDate2By"), "A") & vbCrLf & CheckDBNull(WXMLdatads.Tables("FormAPage1").Rows(0).Item("WDate2To"), "A")).ToString().ToUpper())
                                ElseIf w(2) = CmpAddress_Pretext Then
                                    ' The address ID comes from the first ADT1 row; if it is
                                    ' DBNull or the table is empty, the exception is caught per
                                    ' row and the cell stays as in the template.
                                    Call modReadRtf.Wsetcell(w(3), GetCmpAddress(CInt(Wrptds.Tables("ADT1").Rows(0).Item("WCmpAddrID"))))
                                ElseIf w(2) = "ADT1" Then
                                    Call modReadRtf.Wsetcell(w(3), _ADT1())
                                ElseIf w(2).Trim = Sup_17_Director_Pretext Then
                                    Call modReadRtf.Wsetcell(w(3), SupTable17Director())
                                End If
                            Catch ex As Exception

                            End Try

                        Next
                        Dim svfilesavergb As RtfTree
                        modReadRtf.CopyRtf(svfilesavergb, WRtfTree)
                        Try
                            Try
                                ' The copy made from the filled tree is what gets saved, and a
                                ' save failure is shown in a message.
                                svfilesavergb.SaveRtf(Wtemplatefilepath & "\" & FName)
                                LoadRptInFrm = True
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                        Catch ex As Exception
                        End Try
                    Catch ex As Exception
                    End Try

                End If
            Catch ex As Exception

            End Try
        Else
            MessageBox.Show("Sorry, Cannot find the Template File." & vbCrLf & "Please Select the other template file.", str_GenMsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Error)

        End If

    End Function

    ''' <summary>
    ''' Fills rows from caller-supplied values: every row whose trimmed second cell is a key in _HT
    ''' gets that key's value as a string. FName and Savefilename are full paths, unlike the
    ''' folder-relative names used elsewhere. For example, a key "Name" with value "ABC" fills every
    ''' row labelled Name.
    ''' </summary>
    Function AddValueWithCtrl(ByVal _HT As Hashtable, ByVal FName As String, ByVal Savefilename As String) As Boolean
        AddValueWithCtrl = False
        Try
            WRtfTree = New Net.Sgoliver.NRtfTree.Core.RtfTree()
            WRtfTree.LoadRtfFile(FName)
        Catch ex As Exception
            AddValueWithCtrl = False
        End Try
        Try
            For Each WRtfTableNode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In WRtfTree.RootNode.SelectNodes("Row")  ' each row in table
                Try
                    Dim w As ArrayList = modReadRtf.Wgetcell(WRtfTableNode)
                    If w(2).ToString = "" Or w(2) Is Nothing Then
                        Continue For
                    End If

                    If _HT.Contains(NullToString(w(1)).Trim) Then
                        modReadRtf.Wsetcell(w(3), CStr(_HT.Item(NullToString(w(1)).Trim)))
                    End If

                Catch ex As Exception
                End Try
            Next
            Dim svfilesavergb As RtfTree
            modReadRtf.CopyRtf(svfilesavergb, WRtfTree)
            ' Wmid is applied to the copied tree before saving, so the saved file reflects both
            ' the fill and Wmid.
            modReadRtf.Wmid(svfilesavergb)

            Try
                Try
                    svfilesavergb.SaveRtf(Savefilename)
                    AddValueWithCtrl = True
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Finds the workplace code in the first WorkPlace row and returns the WPlacePart of the first
    ''' matching Form18 record for the current year, or "" if none is found. If WorkPlace has no
    ''' rows, Rows(0) throws, and the caller's per-row catch leaves the cell unfilled.
    ''' </summary>
    Private Function _ADT1() As String
        _ADT1 = ""
        If Not wghktbsd1.Tables("WorkPlace") Is Nothing Then
            Dim clsXMLStructreMas As New W23ACBLL.XmlStructureMas_BLL
            Dim dsMas As DataSet = clsXMLStructreMas.GetData_Form18_Roc(GetYearNo())
            clsXMLStructreMas = Nothing

            If Not dsMas Is Nothing Then
                If Not dsMas.Tables(cForm18_Roc) Is Nothing Then
                    If dsMas.Tables(cForm18_Roc).Rows.Count > 0 Then
                        ' Single quotes are doubled so the DataTable.Select filter stays valid; a
                        ' code O'K becomes 'O''K'.
                        Dim rowsmaster As DataRow() = dsMas.Tables(cForm18_Roc).Select("WPlaceCode = '" & CheckDBNull(wghktbsd1.Tables("WorkPlace").Rows(0)("WPlace"), "A").ToString().Trim().Replace("'", "''") & "'")
                        If rowsmaster.Length > 0 Then
                            _ADT1 = CStr(CheckDBNull(rowsmaster(0)("WPlacePart"), "A"))
                        End If
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Joins one entry per director row, each with name, title and an address fetched by the row's
    ''' ID. Nothing separates the entries except their own opening text.
    ''' </summary>
    Private Function SupTable17Director() As String
        SupTable17Director = ""
        If Not Wrptds Is Nothing Then
            If Not Wrptds.Tables(cADT1D) Is Nothing Then
                For Each rowD As DataRow In Wrptds.Tables(cADT1D).Rows
                    SupTable17Director &= "<อก.1.2 : " & rowD("WADT1D_Name").ToString() & " ตำแหน่ง " & rowD("WADT1D_Title").ToString() _
                  & " ที่อยู่ " & wsubskkad1(CInt(rowD("ID")))
                Next
                ' The joined text is trimmed. With no director rows the text is empty and the
                ' cell is filled with an empty value.
                SupTable17Director = SupTable17Director.Trim()
            End If
        End If
    End Function

    ''' <summary>
    ''' Runs one database query per director, so the cost grows with the number of director rows.
    ''' Name, surname and the first address are joined with no separators; a line break then comes
    ''' before Wspaddress1.
    ''' </summary>
    Private Function wsubskkad1(ByVal i As Integer) As String
        Wfrmadt1 = New W23ACBLL.FormADT1_BLL() ' Return Dataset ตามเงื่อนไข

        Dim ds As DataSet = Wfrmadt1.datafrmRepotaddt(dbnameno, i)
        Wfrmadt1 = Nothing

        wsubskkad1 = ""
        If Not ds Is Nothing Then
            If Not ds.Tables(CADD1) Is Nothing Then
                ' Only the first row is read; an empty table throws here and the caller skips that
                ' field.
                wsubskkad1 = wsubskkad1 & ds.Tables(CADD1).Rows(0).Item("WADT1D_Name") & ds.Tables(CADD1).Rows(0).Item("WADT1D_Surname") & ds.Tables(CADD1).Rows(0).Item("Waddress1") & vbCrLf & ds.Tables(CADD1).Rows(0).Item("Wspaddress1")
            End If
        End If
    End Function


    ''' <summary>
    ''' Returns the joined address lines of the company master row whose ID equals Get_Type, or ""
    ''' when there is no such row or no data is loaded.
    ''' </summary>
    Private Function GetCmpAddress(ByVal Get_Type As Integer) As String
        GetCmpAddress = ""
        If Not wghktbsd1 Is Nothing Then
            If wghktbsd1.Tables(cCmpMas) Is Nothing = False Then
                ' The ID is inserted unquoted, so Select compares it as a number.
                Dim rowMas() As DataRow = wghktbsd1.Tables(cCmpMas).Select("ID = " & CStr(Get_Type))
                If rowMas.Length > 0 Then
                    GetCmpAddress = JoinAddress(NullToString(rowMas(0)("Addr1")), NullToString(rowMas(0)("Addr2")), NullToString(rowMas(0)("Addr3")))
                End If
            End If
        End If
    End Function


End Class
