Imports WebControl
Imports W23ACBLL
Imports System
Imports System.Data
Imports BrasatiaException
Imports System.Windows.Forms
Imports WebControlCS
Imports NORROTIA.clsConn

''' <summary>
''' Holds the settings for one authorised-capital entry. Sendoption must be called first: it stores
''' the master id and the setting id, then runs the Integer overload of FormLoadProcess. That
''' overload loads both data sets, and AuthCapisEvent filters them into the controls.
''' </summary>
Public Class frm_ShareFolioSetting

    'Declare a variable Global PrimaryId 
    Dim GlobalPrimaryId As Integer
    ''' <summary>
    ''' Starts as the id passed to Sendoption. AuthCapisEvent replaces it with the id of the
    ''' matching share folio setting row, and Created_Or_Save sends it as the record Id.
    ''' </summary>
    Dim SSettingId As Integer = 0

    ''' <summary>
    ''' A fresh object is made before each business-layer call and cleared afterwards. On a failed
    ''' insert, its DatabaseError text is what the user sees.
    ''' </summary>
    Dim Glo_Operation_BackUpMsg As BrasatiaException.BrasatiaException
    Dim Glo_Operation_BackUp As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Picks the branch that the Integer overload of FormLoadProcess runs.
    ''' </summary>
    Dim curFrmState As Integer

    ''' <summary>
    ''' The wait form shown while Created_Or_Save talks to the database; it is closed on both
    ''' outcomes and then disposed.
    ''' </summary>
    Dim frmwwait As frm_wait
    Dim AuthCapB As W23ACBLL.AuthCapital_BLL
    Dim SharefolioSetting As W23ACBLL.ShareFolioSetting_MBP1_BLL


    ''' <summary>
    ''' Every authorised-capital row, unfiltered; AuthCapisEvent picks the row for the current id
    ''' from the "WEBTB_Issued_Capital_Master" table.
    ''' </summary>
    Dim AuthCapList As System.Data.DataSet
    Dim CheckPkId As String = String.Empty
    ''' <summary>
    ''' Every share folio setting row, unfiltered; AuthCapisEvent looks them up through the
    ''' "ShareFolioSetting" table.
    ''' </summary>
    Dim AuthCapisEventDs As System.Data.DataSet

    '/************************************************************************************************************************************
    ' *  Name       :Sendoption(ByVal Value As Integer)
    ' *  Comment    :To Check which option to do and perfome particular operation.
    ' *************************************************************************************************************************************/


    Public Overloads Sub Sendoption(ByVal FrmType As String, ByRef prmByRefAuthCapMasterId As Integer, ByVal prmSSettingPKId As Integer)

        SetFormProperties(Me)
        FrmType = FrmType
        ' The ByRef parameter is only read here and never assigned, so the caller's variable keeps
        ' the value it passed in.
        GlobalPrimaryId = prmByRefAuthCapMasterId
        SSettingId = prmSSettingPKId
        ' Must come after the two ids are stored, because the load branch reads GlobalPrimaryId to
        ' decide what to display.
        curFrmState = Constants.Open_SharefolioSetting
        FormLoadProcess(curFrmState)
    End Sub


    ''' <summary>
    ''' The Load event only restores the window state; data loading goes through the Integer
    ''' overload called from Sendoption.
    ''' </summary>
    Private Sub FormLoadProcess(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.WindowState = FormWindowState.Normal
    End Sub


    '/************************************************************************************************************************************
    ' *  Name       :FormLoadProcess()
    ' *  Comment    :To Create objects, Set default state of form and controls.
    ' *************************************************************************************************************************************/
    Private Sub FormLoadProcess(ByVal CrntFrmState As Integer)
        ' WhenSaveClick deliberately does nothing, so after a save the form stays open with the
        ' entered values; both close states just close the form.
        Select Case CrntFrmState
            Case Constants.Open_SharefolioSetting

                '----------------------------------------------------------------------------------------------------
                'Call procedure to Create objects, Set default state of form and controls.
                '----------------------------------------------------------------------------------------------------
                fillAuthorisedCapital()

                ' A zero or negative id means there is no master entry to show, so the fields keep
                ' their designer defaults and the button still reads Save.
                If GlobalPrimaryId > 0 Then
                    AuthCapisEvent(GlobalPrimaryId)
                End If
            Case Constants.WhenSaveClick
            Case Constants.close
                Me.Close()
            Case Constants.WhenCloseClick
                Me.Close()

        End Select
    End Sub

    ''' <summary>
    ''' Loads both lists in full, each with its own new exception object, and drops the business
    ''' objects once the data sets are returned.
    ''' </summary>
    Private Sub fillAuthorisedCapital()

        'Initialise the new operation backup

        Glo_Operation_BackUpMsg = BrasatiaException.BrasatiaException.getNewObject()


        AuthCapB = New W23ACBLL.AuthCapital_BLL()


        If Not AuthCapList Is Nothing Then

            AuthCapList = Nothing

        End If


        'Initialise the new dataset object 
        AuthCapList = New DataSet()

        AuthCapB = New W23ACBLL.AuthCapital_BLL()


        'Call the instance GetDataList for authorised capital
        AuthCapList = AuthCapB.GetDataList(glo.CusDatabaseName, Glo_Operation_BackUpMsg)
        'Release variable 
        If Not AuthCapB Is Nothing Then

            AuthCapB = Nothing

        End If

        'Release variable 
        If Not Glo_Operation_BackUpMsg Is Nothing Then

            Glo_Operation_BackUpMsg = Nothing

        End If

        'Initialise the new operation backup

        Glo_Operation_BackUpMsg = BrasatiaException.BrasatiaException.getNewObject()
        ' Drops any data set from an earlier load so that AuthCapisEvent never reads stale rows.
        If Not AuthCapisEventDs Is Nothing Then
            AuthCapisEventDs = Nothing
        End If
        'Initialise the new object for ShareFolioSetting_MBP1_BLL
        SharefolioSetting = New W23ACBLL.ShareFolioSetting_MBP1_BLL()

        'Call the instance GetDataList for share folio settings
        AuthCapisEventDs = SharefolioSetting.GetDataList(glo.CusDatabaseName, Glo_Operation_BackUpMsg)
        'release object for ShareFolioSetting_MBP1_BLL
        If Not SharefolioSetting Is Nothing Then
            SharefolioSetting = Nothing
        End If
        'Release variable 
        If Not Glo_Operation_BackUpMsg Is Nothing Then

            Glo_Operation_BackUpMsg = Nothing

        End If

    End Sub


    ''' <summary>
    ''' Fills the form for one master id: the share type and description come from the capital
    ''' table, and the folio fields from the settings table.
    ''' </summary>
    Private Sub AuthCapisEvent(ByVal nPrimId As Integer)

        If Not AuthCapList Is Nothing Then

            If Not AuthCapList.Tables("WEBTB_Issued_Capital_Master") Is Nothing Then

                'Initialise the new array
                Dim reader() As DataRow = AuthCapList.Tables("WEBTB_Issued_Capital_Master").Select("id=" & nPrimId)

                ' Only the first matching master row is used; if no row matches, both read-only
                ' boxes stay empty.
                If reader.Length > 0 Then

                    ' The numeric category becomes a label; for example, a shrtype of 2 shows
                    ' "Preference Share Capital". txt_TypeOfShare gets this label and
                    ' txt_CatOfShare gets the description.
                    txt_TypeOfShare.Text = AuthCapstr(reader(0)("shrtype"))
                    txt_CatOfShare.Text = NullToStr(reader(0)("shrclassname"))

                End If


            End If

        End If

        'init share folio setting
        ' The setting id the callers pass (1) names no row of its own: only a row found for the
        ' class below is updated, otherwise the setting goes in as new.
        SSettingId = 0
        If Not AuthCapisEventDs Is Nothing Then

            If Not AuthCapisEventDs.Tables("ShareFolioSetting") Is Nothing Then

                'Initialise the new array
                Dim reader() As DataRow = AuthCapisEventDs.Tables("ShareFolioSetting").Select("AuthcapialMasterId=" & nPrimId)


                ' If several settings rows share this master id, the last row in the array
                ' returned by Select wins; for example, with 3 rows, i becomes 2.
                If reader.Length > 0 Then

                    Dim i As Integer

                    i = reader.Length()
                    i = i - 1
                    ' Overwrites the id passed to Sendoption, so a later save carries the id of
                    ' the row shown on screen.
                    SSettingId = CInt(ChkNTDBNullNHand(reader(i)("id"), "NVarChar"))
                    Dim MeetingDate As Decimal = CType(ChkNTDBNullNHand(reader(i)("meetingdate"), "Decimal"), Decimal)
                    ' The meeting date is stored as a number. A value of zero or less leaves the
                    ' picker unchecked, and FormValidation blocks saving until the user ticks it.
                    If MeetingDate > 0 Then
                        dtp_MeetingDate.Value = UtilHelper.NumberToDate(MeetingDate)
                        dtp_MeetingDate.Checked = True
                    Else
                        dtp_MeetingDate.Checked = False
                    End If

                    txt_ShareFolioNo.Text = ChkNTDBNullNHand(reader(i)("ShareFolioNo"), "NVarChar").ToString()

                    txt_ShareCertificateNo.Text = ChkNTDBNullNHand(reader(i)("ShareCertificNo"), "NVarChar")

                    txt_ShareDistinctiveNo.Text = ChkNTDBNullNHand(reader(i)("ShareDistinctNo"), "NVarChar")

                    ' Tells the user that an existing setting was loaded.
                    btn_save.Text = "Update"

                End If

            End If

        End If


    End Sub
    ''' <summary>
    ''' Maps 0, 1 and 2 to display labels; any other value yields an empty string.
    ''' </summary>
    Private Function AuthCapstr(ByVal int As Integer) As String
        Dim str As String = ""
        Select Case int
            Case 0
                str = "- Please Choose -"
            Case 1
                str = "Ordinary Share Capital"
            Case 2
                str = "Preference Share Capital"
        End Select

        Return str
    End Function

    ''' <summary>
    ''' Checks the fields in order: date, folio, certificate, then distinctive number. The first
    ''' failure shows a message, moves focus to that control and returns False. Whitespace-only text
    ''' counts as empty, and an exception leaves the result False.
    ''' </summary>
    Private Function FormValidation() As Boolean
        FormValidation = False
        Try

            'validate for meeting date 
            If Not dtp_MeetingDate.Checked Then
                MessageBox.Show("Please Enter the meeting Date", Constants.SHAREFOLIOSETTING_ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                dtp_MeetingDate.Focus()
                Return False
            End If

            If Len(Trim(txt_ShareFolioNo.Text)) = 0 Then
                MessageBox.Show("Please Enter share folio No.", Constants.SHAREFOLIOSETTING_ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txt_ShareFolioNo.Focus()
                Return False
            End If

            If Len(Trim(txt_ShareCertificateNo.Text)) = 0 Then
                MessageBox.Show("Please Enter share certificate No.", Constants.SHAREFOLIOSETTING_ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txt_ShareCertificateNo.Focus()
                Return False
            End If

            If Len(Trim(txt_ShareDistinctiveNo.Text)) = 0 Then
                MessageBox.Show("Please Eneter Share Distinctive No.", Constants.SHAREFOLIOSETTING_ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txt_ShareDistinctiveNo.Focus()
                Return False
            Else

                Return True
            End If


        Catch ex As Exception


        End Try

    End Function




    Private Sub Create_Or_Save(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If FormValidation() Then
            Created_Or_Save()
            ' Runs whether or not the insert succeeded, and it replaces the Save text that
            ' Created_Or_Save sets on success.
            btn_save.Text = Constants.Update_Menu

            ' Routes through the dispatcher, whose WhenSaveClick branch does nothing, so the form
            ' stays open.
            curFrmState = Constants.WhenSaveClick
            FormLoadProcess(curFrmState)
        End If
    End Sub
    '/************************************************************************************************************************************
    ' *  Name       :Created_Or_Save()
    ' *  Comment    :To Create or update the share folio setting.
    ' *************************************************************************************************************************************/

    Private Sub Created_Or_Save()

        'create an instance
        Glo_Operation_BackUpMsg = BrasatiaException.BrasatiaException.getNewObject()

        'call wait then show the status
        frmwwait = New frm_wait()
        frmwwait.Show()

        'create the share_folio_setting  
        SharefolioSetting = New W23ACBLL.ShareFolioSetting_MBP1_BLL()
        ' Zero when no settings row was found for this master; otherwise it is the id of the
        ' loaded row.
        SharefolioSetting.DataShareFolioSetting.Id = SSettingId
        SharefolioSetting.DataShareFolioSetting.AuthcapialMasterId = GlobalPrimaryId
        ' An unchecked date leaves MeetingDate unset; FormValidation has already required the box
        ' to be checked.
        If dtp_MeetingDate.Checked Then
            SharefolioSetting.DataShareFolioSetting.MeetingDate = Convert.ToInt64(UtilHelper.DateToNumber(dtp_MeetingDate.Value))
        End If
        SharefolioSetting.DataShareFolioSetting.SFS_Serial = Constants.Create_Value
        SharefolioSetting.DataShareFolioSetting.ShareFolioNo = txt_ShareFolioNo.Text.Trim()
        SharefolioSetting.DataShareFolioSetting.ShareCertificNo = txt_ShareCertificateNo.Text.Trim()
        SharefolioSetting.DataShareFolioSetting.ShareDistinctNo = txt_ShareDistinctiveNo.Text.Trim()
        ' Both Add calls run on the same instance before Insert, which then receives the populated
        ' DataShareFolioSetting.
        SharefolioSetting.AddShareFolioSetting()
        SharefolioSetting.AddShareFolioSetting_MBP1()

        ' Insert reports success as a Boolean; on failure the message shown is read from the
        ' exception object passed in.
        If SharefolioSetting.Insert(Glo_Operation_BackUpMsg, glo.CusDatabaseName) Then

            'close wait
            frmwwait.Close()
            ' Pumps pending messages so the wait form finishes closing before the modal message
            ' box appears.
            Application.DoEvents()

            Dim msgResult As System.Windows.Forms.DialogResult

            'show status
            msgResult = MessageBox.Show("Successfully Created.", Constants.SHAREFOLIOSETTING_ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            btn_save.Text = Constants.Save_Menu

        Else
            frmwwait.Close()
            Application.DoEvents()

            'show error
            MessageBox.Show(Glo_Operation_BackUpMsg.DatabaseError, Constants.SHAREFOLIOSETTING_ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        frmwwait.Dispose()

        If Not SharefolioSetting Is Nothing Then
            SharefolioSetting = Nothing
        End If

        If Not AuthCapB Is Nothing Then
            AuthCapB = Nothing
        End If
        ' Processes any messages still queued after the wait form was disposed.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Closing goes through the state dispatcher rather than calling Close directly.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        curFrmState = Constants.WhenCloseClick
        FormLoadProcess(curFrmState)
    End Sub
    Private Sub txt_ShareFolioNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ShareFolioNo.KeyUp
        ' Every key release rewrites the whole text in upper case, so typed folio numbers are
        ' saved in upper case. Text loaded by AuthCapisEvent is left as it is stored.
        txt_ShareFolioNo.Text = txt_ShareFolioNo.Text.ToUpper()
    End Sub


End Class
