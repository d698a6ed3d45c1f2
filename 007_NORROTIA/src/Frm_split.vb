Imports WebControl
Imports NORROTIA.ObjectPickerHndl
Imports NORROTIA.ApplCSHndl
''' <summary>
''' Splits one holding into several certificates. SendOption fills the form's state and loads the
''' applicant's payable, paid and due totals. Leaving the split-count box builds one grid row per
''' new certificate, with the shares, distinctive range, certificate number and a share of the
''' amounts. Editing cells keeps the total box in step with the grid. Save runs validator and then
''' SaveSplitShare, which queues one ledger folio record per row and inserts them all at once.
''' SendOption must run before the split count is entered, since every later step reads the fields
''' it sets.
''' </summary>
Public Class Frm_split
    ''' <summary>
    ''' Share count passed in as Id; SaveSplitShare receives it as t and stores it in FlagN1 of
    ''' every record.
    ''' </summary>
    Private SelectedNoOfShare As Integer
    Private SplitUnitShare As Double
    Private totalShare As Double
    Private NoOfSplit As Integer = 0
    ''' <summary>
    ''' Seed for certificate numbers: row i gets this value plus i plus 1, and only when the seed is
    ''' above zero.
    ''' </summary>
    Private AssiStartingNo As Integer = 0
    ''' <summary>
    ''' First distinctive number of the holding being split; each row's range starts from it.
    ''' </summary>
    Private certificate As Integer = 0
    Private Transferin As W23ACBLL.ShareLedgerFolio_BLL
    Private BrasatiaException As BrasatiaException.BrasatiaException

    Private CurAuthCapMasId_bck As Integer
    Private AllotmentIdNew_bck As Integer
    Private ApplicantMasterId_bck As Integer
    Private NextFolioNoId_bck As String
    Public Issaved As Boolean = False
    Private applcantName As String
    ''' <summary>
    ''' Makes SaveSplitShare read the allotment number only once per form instance, so a repeated
    ''' Save continues from AllotmentNONEW instead of reading it again.
    ''' </summary>
    Private IsOpenTransaction As Boolean = True
    Private AllotmentNo As String = ""
    Private AllotmentNONEW As Integer = 0
    ''for tranfer amount journal
    Private AmtPaybleTot As Double
    Private AmtPaidTot As Double
    Private AmtDueTot As Double
    Private AmtPayble As Double = 0.00
    Private AmtPaid As Double = 0.00
    Private AmtDue As Double = 0.00
    ''for transfer amount journal finish
    Private DT As System.Data.DataSet
    Private BAppmasterBll As W23ACBLL.ShareAppMas_BLL

    ''' <summary>
    ''' Note the mapping: ceficateNo seeds certificate numbers and disNo is the first distinctive
    ''' number.
    ''' </summary>
    Public Sub SendOption(ByVal Id As Integer, ByVal amt As Double, ByVal ceficateNo As Integer, ByVal disNo As Integer, ByVal CurAuthCapMasId As Integer, ByVal AllotmentIdNew As Integer, ByVal ApplicantMasterId As Integer, ByVal NextFolioNoId As String, ByVal applcantName As String, ByVal disto As String)
        SelectedNoOfShare = Id
        totalShare = amt
        AssiStartingNo = ceficateNo
        certificate = disNo
        CurAuthCapMasId_bck = CurAuthCapMasId
        AllotmentIdNew_bck = AllotmentIdNew
        ApplicantMasterId_bck = ApplicantMasterId
        NextFolioNoId_bck = NextFolioNoId
        Me.applcantName = applcantName
        lbl_disNofrom.Text = disNo
        lbl_disNoTo.Text = disto
        lbl_MeeName.Text = applcantName
        lbl_SplitShare.Text = amt
        ''load the applicant's amounts
        FormUnitLoadDefault(ApplicantMasterId_bck)
        ' Must follow FormUnitLoadDefault, which fills the DT dataset this reads.
        fillAmtPastpaydue(ApplicantMasterId_bck)
    End Sub

    Private Sub btn_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub SaveSplitShare(ByVal t As Integer)

        BrasatiaException = BrasatiaException.getNewObject()
        Transferin = New W23ACBLL.ShareLedgerFolio_BLL

        ''frm_split filling process
        If IsOpenTransaction = True Then
            ' Numbers continue from the value stored for this capital; if it returns "120", rows
            ' get 121, 122 and so on. An empty result leaves numbering starting at 1.
            AllotmentNo = Transferin.ShareLedgerAllotmentNo(CurAuthCapMasId_bck, DataManager.CurrUsr.ConId, BrasatiaException)
            If Trim(AllotmentNo).Trim().Length > 0 Then
                AllotmentNONEW = CInt(Convert.ToDouble(AllotmentNo))
            End If
            IsOpenTransaction = False
        End If

        Dim AllotmentNoStart As Integer = AllotmentNONEW
        For jcount As Integer = 0 To Me.grd_shareSplit.Rows.Count - 1
            AllotmentNONEW = AllotmentNONEW + 1

            ' ''Share Ledger Folio changes
            Transferin.DataShareLedgerFolio.Id = 0
            Transferin.DataShareLedgerFolio.FlagN1 = t
            Transferin.DataShareLedgerFolio.FlagC1 = "SPL"
            Transferin.DataShareLedgerFolio.AuthcapialMasterId = CurAuthCapMasId_bck
            Transferin.DataShareLedgerFolio.ShareAllotmentId = AllotmentIdNew_bck
            Transferin.DataShareLedgerFolio.ApplicantMasterId = ApplicantMasterId_bck
            Transferin.DataShareLedgerFolio.FolioNo = NextFolioNoId_bck


            ' Column 4 carries the certificate number written by the Leave handler, whatever its
            ' header says.
            Transferin.DataShareLedgerFolio.CertificNo = CStr(Me.grd_shareSplit.Rows(jcount).Cells(4).Value())



            Transferin.DataShareLedgerFolio.DateofCertificIssued = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(Me.grd_shareSplit.Rows(jcount).Cells(1).Value())))


            Transferin.DataShareLedgerFolio.DistinctiveNoFrom = CStr(Me.grd_shareSplit.Rows(jcount).Cells(2).Value())
            Transferin.DataShareLedgerFolio.DistinctiveNoTo = CStr(Me.grd_shareSplit.Rows(jcount).Cells(3).Value())
            ' Column order in the grid: 0 shares, 1 date, 2 range from, 3 range to.
            Transferin.DataShareLedgerFolio.NoofShareInCertific = Me.grd_shareSplit.Rows(jcount).Cells(0).Value()

            Transferin.DataShareLedgerFolio.FlagN4 = AllotmentNONEW
            Transferin.DataShareLedgerFolio.Amtpayble = AmtPayble
            Transferin.DataShareLedgerFolio.AmtPaid = AmtPaid
            Transferin.DataShareLedgerFolio.Amtdue = AmtDue
            ''To add a record in parent...calls then add trnasferin details record
            Transferin.AddShareLedgerFolio_ParentAdd()
            ''addto list
            Transferin.AddShareLedgerFolio_ToList()

        Next
        ' Records are only queued inside the loop; nothing is written unless this single Insert
        ' returns True.
        If Transferin.Insert(BrasatiaException, DataManager.CurrUsr.ConId) = True Then
            Issaved = True
            Me.Close()
            MessageBox.Show("Data Saved Successfully")
        Else
            AllotmentNONEW = AllotmentNoStart
        End If
    End Sub

    Private Sub txt_Sharete_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Sharete.Leave
        If Me.txt_Sharete.Text.Trim.Length > 0 Then
            Dim RefNoStart As Integer

            RefNoStart = certificate
            ' Rebuilds the grid from scratch each time the box is left, discarding manual edits.
            Me.grd_shareSplit.Rows.Clear()

            Dim StartingNo As Integer = 0
            If Not IsNumeric(Me.txt_Sharete.Text()) Then Exit Sub
            NoOfSplit = CInt(Me.txt_Sharete.Text())
            '' Below code is to divide the no of share after from the selected no of share 

            AmtPayble = AmtPaybleTot / NoOfSplit
            AmtPaid = AmtPaidTot / NoOfSplit
            AmtDue = AmtDueTot / NoOfSplit


            ' Worked example: 1000 shares split 3 ways gives 333 per row before the last row is
            ' adjusted.
            SplitUnitShare = System.Math.Truncate(Val(totalShare / CDbl(Me.txt_Sharete.Text())))

            StartingNo = AssiStartingNo

            For i As Integer = 0 To NoOfSplit - 1
                If (CInt(NoOfSplit - 1) = i) Then
                    ' The last row absorbs the truncation remainder: 1000 - 333 * 2 = 334, so the
                    ' rows always add up to totalShare.
                    SplitUnitShare = totalShare - (SplitUnitShare * CInt(NoOfSplit - 1))
                End If
                Dim rowIndex As Integer = Me.grd_shareSplit.Rows.Add


                Me.grd_shareSplit.Rows(i).Cells(0).Value = SplitUnitShare
                If dtp_trnsDate.Checked = True Then
                    Me.grd_shareSplit.Rows(i).Cells(1).Value = dtp_trnsDate.Value.ToString("dd-MMM-yyyy")
                End If

                If AssiStartingNo > 0 Then
                    Me.grd_shareSplit.Rows(i).Cells(4).Value = StartingNo + 1
                End If
                ' Advances even when the seed is zero, so no row gets a certificate number in that
                ' case.
                StartingNo = StartingNo + 1
                If certificate > 0 Then
                    Me.grd_shareSplit.Rows(i).Cells(2).Value = RefNoStart
                    ' Ranges are contiguous: starting at 501, rows cover 501-833, 834-1166 and
                    ' 1167-1500.
                    Me.grd_shareSplit.Rows(i).Cells(3).Value = (RefNoStart + Me.grd_shareSplit.Rows(i).Cells(0).Value) - 1

                End If
                RefNoStart = RefNoStart + SplitUnitShare

            Next

        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        If validator() = True Then
            SaveSplitShare(SelectedNoOfShare)
        End If
    End Sub


    ''' <summary>
    ''' Fires for every cell, including those set while the Leave handler builds rows; it re-sums
    ''' column 0 each time rather than tracking changes.
    ''' </summary>
    Private Sub grd_shareSplit_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_shareSplit.CellValueChanged
        ''populate no of share from grid
        Dim NewShare As Double = 0.00

        For Each row As System.Windows.Forms.DataGridViewRow In grd_shareSplit.Rows

            NewShare = NewShare + row.Cells(0).Value

        Next
        Txt_totalshareheld.Text = NewShare

    End Sub

    ''' <summary>
    ''' Returns True only when every row and the total check pass. Both Exit Function and the
    ''' mismatch branch leave rt unreturned, so the function yields its default of False.
    ''' </summary>
    Private Function validator() As Boolean
        Dim rt As Boolean = True

        For i As Integer = 0 To Me.grd_shareSplit.Rows.Count - 1
            ' A row passes when To - (From - 1) equals its share count, e.g. 833 - 500 = 333.
            If (NVS((Me.grd_shareSplit.Rows(i).Cells(3).Value), "") - (NVS((Me.grd_shareSplit.Rows(i).Cells(2).Value), "") - 1) <> NVS((Me.grd_shareSplit.Rows(i).Cells(0).Value), "")) Then
                MessageBox.Show("Please check transfer amount date is greater than the transfer amount allocation date against row No-" & CStr(i + 1))
                rt = False
                Exit Function
            End If
        Next
        ' Compares the summed grid total and the original holding as text, not as numbers.
        If Txt_totalshareheld.Text <> lbl_SplitShare.Text Then
            MessageBox.Show("Total Number of shares doesn't match with No of Shares to be transfer")
            rt = False
        Else
            Return rt
        End If
    End Function


    ''-----load the applicant's share data
    Private Sub FormUnitLoadDefault(ByVal ApplMastId As Integer)
        ' Loads the applicant's data into DT, which fillAmtPastpaydue then reads. The business
        ' object and exception holder are released once the data is loaded.
        BrasatiaException = BrasatiaException.getNewObject()
        If IsNothing(DT) = False Then
            DT = Nothing
        End If

        DT = New System.Data.DataSet
        BAppmasterBll = New W23ACBLL.ShareAppMas_BLL

        DT = BAppmasterBll.GetDataListByMasterId(ApplMastId, DataManager.CurrUsr.ConId, BrasatiaException)
        If IsNothing(BAppmasterBll) = False Then
            BAppmasterBll = Nothing
        End If

        If IsNothing(BrasatiaException) = False Then
            BrasatiaException = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Looks up the "shareAppFor" row whose Id matches. If the table or row is missing, the three
    ''' totals keep their previous values, which are zero on a new form.
    ''' </summary>
    Private Sub fillAmtPastpaydue(ByVal SharePurID As Integer)

        If IsNothing(DT) = False Then
            If DT.Tables.Count > 0 Then
                If IsNothing(DT.Tables("shareAppFor")) = False Then
                    If DT.Tables("shareAppFor").Rows.Count > 0 Then
                        ''Search in the dataset for the transfer in 
                        Dim jj() As System.Data.DataRow
                        jj = DT.Tables("shareAppFor").Select("Id=" & SharePurID)


                        If jj.Length > 0 Then
                            ' Null amounts are read as 0.
                            AmtPaybleTot = Val(NVS((jj(0).Item("AmtPayable")), 0.00))
                            AmtPaidTot = Val(NVS((jj(0).Item("Amtpaid")), 0.00))
                            AmtDueTot = Val(NVS((jj(0).Item("AmtDue")), 0.00))

                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
