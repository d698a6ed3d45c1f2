Imports Brasatia.WebUtil23AC
Partial Public Class DirectorMasterAddidtionldetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the object that InsertAdd and UpdateAdd fill with the error; a fresh one is made
    ''' before each save so the DatabaseError shown after a failure is from that save.
    ''' </summary>
    Dim webex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' A new instance is made for every list load and every save, so no field values carry over
    ''' from one save to the next.
    ''' </summary>
    Dim BplDirmast As W23ACBLL.DirectorMaster
    Dim dsDirecot As DataSet
    ''' <summary>
    ''' Id of the director picked in cmbDirectorName, read from its ItemData. Zero means no director
    ''' is picked, and btnSAVE_Click then refuses to save.
    ''' </summary>
    Dim iMasterId As Integer
    ''' <summary>
    ''' Chooses between adding and updating on save: below 1 adds a new record, otherwise that
    ''' record Id is updated.
    ''' </summary>
    Dim iDetailId As Integer
    ''' <summary>
    ''' Address record Id that lstvwDirector_Edit sends with the update; lstvwDirector_Add does not
    ''' use it.
    ''' </summary>
    Dim iAddressID As Integer
    ''' <summary>
    ''' Created and shown by btnSAVE_Click, then closed and disposed by lstvwDirector_Add or
    ''' lstvwDirector_Edit, so those two must only run after it exists.
    ''' </summary>
    Dim frmWait As frm_wait

    ''' <summary>
    ''' Set back to False together with the ids when "NONE" is picked.
    ''' </summary>
    Private blnchkCO As Boolean
    Private Itemp As Integer

    ''' <summary>
    ''' Rebuilds the list view and the director combo from the "Directorsdetail" table for the
    ''' session's company. Combo entry 0 is "NONE" with ItemData 0, so entry i+1 belongs to table
    ''' row i. If the data set or table is missing, or the table has no rows, both controls stay
    ''' empty and there is no "NONE" entry.
    ''' </summary>
    Sub GetDirecotList()
        'Fill Director Detail Into ListView
        BplDirmast = New W23ACBLL.DirectorMaster
        dsDirecot = New DataSet
        dsDirecot = BplDirmast.GetDirectorList(objsession.CompanyUID)
        lstvwDirector.Items.Clear()
        cmbDirectorName.Items.Clear()
        cmbDirectorName.ItemData.Clear()
        If Not dsDirecot Is Nothing Then
            If Not dsDirecot.Tables("Directorsdetail") Is Nothing Then
                If dsDirecot.Tables("Directorsdetail").Rows.Count > 0 Then

                    Dim itmx As Integer = cmbDirectorName.Items.Add("NONE")
                    Dim dicit As Integer = cmbDirectorName.ItemData.Add(0)

                    For i = 0 To dsDirecot.Tables("Directorsdetail").Rows.Count - 1
                        ' Column 1 joins FirstName, Surname and LastName with no spaces between
                        ' them.
                        Dim lstitem As ListViewItem = lstvwDirector.Items.Add(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("FirstName")))
                        lstitem.SubItems.Add(Trim(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("FirstName"))) + Trim(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("Surname"))) + Trim(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("LastName"))))
                        lstitem.SubItems.Add(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("ShortName")))
                        lstitem.SubItems.Add(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("DabitorCreditor")))
                        lstitem.SubItems.Add(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("FlagForWebsite")))
                        ' The combo text is the joined name plus the ShortName in brackets, or the
                        ' upper-cased FirstName when ShortName is blank. For example, FirstName
                        ' "Ann", Surname "" and LastName "Lee" with no ShortName gives "AnnLee
                        ' [ANN]".
                        Dim lstitemx As Integer = cmbDirectorName.Items.Add(Trim(Trim(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("FirstName"))) + Trim(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("Surname"))) + Trim(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("LastName")))) + IIf(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("ShortName")).Trim.Length > 0, " [" + CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("ShortName")).Trim + "]", " [" + CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("FirstName")).Trim.ToUpper + "]"))
                        ' The row Id is stored as ItemData and later becomes iMasterId.
                        Dim dicitx As Integer = cmbDirectorName.ItemData.Add(CStrN(dsDirecot.Tables("Directorsdetail").Rows(i)("Id")))
                    Next i
                    ' After Clear the index is -1, so setting it to 0 raises
                    ' cmbDirectorName_SelectedIndexChanged, which resets the ids and the other
                    ' combos.
                    cmbDirectorName.SelectedIndex = 0
                End If
            End If
        End If
        ' Runs after the rebuild whether or not the table had rows.
        AddlandDetail(lstvwDirector)
        For Each lstview As ListViewItem In lstvwDirector.Items
            ' Sub item 4 is FlagForWebsite; Val turns non-numeric text into 0, so only positive
            ' values paint the row silver.
            If Val(lstview.SubItems(4).Text) > 0 Then
                lstview.BackColor = Color.Silver
            End If
        Next
        BplDirmast = Nothing
    End Sub
    ''' <summary>
    ''' Builds a new record from the form and inserts it. The detail fields are staged and
    ''' Addotherdetails runs; then the address fields are staged and AddDirectorAddressAdd runs;
    ''' then AddDirCorrespAdd runs; and finally InsertAdd writes everything for the company. Blank
    ''' text boxes are skipped, so those properties keep the values a new object starts with.
    ''' </summary>
    Sub lstvwDirector_Add()
        webex = BrasatiaException.BrasatiaException.getNewObject
        BplDirmast = New W23ACBLL.DirectorMaster

        BplDirmast.Dataotherdetail.MasterId = iMasterId
        If txtBirthplace.Text.Length > 0 Then
            BplDirmast.Dataotherdetail.BirthPlace = txtBirthplace.Text
        End If
        If optBritishCitizen.Checked Then
            ' Citizen is stored as 0 for British and 1 for foreign; if neither option is checked,
            ' nothing is assigned.
            BplDirmast.Dataotherdetail.Citizen = 0
        ElseIf optforeignCitizen.Checked Then
            BplDirmast.Dataotherdetail.Citizen = 1
        End If
        ' Only the first checked box counts, in the order chkWether (0), chkUnable (1), chkLimited
        ' (2). If none is checked, an empty string is assigned.
        If chkWether.Checked Then
            BplDirmast.Dataotherdetail.wether = (0)
        ElseIf chkUnable.Checked Then
            BplDirmast.Dataotherdetail.wether = (1)
        ElseIf chkLimited.Checked Then
            BplDirmast.Dataotherdetail.wether = (2)
        Else
            BplDirmast.Dataotherdetail.wether = ("")
        End If
        If optResident.Checked = True Then
            BplDirmast.Dataotherdetail.ResidentalAdd = (1)
        ElseIf optNonResident.Checked Then
            BplDirmast.Dataotherdetail.ResidentalAdd = (2)
        End If
        If optSold.Checked Then
            BplDirmast.Dataotherdetail.FlagN1 = (0)
        ElseIf optAllotment.Checked Then
            BplDirmast.Dataotherdetail.FlagN1 = (1)
        End If
        If txtFahtherFName.Text.Length > 0 Then
            BplDirmast.Dataotherdetail.Fath_FName = txtFahtherFName.Text
        End If
        If txtFahtherLName.Text.Length > 0 Then
            BplDirmast.Dataotherdetail.Fath_LName = txtFahtherLName.Text
        End If
        If txtFahtherMidName.Text.Length > 0 Then
            BplDirmast.Dataotherdetail.Fath_MidName = txtFahtherMidName.Text
        End If
        ' Uses the selected certificate's ItemData and sets CertificateMasterId only when that
        ' value is positive, so an entry with 0 leaves it unset.
        If CInt(cmbCertificateNames.ItemData(cmbCertificateNames.SelectedIndex)) > 0 Then
            BplDirmast.Dataotherdetail.CertificateMasterId = CInt(cmbCertificateNames.ItemData(cmbCertificateNames.SelectedIndex))
        End If
        BplDirmast.Addotherdetails()
        'Add Director Address Start
        If txtDirectorAddressD1.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Line1 = Trim(txtDirectorAddressD1.Text)
        End If
        If txtDirectorAddressD2.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Line2 = Trim(txtDirectorAddressD2.Text)
        End If
        If txtDirectorAddressD3.Text.Length > 0 Then
            BplDirmast.Data_AddressD.City = Trim(txtDirectorAddressD3.Text)
        End If
        If txtDirectorAddressD4.Text.Length > 0 Then
            BplDirmast.Data_AddressD.email = Trim(txtDirectorAddressD4.Text)
        End If
        If txtDirectorAddressD5.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Pin = Trim(txtDirectorAddressD5.Text)
        End If
        If txtDirectorAddressT1.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Phone = txtDirectorAddressT1.Text
        End If
        If txtDirectorAddressT2.Text.Length > 0 Then
            BplDirmast.Data_AddressD.PhoneCode = txtDirectorAddressT2.Text
        End If
        If txtDirectorAddressT3.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Fax = (txtDirectorAddressT3.Text)
        End If

        ' When the selected country's ItemData is 1, the state Id comes from the state list (only
        ' if positive). Any other country stores StateId 0 and puts the typed state text in
        ' StateDetail.
        If CInt(cmbCountry.ItemData(cmbCountry.SelectedIndex)) = 1 Then
            If CInt(cmbStateName.ItemData(cmbStateName.SelectedIndex)) > 0 Then
                BplDirmast.Data_AddressD.StateId = CInt(cmbStateName.ItemData(cmbStateName.SelectedIndex))
            End If
            BplDirmast.Data_AddressD.CountryID = CInt(cmbCountry.ItemData(cmbCountry.SelectedIndex))
        Else
            BplDirmast.Data_AddressD.StateId = 0
            BplDirmast.Data_AddressD.StateDetail = cmbStateName.Text.Trim
            BplDirmast.Data_AddressD.CountryID = CInt(cmbCountry.ItemData(cmbCountry.SelectedIndex))
        End If
        BplDirmast.AddDirectorAddressAdd()
        'Add Director Address End

        BplDirmast.AddDirCorrespAdd()
        ' The wait form is closed on both the success and the failure path before the message box
        ' is shown, so it never sits over the dialog.
        If BplDirmast.InsertAdd(objsession.CompanyUID, webex) Then
            frmWait.Close()

            Dim resultMess As System.Windows.Forms.DialogResult = MessageBox.Show("Successfully Save.", "Message", MessageBoxButtons.OK, MessageBoxIcon.None)
            ' Reload the director list and the saved address and details, so the ids point at the
            ' new record and a second save updates it.
            dsDirecot = BplDirmast.GetDirectorList(objsession.CompanyUID)
            filllstadres()
            cls_filllstdetail()
        Else
            frmWait.Close()
            Dim resultMess As System.Windows.Forms.DialogResult = MessageBox.Show(webex.DatabaseError, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' Dispose follows Close so the next save can create a new wait form without the old one
        ' lingering.
        frmWait.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Sends an update for the existing record. It fills the same fields as lstvwDirector_Add, but
    ''' also sets the detail Id from iDetailId and the address Id from iAddressID. It skips
    ''' AddDirCorrespAdd and calls UpdateAdd instead of InsertAdd.
    ''' </summary>
    Sub lstvwDirector_Edit()
        webex = BrasatiaException.BrasatiaException.getNewObject
        BplDirmast = New W23ACBLL.DirectorMaster

        BplDirmast.Dataotherdetail.Id = iDetailId
        BplDirmast.Dataotherdetail.MasterId = iMasterId
        If txtBirthplace.Text.Length > 0 Then
            BplDirmast.Dataotherdetail.BirthPlace = txtBirthplace.Text
        End If
        If optBritishCitizen.Checked Then
            BplDirmast.Dataotherdetail.Citizen = (0)
        ElseIf optforeignCitizen.Checked Then
            BplDirmast.Dataotherdetail.Citizen = (1)
        End If
        ' Unlike lstvwDirector_Add, no value is assigned here when none of the three boxes is
        ' checked.
        If chkWether.Checked Then
            BplDirmast.Dataotherdetail.wether = (0)
        ElseIf chkUnable.Checked Then
            BplDirmast.Dataotherdetail.wether = (1)
        ElseIf chkLimited.Checked Then
            BplDirmast.Dataotherdetail.wether = (2)
        End If

        If optResident.Checked Then
            BplDirmast.Dataotherdetail.ResidentalAdd = (1)
        ElseIf optNonResident.Checked Then
            BplDirmast.Dataotherdetail.ResidentalAdd = (2)
        End If

        If optSold.Checked Then
            BplDirmast.Dataotherdetail.FlagN1 = (0)
        ElseIf optAllotment.Checked Then
            BplDirmast.Dataotherdetail.FlagN1 = (1)
        End If
        If txtFahtherFName.Text.Length > 0 Then
            BplDirmast.Dataotherdetail.Fath_FName = txtFahtherFName.Text
        End If
        If txtFahtherLName.Text.Length > 0 Then
            BplDirmast.Dataotherdetail.Fath_LName = txtFahtherLName.Text
        End If
        If txtFahtherMidName.Text.Length > 0 Then
            BplDirmast.Dataotherdetail.Fath_MidName = txtFahtherMidName.Text
        End If
        If CInt(cmbCertificateNames.ItemData(cmbCertificateNames.SelectedIndex)) > 0 Then
            BplDirmast.Dataotherdetail.CertificateMasterId = CInt(cmbCertificateNames.ItemData(cmbCertificateNames.SelectedIndex))
        End If
        BplDirmast.Addotherdetails()
        'Add Director Address Start
        BplDirmast.Data_AddressD.Id = iAddressID
        If txtDirectorAddressD1.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Line1 = Trim(txtDirectorAddressD1.Text)
        End If
        If txtDirectorAddressD2.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Line2 = Trim(txtDirectorAddressD2.Text)
        End If
        If txtDirectorAddressD3.Text.Length > 0 Then
            BplDirmast.Data_AddressD.City = Trim(txtDirectorAddressD3.Text)
        End If
        If txtDirectorAddressD4.Text.Length > 0 Then
            BplDirmast.Data_AddressD.email = Trim(txtDirectorAddressD4.Text)
        End If
        If txtDirectorAddressD5.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Pin = Trim(txtDirectorAddressD5.Text)
        End If
        If txtDirectorAddressT1.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Phone = txtDirectorAddressT1.Text
        End If
        If txtDirectorAddressT2.Text.Length > 0 Then
            BplDirmast.Data_AddressD.PhoneCode = txtDirectorAddressT2.Text
        End If
        If txtDirectorAddressT3.Text.Length > 0 Then
            BplDirmast.Data_AddressD.Fax = (txtDirectorAddressT3.Text)
        End If

        If CInt(cmbCountry.ItemData(cmbCountry.SelectedIndex)) = 1 Then
            ' The state ItemData is copied even when it is 0, with no positive check as in
            ' lstvwDirector_Add.
            BplDirmast.Data_AddressD.StateId = CInt(cmbStateName.ItemData(cmbStateName.SelectedIndex))
            BplDirmast.Data_AddressD.CountryID = CInt(cmbCountry.ItemData(cmbCountry.SelectedIndex))
        Else
            BplDirmast.Data_AddressD.StateId = 0
            BplDirmast.Data_AddressD.StateDetail = cmbStateName.Text.Trim
            BplDirmast.Data_AddressD.CountryID = CInt(cmbCountry.ItemData(cmbCountry.SelectedIndex))
        End If
        BplDirmast.AddDirectorAddressAdd()

        'Add Director Address End

        If BplDirmast.UpdateAdd(objsession.CompanyUID, webex) Then

            frmWait.Close()
            Dim resultMess As System.Windows.Forms.DialogResult = MessageBox.Show("Successfully Updated.", "Message", MessageBoxButtons.OK, MessageBoxIcon.None)
        Else
            frmWait.Close()
            MessageBox.Show(webex.DatabaseError, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        frmWait.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Runs on form load and has an empty body.
    ''' </summary>
    Private Sub btnBIRTHPLACE_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Closes the form when btnClose is clicked.
    ''' </summary>
    Private Sub btnBIRTHPLACE_ClearAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
    ''' <summary>
    ''' Closes the form when Escape is pressed while the form has the key event.
    ''' </summary>
    Private Sub DirectorMasterAddidtionldetails_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Saves only when a director is picked and Validvarid passes. The wait form is shown and
    ''' painted through DoEvents before the slow save starts. iDetailId then decides between add and
    ''' update.
    ''' </summary>
    Private Sub btnSAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLastSAVE.Click, btnSave.Click

        If iMasterId > 0 Then
            If Validvarid() = True Then
                frmWait = New frm_wait
                frmWait.Show()
                Application.DoEvents()
                If iDetailId < 1 Then
                    'add
                    lstvwDirector_Add()
                Else
                    'update
                    lstvwDirector_Edit()
                End If
            End If
        Else
            Application.DoEvents()
            ' Closes any wait form left over from an earlier save before showing the prompt.
            If frmWait IsNot Nothing Then
                frmWait.Close()
            End If
            Dim resultMess As System.Windows.Forms.DialogResult = MessageBox.Show("First Select Director Name to Save the Data.", objsession.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' The first country gets its states loaded and an editable drop-down list. Any other country
    ''' clears the list and switches to Simple style, so the state is typed as free text that the
    ''' save code reads from Text.
    ''' </summary>
    Private Sub cmbCountry_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCountry.SelectedIndexChanged
        If cmbCountry.SelectedIndex = 0 Then
            FillStates(cmbStateName)
            cmbStateName.DropDownStyle = ComboBoxStyle.DropDown
        Else
            cmbStateName.ItemData.Clear()
            cmbStateName.Items.Clear()
            cmbStateName.Text = ""
            cmbStateName.DropDownStyle = ComboBoxStyle.Simple
        End If
    End Sub
    Private Sub cmbDirectorName_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDirectorName.SelectedIndexChanged


        ' Runs before any branch, so the controls are in that state even when a director is
        ' chosen.
        Call cls_disabled()

        If cmbDirectorName.SelectedIndex > 0 Then
            ' ItemData holds the director row Id that GetDirecotList stored.
            iMasterId = cmbDirectorName.ItemData(cmbDirectorName.SelectedIndex)
            ' These two calls load the chosen director's saved address and details into the form
            ' after iMasterId is set.
            filllstadres()
            cls_filllstdetail()
            btnLastSAVE.Enabled = True
        Else
            ' Picking "NONE" clears all ids, so btnSAVE_Click will refuse to save until another
            ' director is chosen.
            iMasterId = 0
            iDetailId = 0
            iAddressID = 0
            blnchkCO = False
            Itemp = 0
            ' The country is reset first, so the country handler can reload the state list before
            ' the state index is set to 0.
            cmbCountry.SelectedIndex = 0
            cmbStateName.SelectedIndex = 0
            cmbCertificateNames.SelectedIndex = 0
        End If
    End Sub

End Class
