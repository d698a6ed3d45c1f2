' Login form that lists companies, checks the typed user name and password against that company's
' users, and shows registration and CD key information. SendOption must be called first: it styles
' the form, fills the company list through lodeData, and uses global licence flags to decide
' whether to show the register button, start the renewal timer and display two key parts. A
' successful OK stores the matched company in globals and writes it to an XML file.
' SetSelectedCompany reads that file on the next load to preselect the company. Double-clicking a
' key label selects it for Ctrl+C, and most other clicks clear the selection.
Imports System.Xml
Imports System.IO
Imports System.Data
Imports System.Text
Imports System.Drawing.Drawing2D
Imports W23ACBLL
Public Class frm_LogIN

    ''' <summary>
    ''' Holds the COMPANY and Users tables. lodeData fills it, and the credential check and AddInfo
    ''' read it.
    ''' </summary>
    Dim dsCompany As DataSet
    Dim obj As CompanyMaster

    ''' <summary>
    ''' At most one of these two flags is true at a time; the key handler uses them to choose which
    ''' label's text Ctrl+C copies.
    ''' </summary>
    Private blnCDKey1Selected As Boolean = False
    Private blnCDKey2Selected As Boolean = False


#Region "Biao"

    Private gpRound As GraphicsPath
    ''' <summary>
    ''' Demo builds only show the register button. Other builds also start the renewal timer when
    ''' unactivated, or when fewer than 65 days are left and the product is unregistered.
    ''' </summary>
    Public Sub SendOption()

        ApplyFormStyle(Me)
        lodeData()
        If blnIsDemo Then
            btn_register.Visible = True
        Else
            If Not blnIsActivated Then
                btn_register.Visible = True
                tmr_renewal.Enabled = True
            End If
            Try
                ' Any exception from this check is swallowed, so the key labels are still shown.
                If intDaysLeft < 65 And Not blnIsRegistered Then
                    btn_register.Visible = True
                    tmr_renewal.Enabled = True
                End If
            Catch ex As Exception

            End Try
            Dim is_CDKey As String = ""
            Dim is_CDKey2 As String = ""
            Dim is_CDKey3 As String = ""
            Dim KeyCombine As String = ""
            Dim b As New Brasatia.Web.WebUtil23AC.ClsMain
            If blnIsRegistered Then
                Dim TUR38_UAT As New W23ACBLL.ApplicationRegistration_BLL
                KeyCombine = TUR38_UAT.GetCDKey
                ' Slices the combined key into three parts of equal length at three start
                ' positions; for example, a start of 5 and a length of 4 gives characters 5 to 8.
                is_CDKey = Mid(KeyCombine, Val(CDK_1), Val(LNTh))
                is_CDKey2 = Mid(KeyCombine, Val(CDK_2), Val(LNTh))
                is_CDKey3 = Mid(KeyCombine, Val(CDK_3), Val(LNTh))
                TUR38_UAT = Nothing
                'Delete the DLL File after registry
                If IO.File.Exists(Application.StartupPath & DLLp) Then
                    ' Each delete or rename failure is ignored, so registration display continues
                    ' even if the file is locked.
                    Try
                        IO.File.Delete(Application.StartupPath & DLLp)
                    Catch ex As Exception

                    End Try
                End If
                Try
                    Dim ss = b.RenameDLL()
                Catch ex As Exception

                End Try
            Else
                ' When unregistered, the three part variables are passed in still empty, and
                ' whatever they hold afterwards is shown.
                KeyCombine = b.GetCDKeyStr(is_CDKey, is_CDKey2, is_CDKey3)
            End If
            b = Nothing
            Label5.Visible = True
            Label6.Visible = True
            ' Only the first two key parts are displayed; the third is computed but not shown.
            lbl_cdkey.Text = is_CDKey
            lbl_cdkey2.Text = is_CDKey2
            lbl_cdkey.Visible = True
            lbl_cdkey2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Highlights the first key and marks it as the Ctrl+C target, clearing the other label first
    ''' so only one looks selected.
    ''' </summary>
    Private Sub label1_dblc(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_cdkey.DoubleClick
        ClearCDKeySelection()
        lbl_cdkey.BackColor = Color.DodgerBlue
        lbl_cdkey.ForeColor = Color.White
        blnCDKey1Selected = True
        blnCDKey2Selected = False
        Dim d As Boolean = lbl_cdkey.Focus()

    End Sub

    Private Sub label2_dblc(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_cdkey2.DoubleClick
        ClearCDKeySelection()
        lbl_cdkey2.BackColor = Color.DodgerBlue
        lbl_cdkey2.ForeColor = Color.White
        blnCDKey1Selected = False
        blnCDKey2Selected = True
        Dim d As Boolean = lbl_cdkey2.Focus()

    End Sub


    Private Sub frm_LogIN_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ClearCDKeySelection()
    End Sub

    Private Sub lbl_Company_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.Click
        ClearCDKeySelection()
    End Sub

    ''' <summary>
    ''' Resets both selection flags and restores the unselected colours, so Ctrl+C copies nothing
    ''' until a key is double-clicked again.
    ''' </summary>
    Private Sub ClearCDKeySelection()
        blnCDKey1Selected = False
        blnCDKey2Selected = False
        lbl_cdkey.BackColor = System.Drawing.Color.Transparent
        lbl_cdkey.ForeColor = Color.Maroon


        lbl_cdkey2.BackColor = System.Drawing.Color.Transparent
        lbl_cdkey2.ForeColor = Color.Maroon


    End Sub
#End Region
    ''' <summary>
    ''' Hovering over an input moves keyboard focus to it.
    ''' </summary>
    Private Sub txt_UserName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_UserName.MouseHover
        Dim d As Boolean = txt_UserName.Focus()
    End Sub

    Private Sub Cmp_Login_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Comany.MouseHover
        Dim d As Boolean = cmb_Comany.Focus()
    End Sub

    Private Sub Password_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Password.MouseHover
        Dim d As Boolean = txt_Password.Focus()
    End Sub
    Private Sub UserName_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim d As Boolean = txt_UserName.Focus()
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        End
    End Sub

    ''' <summary>
    ''' Validation runs first, so a company is selected before the credential check indexes ItemData
    ''' with SelectedIndex. On success the form closes; on failure the password is cleared. The
    ''' cursor is reset to Arrow on every path.
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        ClearCDKeySelection()
        Me.Cursor = Cursors.WaitCursor
        If Validation() Then
            If UserNameAndPwdValidation() = False Then
                txt_Password.Text = ""
                Dim d As Boolean = txt_UserName.Focus()
                Me.Cursor = Cursors.WaitCursor
                MessageBox.Show("Invalid User Name or Password", RL_msgBox_Cation, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Me.Close()
            End If
        End If
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Validate Username And Password
    ''' </summary>
    ''' <returns>boolean value</returns>
    ''' <remarks></remarks>
    Private Function UserNameAndPwdValidation() As Boolean

        ' Filters Users to the selected company's COCODE and compares trimmed user name and
        ' password. Any matching row records the company through AddInfo and makes the result
        ' True.
        Dim blnSuccess As Boolean = False

        If Not dsCompany Is Nothing Then
            If Not dsCompany.Tables("Users") Is Nothing Then
                Dim dr() As DataRow = dsCompany.Tables("Users").Select("COCODE = " & RL(cmb_Comany.ItemData(cmb_Comany.SelectedIndex), "0"))
                If dr.Length > 0 Then
                    Dim row As DataRow
                    For Each row In dr
                        If txt_UserName.Text.Trim = RL(row("USERCODE"), "").ToString().Trim And txt_Password.Text.Trim = RL(row("PASSWORD"), "").ToString().Trim Then
                            AddInfo(CInt(RL(cmb_Comany.ItemData(cmb_Comany.SelectedIndex), "0")))
                            blnSuccess = True
                        End If
                    Next
                End If
            End If
        End If

        Return blnSuccess

    End Function
    ''' <summary>
    ''' Make sure that Username and Password is not blank
    ''' </summary>
    ''' <returns>boolean value</returns>
    ''' <remarks></remarks>
    Private Function Validation() As Boolean

        ' Checks user name, then password, then company, and reports only the first missing one,
        ' focusing that control.
        Dim valid As Boolean
        valid = True

        If txt_UserName.Text.Trim.Length = 0 Then
            valid = False
            MessageBox.Show("Please Enter UserName", RL_msgBox_Cation, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_UserName.Text = ""
            txt_UserName.Focus()

        ElseIf txt_Password.Text.Trim.Length = 0 Then
            valid = False

            MessageBox.Show("Please Enter Password", RL_msgBox_Cation, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_Password.Text = ""
            txt_Password.Focus()

        ElseIf cmb_Comany.SelectedIndex = -1 Then
            valid = False
            Dim y As DialogResult
            y = MessageBox.Show("Please select Company", RL_msgBox_Cation, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmb_Comany.SelectedIndex = -1
            Dim d As Boolean = cmb_Comany.Focus()
        End If

        Return valid
    End Function
    ''' <summary>
    '''load data in combobox from dataset
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub lodeData()

        ' Items, ItemData and ItemData1 are cleared and filled together, so index i in Items maps
        ' to COCODE at ItemData(i) and PATCODE at ItemData1(i).
        cmb_Comany.ItemData.Clear()
        cmb_Comany.ItemData1.Clear()
        cmb_Comany.Items.Clear()
        obj = New CompanyMaster
        dsCompany = obj.GetDataCompanyLogin
        obj = Nothing
        If Not dsCompany Is Nothing Then
            If Not dsCompany.Tables("COMPANY") Is Nothing Then
                For Each drow As DataRow In dsCompany.Tables(0).Rows
                    Dim intAdd As Integer = cmb_Comany.Items.Add(RL(drow("COMPCODE"), "").ToString().Trim())
                    Dim intItem As Integer = cmb_Comany.ItemData.Add(drow("COCODE"))
                    Dim intItem1 As Integer = cmb_Comany.ItemData1.Add(drow("PATCODE"))
                Next
            End If
        End If
        ' A single company is selected automatically; otherwise the last saved company is restored
        ' from file.
        If cmb_Comany.Items.Count = 1 Then
            cmb_Comany.SelectedIndex = 0
        Else
            SetSelectedCompany()
        End If

    End Sub
    ''' <summary>
    '''Set selected company inoder to line file Information  
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetSelectedCompany()
        ' The selection is reset before reading, so if the file is missing or unreadable no
        ' company stays selected.
        cmb_Comany.SelectedIndex = -1
        Dim cocode As Integer
        Dim Str_Comp As String
        If IO.File.Exists(Application.StartupPath & Spath) Then
            Try
                Dim doc As New System.Xml.XmlDocument()
                ' With no resolver, loading does not fetch external DTDs or entities.
                doc.XmlResolver = Nothing
                doc.Load(Application.StartupPath & Spath)
                Dim parent As XmlNodeList
                parent = doc.GetElementsByTagName(sFILEINfo)
                cocode = CInt(doc.GetElementsByTagName(sCoCode)(0).InnerText.Trim())
                Str_Comp = doc.GetElementsByTagName(sCompany)(0).InnerText.Trim()
                parent = Nothing
                ' The company is restored by matching the saved name through the combo's Text.
                cmb_Comany.Text = Str_Comp.Trim()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the current company code and escaped name as a small XML document, replacing any
    ''' existing file. For example, a name "A&amp;B" is stored as "A&amp;amp;B" and read back as
    ''' "A&amp;B" through InnerText.
    ''' </summary>
    Sub Selectcompany()
        Dim strstring As StringBuilder = New StringBuilder
        strstring.Append("<" & sFILEINfo & ">")

        strstring.Append("<" & sCoCode & ">" & CStr(intCompanyCode) & "</" & sCoCode & ">")
        strstring.Append("<" & sCompany & ">" & System.Security.SecurityElement.Escape(RL(strCompanyName)) & "</" & sCompany & ">")
        strstring.Append("</" & sFILEINfo & ">")

        If IO.File.Exists(System.Windows.Forms.Application.StartupPath & Spath) Then
            IO.File.Delete(System.Windows.Forms.Application.StartupPath & Spath)
        End If
        IO.File.WriteAllText(System.Windows.Forms.Application.StartupPath & Spath, strstring.ToString)
        strstring = Nothing
    End Sub
    ''' <summary>
    ''' Looks up the company row by code, copies its code and name into the globals, then saves them
    ''' so the next login preselects it. If no row matches, nothing is stored.
    ''' </summary>
    Private Sub AddInfo(ByVal cocode As Integer)
        Dim strPatCode As Object
        Dim DR() As DataRow
        DR = dsCompany.Tables("COMPANY").Select("COCODE=" & CStr(cocode))
        If DR.Length > 0 Then
            intCompanyCode = cocode
            strCompanyName = RL(DR(0)("COMPCODE"), "")
            strPatCode = RL(DR(0)("PATCODE"), "")
            Selectcompany()
        End If
    End Sub
    ''' <summary>
    ''' Escape ends the application. Ctrl+C copies the trimmed text of whichever key label is
    ''' currently selected, and does nothing when neither is selected.
    ''' </summary>
    Private Sub frm_LogIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            End
        ElseIf e.Control Then
            If e.KeyCode = Keys.C Then
                If blnCDKey1Selected Then
                    Clipboard.SetDataObject(lbl_cdkey.Text.Trim, True)
                ElseIf blnCDKey2Selected Then
                    Clipboard.SetDataObject(lbl_cdkey2.Text.Trim, True)
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' Hides the login form and pumps messages so it disappears before the registration screen
    ''' opens. The menu variant is chosen by blnRegisterFromMenu, and the form is shown again
    ''' afterwards.
    ''' </summary>
    Private Sub btn_register_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_register.Click

        Dim b As Brasatia.Web.WebUtil23AC.ClsMain = New Brasatia.Web.WebUtil23AC.ClsMain()

        Me.Hide()

        If Me.Visible Then
            Me.Hide()
        End If
        Application.DoEvents()
        If blnRegisterFromMenu = True Then
            b.ShowRegisterMnu()
        Else
            b.ShowRegister()
        End If
        Me.Show()
        If Me.Visible Then

        Else
            Me.Show()
        End If
        Application.DoEvents()

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click, Label2.Click, Label3.Click, Label5.Click
        ClearCDKeySelection()
    End Sub

    ''' <summary>
    ''' Opens the company form modally while the login form is hidden, then reloads the list so a
    ''' newly created company appears.
    ''' </summary>
    Private Sub btn_NewComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NewComp.Click
        Dim CompanyCreateFlg As Frm_CompanyMas
        Me.Hide()
        CompanyCreateFlg = New Frm_CompanyMas
        CompanyCreateFlg.SendOption(1, False)
        CompanyCreateFlg.ShowDialog()
        CompanyCreateFlg = Nothing
        Me.Visible = True
        lodeData()
    End Sub

    Private Sub tmr_renewal_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_renewal.Tick
        ' The timer is disabled first, so each enabling raises the registration notice once.
        tmr_renewal.Enabled = False

        Dim frm As New Frm_NotifyRegistration()
        Frm_NotifyRegistration.Show()

    End Sub


End Class
