Partial Public Class frm_ShareApplicationMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps industry codes to their descriptions. initialize_MSIC_combo rebuilds it from
    ''' mPublic.getWord lookups, with the code as the key and the description as the value.
    ''' </summary>
    Dim iMSICCode_Desc As Collections.Hashtable
    ''' <summary>
    ''' Holds the master id that cmb_Name_AutoComplete last resolved from a director row. It is set
    ''' before the detail load runs, so it keeps that id even when no detail row is found later.
    ''' </summary>
    Dim MasterID As Integer


    ''' <summary>
    ''' Holds the director list. The autocomplete source, cmb_Name_AutoComplete and the double-click
    ''' lookup all read it. Each checks for Nothing and for a missing table first, and does nothing
    ''' when either is absent.
    ''' </summary>
    Private ds_Director As DataSet
    ''' <summary>
    ''' Holds the id that AutoCompletedatacontrolPSC takes from the matched identity row. Val turns
    ''' a value that is not numeric into 0 rather than failing.
    ''' </summary>
    Dim MasterID_DUP As Integer
    ''' <summary>
    ''' Holds a DirectorMaster only while AutoCompleteDetailLoad runs. It is set to Nothing before
    ''' and after the Getdetail call.
    ''' </summary>
    Dim DirectorMas_obj As W23ACBLL.DirectorMaster
    ''' <summary>
    ''' cmb_Name_AutoComplete clears this flag, together with disabling btnCopyBatch, when it fills
    ''' the form from a stored director.
    ''' </summary>
    Dim Add_DuplicateDatatoControl As Boolean
    ''' <summary>
    ''' Holds the dataset that AutoCompletedatacontrolPSC reads. Its first table gives the holder
    ''' row and its second gives the identity row, both matched by PSCID.
    ''' </summary>
    Private ds_PSC As DataSet

    ''' <summary>
    ''' Runs on every CheckedChanged of chkMSICCode, in both directions, and replaces the whole
    ''' table each time. Hashtable.Add throws ArgumentException on a repeated key, so two lookups
    ''' that return the same code text would stop the rebuild partway through.
    ''' </summary>
    Private Sub initialize_MSIC_combo() Handles chkMSICCode.CheckedChanged
        ' A fresh table on each call means entries from an earlier toggle never stay behind.
        iMSICCode_Desc = New Collections.Hashtable

        iMSICCode_Desc.Clear()
        iMSICCode_Desc.Add(mPublic.getWord(687177), mPublic.getWord(687182))
        iMSICCode_Desc.Add(mPublic.getWord(687237), mPublic.getWord(687242))
        iMSICCode_Desc.Add(mPublic.getWord(687271), mPublic.getWord(687276))
        iMSICCode_Desc.Add(mPublic.getWord(687311), mPublic.getWord(687316))
        iMSICCode_Desc.Add(mPublic.getWord(687327), mPublic.getWord(687332))
        iMSICCode_Desc.Add(mPublic.getWord(687343), mPublic.getWord(687348))
        iMSICCode_Desc.Add(mPublic.getWord(687369), mPublic.getWord(687374))
        iMSICCode_Desc.Add(mPublic.getWord(687415), mPublic.getWord(687420))
        iMSICCode_Desc.Add(mPublic.getWord(687443), mPublic.getWord(687448))
        iMSICCode_Desc.Add(mPublic.getWord(687459), mPublic.getWord(687464))
        iMSICCode_Desc.Add(mPublic.getWord(687471), mPublic.getWord(687476))
        iMSICCode_Desc.Add(mPublic.getWord(687491), mPublic.getWord(687496))
        iMSICCode_Desc.Add(mPublic.getWord(687511), mPublic.getWord(470667))
        iMSICCode_Desc.Add(mPublic.getWord(687516), mPublic.getWord(687521))
        iMSICCode_Desc.Add(mPublic.getWord(687552), mPublic.getWord(687557))
        iMSICCode_Desc.Add(mPublic.getWord(687576), mPublic.getWord(687581))
        iMSICCode_Desc.Add(mPublic.getWord(687594), mPublic.getWord(687599))
        iMSICCode_Desc.Add(mPublic.getWord(687622), mPublic.getWord(687627))
        iMSICCode_Desc.Add(mPublic.getWord(687656), mPublic.getWord(470700))
        iMSICCode_Desc.Add(mPublic.getWord(687661), mPublic.getWord(687666))
        iMSICCode_Desc.Add(mPublic.getWord(687681), mPublic.getWord(687686))
        iMSICCode_Desc.Add(mPublic.getWord(687705), mPublic.getWord(687710))
        iMSICCode_Desc.Add(mPublic.getWord(687725), mPublic.getWord(687730))
        iMSICCode_Desc.Add(mPublic.getWord(687747), mPublic.getWord(687752))
        iMSICCode_Desc.Add(mPublic.getWord(687765), mPublic.getWord(687770))
        iMSICCode_Desc.Add(mPublic.getWord(687793), mPublic.getWord(687798))
        iMSICCode_Desc.Add(mPublic.getWord(687811), mPublic.getWord(687816))
        iMSICCode_Desc.Add(mPublic.getWord(687835), mPublic.getWord(472740))
        iMSICCode_Desc.Add(mPublic.getWord(687840), mPublic.getWord(470723))
        iMSICCode_Desc.Add(mPublic.getWord(687845), mPublic.getWord(687850))
        iMSICCode_Desc.Add(mPublic.getWord(687865), mPublic.getWord(687870))
        iMSICCode_Desc.Add(mPublic.getWord(687897), mPublic.getWord(687902))
        iMSICCode_Desc.Add(mPublic.getWord(687925), mPublic.getWord(470742))
        iMSICCode_Desc.Add(mPublic.getWord(687930), mPublic.getWord(687935))
        iMSICCode_Desc.Add(mPublic.getWord(687958), mPublic.getWord(470790))
    End Sub
#Region "Autocomplete"
    ''' <summary>
    ''' Builds the holder-name suggestions from one column of every row in the director table.
    ''' Toggling chkAutoComplete in either direction reruns it.
    ''' </summary>
    Private Sub cmbName_Autoload() Handles chkAutoComplete.CheckedChanged
        Dim GString As String
        Dim GList As New List(Of String)
        Dim autoString As AutoCompleteStringCollection

        ' Every name is collected before anything is handed to the text box. Rows whose name is
        ' DBNull are skipped. If one row still throws, the Catch discards the whole batch. The box
        ' then keeps its previous custom source.
        Try
            ' The source type is set before the list is built, so an exception later on still
            ' leaves CustomSource selected.
            txtName_Holder.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource

            autoString = New AutoCompleteStringCollection

            ' With no director data or no matching table, an empty collection is assigned, which
            ' clears any earlier suggestions.
            If Not ds_Director Is Nothing Then
                If Not ds_Director.Tables(mPublic.getWord(244031)) Is Nothing Then

                    Dim DR As DataRow
                    For Each DR In ds_Director.Tables(mPublic.getWord(244031)).Rows
                        If Not IsDBNull(DR(mPublic.getWord(244054))) Then
                            GString = Convert.ToString(DR(mPublic.getWord(244054)))
                            GList.Add(GString)
                        End If
                    Next
                End If
            End If

            ' The list is added in one AddRange call, after the loop has finished, rather than a
            ' row at a time.
            autoString.AddRange(GList.ToArray)

            txtName_Holder.AutoCompleteCustomSource = autoString

            txtName_Holder.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
            ' SuggestAppend both shows the drop-down and completes the typed text inline.
            txtName_Holder.AutoCompleteMode = Windows.Forms.AutoCompleteMode.SuggestAppend
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Holds the detail dataset for the last id passed to AutoCompleteDetailLoad. Both fill methods
    ''' read it straight after that call, so each call overwrites what the previous lookup loaded.
    ''' </summary>
    Private ds_Directorde As DataSet
    ''' <summary>
    ''' Loads one director's details into ds_Directorde through a short-lived DirectorMaster,
    ''' passing the form's LastAction along with the id. Any exception from Getdetail reaches the
    ''' caller, because there is no handler here.
    ''' </summary>
    Private Sub AutoCompleteDetailLoad(ByVal lngMasterID As Integer)
        ds_Directorde = New DataSet
        If Not DirectorMas_obj Is Nothing Then
            DirectorMas_obj = Nothing
        End If
        If Not ds_Directorde Is Nothing Then
            ds_Directorde = Nothing
        End If

        DirectorMas_obj = New W23ACBLL.DirectorMaster

        ' The dataset created earlier in this method is replaced by whatever Getdetail returns, so
        ' callers still check the result for Nothing.
        ds_Directorde = DirectorMas_obj.Getdetail(lngMasterID, LastAction)
        If Not DirectorMas_obj Is Nothing Then
            DirectorMas_obj = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Fills the holder fields from a stored director in two steps. The row in ds_Director matching
    ''' DirectorID gives a master id, and that master id is then used to load and match a detail
    ''' row. If any lookup finds nothing, the form is left unchanged.
    ''' </summary>
    Private Sub cmb_Name_AutoComplete(ByVal DirectorID As Integer)
        ' iNO_OF_DirectorID is only a starting value. It is replaced as soon as a director row
        ' matches, and it is not used when no row matches.
        Dim lngMasterID As Integer = iNO_OF_DirectorID
        If Not ds_Director Is Nothing Then
            If Not ds_Director.Tables(mPublic.getWord(244031)) Is Nothing Then
                Dim DR() As DataRow
                ' The filter is built by appending the numeric id to a looked-up prefix, for
                ' example prefix & "42" when DirectorID is 42. Only the first match is used.
                DR = ds_Director.Tables(mPublic.getWord(244031)).Select(mPublic.getWord(383097) & CStr(DirectorID))
                If DR.Length > 0 Then
                    ' ReturnValueSingle receives a fallback argument with the column value, and
                    ' its result is converted with CInt. The master id therefore comes from this
                    ' row, not from DirectorID.
                    lngMasterID = CInt(ReturnValueSingle(DR(0).Item(mPublic.getWord(214225)), mPublic.getWord(220912)))
                    MasterID = lngMasterID
                    AutoCompleteDetailLoad(lngMasterID)
                    If Not ds_Directorde Is Nothing Then
                        If Not ds_Directorde.Tables(mPublic.getWord(291497)) Is Nothing Then
                            Dim DRD() As DataRow
                            DRD = ds_Directorde.Tables(mPublic.getWord(291497)).Select(mPublic.getWord(733504) & CStr(lngMasterID))
                            If DRD.Length > 0 Then

                                ' Both of these are switched off only once a detail row has
                                ' actually matched.
                                btnCopyBatch.Enabled = False
                                Add_DuplicateDatatoControl = False

                                ' The shown name joins the name with two identity values through
                                ' autocheck. It is the trimmed name plus identity text, not the
                                ' bare name.
                                txtName_Holder.Text = autocheck(ReturnValueSingle(DRD(0).Item(mPublic.getWord(244054)), mPublic.getWord(244065)).ToString.Trim, ReturnValueSingle(DRD(0).Item(mPublic.getWord(244068)), mPublic.getWord(244065)).ToString.Trim, ReturnValueSingle(DRD(0).Item(mPublic.getWord(244079)), mPublic.getWord(244065)).ToString.Trim)

                                txtAltName.Text = CStr(ReturnValueSingle(DRD(0).Item(mPublic.getWord(288080)), mPublic.getWord(244065)))

                                cmb_designation.Text = ReturnDesignationType(CStr(ReturnValueSingle(DRD(0).Item(mPublic.getWord(683005)), mPublic.getWord(244065))))
                                cmb_Position.Text = ReturnPositionType(ReturnValueSingle(DRD(0).Item(mPublic.getWord(683065)), mPublic.getWord(244065)).ToString.Trim)

                                cmb_Category.Text = ReturnCodeType(CInt(ReturnValueSingle(DRD(0).Item(mPublic.getWord(752349)), mPublic.getWord(220912))))

                                ' This field reads DR, the director-list row, while the
                                ' neighbouring fields read DRD, the detail row.
                                txtNew_Holder.Text = ReturnValueSingle(DR(0).Item(mPublic.getWord(2423)), mPublic.getWord(244065)).ToString.Trim
                                txtOld_Holder.Text = ReturnValueSingle(DRD(0).Item(mPublic.getWord(2473)), mPublic.getWord(244065)).ToString.Trim

                                If Not ds_Directorde Is Nothing Then
                                    If Not ds_Directorde.Tables(mPublic.getWord(291466)) Is Nothing Then
                                        If ds_Directorde.Tables(mPublic.getWord(291466)).Rows.Count > 0 Then
                                            Dim DRSD() As DataRow

                                            ' The second detail table is filtered against the
                                            ' constant 0, not against the master id. The first row
                                            ' with that value supplies the identity fields.
                                            DRSD = ds_Directorde.Tables(mPublic.getWord(291466)).Select(mPublic.getWord(752364) & CStr(0))
                                            If DRSD.Length > 0 Then

                                                txtNew_IC_no.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(686989)), mPublic.getWord(244065)).ToString.Trim
                                                txtOld_IC_no.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(687000)), mPublic.getWord(244065)).ToString.Trim
                                                txtnew_Lla_No.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(403193)), mPublic.getWord(244065)).ToString.Trim
                                                txt_LLA.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(284763)), mPublic.getWord(244065)).ToString.Trim
                                                txtPassport_No.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(403202)), mPublic.getWord(244065)).ToString.Trim

                                                ' The country value chooses between two ways of
                                                ' filling the fields. For MalaysiaID, the country
                                                ' and category both show the iMalaysiaCode text and
                                                ' the nationality comes from an id column through
                                                ' ReturnNationalityType. Otherwise the country comes
                                                ' from the stored id and the nationality is copied
                                                ' as plain text.
                                                If ReturnValueSingle(DRSD(0).Item(mPublic.getWord(332614)), mPublic.getWord(220912)) = MalaysiaID Then
                                                    cmb_Country.Text = ReturnCodeType(iMalaysiaCode)
                                                    cmb_Nat.Text = ReturnNationalityType(CInt(ReturnValueSingle(DRSD(0).Item(mPublic.getWord(245097)), mPublic.getWord(220912))))
                                                    cmb_Race.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(357634)), mPublic.getWord(244065)).ToString.Trim
                                                    cmb_Category.Text = ReturnCodeType(iMalaysiaCode)
                                                Else
                                                    cmb_Country.Text = ReturnCodeType(CInt(ReturnValueSingle(DRSD(0).Item(mPublic.getWord(332614)), mPublic.getWord(220912))))
                                                    cmb_Nat.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(687011)), mPublic.getWord(244065)).ToString.Trim
                                                    cmb_Race.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(357634)), mPublic.getWord(244065)).ToString.Trim
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Joins a name with identity values using the getWord(1620) separator. When NICouRSD is empty
    ''' it is left out entirely. For example, name "A", NIC "" and LLA "X" give A+sep+X, while NIC
    ''' "N" gives A+sep+N+sep+X. An empty LLAINOuRSD still leaves a trailing separator.
    ''' </summary>
    Private Function autocheck(ByVal name As String, ByVal NICouRSD As String, ByVal LLAINOuRSD As String) As String
        autocheck = String.Empty
        If NICouRSD.Length = 0 Then
            autocheck = name & mPublic.getWord(1620) & LLAINOuRSD
        Else
            autocheck = name & mPublic.getWord(1620) & NICouRSD & mPublic.getWord(1620) & LLAINOuRSD

        End If
    End Function
    ''' <summary>
    ''' Looks up the director whose name exactly matches the typed holder name and fills in the
    ''' related fields. Unlike cmb_Name_AutoComplete, it leaves designation, position, category,
    ''' MasterID and btnCopyBatch as they are.
    ''' </summary>
    Private Sub txt_AlternateName_DoubleClick() Handles txt_AlternateName.DoubleClick
        Dim DirectorID As Integer
        DirectorID = iNO_OF_DirectorID
        If Not ds_Director Is Nothing Then
            If Not ds_Director.Tables(mPublic.getWord(244031)) Is Nothing Then
                Dim dr() As DataRow
                ' Apostrophes are doubled so that the name stays inside the filter's quoted
                ' literal. For example, O'Neil becomes O''Neil; without this, Select would throw a
                ' syntax error.
                dr = ds_Director.Tables(mPublic.getWord(244031)).Select(mPublic.getWord(752448) & txtName_Holder.Text.Replace("'", "''") & mPublic.getWord(3113))
                If dr.Length > 0 Then
                    ' This id comes from the same column that cmb_Name_AutoComplete treats as a
                    ' master id, and it is used both to load the details and to match the detail
                    ' row.
                    DirectorID = CInt(ReturnValueSingle(dr(0).Item(mPublic.getWord(214225)), mPublic.getWord(220912)))
                    AutoCompleteDetailLoad(DirectorID)
                    If Not ds_Directorde Is Nothing Then
                        If Not ds_Directorde.Tables(mPublic.getWord(291497)) Is Nothing Then
                            Dim drd() As DataRow
                            drd = ds_Directorde.Tables(mPublic.getWord(291497)).Select(mPublic.getWord(733504) & CStr(DirectorID))
                            If drd.Length > 0 Then
                                txtAltName.Text = CStr(ReturnValueSingle(drd(0).Item(mPublic.getWord(288080)), mPublic.getWord(244065)))
                                txtOld_Holder.Text = ReturnValueSingle(drd(0).Item(mPublic.getWord(2473)), mPublic.getWord(244065)).ToString.Trim
                                ' The holder name is reset to the stored name without identity
                                ' text, unlike the joined form that autocheck produces.
                                txtName_Holder.Text = ReturnValueSingle(dr(0).Item(mPublic.getWord(244054)), mPublic.getWord(244065)).ToString.Trim
                                txtNew_Holder.Text = ReturnValueSingle(dr(0).Item(mPublic.getWord(2423)), mPublic.getWord(244065)).ToString.Trim
                                txtAltName.Text = ReturnValueSingle(drd(0).Item(mPublic.getWord(288080)), mPublic.getWord(244065)).ToString.Trim
                            End If
                            ' This block sits outside the drd match, so identity fields fill
                            ' whenever the second table has rows, even if no detail row matched.
                            If Not ds_Directorde Is Nothing Then
                                If Not ds_Directorde.Tables(mPublic.getWord(291466)) Is Nothing Then
                                    If ds_Directorde.Tables(mPublic.getWord(291466)).Rows.Count > 0 Then

                                        ' The identity fields here take Rows(0) without any
                                        ' filter, so the first row in the table always supplies
                                        ' them.
                                        txtNew_IC_no.Text = ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(686989)), mPublic.getWord(244065)).ToString.Trim
                                        txtOld_IC_no.Text = ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(687000)), mPublic.getWord(244065)).ToString.Trim
                                        txtnew_Lla_No.Text = ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(403193)), mPublic.getWord(244065)).ToString.Trim
                                        txt_LLA.Text = ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(284763)), mPublic.getWord(244065)).ToString.Trim
                                        txtPassport_No.Text = ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(403202)), mPublic.getWord(244065)).ToString.Trim

                                        If ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(332614)), mPublic.getWord(220912)) = MalaysiaID Then
                                            cmb_Country.Text = ReturnCodeType(iMalaysiaCode)
                                            cmb_Nat.Text = ReturnNationalityType(CInt(ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(245097)), mPublic.getWord(220912))))
                                            cmb_Race.Text = ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(357634)), mPublic.getWord(244065)).ToString.Trim

                                        Else
                                            cmb_Country.Text = ReturnCodeType(CInt(ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(332614)), mPublic.getWord(220912))))
                                            cmb_Nat.Text = ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(687011)), mPublic.getWord(244065)).ToString.Trim
                                            cmb_Race.Text = ReturnValueSingle(ds_Directorde.Tables(mPublic.getWord(291466)).Rows(0).Item(mPublic.getWord(357634)), mPublic.getWord(244065)).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region
    Private Sub txt_Alt_Name_KeyDowne(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_AlternateName.KeyDown, __n951a5261ad98036aba4de65a.KeyDown

    End Sub

    ''' <summary>
    ''' Fills the holder fields from ds_PSC. The holder row and the identity row are both matched on
    ''' PSCID. The Malaysia branch here does not override the category, unlike
    ''' cmb_Name_AutoComplete.
    ''' </summary>
    Private Sub AutoCompletedatacontrolPSC(ByVal PSCID As Integer)

        If Not ds_PSC Is Nothing Then
            ' Checking the table count first matters because the first table is looked up by name
            ' immediately after.
            If ds_PSC.Tables.Count > 0 Then
                If Not ds_PSC.Tables(mPublic.getWord(734943)) Is Nothing Then
                    If ds_PSC.Tables(mPublic.getWord(734943)).Rows.Count > 0 Then
                        Dim DRN() As DataRow
                        DRN = ds_PSC.Tables(mPublic.getWord(734943)).Select(mPublic.getWord(245231) & CStr(PSCID))
                        If DRN.Length > 0 Then
                            ' CStr on the result keeps the holder texts as strings. How empty
                            ' values come out depends on the fallback passed to ReturnValueSingle.
                            txtName_Holder.Text = CStr(ReturnValueSingle(DRN(0).Item(mPublic.getWord(734974)), mPublic.getWord(244065)))
                            txtAltName.Text = CStr(ReturnValueSingle(DRN(0).Item(mPublic.getWord(752369)), mPublic.getWord(244065)))
                            cmb_designation.Text = ReturnDesignationType(CStr(ReturnValueSingle(DRN(0).Item(mPublic.getWord(686023)), mPublic.getWord(244065))))
                            cmb_Position.Text = ReturnPositionType(ReturnValueSingle(DRN(0).Item(mPublic.getWord(685895)), mPublic.getWord(244065)).ToString.Trim)
                            cmb_Category.Text = ReturnCodeType(CInt(ReturnValueSingle(DRN(0).Item(mPublic.getWord(686383)), mPublic.getWord(220912))))
                            txtNew_Holder.Text = CStr(ReturnValueSingle(DRN(0).Item(mPublic.getWord(735011)), mPublic.getWord(244065)))
                            txtOld_Holder.Text = CStr(ReturnValueSingle(DRN(0).Item(mPublic.getWord(914)), mPublic.getWord(244065)))

                            If Not ds_PSC Is Nothing Then
                                If Not ds_PSC.Tables(mPublic.getWord(752404)) Is Nothing Then
                                    If ds_PSC.Tables(mPublic.getWord(752404)).Rows.Count > 0 Then
                                        Dim DRSD() As DataRow

                                        ' The identity row is matched on the same PSCID value as
                                        ' the holder row, but in a differently named column.
                                        DRSD = ds_PSC.Tables(mPublic.getWord(752404)).Select(mPublic.getWord(752425) & CStr(PSCID))
                                        If DRSD.Length > 0 Then

                                            txtNew_IC_no.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(686989)), mPublic.getWord(244065)).ToString.Trim
                                            txtOld_IC_no.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(687000)), mPublic.getWord(244065)).ToString.Trim
                                            txtnew_Lla_No.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(403193)), mPublic.getWord(244065)).ToString.Trim
                                            txt_LLA.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(284763)), mPublic.getWord(244065)).ToString.Trim
                                            txtPassport_No.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(403202)), mPublic.getWord(244065)).ToString.Trim

                                            If ReturnValueSingle(DRSD(0).Item(mPublic.getWord(332614)), mPublic.getWord(220912)) = MalaysiaID Then
                                                cmb_Country.Text = ReturnCodeType(iMalaysiaCode)
                                                cmb_Nat.Text = ReturnNationalityType(CInt(ReturnValueSingle(DRSD(0).Item(mPublic.getWord(245097)), mPublic.getWord(220912))))
                                                cmb_Race.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(357634)), mPublic.getWord(244065)).ToString.Trim
                                            Else
                                                cmb_Country.Text = ReturnCodeType(CInt(ReturnValueSingle(DRSD(0).Item(mPublic.getWord(332614)), mPublic.getWord(220912))))
                                                cmb_Nat.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(687011)), mPublic.getWord(244065)).ToString.Trim
                                                cmb_Race.Text = ReturnValueSingle(DRSD(0).Item(mPublic.getWord(357634)), mPublic.getWord(244065)).ToString.Trim
                                            End If
                                            ' Val reads the leading numeric part of the text and
                                            ' CInt rounds the result. For example, "12abc" gives
                                            ' 12 and "abc" gives 0.
                                            MasterID_DUP = CInt(Val(ReturnValueSingle(DRSD(0).Item(mPublic.getWord(414730)), mPublic.getWord(220912))))
                                        End If
                                    End If
                                End If
                            End If
                            ' The Save button's caption changes whenever a holder row matched,
                            ' even if no identity row was found.
                            btn_Save.Text = mPublic.getWord(741289)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
