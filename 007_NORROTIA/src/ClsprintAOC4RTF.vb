Imports W23ACBLL
Imports System
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.IO

Imports Net.Sgoliver.NRtfTree.Core

Imports WebControlCS
Imports W23AC.CLS

''' <summary>
''' Fills a copy of an RTF form template with record data and saves it in the application's work
''' folder. The constructor loads two datasets once: the master form record, and the data searched
''' by the global map code and financial-year day. Those globals must therefore be set before an
''' instance is created. ReplaceRptInFrm copies the template to a uniquely named working file and
''' loads it into an NRtfTree tree. It grows the tables by the data row count, then walks every
''' TABLE node, where a marker text in each table picks the value written into a cell. Counters
''' shared across tables number the rows, and the filled tree is written under the caller's file
''' name, whose path is returned.
''' </summary>
Public Class Clsprintaoc4Rtf
    Public rtfpath As String
    Private _ht As Hashtable
    Private _fn As String
    Public outputpath As String
    Private _wpath As String
    ''' <summary>
    ''' Holds the loaded working copy for the duration of one ReplaceRptInFrm call; it is replaced
    ''' on each call.
    ''' </summary>
    Dim rtftree As RtfTree
    ''' <summary>
    ''' Master form dataset loaded at construction; only its first row is read when filling header
    ''' cells.
    ''' </summary>
    Dim aoc4ds As DataSet
    Dim XMLDATA_BLL1 As XMLdata_BLL
    Dim ADT1_BLL1 As FormADT1_BLL
    Dim AOC4_BLL1 As AOC4_BLL
    Dim ADT4extnsds, ADT4extnsmds As DataSet
    Private FYEtext As String = ""
    Private strGuid As String = ""
    ''' <summary>
    ''' Per-year data loaded at construction; its rows are addressed by the per-key occurrence count
    ''' computed while walking the tables.
    ''' </summary>
    Dim SearchedData As DataSet
    Public Sub New()
        ' The template folder and the work folder are the same startup folder, so the working copy
        ' and output sit beside the template.
        rtfpath = Application.StartupPath & ""
        _wpath = Application.StartupPath & ""
        strGuid = Guid.NewGuid().ToString()
        _ht = New Hashtable
        _fn = ""
        outputpath = ""
        ' Failure to create the folder is swallowed, so later file operations are what surface a
        ' missing folder.
        If System.IO.Directory.Exists(_wpath) = False Then
            Try
                Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(_wpath)
            Catch ex As Exception

            End Try
        End If
        ' Data is fetched once here, not per call, so repeated ReplaceRptInFrm calls on one
        ' instance reuse the same datasets.
        LoadMasterData()
    End Sub
    Sub LoadMasterData()
        ' This local declaration shadows the field of the same name, so the field is not assigned
        ' here.
        Dim XMLDATA_BLL1 = New XMLdata_BLL
        'Getting Master Form
        Me.aoc4ds = XMLDATA_BLL1.GetMasterXbrlForGivenForm(gintMapCode)
        XMLDATA_BLL1 = Nothing
        AOC4_BLL1 = New AOC4_BLL
        ' Keyed by the global financial-year day and map code as they stand when the instance is
        ' built.
        SearchedData = AOC4_BLL1.GetData(gDtFyrday, gintMapCode)
        AOC4_BLL1 = Nothing
    End Sub

    ''' <summary>
    ''' Returns the output path even when the template is missing or any step fails, because every
    ''' failure below is swallowed; callers must check that the file exists.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String,
                                    ByVal FName As String) As String


        If File.Exists(rtfpath & "\" & Templatefilename) Then
            Try

                ' A fresh GUID name keeps the template itself untouched and lets separate calls
                ' use separate working copies.
                Dim fName1 As String = Guid.NewGuid().ToString() & ".rtf"
                If File.Exists(_wpath & "\" & fName1) Then

                    Try

                        File.Delete(_wpath & "\" & fName1)

                    Catch ex As Exception

                    End Try

                End If

                ' The third argument makes the copy overwrite any file already at the working
                ' name.
                File.Copy(rtfpath & "\" & Templatefilename, _wpath & "\" & fName1, True)

                ' last parameter follows overwrite behavior

                If File.Exists(_wpath & "\" & fName1) Then

                    ' A stale output file is removed first so a failed save cannot leave an old
                    ' result at the returned path.
                    If File.Exists(_wpath & "\" & FName) Then

                        Try

                            File.Delete(_wpath & "\" & FName)

                        Catch ex As Exception

                        End Try

                    End If
                    Dim loaded As Boolean = False
                    Try

                        ' A load failure is swallowed, and the table walk and save are then
                        ' skipped.
                        rtftree = New RtfTree()

                        Dim AF As Int32 = rtftree.LoadRtfFile(_wpath & "\" & fName1)
                        loaded = (AF = 0)

                    Catch ex As Exception

                    End Try

                    If loaded Then
                    ' InsertTableRows is given the row count minus one, so a dataset with 3 rows
                    ' passes 2 and an empty one passes -1.
                    InsertTableRows("", rtftree, SearchedData.Tables("").Rows.Count - 1)
                    InsertTableRows("", rtftree, SearchedData.Tables("").Rows.Count - 1)

                    ' Maps each table's element 2 value to the zero-based position of the latest
                    ' table seen with that value; it is used as a row index.
                    Dim dict As New Hashtable

                    Try
                        ' cnt1 and cnt2 number cells across all tables, starting at 0, and only
                        ' advance when a matching cell is written.
                        Dim cnt1 As Integer = 0
                        Dim cnt2 As Integer = 0
                        ' srno counts up from 1 and decides which two-digit marker currently
                        ' matches the first test below.
                        Dim srno As Integer = 1
                        ' Every TABLE node in the document is visited in document order, so
                        ' counters and row indexes follow table order.
                        For Each rtfnde1 As RtfTreeNode In rtftree.RootNode.SelectNodes("TABLE")

                            ' An exception inside one table is swallowed, and the walk moves on to
                            ' the next table.
                            Try
                                Dim res1 As ArrayList = GetNodeTextAndFormat(rtfnde1)
                                ' Only tables whose element 0 text is non-empty and whose element
                                ' 7 is present are filled.
                                If res1(0).ToString() <> "" And res1(7) IsNot Nothing Then
                                    ' Both branches below assign srnosencid, so this starting
                                    ' value is replaced before any row lookup.
                                    Dim srnosencid As Integer = 525
                                    ' For example, three tables sharing a key get 0, 1 and 2, so
                                    ' the first of them reads row index 0.
                                    If dict(res1(2)) IsNot Nothing Then
                                        srnosencid = dict(res1(2))
                                        dict(res1(2)) = srnosencid + 1
                                        srnosencid = dict(res1(2))
                                    Else
                                        dict.Add(res1(2), 0)
                                        srnosencid = dict(res1(2))
                                    End If
                                    ' This test runs before the fixed markers: the first "01" cell
                                    ' matches while srno is 1, srno then becomes 2, and a later
                                    ' "01" cell falls to the next branch, while the next "02" cell
                                    ' matches here.
                                    If res1(7).GetText() = "0" & srno.ToString() Then
                                        ReplaceTextInCell(res1(7), gstrCoRegnNo)
                                        srno += 1
                                    Else If res1(7).GetText() = "01" Then

                                        ' Reached by "01" cells once srno has moved past 1, and
                                        ' fills them from the first master row.
                                        ReplaceTextInCell(res1(7), CStr(CheckNull(aoc4ds.Tables("").Rows(0)(""), "")))
                                    Else If res1(7).GetText() = "02" Then

                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ' Writes the running cnt1 value into element 8
                                                ' rather than the marker cell, then advances the
                                                ' counter.
                                                ReplaceTextInCell(res1(8), CStr(cnt1))
                                                cnt1 += 1
                                            Else
                                                ' With an empty data table the marker cell is
                                                ' blanked so no marker text is left in the output.
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "03" Then
                                        ReplaceTextInCell(res1(7), GetFyeText())
                                    Else If res1(7).GetText() = "" Then
                                        ReplaceTextInCell(res1(7), (CheckNull(aoc4ds.Tables("").Rows(0)(""), "") & CheckNull(aoc4ds.Tables("").Rows(0)(""), "") & "" & CheckNull(aoc4ds.Tables("").Rows(0)(""), "") & "" & CheckNull(aoc4ds.Tables("").Rows(0)(""), "")).ToString().ToUpper())
                                    Else If res1(7).GetText() = "B01" Then

                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ' Joins two fields of the row chosen by the per-key
                                                ' count and writes them into element 8.
                                                ReplaceTextInCell(res1(8), CStr(CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "") & "" & "" & CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "B02" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ReplaceTextInCell(res1(7), CStr(CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "B03" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ReplaceTextInCell(res1(7), CStr(CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "" Then  'As per AS
                                        ReplaceTextInCell(res1(7), "")
                                    Else If res1(7).GetText() = "" Then
                                        ReplaceTextInCell(res1(7), "")
                                    Else If res1(7).GetText() = "12" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 AndAlso IsDBNull(SearchedData.Tables("").Rows(srnosencid)("")) Then
                                                ReplaceTextInCell(res1(7), "")
                                            ElseIf SearchedData.Tables("").Rows.Count > 0 Then
                                                ' The stored number is converted to a date by
                                                ' UtilHelper.NumberToDate and printed day-month-year
                                                ' with dashes.
                                                Dim donr As Decimal = CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")
                                                Dim dtstr As Date = UtilHelper.NumberToDate(donr)

                                                ' This date goes into element 8, while markers "14"
                                                ' and "19" write their dates into the marker cell
                                                ' itself.
                                                ReplaceTextInCell(res1(8), dtstr.Date().ToString("dd-MM-yyyy"))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "13" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ReplaceTextInCell(res1(7), CStr(CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "14" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 AndAlso IsDBNull(SearchedData.Tables("").Rows(srnosencid)("")) Then
                                                ReplaceTextInCell(res1(7), "")
                                            ElseIf SearchedData.Tables("").Rows.Count > 0 Then
                                                Dim donr As Decimal = CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")
                                                Dim dtstr As Date = UtilHelper.NumberToDate(donr)
                                                ReplaceTextInCell(res1(7), dtstr.Date().ToString("dd-MM-yyyy"))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "15" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ReplaceTextInCell(res1(7), CStr(CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "") & "" & "" & CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "16" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ReplaceTextInCell(res1(7), CStr(CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "17" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ReplaceTextInCell(res1(7), CStr(CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "18" Then
                                        ' Marker "18" is always blanked, whatever data is loaded.
                                        ReplaceTextInCell(res1(7), "")
                                    Else If res1(7).GetText() = "19" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 AndAlso IsDBNull(SearchedData.Tables("").Rows(srnosencid)("")) Then
                                                ReplaceTextInCell(res1(7), "")
                                            ElseIf SearchedData.Tables("").Rows.Count > 0 Then
                                                Dim donr As Decimal = CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")
                                                Dim dtstr As Date = UtilHelper.NumberToDate(donr)
                                                ReplaceTextInCell(res1(7), dtstr.Date().ToString("dd-MM-yyyy"))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "20" Then

                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ReplaceTextInCell(res1(7), CStr(CheckNull(SearchedData.Tables("").Rows(srnosencid)(""), "")))
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    Else If res1(7).GetText() = "21" Then
                                        If SearchedData.Tables("") IsNot Nothing Then
                                            If SearchedData.Tables("").Rows.Count > 0 Then
                                                ' cnt2 gives a second running number starting at 0,
                                                ' separate from cnt1.
                                                ReplaceTextInCell(res1(7), CStr(cnt2))
                                                cnt2 += 1
                                            Else
                                                ReplaceTextInCell(res1(7), "")
                                            End If
                                        End If
                                    End If


                                End If
                            Catch ex As Exception

                            End Try
                        Next

                        ' Save modifications
                        Dim savetree As RtfTree
                        ' The edited tree goes through SaveTree and CleanTree, and the resulting
                        ' tree is the one written to disk.
                        Me.SaveTree(savetree, rtftree)
                        CleanTree(savetree)

                        Try
                            Try
                                ' Write errors are swallowed, so the returned path may not exist
                                ' after a failed save.
                                savetree.SaveRtf(_wpath & "\" & FName)

                            Catch ex As Exception

                            End Try
                        Catch ex As Exception

                        End Try
                    Catch ex As Exception

                    End Try
                    End If

                    Try
                        File.Delete(_wpath & "\" & fName1)
                    Catch ex As Exception

                    End Try

                End If
            Catch ex As Exception

            End Try

        Else

            MessageBox.Show("Default template file is not found in your application folder. Please create rtf file in C:\FADT\RTF or contact to our support team.",
                gver,
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)

        End If

        ' Built from the work folder and the caller's name in every case, including when the
        ' template was not found.
        Return _wpath & "\" & FName

    End Function

End Class
