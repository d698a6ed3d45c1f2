Imports WebControl
Imports UIComponents
Partial Public Class frm_ShareIncreaseDecrease
    ''' <summary>
    ''' This Filed is for the Loading Message When the form is been Initialise
    ''' </summary>
    ''' <remarks></remarks>
    Dim frmWait As frm_wait
    ''' <summary>
    ''' Id of the authorised-capital row this change belongs to. Sendoption sets it, and it must be
    ''' called before the form loads. A value above zero makes Load call ShowRecord, and SaveRecord
    ''' writes it as AuthcapialMasterId.
    ''' </summary>
    Dim AuthPK As Integer
    ''' <summary>
    ''' Id of the increase/decrease row being edited. It stays zero for a new entry. SaveRecord
    ''' always sends it as the record Id, so a non-zero value targets the existing row.
    ''' </summary>
    Dim ShareIncDecPK As Integer = Declaration.ZeroConst
    Private objWE, objdt As BrasatiaException.BrasatiaException 'Object Created for Webelexecption
    Dim objauthCap As W23ACBLL.AuthCapital_BLL
    Dim obShareIncDec As W23ACBLL.ShareIncDecDetail_BLL
    ''' <summary>
    ''' Filled by GetAllData and only read by ShowRecord, which looks rows up in it by ID.
    ''' </summary>
    Dim dsAuthCapital As DataSet

    Dim FrmType As String = String.Empty
    ''' <summary>
    ''' The stored increase/decrease rows, filled by GetAllData and searched by ShareIncDecPK in
    ''' ShowRecord.
    ''' </summary>
    Dim dsShareIncDec As DataSet

    ''' <summary>
    ''' This is to send the Pkid of the Selected 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Sendoption(ByVal FrmType As String, ByRef prmByRefAuthCapMasterId As Integer, ByVal prmIncDecPKId As Integer)

        UtilityCSB.SetFormProperties(Me)
        Me.FrmType = FrmType

        ' Only the incoming value is read; the ByRef parameter is never written back to the
        ' caller.
        AuthPK = prmByRefAuthCapMasterId
        ShareIncDecPK = prmIncDecPKId
    End Sub

    ''' <summary>
    ''' For load The form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_ShareIncreaseDecrease_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        ' The order matters. The combo must be filled before ShowRecord sets SelectedIndex, and
        ' both datasets must be loaded before ShowRecord searches them. An existing
        ' increase/decrease row is shown only when AuthPK is also above zero.
        FillShareValChangeType()
        GetAllData()
        If AuthPK > Declaration.ZeroConst Then
            ShowRecord(AuthPK)
        End If
    End Sub

    Private Sub ShowRecord(ByVal prmAuthPk As Integer)
        If Not Me.dsAuthCapital Is Nothing Then
            If Not Me.dsAuthCapital.Tables(Declaration.AuthoirsedCapitalAuthMaster) Is Nothing Then
                ' The filter is built by concatenating the integer, so an id of 5 gives "ID=5"
                ' with no quoting. Only the first matching row is used.
                Dim drAuthCap() As DataRow = Me.dsAuthCapital.Tables(Declaration.AuthoirsedCapitalAuthMaster).Select("ID=" & prmAuthPk)

                If drAuthCap.Length > Declaration.ZeroConst Then
                    ' The Class column goes through GetTypeofShare and appears as text in
                    ' txt_CatOfShare, while the Number column is shown unchanged in
                    ' txt_TypeOfShare.
                    txt_CatOfShare.Text = GetTypeofShare(drAuthCap(Declaration.ZeroConst).Item(Declaration.ClassStr))
                    txt_TypeOfShare.Text = UtilityCSB.ToString(drAuthCap(Declaration.ZeroConst).Item(Declaration.NumberStr))
                End If
            End If
        End If

        If ShareIncDecPK > Declaration.ZeroConst Then
            If Not Me.dsShareIncDec Is Nothing Then
                If Not Me.dsShareIncDec.Tables(Declaration.ShareIncreaseDecreaseTab) Is Nothing Then
                    Dim drSIDDetail() As DataRow = Me.dsShareIncDec.Tables(Declaration.ShareIncreaseDecreaseTab).Select("ID= " & ShareIncDecPK)
                    If drSIDDetail.Length > Declaration.ZeroConst Then
                        ' The meeting date is stored as a number. It passes through its string
                        ' form before being converted to Decimal.
                        Dim dtc As Decimal = CType(UtilityCSB.ToString(drSIDDetail(Declaration.ZeroConst).Item(Declaration.MeetingDateStr)), Decimal)
                        ' Zero means no date was stored, so the picker is left unchecked instead
                        ' of showing a converted value.
                        If dtc > CType(Declaration.ZeroConst, Decimal) Then
                            ' Formatting as "dd-MMM-yy" and parsing back keeps only the date part
                            ' of the converted value.
                            dtp_MeetingDate.Value = CType(WebControlCS.UtilHelper.NumberToDate(dtc).ToString("dd-MMM-yy"), Date)
                        Else
                            dtp_MeetingDate.Checked = Declaration.FalseConst
                        End If
                        Dim str As String = String.Empty
                        Dim ind As Integer = Declaration.ZeroConst

                        ' Only stored values 0 and 1 change the combo selection; any other value
                        ' leaves the current selection as it is.
                        ind = CType(UtilityCSB.ToString(drSIDDetail(Declaration.ZeroConst).Item(Declaration.ShareValChangeTypeStr)), Integer)
                        If ind = Declaration.ZeroConst Then
                            cmb_ShareValChangeType.SelectedIndex = Declaration.ZeroConst
                        End If

                        If ind = Declaration.OneConst Then
                            cmb_ShareValChangeType.SelectedIndex = Declaration.OneConst
                        End If

                        txt_IncreaseOrDecreaseVal.Text = UtilityCSB.ToString(drSIDDetail(Declaration.ZeroConst).Item(Declaration.IncreaseOrDecreaseValStr))
                        ' Switching the caption marks the form as editing an existing record.
                        btn_save.Text = Declaration.UpdateButtonText
                    End If
                End If
            End If
        End If


    End Sub

    Private Sub GetAllData()

        ' A fresh error object is created for each business-layer call, and each is released once
        ' its dataset has been returned.
        objWE = BrasatiaException.BrasatiaException.getNewObject()

        objauthCap = New W23ACBLL.AuthCapital_BLL

        Dim dt As DataTable
        dt = New DataTable
        If Not Me.dsAuthCapital Is Nothing Then
            Me.dsAuthCapital = Nothing
        End If
        Me.dsAuthCapital = New DataSet

        objauthCap = New W23ACBLL.AuthCapital_BLL
        ' The dataset returned here replaces the one created on the line above.
        Me.dsAuthCapital = objauthCap.GetDataList(toAccessAuth, objWE)

        If Not objauthCap Is Nothing Then
            objauthCap = Nothing
        End If
        If Not objWE Is Nothing Then
            objWE = Nothing
        End If

        objWE = New BrasatiaException.BrasatiaException

        If Not Me.dsShareIncDec Is Nothing Then
            Me.dsShareIncDec = Nothing
        End If

        obShareIncDec = New W23ACBLL.ShareIncDecDetail_BLL
        Me.dsShareIncDec = obShareIncDec.GetDataList(toAccessAuth, objWE)

        If Not obShareIncDec Is Nothing Then
            obShareIncDec = Nothing
        End If
        If Not objWE Is Nothing Then
            objWE = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Maps a stored code to its display string: 0 gives PaidUpCapStr, 1 gives ReseverStr and 2
    ''' gives TreasuryStr. Any other code returns an empty string.
    ''' </summary>
    Private Function GetTypeofShare(ByVal prmShareType As Integer) As String
        Dim prmStr As String = ""
        Select Case prmShareType
            Case Declaration.ZeroConst
                prmStr = Declaration.PaidUpCapStr
            Case Declaration.OneConst
                prmStr = Declaration.ReseverStr
            Case Declaration.TwoConst
                prmStr = Declaration.TreasuryStr
        End Select
        Return prmStr

    End Function

    ''' <summary>
    ''' This is used to FillShareValChangeType
    ''' </summary>
    ''' <remarks></remarks>
    Sub FillShareValChangeType()

        ' Items and ItemData are parallel lists, so the display text at index i pairs with the
        ' stored value at index i. SaveRecord depends on this pairing when it reads
        ' ItemData(SelectedIndex). Clearing both first keeps the lists aligned if this runs again.
        cmb_ShareValChangeType.Items.Clear()
        cmb_ShareValChangeType.ItemData.Clear()
        cmb_ShareValChangeType.Items.Add(Declaration.PaidUpCapStr)
        Dim intPaidup As Integer = cmb_ShareValChangeType.ItemData.Add(Declaration.PaidUpCapValStr)

        cmb_ShareValChangeType.Items.Add(Declaration.ReseverStr)
        cmb_ShareValChangeType.ItemData.Add(Declaration.ReseverValStr)

        Dim intReview As Integer = cmb_ShareValChangeType.Items.Add(Declaration.TreasuryStr)
        Dim intReviewVal As Integer = cmb_ShareValChangeType.ItemData.Add(Declaration.TreasuryValStr)
    End Sub

    ''' <summary>
    ''' This method is used to close the form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This is used to Blank all the Fields
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_Insert_Click()
        AuthPK = Declaration.ZeroConst
        txt_IncreaseOrDecreaseVal.Text = ""
        lbl_IncreaseOrDecreaseAmount.Text = ""
        dtp_MeetingDate.Value = DateTime.Now
        dtp_MeetingDate.Checked = Declaration.TrueConst
        cmb_ShareValChangeType.SelectedIndex = Declaration.ZeroConst
        txt_IncreaseOrDecreaseVal.Text = ""
        btn_save.Text = Declaration.InsertButtonText

    End Sub

    ''' <summary>
    ''' This method is used to Save the Share Increase Decrease data
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' SaveRecord reports its own success or failure. The form then closes either way, once any
        ' message box has been dismissed.
        If ValidateFields() = Declaration.TrueConst Then

            SaveRecord()
            btn_save.Text = Declaration.CloseButtonText
            Me.Close()
        End If


    End Sub
    Private Sub SaveRecord()
        objWE = BrasatiaException.BrasatiaException.getNewObject()

        ' The wait form stays visible while the business object is filled and inserted, and it is
        ' closed before either message box appears.
        frmWait = New frm_wait
        frmWait.Show()
        obShareIncDec = New W23ACBLL.ShareIncDecDetail_BLL
        obShareIncDec.DataShareIncreaseDecrease.Id = ShareIncDecPK
        obShareIncDec.DataShareIncreaseDecrease.AuthcapialMasterId = AuthPK
        ' An unchecked picker leaves MeetingDate unset on the data object. Otherwise the date is
        ' converted to its numeric form and stored as Int64.
        If dtp_MeetingDate.Checked = True Then
            obShareIncDec.DataShareIncreaseDecrease.MeetingDate = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(dtp_MeetingDate.Value))
        End If
        ' Index 0 leaves ShareValChangeType unset. Other indexes store the matching ItemData
        ' value, converted to Integer.
        If Me.cmb_ShareValChangeType.SelectedIndex > Declaration.ZeroConst Then
            obShareIncDec.DataShareIncreaseDecrease.ShareValChangeType = CType(cmb_ShareValChangeType.ItemData(Me.cmb_ShareValChangeType.SelectedIndex), Integer)
        End If

        ' Val (UtilHelper.Val) drops thousands commas, then reads the leading numeric part of the
        ' text. For example, "1,000" gives 1000, and empty text gives 0.
        obShareIncDec.DataShareIncreaseDecrease.IncreaseOrDecreaseVal = Val(txt_IncreaseOrDecreaseVal.Text.Trim)
        ' Both Add calls run on the filled data object before Insert, which performs the database
        ' write and returns whether it succeeded.
        obShareIncDec.AddShareIncreaseDecrease()
        obShareIncDec.AddShareIncDecDetail()
        ' On failure, the message text comes from objWE.DatabaseError, which Insert fills through
        ' the same object.
        If obShareIncDec.Insert(objWE, toAccessAuth) Then
            frmWait.Close()
            ' DoEvents lets the screen repaint after the wait form closes and before the modal
            ' message box blocks.
            Application.DoEvents()
            MessageBox.Show(Declaration.SaveMsg, toMsgBoxHeader, Declaration.MessageBoxButtonOK, Declaration.MessageBoxIconInformation)

            btn_save.Text = Declaration.InsertButtonText
        Else
            frmWait.Close()
            Application.DoEvents()
            MessageBox.Show(objWE.DatabaseError, toMsgBoxHeader, Declaration.MessageBoxButtonOK, Declaration.MessageBoxIconError)
        End If
        frmWait.Dispose()
        If Not obShareIncDec Is Nothing Then
            obShareIncDec = Nothing
        End If
        If Not objauthCap Is Nothing Then
            objauthCap = Nothing
        End If
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' This method used to validate the User Input data.
    ''' </summary>
    ''' <returns></returns> 
    Private Function ValidateFields() As Boolean
        ' The result starts as False and becomes True only after every check passes. Each failing
        ' check shows a message, moves focus to the offending control and exits early. An
        ' exception is caught silently and also leaves the result False.
        ValidateFields = Declaration.FalseConst
        Try

            If dtp_MeetingDate.Checked = False Then
                MessageBox.Show(Declaration.EnterMeetingDateStr, toMsgBoxHeader, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                dtp_MeetingDate.Focus()

                Exit Function
            End If

            If cmb_ShareValChangeType.SelectedIndex < Declaration.ZeroConst Then
                MessageBox.Show(Declaration.SharevaltypechangeMsg, toMsgBoxHeader, Declaration.MessageBoxButtonOK, Declaration.MessageBoxIconWarning)
                cmb_ShareValChangeType.Focus()
                Exit Function
            End If

            ' Text made only of spaces counts as empty, because it is trimmed before its length is
            ' taken.
            If Len(Trim(txt_IncreaseOrDecreaseVal.Text)) = Declaration.ZeroConst Then
                MessageBox.Show(Declaration.IncreaseDecreaseMsg, toMsgBoxHeader, Declaration.MessageBoxButtonOK, Declaration.MessageBoxIconWarning)
                txt_IncreaseOrDecreaseVal.Focus()
                Exit Function
            End If
            ValidateFields = Declaration.TrueConst

        Catch ex As Exception

        End Try
    End Function


End Class
