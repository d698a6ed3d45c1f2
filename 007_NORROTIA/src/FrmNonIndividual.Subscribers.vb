Imports BrasatiaException
Partial Public Class FrmNonIndividual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created fresh in DeleteSubscriber for each delete and set back to Nothing only after a
    ''' delete succeeds.
    ''' </summary>
    Dim ObjFormNoIN As W23ACBLL.FormNoINC_BLL
    ''' <summary>
    ''' ModForm, ModGeneral and ModPSC are all reset to 0 by ClearAllfields whenever the entry
    ''' fields are cleared.
    ''' </summary>
    Private ModForm As Integer
    Dim ModGeneral As Integer
    Dim ModPSC As Integer
    Dim objDropForm As frm_wait
    ''' <summary>
    ''' Holds the id read from the selected list row, and is set before FillCmp and UIGetSubscribers
    ''' run.
    ''' </summary>
    Dim SelectSubid As Integer
    ''' <summary>
    ''' Must already hold a DataSet when GetSubscriberList runs, because reading ds_Sub.Tables on
    ''' Nothing throws.
    ''' </summary>
    Dim ds_Sub As DataSet

    Public Sub GetSubscriberList()

        ListView_Sub.Items.Clear()
        Dim lvi As System.Windows.Forms.ListViewItem
        ' The list is read again from the company's saved entries, so an added or deleted one shows.
        ds_Sub = New W23ACBLL.FormNoINC_BLL().GetFrom_allNomination(CLSCompny.c_CompId)

        ' If the DataSet has no "MultipleName" table, the list is left empty after the Clear
        ' above.
        If ds_Sub.Tables("MultipleName") IsNot Nothing Then
            For index = 0 To ds_Sub.Tables("MultipleName").Rows.Count - 1

                ' The row's column 1 becomes the item text and columns 0, 2 and 3 become
                ' SubItems(1) to SubItems(3). So SubItems(3), which is read as the subscriber id
                ' elsewhere, holds table column 3.
                lvi = ListView_Sub.Items.Add(ds_Sub.Tables("MultipleName").Rows(index).Item(1).ToString())
                lvi.SubItems.Add(ds_Sub.Tables("MultipleName").Rows(index)(0).ToString())
                lvi.SubItems.Add(ds_Sub.Tables("MultipleName").Rows(index)(2).ToString())
                lvi.SubItems.Add(ds_Sub.Tables("MultipleName").Rows(index)(3).ToString())

            Next
        End If
        ListView_Sub.EndUpdate()
    End Sub

    Private Sub ListView_Sub_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView_Sub.DoubleClick
        FillSubscribers()
    End Sub

    ''' <summary>
    ''' Runs on a list double-click, but does nothing unless a list row is selected.
    ''' </summary>
    Private Sub FillSubscribers()
        Try
            If (ListView_Sub.SelectedItems.Count > 0) Then
                objDropForm = New frm_wait
                objDropForm.Show()
                ' DoEvents lets the wait form paint before the loading below blocks the UI thread.
                Application.DoEvents()
                ' The fields are cleared before the chosen subscriber is loaded, so no values from
                ' the previous subscriber remain.
                ClearAllfields()
                ' The text is implicitly converted to Integer. Non-numeric text throws, and the
                ' empty Catch below discards the error.
                SelectSubid = ListView_Sub.SelectedItems.Item(0).SubItems(3).Text
                FillCmp()
                Me.UIGetSubscribers()
                ' The caption shows that the entry is now an edit, and ClearAllfields sets it back
                ' to "Add Subscriber".
                btnAddSubscriber.Text = "Update Subscriber"

                objDropForm.Close()
                Application.DoEvents()
                objDropForm.Dispose()
                Application.DoEvents()

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each combo is reset to index 0, so every one must hold at least one item or setting
    ''' SelectedIndex throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub ClearAllfields()

        Combo_PSC_PoModVot.SelectedIndex = 0
        txtPSC_LastName.Text = ""
        txtPSC_Gname.Text = ""
        txtPSC_Mname.Text = ""
        cmbPSC_Title.SelectedIndex = 0
        txtPSC_Add1.Text = ""
        txtPSC_Add2.Text = ""
        txtPSC_PosCity.Text = ""
        txtPSC_Pin.Text = ""
        cmbPSC_Country.SelectedIndex = 0
        txtPSC_State.Text = ""
        txtPSC_Tel.Text = ""
        txtPSC_ptIdenNo.Text = ""
        txtPSC_PtAuth.Text = ""
        txtPSC_Fax.Text = ""
        txtPSC_Mobile.Text = ""
        txtPSC_Email.Text = ""
        cmbPsc_Desintigs.SelectedIndex = 0
        ckPSC_IsIniTally.Checked = False
        CmbTrans_Desigs_S.SelectedIndex = 0
        cmbTrans_DesigTo_Sub.SelectedIndex = 0
        cmbTrans_Desig_Three.SelectedIndex = 0
        txtTrans_PAN_Three.Text = ""
        cmbTrans_Title_Three.SelectedIndex = 0
        txtTrans_DIN_Three.Text = ""
        txtTrans_LastName_Three.Text = ""
        txtTrans_Gname_Three.Text = ""
        txtTrans_Mname_Three.Text = ""
        txtTrans_Add1sub_Three.Text = ""
        txtTrans_Add2Sub_Three.Text = ""
        txtTrans_Pin_Three.Text = ""
        txtTrans_TelOrFax_Three.Text = ""
        txtTrans_Mobile_Three.Text = ""
        txtTrans_Email_Three.Text = ""
        txtTrans_City_Three.Text = ""
        cmbTrans_Country_Three.SelectedIndex = 0
        txtTrans_State_Three.Text = ""
        btnAddSubscriber.Text = "Add Subscriber"

        txtPSC_CosId.Text = ""
        txtPSC_CoLei.Text = ""

        ModForm = 0
        ModPSC = 0
        ModGeneral = 0

    End Sub

    Private Sub DeleteSubscriber()
        If ListView_Sub.SelectedItems.Count > 0 Then
            objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
            ObjFormNoIN = New W23ACBLL.FormNoINC_BLL()
            Dim Subid As Integer = ListView_Sub.SelectedItems.Item(0).SubItems(3).Text
            ' Button2 makes "No" the default, so pressing Enter cancels the delete.
            Dim result As DialogResult = MessageBox.Show("Do you really want to delete subscriber?", ClsEnvirnomentVariables.CompanyName, MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Yes Then
                ' If Deletesubscriber returns False, no message is shown and the fields and list
                ' are left unchanged.
                If ObjFormNoIN.Deletesubscriber(Subid, objvariables.AppMode.FilingMode, objBrasatiaException) Then
                    ClearAllfields()
                    ' The grid is refilled before the list is rebuilt, so the deleted subscriber
                    ' disappears from both.
                    FillSubgrid()
                    GetSubscriberList()
                    ObjFormNoIN = Nothing
                    MessageBox.Show("Subscriber deleted.", ClsEnvirnomentVariables.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            MessageBox.Show("Please select subscriber you want to delete.", ClsEnvirnomentVariables.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnDeleteSubscr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSubscr.Click
        DeleteSubscriber()
    End Sub

    ''' <summary>
    ''' The handler runs when btnGetCINDetails is clicked.
    ''' </summary>
    Private Sub cmbTrans_Country_Three_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetCINDetails.Click
        GetCmpDetByCIN()
    End Sub

    ''' <summary>
    ''' The typed registration number is trimmed and upper-cased, so " u123 " is looked up as
    ''' "U123".
    ''' </summary>
    Private Sub GetCmpDetByCIN()
        Try


            Dim objcomprefil As New CompanyPrefill
            Dim Objcls_ComPrefil As Cls_ComPrefil
            Objcls_ComPrefil = objcomprefil.GetComDetails(txtPSC_CoCIN.Text.Trim().ToUpper())

            ' Fields are filled only when the returned record's CIN equals the typed value. If
            ' GetComDetails returns Nothing, reading CIN throws and the outer Catch shows the
            ' message.
            If txtPSC_CoCIN.Text.Trim().ToUpper() = Objcls_ComPrefil.CIN Then
#If Not UAT Then
                ' Errors here are swallowed, so any fields set before a failure keep their new
                ' values.
                Try
                    ' The e-mail is overwritten only when the record has a non-blank one, while
                    ' name, address, city and pin are always overwritten.
                    If Objcls_ComPrefil.Email_Id.Trim().Length > 0 Then
                        txtPSC_Email.Text = Objcls_ComPrefil.Email_Id.Trim()
                    End If

                    txtPSC_CoName.Text = Objcls_ComPrefil.Company_Name.ToString()
                    txtPSC_Add1.Text = Objcls_ComPrefil.AddLine1
                    txtPSC_Add2.Text = Objcls_ComPrefil.AddLine2
                    txtPSC_PosCity.Text = Objcls_ComPrefil.CIty
                    txtPSC_Pin.Text = Objcls_ComPrefil.PinCode
                    ' Codes are mapped to display names. A name that is not in the combo's list
                    ' leaves the current selection as it is.
                    cmbPSC_Country.SelectedItem = GeneralMaster.getCountryName(Objcls_ComPrefil.Country)
                    cmbPSC_State.SelectedItem = GeneralMaster.getStateName(Objcls_ComPrefil.State)

                Catch exGetCmp As Exception

                End Try
#End If
            End If


        Catch ex As Exception
            ' Any failure in the lookup itself is reported in a critical message box, and no
            ' fields are changed.
            Dim Msg As String
            Msg = ex.Message.ToString()
            MsgBox(Msg, MsgBoxStyle.Critical)
            Exit Sub
        End Try

    End Sub
End Class
