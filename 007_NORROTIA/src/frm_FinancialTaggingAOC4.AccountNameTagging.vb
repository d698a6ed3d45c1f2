Imports W23ACBLL
Imports AdvancedDataGridView

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Spreadsheet column whose cells are compared with account names while scanning rows.
    ''' </summary>
    Dim mmz As Integer
    ''' <summary>
    ''' Dataset filled by sm_aoc4 and read by sn_AOC4, so sm_aoc4 must run first.
    ''' </summary>
    Dim mnf As DataSet

    ''' <summary>
    ''' Keys that make a node's amount cells editable when the node's text column equals one of
    ''' them.
    ''' </summary>
    Dim mns As Hashtable
    ''' <summary>
    ''' Chooses the branch in DeleteNull_Finacial: False only reloads, True deletes the moc entries
    ''' first.
    ''' </summary>
    Dim moa As Boolean
    ''' <summary>
    ''' Values joined into a quoted, comma-separated list that is passed to DeleteFinanceTagdata.
    ''' </summary>
    Dim moc As ArrayList
    ''' <summary>
    ''' Maps an integer key to an ArrayList of account names that the scanners look for.
    ''' </summary>
    Dim moh As Hashtable
    ''' <summary>
    ''' Column holding the amount that xEm_CheckAmount compares against the tData sum.
    ''' </summary>
    Dim moj As Integer
    ''' <summary>
    ''' Start row of each scan, reset to 1 at every call.
    ''' </summary>
    Dim mok As Integer
    ''' <summary>
    ''' Column selected on the matched row; its cell is what xEn_AOC4 reads amounts from.
    ''' </summary>
    Dim mol As Integer
    ''' <summary>
    ''' Dataset whose tData table the function xEm filters and sums.
    ''' </summary>
    Dim mom As DataSet
    Private Delegate Sub BT()

#Region "AOC-4"

#Region "Function"

    ''' <summary>
    ''' Returns the sum of Col9 over tData rows whose Col2 equals the transformed key and whose Col3
    ''' equals mmw. i2 turns True only when at least one row matched and the sum converted. A
    ''' missing mom or table, no matching rows, or any exception leaves 0 and False, and the
    ''' exception is swallowed.
    ''' </summary>
    Private Function xEm(ByVal i1 As String, ByRef i2 As Boolean) As Double
        i2 = False
        Dim rValue As Double

        'ตรวจสอบ mom
        If mom IsNot Nothing Then
            'ตรวจสอบ mom ว่ามี tablename หรือไม่
            If mom.Tables("tData") IsNot Nothing Then
                Dim widget() As DataRow
                Try
                    ' The key is quoted as text and the year is left bare as a number. For
                    ' example, mmw 2022 gives "Col2 = '<key>' and Col3 = 2022".
                    widget = mom.Tables("tData").Select("Col2 = '" & A.ea.aazw(i1).Trim & "' and Col3 = " & mmw)

                    'ถ้าจำนวน widget มากกว่า 0 ให้คำนวณ
                    If widget.Length > 0 Then
                        ' Compute repeats the same filter. Its result goes through A.ea.vxv before
                        ' CDbl.
                        Dim c As Double = CDbl(A.ea.vxv(mom.Tables("tData").Compute("Sum(Col9)", "Col2 = '" & A.ea.aazw(i1).Trim & "' and Col3 = " & mmw), ""))
                        rValue = c
                        i2 = True
                    End If
                Catch ex As Exception
                End Try
            End If
        End If

        Return rValue
    End Function

    ''' <summary>
    ''' Scans rows 1 to 101 of column mmz. The first cell whose trimmed, lower-cased text equals a
    ''' name in moh(i2) has its row's mol cell passed to xEn_AOC4, which saves the tags and fills i3
    ''' and i4. Without a match nothing is saved and both outputs stay 0.
    ''' </summary>
    Private Sub xEm(ByVal i1 As TreeGridNode, ByVal i2 As Integer, ByRef i3 As Double, ByRef i4 As Double)
        Dim nList As ArrayList = CType(moh.Item(i2), ArrayList)
        i3 = 0
        i4 = 0

        mok = 1

        ' The range is mok To mok + 100, which is 101 rows because both ends are included.
        For ix As Integer = mok To mok + 100
            ' Values are read through selection. ActiveCell refers to the cell selected just
            ' before, so each Select must come before the read that follows it.
            Me.__nf299791cddd3d6664f667084.ActiveSheet.Cells(ix, mmz).Select()

            'วนลูปหาชื่อบัญชี
            For ij As Integer = 0 To nList.Count - 1

                'loop หาค่าชื่อบัญชี
                If nList.Item(ij).ToString.ToLower = A.ea.aazp(Me.__nf299791cddd3d6664f667084.ActiveCell.Value).Trim.ToLower Then

                    ' Moves the selection to the amount column on the same row, so ActiveCell now
                    ' is the cell that gets saved.
                    Me.__nf299791cddd3d6664f667084.ActiveSheet.Cells(ix, mol).Select()

                    Call xEn_AOC4(i1, Me.__nf299791cddd3d6664f667084.ActiveCell, i3, i4)
                    Exit Sub

                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Scans rows 1 to 501. A row matches when its text equals or contains a listed name and its
    ''' moj amount equals the tData sum for key i2. For example, with the list holding "cash", a
    ''' cell "cash at bank" passes the name test. If the sum is 1500 and the moj cell reads "1500",
    ''' the row's mol cell is tagged. A name hit with a different amount keeps scanning.
    ''' </summary>
    Private Sub xEm_CheckAmount(ByVal i1 As TreeGridNode, ByVal i2 As Integer, ByRef i3 As Double, ByRef i4 As Double)
        Dim nList As ArrayList = CType(moh.Item(i2), ArrayList)
        i3 = 0
        i4 = 0

        mok = 1

        Dim sstr As String = ""
        For ix As Integer = mok To mok + 500

            If ix = 100 Then
                sstr = ""
            End If

            Me.__nf299791cddd3d6664f667084.ActiveSheet.Cells(ix, mmz).Select()

            'วนลูปหาชื่อบัญชี
            For ij As Integer = 0 To nList.Count - 1
                'loop หาค่าชื่อบัญชี
                If nList.Item(ij).ToString.ToLower = A.ea.aazp(Me.__nf299791cddd3d6664f667084.ActiveCell.Value).Trim.ToLower Or A.ea.aazp(Me.__nf299791cddd3d6664f667084.ActiveCell.Value).Trim.ToLower.Contains(nList.Item(ij).ToString.ToLower) Then
                    Me.__nf299791cddd3d6664f667084.ActiveSheet.Cells(ix, moj).Select()
                    Dim i5 As Boolean = True
                    ' xEm resets its flag to False first, so the initial True has no effect. The
                    ' key is i2 as text.
                    Dim temp As Double = xEm(CStr(i2), i5)
                    If i5 Then
                        ' Exact Double equality against Val of the cell text. Text that does not
                        ' start with digits gives 0.
                        If temp = Val(A.ea.aazp(Me.__nf299791cddd3d6664f667084.ActiveCell.Value)) Then
                            Me.__nf299791cddd3d6664f667084.ActiveSheet.Cells(ix, mol).Select()
                            Call xEn_AOC4(i1, Me.__nf299791cddd3d6664f667084.ActiveCell, i3, i4)
                            Exit Sub
                        End If
                    End If
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Copies the two amounts from cell i2 into node cells 5 and 7 and returns them through the
    ''' ByRef outputs. It then saves two records: ID 8 for year mmv with the current amount, and ID
    ''' 22 for year mmw with the prior amount. Account and role names are items 1 and 2 of the list
    ''' from aasn. If i2 is Nothing, nothing is written and the outputs keep their incoming values.
    ''' </summary>
    Private Sub xEn_AOC4(ByVal i1 As TreeGridNode, ByVal i2 As Object, ByRef i2Value As Double, ByRef i3Value As Double)
        If i2 IsNot Nothing Then
            Dim taelist As List(Of String) = aasn()

            ' Val turns non-numeric text into 0, so the grid shows 0 rather than failing.
            i1.Cells(5).Value = Val(mos(i2))

            aasv(mor(i2))

            i1.Cells(7).Value = Val(moq(i2))

            aasv(aast(i2))

            i2Value = Val(mos(i2))
            i3Value = Val(moq(i2))

            'บัญชีแบบย่อ
            'Basic
            mms.Data_finTag.ID = 8
            mms.Data_finTag.Amount = Val(mos(i2))
            mms.Data_finTag.FYear = mmv
            mms.Data_finTag.ParentElementName = mor(i2)
            mms.Data_finTag.AccountName = taelist(1)
            mms.Data_finTag.RoleName = taelist(2)
            ' The current-year element name comes from cell 8 and the prior-year one from cell 9.
            mms.Data_finTag.ElementName = A.ea.aazp(i1.Cells(8).Value)

            mms.AddfinTag()

            'Prior
            mms.Data_finTag.ID = 22
            mms.Data_finTag.Amount = Val(moq(i2))
            mms.Data_finTag.FYear = mmw
            mms.Data_finTag.ParentElementName = aast(i2)
            mms.Data_finTag.AccountName = taelist(1)
            mms.Data_finTag.RoleName = taelist(2)
            mms.Data_finTag.ElementName = CStr(i1.Cells(9).Value)
            mms.Data_finTag.FlagN2 = mnz

            mms.AddfinTag()

        End If
    End Sub

    ''' <summary>
    ''' Saves a current (ID 8, mmv) and prior (ID 22, mmw) pair for one element name. It sets no
    ''' parent, account or role field and needs mms already assigned.
    ''' </summary>
    Private Sub AddFinTag_AOC4(ByVal i1 As String, ByVal i2 As Double, ByVal i3 As Double)
        'Basic
        mms.Data_finTag.ID = 8
        mms.Data_finTag.Amount = i2
        mms.Data_finTag.FYear = mmv
        mms.Data_finTag.ElementName = i1

        mms.AddfinTag()

        'Prior
        mms.Data_finTag.ID = 22
        mms.Data_finTag.Amount = i3
        mms.Data_finTag.FYear = mmw
        mms.Data_finTag.ElementName = i1
        mms.Data_finTag.FlagN2 = mnz

        mms.AddfinTag()
    End Sub


#End Region 'Functiom

#End Region

    ''' <summary>
    ''' Opens frm_Vedio as an MDI child of A.dx.vqv with option "aoc4".
    ''' </summary>
    Private Sub Save_getVideo(ByVal sender As Object, ByVal e As System.EventArgs) Handles __nf94d7226f46fe9ddfec9f135.Click

        Dim myview As frm_Vedio = New frm_Vedio()
        myview.MdiParent = A.dx.vqv
        myview.SendOption("aoc4")
        myview.Show()
    End Sub

    Private Sub Button8_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles __ne8546cc76760ca144478fd5a.Click
    End Sub


    ''' <summary>
    ''' Makes cells 5 and 7 of the current node editable when cell 1 contains either fixed label or
    ''' cell 3 is a key in mns. Otherwise it locks them, moves to cell 8 and sends Enter.
    ''' </summary>
    Private Sub Save_Relationship(ByVal sender As Object, ByVal e As System.EventArgs) Handles __n988af319139bfea146ca2abd.Click
        If Me.__n4d7b3ef7300acf70c892d832.CurrentNode IsNot Nothing Then
            If A.ea.aazp(Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(1).Value).Trim.Contains("กำไร(ขาดทุน)ก่อนภาษีเงินได้") Or A.ea.aazp(Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(1).Value).Trim.Contains("ค่าใช้จ่ายในการบำรุงกำหนด") Or mns.Contains(A.ea.aazp(Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(3).Value).Trim) Then
                Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(5).ReadOnly = False
                Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(7).ReadOnly = False
            Else
                Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(5).ReadOnly = True
                Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(7).ReadOnly = True
                Me.__n4d7b3ef7300acf70c892d832.CurrentCell = Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(8)
                ' SendKeys posts Enter to the focused window, so the grid handles it as if the key
                ' had been typed.
                SendKeys.Send("{ENTER}")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle with shifted columns: it tests cells 2 and 4 and locks or unlocks cells 6 and 8.
    ''' </summary>
    Private Sub Save_Relationship1(ByVal sender As Object, ByVal e As System.EventArgs) Handles __nd2b626dae0c97499d0cc2bdc.Click
        If Me.__n4d7b3ef7300acf70c892d832.CurrentNode IsNot Nothing Then
            If A.ea.aazp(Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(2).Value).Trim.Contains("กำไร(ขาดทุน)ก่อนภาษีเงินได้") Or A.ea.aazp(Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(2).Value).Trim.Contains("ค่าใช้จ่ายในการบำรุงกำหนด") Or mns.Contains(A.ea.aazp(Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(4).Value).Trim) Then
                Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(6).ReadOnly = False
                Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(8).ReadOnly = False
            Else
                Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(6).ReadOnly = True
                Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(8).ReadOnly = True
                Me.__n4d7b3ef7300acf70c892d832.CurrentCell = Me.__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(9)
                SendKeys.Send("{ENTER}")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies ExcelException.dll from the startup folder to the desktop and opens it through its
    ''' shell association. Nothing happens when the source is missing. An existing desktop copy is
    ''' replaced only after the user says Yes, and every error is caught and ignored.
    ''' </summary>
    Private Sub deletedata_getExcel(ByVal sender As Object, ByVal e As System.EventArgs) Handles __n76041893ded822cad95e7825.Click
        Try
            If IO.File.Exists(Application.StartupPath & "\ExcelException.dll") Then
                If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Desktop & "\ExcelException.dll") Then
                    If MessageBox.Show(My.Computer.FileSystem.SpecialDirectories.Desktop & "\ExcelException.dll Already exists. This is to replace it?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
Start:
                        ' Each pass deletes, copies and starts the file. A failure asks Retry or
                        ' Cancel. Cancel kills the first process whose window title names the
                        ' file, waits one second and jumps back to Start. Any other answer, or no
                        ' matching window, leaves the loop.
                        While True
                            Try
                                IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop & "\ExcelException.dll")

                                IO.File.Copy(Application.StartupPath & "\ExcelException.dll", My.Computer.FileSystem.SpecialDirectories.Desktop & "\ExcelException.dll")

                                Dim pProcess As Process = System.Diagnostics.Process.Start(My.Computer.FileSystem.SpecialDirectories.Desktop & "\ExcelException.dll")
                                Exit While
                            Catch ex As Exception
                                If MessageBox.Show("Please close file ExcelException.dll", "", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information) = vbCancel Then
                                    Dim allProcesses As Process() = Process.GetProcesses()
                                    For Each p As Process In allProcesses
                                        If p.MainWindowTitle.Contains("ExcelException.dll") Then
                                            p.Kill()
                                            Threading.Thread.Sleep(1000)
                                            GoTo Start
                                        End If
                                    Next
                                End If
                                Exit While
                            End Try
                        End While
                    End If
                Else
                    ' No desktop copy exists yet, so it copies and opens directly. Failures fall
                    ' to the outer Catch.
                    IO.File.Copy(Application.StartupPath & "\ExcelException.dll", My.Computer.FileSystem.SpecialDirectories.Desktop & "\ExcelException.dll")

                    Dim pProcess As Process = System.Diagnostics.Process.Start(My.Computer.FileSystem.SpecialDirectories.Desktop & "\ExcelException.dll")
                End If

            End If

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' With moa False it reloads: the wait form is shown, then sm_aoc4, sn_AOC4 and mpa run, and a
    ''' done message follows. With moa True it first asks for confirmation and deletes the moc
    ''' entries for year mmv and A.dy.vvs before running the same sequence. DoEvents lets the wait
    ''' form paint before the long work blocks the UI thread.
    ''' </summary>
    Private Sub DeleteNull_Finacial(ByVal sender As Object, ByVal e As System.EventArgs) Handles __nd26b715881de3752c4e857a1.Click
        If Me.moa = False Then

            Me.mnq = New frm_wait
            Me.mnq.Show()
            System.Windows.Forms.Application.DoEvents()
            '     
            sm_aoc4()
            sn_AOC4()
            mpa()

            Dim l1 As DialogResult

            l1 = MessageBox.Show("บันทึกข้อมูลเสร็จแล้ว", A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.mnq.Close() 'ปิดฟอร์มรอ

            System.Windows.Forms.Application.DoEvents()
        Else
            ' Builds the list so that only the last item lacks a trailing comma. For example,
            ' {a,b,c} gives 'a','b','c'. One item gives 'a', and an empty moc gives "".
            Dim l1 As String = ""
            For ix As Integer = 0 To moc.Count - 1
                If ix = 0 Then
                    l1 = "'" & moc(ix) & "'" & If(moc.Count > 1, ",", "")
                ElseIf ix = moc.Count - 1 Then
                    l1 = l1 & "'" & moc(ix) & "'"
                Else
                    l1 = l1 & "'" & moc(ix) & "',"
                End If
            Next

            If MessageBox.Show("กรุณายืนยันการลบข้อมูล", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = vbOK Then
                Me.mnq = New frm_wait
                Me.mnq.Show()
                System.Windows.Forms.Application.DoEvents()
                '     
                Me.Cursor = Cursors.WaitCursor
                Me.mms = New FinancialTag_BLL
                Me.mms.DeleteFinanceTagdata(Me.mmv, A.dy.vvs, l1)
                Me.mms = Nothing
                sm_aoc4()
                sn_AOC4()
                mpa()
                Me.Cursor = Cursors.Default
                Dim l2 As DialogResult
                l2 = MessageBox.Show("บันทึกข้อมูลเสร็จแล้ว", A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.mnq.Close() 'ปิดฟอร์มรอ

                System.Windows.Forms.Application.DoEvents()
            End If
        End If
        Me.mnq.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Loads the year before mmv into mnf, so mmv 2023 loads 2022, then drops the BLL.
    ''' </summary>
    Private Sub sm_aoc4()
        Me.mms = New FinancialTag_BLL
        Me.mnf = Me.mms.GetData(Me.mmv - 1, A.dy.vvs)
        Me.mms = Nothing
    End Sub

    ''' <summary>
    ''' For each tData row with Col4 equal to mmw it writes two records from Col10, Col2, Col3 and
    ''' Col5. The first is ID 12 for year mmv with amount 0, and the second is ID 13 for year mmw
    ''' with the amount in Col6. For example, mmv 2023, mmw 2022 and a row with Col6 500 give (12,
    ''' 0, 2023) and (13, 500, 2022). Unlike its siblings, it leaves mms assigned afterwards.
    ''' </summary>
    Private Sub sn_AOC4()
        Me.mms = New FinancialTag_BLL
        If Me.mnf IsNot Nothing Then
            If Me.mnf.Tables("tData") IsNot Nothing Then
                'Update
                Dim r1() As DataRow = Me.mnf.Tables("tData").Select("Col4 = " & Me.mmw)

                For Each row As DataRow In r1
                    Me.mms.Data_finTag.ID = 12
                    Me.mms.Data_finTag.Amount = 0
                    Me.mms.Data_finTag.FYear = Me.mmv
                    Me.mms.Data_finTag.ParentElementName = row("Col10")
                    Me.mms.Data_finTag.AccountName = row("Col2")
                    Me.mms.Data_finTag.RoleName = row("Col3")
                    Me.mms.Data_finTag.ElementName = row("Col5")

                    Me.mms.AddfinTag()

                    Me.mms.Data_finTag.ID = 13
                    Me.mms.Data_finTag.Amount = row("Col6")
                    Me.mms.Data_finTag.FYear = Me.mmw
                    Me.mms.Data_finTag.ParentElementName = row("Col10")
                    Me.mms.Data_finTag.AccountName = row("Col2")
                    Me.mms.Data_finTag.RoleName = row("Col3")
                    Me.mms.Data_finTag.ElementName = row("Col5")
                    Me.mms.Data_finTag.FlagN2 = Me.mnz

                    Me.mms.AddfinTag()
                Next
                Dim l1 As Boolean = aasl()
            End If
        End If
    End Sub

#Region "Fina"

    ''' <summary>
    ''' Uses the same quoting as DeleteNull_Finacial and deletes those tags for year mmv and
    ''' A.dy.vvs.
    ''' </summary>
    Private Sub finaceDeleteInsert_nosort()
        Dim sl As String = ""

        For ix As Integer = 0 To moc.Count - 1
            If ix = 0 Then
                sl = "'" & moc(ix) & "'" & If(moc.Count > 1, ",", "")
            ElseIf ix = moc.Count - 1 Then
                sl = sl & "'" & moc(ix) & "'"
            Else
                sl = sl & "'" & moc(ix) & "',"
            End If
        Next

        Me.mms = New FinancialTag_BLL
        Me.mms.DeleteFinanceTagdata(Me.mmv, A.dy.vvs, sl)
        Me.mms = Nothing
    End Sub

#End Region

    Private Sub BlockKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyCode 78 is Keys.N, so Alt+N asks for confirmation, deletes the moc entries and then
        ' calls mou.
        If e.Alt = True And e.KeyCode = 78 Then
            If MessageBox.Show("กรุณายืนยันการบันทึก", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = vbOK Then
                finaceDeleteInsert_nosort()
                mou()
            End If
        End If
    End Sub

End Class
