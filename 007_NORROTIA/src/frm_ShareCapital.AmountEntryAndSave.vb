Imports W23ACBLL
Imports BrasatiaException

Partial Public Class frm_ShareCapital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets users enter equity and preference amounts for each share-capital or reserve row. It
    ''' keeps each row total and the equity and preference column totals current as the text
    ''' changes. Loading copies values and Fact_ID keys from m_DataSet into the text boxes and
    ''' stores the key in each row's equity box Tag. Saving reads that Tag back as the record ID, so
    ''' a row must be loaded before it is saved. m_Save builds fresh business objects, stages ten
    ''' share-capital rows and one financial parameter, then inserts share capital first and
    ''' financial parameters only if that succeeds.
    ''' </summary>
    Dim m_frmwait As frm_wait
    ''' <summary>
    ''' Created anew on each save and passed to both Insert calls; its DatabaseError text is what
    ''' the user sees when either insert fails.
    ''' </summary>
    Dim m_Exception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Written as Fyear on every share-capital row and on the financial parameter.
    ''' </summary>
    Dim m_YA As Integer
    ''' <summary>
    ''' Set only inside m_Save: it is built at the start of each save and set to Nothing at the end,
    ''' so the helpers that fill it work only while a save is running.
    ''' </summary>
    Dim m_ShareCapital_BLL As W23ACBLL.ShareCapitaldetail_BLL
    ''' <summary>
    ''' Follows the same lifetime as m_ShareCapital_BLL and receives only the other-reserves figure.
    ''' </summary>
    Dim m_frmParam_BAL As W23ACBLL.FinancialParameter_BLL
    ''' <summary>
    ''' Source of loaded values: m_LoadTextBoxes reads table VSS1 and m_Load_Total reads table VSS3.
    ''' </summary>
    Dim m_DataSet As DataSet
    ''' <summary>
    ''' Sent as frmtype on share-capital rows and as FlagC2 on the financial parameter, so both
    ''' stores carry the same form type.
    ''' </summary>
    Dim m_FormType As String

    ''' <summary>
    ''' Fills one box from table VSS1: Text gets Value and Tag gets Fact_ID, both passed through
    ''' CorpDetails. When the table is absent or has no rows, the box keeps whatever it held before.
    ''' </summary>
    Private Sub m_LoadTextBoxes(ByVal TagName As String, ByVal m_ctrlTextBox As System.Windows.Forms.TextBox)
        If m_DataSet.Tables(VSS1) IsNot Nothing Then
            If m_DataSet.Tables(VSS1).Rows.Count > VS0 Then
                m_ctrlTextBox.Text = CorpDetails(m_DataSet.Tables(VSS1).Rows(VS0).Item("Value"), AmtStyle)
                m_ctrlTextBox.Tag = CorpDetails(m_DataSet.Tables(VSS1).Rows(VS0).Item("Fact_ID"), VSS16)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies one row's three boxes into Data_ShareCapitaldetail and calls AddShareCapitaldetail;
    ''' Insert runs only later in m_Save. The record ID comes from the equity box Tag that
    ''' m_Load_Total sets, and Val turns an empty box into 0. m_ShareCapital_BLL must already exist,
    ''' so this is only called from m_Save.
    ''' </summary>
    Private Sub m_AddUpdateShareCapital(ByVal TagName As String, ByVal m_equsharesTextBox As System.Windows.Forms.TextBox, ByVal m_prefsharesTextBox As System.Windows.Forms.TextBox, ByVal m_totalamtTextBox As System.Windows.Forms.TextBox)
        m_ShareCapital_BLL.Data_ShareCapitaldetail.ID = CorpDetails(m_equsharesTextBox.Tag, VSS16)
        m_ShareCapital_BLL.Data_ShareCapitaldetail.Fyear = m_YA
        m_ShareCapital_BLL.Data_ShareCapitaldetail.equshares = Val(m_equsharesTextBox.Text)
        m_ShareCapital_BLL.Data_ShareCapitaldetail.prefshares = Val(m_prefsharesTextBox.Text)
        m_ShareCapital_BLL.Data_ShareCapitaldetail.totalamt = Val(m_totalamtTextBox.Text)
        m_ShareCapital_BLL.Data_ShareCapitaldetail.TagName = TagName
        m_ShareCapital_BLL.Data_ShareCapitaldetail.frmtype = m_FormType
        m_ShareCapital_BLL.AddShareCapitaldetail()
    End Sub

    ''' <summary>
    ''' Shows the stored amounts for one row. It finds the VSS3 rows whose Tag_Name equals TagName
    ''' and reads VSS19, VSS20 and VSS21 from the first match as equity, preference and total. With
    ''' no match, all three boxes show zero in AmtStyle and the equity Tag becomes zero, which
    ''' m_AddUpdateShareCapital later sends as the ID.
    ''' </summary>
    Private Sub m_Load_Total(ByVal TagName As String, ByVal m_equsharesTextBox As System.Windows.Forms.TextBox, ByVal m_prefsharesTextBox As System.Windows.Forms.TextBox, ByVal m_totalamtTextBox As System.Windows.Forms.TextBox)
        Dim equ_Val, pref_val, totalamt_val As Double
        ' TagName is trimmed before it goes into the filter, so spaces around a label Tag do not
        ' stop the match.
        Dim row() As DataRow = m_DataSet.Tables(VSS3).Select("Tag_Name='" & TagName.Trim & "'")
        ' These defaults stand when no row matches, and the boxes are always overwritten below, so
        ' they never keep values from an earlier load.
        equ_Val = VS0
        pref_val = VS0
        totalamt_val = VS0
        Dim fact_Id As Integer = VS0
        If row.Length > VS0 Then
            equ_Val = CorpDetails(row(VS0)(VSS19), AmtStyle)
            pref_val = CorpDetails(row(VS0)(VSS20), AmtStyle)
            totalamt_val = CorpDetails(row(VS0)(VSS21), AmtStyle)
            fact_Id = CorpDetails(row(VS0)("Fact_ID"), VSS16)
        End If
        m_equsharesTextBox.Text = equ_Val.ToString(AmtStyle)
        m_prefsharesTextBox.Text = pref_val.ToString(AmtStyle)
        m_totalamtTextBox.Text = totalamt_val.ToString(AmtStyle)
        ' Only the equity box carries the Fact_ID; the preference and total boxes keep their old
        ' Tags.
        m_equsharesTextBox.Tag = fact_Id
    End Sub

    ''' <summary>
    ''' Delegates to m_Save; the handler is attached to the button click and the background
    ''' worker's DoWork. Not to the form's KeyDown: with KeyPreview on, every key typed in a box
    ''' would save (Escape has its own handler).
    ''' </summary>
    Private Sub m_OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_OK_Button.Click, m_BackgroundWorker.DoWork
        m_Save()
    End Sub

    Private Sub m_Save()
        ' The wait form is shown, and DoEvents lets it paint before the database work below runs
        ' on the same thread.
        m_frmwait = New frm_wait
        m_frmwait.Show()
        System.Windows.Forms.Application.DoEvents()

        ' The exception holder and both business objects are created before any helper touches
        ' them. m_AddUpdateShareCapital and m_AmtChange_NetPayable dereference these fields and
        ' would throw NullReferenceException if they ran before this point.
        m_Exception = BrasatiaException.BrasatiaException.getNewObject()
        m_ShareCapital_BLL = New W23ACBLL.ShareCapitaldetail_BLL
        m_frmParam_BAL = New W23ACBLL.FinancialParameter_BLL

        ' Ten rows are staged in a fixed order, ending with the Total row. Each label's Tag
        ' supplies the TagName, so a label with no Tag makes ToString throw before anything is
        ' inserted.
        m_AddUpdateShareCapital(Me.m_lblORDINARY.Tag.ToString(), Me.m_equsharesORDINARYTextBox, Me.m_prefsharesORDINARYTextBox, Me.m_totalamtORDINARYTextBox)
        m_AddUpdateShareCapital(Me.m_lblORDINARYTREASURY.Tag.ToString(), Me.m_equsharesORDINARYTREASURY_TextBox, Me.m_prefsharesORDINARYTREASURY_TextBox, Me.m_totalamtORDINARYTREASURY_TextBox)
        m_AddUpdateShareCapital(Me.m_lblPREFERENCE.Tag.ToString(), Me.m_equsharesPREFERENCETextBox, Me.m_prefsharesPREFERENCETextBox, Me.m_totalamtPREFERENCETextBox)
        m_AddUpdateShareCapital(Me.m_lblPREFERENCETREASURY.Tag.ToString(), Me.m_equsharesPREFERENCETREASURY_TextBox, Me.m_prefsharesPREFERENCETREASURY_TextBox, Me.m_totalamtPREFERENCETREASURY_TextBox)
        m_AddUpdateShareCapital(Me.m_lblSHARESUBSCRIPTION.Tag.ToString(), Me.m_equsharesSHARESUBSCRIPTION_textbox, Me.m_prefsharesSHARESUBSCRIPTION_TextBox, Me.m_totalamtSHARESUBSCRIPTION_TextBox)
        m_AddUpdateShareCapital(Me.m_lblPremium.Tag.ToString(), Me.m_equsharesPremiumTextBox, Me.m_prefsharesPremiumTextBox, Me.m_totalamtPremiumTextBox)
        m_AddUpdateShareCapital(Me.m_lblShareRedemptionReserve.Tag.ToString(), Me.m_equsharesShareRedemptionReserveTextBox, Me.m_prefsharesShareRedemptionReserveTextBox, Me.m_totalamtShareRedemptionReserveTextBox)
        m_AddUpdateShareCapital(Me.m_lblCapitalReserveforAmalgamation.Tag.ToString(), Me.m_equsharesCapitalReserveforAmalgamationTextBox, Me.m_prefsharesCapitalReserveforAmalgamationTextBox, Me.m_totalamtCapitalReserveforAmalgamationTextBox)
        m_AddUpdateShareCapital(Me.m_lblReserveforTreasuryHeldasTreasuryShares.Tag.ToString(), Me.m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox, Me.m_prefsharesReserveforTreasuryHeldasTreasurySharesTextBox, Me.m_totalamtReserveforTreasuryHeldasTreasurySharesTextBox)
        m_AddUpdateShareCapital(Me.m_lblTotal.Tag.ToString(), Me.m_equsharesTotalTextBox, Me.m_prefsharesTotalTextBox, Me.m_totalamtTotalTextBox)
        ' The other-reserves amount goes to the financial-parameter object, not the share-capital
        ' one, and must follow the row staging because it reads totals those rows display.
        m_AmtChange_NetPayable(Me.m_lblOTHERRESERVES.Tag.ToString(), Me.m_OTHERRESERVESTextBox)

        ' Share capital is inserted first, and financial parameters only when that returns True.
        ' If the second insert fails, the first has already run, and the message comes from the
        ' shared m_Exception.
        If m_ShareCapital_BLL.Insert(m_Exception, DB_TransactionBegin) = True Then
            If m_frmParam_BAL.Insert(m_Exception, DB_TransactionBegin) = True Then
                ' The description step runs only after both inserts return True.
                m_Insert_ShareCapital_Description()
                ' The saved rows' ids go back into the boxes, so the next save updates them.
                LoadShareCapital()
                ' Every branch closes the wait form before it shows its message box.
                m_frmwait.Close()
                System.Windows.Forms.Application.DoEvents()
                Dim res As System.Windows.Forms.DialogResult = MessageBox.Show(W6590, m_msg, MessageBoxButtons.OK, MessageBoxIcon.Information)


            Else
                m_frmwait.Close()
                System.Windows.Forms.Application.DoEvents()
                MessageBox.Show(m_Exception.DatabaseError, m_msg, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else
            m_frmwait.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(m_Exception.DatabaseError, m_msg, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ''## dispose the object
        m_ShareCapital_BLL = Nothing
        ' Both business objects are cleared so the next save starts from new ones. The wait form
        ' is disposed here, after whichever branch ran has closed it.
        m_frmParam_BAL = Nothing
        m_frmwait.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Stages the single other-reserves figure. ID comes from the box Tag, the year comes from
    ''' m_YA, and AddFinancialParameter is called on the object that m_Save created.
    ''' </summary>
    Private Sub m_AmtChange_NetPayable(ByVal TagName As String, ByVal m_TextBox As System.Windows.Forms.TextBox)
        ''## attach all properties
        m_frmParam_BAL.Data_FinancialParameters.ID = CorpDetails(m_TextBox.Tag, VSS16)
        m_frmParam_BAL.Data_FinancialParameters.Fyear = m_YA


        ' The amount is forced to VS0 when both the preference-treasury total and the
        ' share-subscription total equal VS0; otherwise the box text is read through Val. For
        ' example, with the box showing 500 and a share-subscription total of 200, Amount is 500.
        ' With both totals at VS0, Amount is VS0 whatever the box shows. And evaluates both
        ' CorpDetails calls every time.
        If CorpDetails(Me.m_totalamtPREFERENCETREASURY_TextBox.Text, AmtStyle) = VS0 And CorpDetails(Me.m_totalamtSHARESUBSCRIPTION_TextBox.Text, AmtStyle) = VS0 Then
            m_frmParam_BAL.Data_FinancialParameters.Amount = VS0
        Else
            m_frmParam_BAL.Data_FinancialParameters.Amount = Val(m_TextBox.Text)
        End If

        m_frmParam_BAL.Data_FinancialParameters.FlagC2 = m_FormType
        m_frmParam_BAL.Data_FinancialParameters.TagName = TagName

        m_frmParam_BAL.AddFinancialParameter()

    End Sub

    ''' <summary>
    ''' Closes without saving; the business objects exist only during m_Save, so nothing is left
    ''' staged.
    ''' </summary>
    Private Sub m_Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_Cancel_Button.Click
        Close()
    End Sub

    ''' <summary>
    ''' Recomputes the ordinary row total as equity plus preference, then the equity column total
    ''' over the nine data rows. The Total row's own equity box is left out of the sum so it does
    ''' not add itself. For example, equity 1000 and preference 250 give a row total of 1250.
    ''' </summary>
    Private Sub m_equsharesORDINARYTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_equsharesORDINARYTextBox.TextChanged
        Me.m_totalamtORDINARYTextBox.Text = CorpDetails(Me.m_equsharesORDINARYTextBox.Text, AmtStyle) + CorpDetails(Me.m_prefsharesORDINARYTextBox.Text, AmtStyle)
        Me.m_equsharesTotalTextBox.Text = CorpDetails(Me.m_equsharesORDINARYTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesORDINARYTREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPREFERENCETextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPREFERENCETREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesSHARESUBSCRIPTION_textbox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPremiumTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesShareRedemptionReserveTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesCapitalReserveforAmalgamationTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox.Text, AmtStyle)
    End Sub

    ''' <summary>
    ''' Mirrors the equity handler for the preference side. An edit on either side keeps the
    ''' ordinary row total in step, while only the preference column total is recomputed here.
    ''' </summary>
    Private Sub m_prefsharesORDINARYTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_prefsharesORDINARYTextBox.TextChanged
        Me.m_totalamtORDINARYTextBox.Text = CorpDetails(Me.m_equsharesORDINARYTextBox.Text, AmtStyle) + CorpDetails(Me.m_prefsharesORDINARYTextBox.Text, AmtStyle)
        Me.m_prefsharesTotalTextBox.Text = CorpDetails(Me.m_prefsharesORDINARYTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesORDINARYTREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesPREFERENCETextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesPREFERENCETREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesSHARESUBSCRIPTION_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesPremiumTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesShareRedemptionReserveTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesCapitalReserveforAmalgamationTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesReserveforTreasuryHeldasTreasurySharesTextBox.Text, AmtStyle)
    End Sub

    ''' <summary>
    ''' Same pattern for the ordinary-treasury row: its row total, then the full equity column total
    ''' read from all nine equity boxes.
    ''' </summary>
    Private Sub m_equsharesORDINARYTREASURY_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_equsharesORDINARYTREASURY_TextBox.TextChanged
        Me.m_totalamtORDINARYTREASURY_TextBox.Text = CorpDetails(Me.m_equsharesORDINARYTREASURY_TextBox.Text, AmtStyle) + CorpDetails(Me.m_prefsharesORDINARYTREASURY_TextBox.Text, AmtStyle)
        Me.m_equsharesTotalTextBox.Text = CorpDetails(Me.m_equsharesORDINARYTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesORDINARYTREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPREFERENCETextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPREFERENCETREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesSHARESUBSCRIPTION_textbox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPremiumTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesShareRedemptionReserveTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesCapitalReserveforAmalgamationTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox.Text, AmtStyle)
    End Sub

    ''' <summary>
    ''' Ordinary-treasury preference edit: its row total, then the preference column over the same
    ''' nine rows.
    ''' </summary>
    Private Sub m_prefsharesORDINARYTREASURY_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_prefsharesORDINARYTREASURY_TextBox.TextChanged
        Me.m_totalamtORDINARYTREASURY_TextBox.Text = CorpDetails(Me.m_equsharesORDINARYTREASURY_TextBox.Text, AmtStyle) + CorpDetails(Me.m_prefsharesORDINARYTREASURY_TextBox.Text, AmtStyle)
        Me.m_prefsharesTotalTextBox.Text = CorpDetails(Me.m_prefsharesORDINARYTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesORDINARYTREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesPREFERENCETextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesPREFERENCETREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesSHARESUBSCRIPTION_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesPremiumTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesShareRedemptionReserveTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesCapitalReserveforAmalgamationTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesReserveforTreasuryHeldasTreasurySharesTextBox.Text, AmtStyle)
    End Sub

    ''' <summary>
    ''' Preference-row equity edit: the row total becomes equity plus preference, then the equity
    ''' column is summed again from scratch, not adjusted by the change.
    ''' </summary>
    Private Sub m_equsharesPREFERENCETextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_equsharesPREFERENCETextBox.TextChanged
        Me.m_totalamtPREFERENCETextBox.Text = CorpDetails(Me.m_equsharesPREFERENCETextBox.Text, AmtStyle) + CorpDetails(Me.m_prefsharesPREFERENCETextBox.Text, AmtStyle)
        Me.m_equsharesTotalTextBox.Text = CorpDetails(Me.m_equsharesORDINARYTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesORDINARYTREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPREFERENCETextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPREFERENCETREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesSHARESUBSCRIPTION_textbox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPremiumTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesShareRedemptionReserveTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesCapitalReserveforAmalgamationTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox.Text, AmtStyle)
    End Sub

    ''' <summary>
    ''' Preference-row preference edit. It recomputes both sums in full, so the result never depends
    ''' on the order in which the boxes were typed.
    ''' </summary>
    Private Sub m_prefsharesPREFERENCETextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_prefsharesPREFERENCETextBox.TextChanged
        Me.m_totalamtPREFERENCETextBox.Text = CorpDetails(Me.m_equsharesPREFERENCETextBox.Text, AmtStyle) + CorpDetails(Me.m_prefsharesPREFERENCETextBox.Text, AmtStyle)
        Me.m_prefsharesTotalTextBox.Text = CorpDetails(Me.m_prefsharesORDINARYTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesORDINARYTREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesPREFERENCETextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesPREFERENCETREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesSHARESUBSCRIPTION_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesPremiumTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesShareRedemptionReserveTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesCapitalReserveforAmalgamationTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_prefsharesReserveforTreasuryHeldasTreasurySharesTextBox.Text, AmtStyle)
    End Sub

    ''' <summary>
    ''' Preference-treasury equity edit: its row total, then the equity column. This row total is
    ''' also one of the two values that decide the other-reserves amount in m_AmtChange_NetPayable.
    ''' </summary>
    Private Sub m_equsharesPREFERENCETREASURY_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_equsharesPREFERENCETREASURY_TextBox.TextChanged
        Me.m_totalamtPREFERENCETREASURY_TextBox.Text = CorpDetails(Me.m_equsharesPREFERENCETREASURY_TextBox.Text, AmtStyle) + CorpDetails(Me.m_prefsharesPREFERENCETREASURY_TextBox.Text, AmtStyle)
        Me.m_equsharesTotalTextBox.Text = CorpDetails(Me.m_equsharesORDINARYTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesORDINARYTREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPREFERENCETextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPREFERENCETREASURY_TextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesSHARESUBSCRIPTION_textbox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesPremiumTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesShareRedemptionReserveTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesCapitalReserveforAmalgamationTextBox.Text, AmtStyle) + _
                                        CorpDetails(Me.m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox.Text, AmtStyle)
    End Sub

End Class
