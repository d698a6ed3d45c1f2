' Shows a login dialog that lists each company's decrypted database name in cmb_Comany and checks
' the typed user name and password against decrypted login rows. A caller runs SendOption to fill
' the list and optionally preselect a company, shows the form, then reads IsLogsuceeess after it
' closes. pcb_compo loads the DataSet once and keeps it in DataCompLoginDS, where Checkuser and
' FillCompanyInfo read it, so SendOption must run before OK is pressed. On a match, the chosen
' company's id, database name and resource are set on plf and written to the ClientConfig XML file
' in the startup folder.
Imports System.Data
Imports System.Drawing.Drawing2D
Imports W23ACEntity
Imports W23ACBLL
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Xml
Imports Brasatia.Web.WebUtil23AC
Imports BrasatiaException
Imports WebUtilCs
Imports W23ACEntity.CLoginDetail
Public Class frm_GetUNamePW
    ''' <summary>
    ''' Set False by SendOption and True only when btn_ok_Click accepts the credentials, so the
    ''' caller can read the outcome once the dialog closes.
    ''' </summary>
    Public IsLogsuceeess As Boolean
    ''' <summary>
    ''' Holds both the company table and the login table from one load; later lookups filter this
    ''' copy and do not query again.
    ''' </summary>
    Dim DataCompLoginDS As DataSet
    Dim CompanyMasterBll As W23ACBLL.CompanyMaster
    Dim Region_Path As Drawing2D.GraphicsPath
    Dim frmRef As Form
    Dim int_Status As Integer
    Dim BrasatiaException As BrasatiaException.BrasatiaException
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub SendOption(ByVal prm_compId As Integer)
        ' Clears the result of any earlier use before the list is rebuilt.
        IsLogsuceeess = False
        pcb_compo(prm_compId)
    End Sub
    Private Sub pcb_compo(Optional ByVal prm_comOpt As Integer = 0)

        ' Items, ItemData and ItemData1 are parallel lists indexed alike, so all three are cleared
        ' together before they are refilled row by row.
        cmb_Comany.ItemData.Clear()
        cmb_Comany.ItemData1.Clear()
        cmb_Comany.Items.Clear()
        CompanyMasterBll = New W23ACBLL.CompanyMaster
        DataCompLoginDS = CompanyMasterBll.GetDataCompanyLogin()
        ' The data is fetched once into the field and the business object is released straight
        ' away.
        CompanyMasterBll = Nothing

        If Not DataCompLoginDS Is Nothing Then
            If DataCompLoginDS.Tables(CLoginDetail.Table_Company_Master) IsNot Nothing Then
                ' Each row adds one entry to each of the three lists: the decrypted database name
                ' is shown, and the raw Comp_Id and Resource values sit at the same index.
                For Each dtrrow As DataRow In DataCompLoginDS.Tables(0).Rows
                    cmb_Comany.Items.Add(puf.DecryptText(dtrrow.Item(Company_Master.Database_Name), NCRYPTWORD).ToString().Trim())
                    Dim img As Integer = cmb_Comany.ItemData.Add(dtrrow.Item(Company_Master.Comp_Id))
                    Dim img1 As Integer = cmb_Comany.ItemData1.Add(dtrrow.Item(Company_Master.Resource))
                Next
            End If
        End If
        ' An empty list clears the selection; otherwise a company id above JIndex.First preselects
        ' that company by assigning its decrypted name as the combo text.
        If cmb_Comany.Items.Count = JIndex.None Then
            cmb_Comany.SelectedIndex = JIndex.NotSet
        ElseIf prm_comOpt > JIndex.First Then
            If Not DataCompLoginDS Is Nothing Then
                If DataCompLoginDS.Tables(Table_Company_Master) IsNot Nothing Then
                    ' The filter text is built by joining the column name and the numeric id, so
                    ' it matches rows whose Comp_Id equals prm_comOpt.
                    Dim Databaserow() As DataRow = DataCompLoginDS.Tables(Table_Company_Master).Select(Company_Master.Comp_Id & " = " & prm_comOpt)
                    If Databaserow.Length > JIndex.None Then
                        cmb_Comany.Text = puf.DecryptText(Databaserow(JIndex.First).Item(Company_Master.Database_Name), NCRYPTWORD).ToString().Trim()
                        cmb_Comany.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub frm_GetUNamePW_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disposed on every close, so each login needs a new instance; IsLogsuceeess
        ' is a plain field and stays readable afterwards.
        Me.Dispose(True)
    End Sub

    Private Sub frm_GetUNamePW_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Hovering over an input moves keyboard focus to it.
    ''' </summary>
    Private Sub txt_UserName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_UserName.MouseHover
        Dim dd As Boolean = txt_UserName.Focus()
    End Sub

    Private Sub txt_Password_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Password.MouseHover
        Dim dd As Boolean = txt_Password.Focus()
    End Sub

    Private Sub cmb_Comany_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Comany.MouseHover
        cmb_Comany.Focus()
    End Sub

    Private Sub frm_GetUNamePW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        txt_UserName.Focus()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Me.Cursor = Cursors.WaitCursor

        ' Validation shows its own message, so nothing else happens here when it fails.
        If ValidateData() Then
            If Checkuser() = False Then
                txt_Password.Text = ""
                Dim dd As Boolean = txt_UserName.Focus()
                Me.Cursor = Cursors.Arrow
                MessageBox.Show("Username or password is incorrect", ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' On a failed match the form stays open with the password cleared, so the user can
                ' try again.
                int_Status = JIndex.First
                Exit Sub
            End If
            IsLogsuceeess = True
            Me.Close()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Function Checkuser() As Boolean
        Checkuser = False
        If DataCompLoginDS Is Nothing = False Then
            If DataCompLoginDS.Tables(Table_Login_Detail) IsNot Nothing Then
                ' Picks login rows whose UserId equals the decrypted value stored in ItemData at
                ' the selected index, so a company must be selected before this runs.
                Dim dtrrowuser() As DataRow = DataCompLoginDS.Tables(Table_Login_Detail).Select(Login_Details.UserId & "=" & puf.DecryptText(cmb_Comany.ItemData.Item(cmb_Comany.SelectedIndex), NCRYPTWORD))
                If dtrrowuser.Length > JIndex.None Then
                    For Each dtrrowu As DataRow In dtrrowuser
                        ' Both names and passwords are compared after decrypting and trimming;
                        ' because there is no early exit, every matching row calls FillCompanyInfo
                        ' again.
                        If txt_UserName.Text.Trim = puf.DecryptText(dtrrowu.Item(Login_Details.Account_Name), NCRYPTWORD).ToString.Trim() And txt_Password.Text.Trim = puf.DecryptText(dtrrowu.Item(Login_Details.PWD), NCRYPTWORD).ToString.Trim() Then
                            ' The decrypted ItemData1 entry for the selected company is converted
                            ' to an integer and used as the company id for the lookup.
                            FillCompanyInfo(CInt(puf.DecryptText(cmb_Comany.ItemData1.Item(cmb_Comany.SelectedIndex), NCRYPTWORD)))
                            Checkuser = True
                        End If
                    Next
                End If
            End If
        End If
    End Function

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Function ValidateData() As Boolean
        Dim blnretval As Boolean = True
        ' Checks run in order and stop at the first failure, so only one message appears per
        ' click.
        If txt_UserName.Text.Trim.Length = JIndex.None Then
            blnretval = False
            MessageBox.Show("Username cannot be left blank", ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_UserName.Text = ""
            Dim C1 As Boolean = txt_UserName.Focus()
        ElseIf txt_Password.Text.Trim.Length = JIndex.None Then
            blnretval = False
            MessageBox.Show("Password cannot be left blank", ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_Password.Text = ""
            Dim C1 As Boolean = txt_Password.Focus()
        ElseIf cmb_Comany.SelectedIndex = JIndex.None Then
            blnretval = False
            MessageBox.Show("Please select the company", ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmb_Comany.SelectedIndex = JIndex.NotSet
            Dim C As Boolean = cmb_Comany.Focus()
        End If
        Return blnretval
    End Function

    Private Sub pcb_Compfund()

        ' Selects the first entry, then overwrites the combo text with the CompanyName saved by
        ' pcb_writexml when the config file exists.
        cmb_Comany.SelectedIndex = JIndex.First
        If System.IO.File.Exists(Application.StartupPath & ClientConfig) Then
            Dim dpd As Integer
            Dim patn As String
            ' Any read or parse error is swallowed, which leaves the first entry selected.
            Try
                Dim document As XmlDocument = New XmlDocument()
                document.Load(Application.StartupPath & ClientConfig)
                Dim nodeList As XmlNodeList
                nodeList = document.GetElementsByTagName(PGNameConfigxml)
                dpd = CInt(document.GetElementsByTagName(CompIDConfigxml)(JIndex.First).InnerText.Trim)
                patn = document.GetElementsByTagName(CompNAmeConfigxml)(JIndex.First).InnerText.Trim
                nodeList = Nothing
                cmb_Comany.Text = patn.Trim
            Catch ex As Exception
            End Try
        End If

    End Sub
    Private Sub pcb_writexml()
        Dim xmlstring As New Text.StringBuilder
        ' Builds the same CompanyId and CompanyName elements that pcb_Compfund later reads by tag
        ' name.
        With xmlstring.Append("<?xml version=""1.0""?>")
            xmlstring.Append(vbCrLf & "<ProfileGroup>" & vbCrLf & "<CompanyId>" & plf.Ent_Comp_Id & "</CompanyId>")
        End With
        With xmlstring.Append(vbCrLf & "<CompanyName>" & plf.Ent_Database_Name & "</CompanyName>")
            xmlstring.Append(vbCrLf & "</ProfileGroup>")
        End With
        ' Any existing file is deleted first, so each login fully replaces the saved selection.
        If System.IO.File.Exists(Application.StartupPath & ClientConfig) Then
            System.IO.File.Delete(Application.StartupPath & ClientConfig)
        End If
        System.IO.File.WriteAllText(Application.StartupPath & ClientConfig, xmlstring.ToString)
        xmlstring = Nothing
    End Sub
    Private Sub FillCompanyInfo(ByVal int_compId As Integer)
        ' Filters the company table with the Login_Details.Comp_Id column name; if no row matches,
        ' plf and the config file are left unchanged.
        Dim dtrrowuser() As DataRow = DataCompLoginDS.Tables(Table_Company_Master).Select(Login_Details.Comp_Id & "=" & int_compId)
        If dtrrowuser.Length > JIndex.None Then
            plf.Ent_Comp_Id = int_compId
            plf.Ent_Database_Name = CStr(puf.DecryptText(dtrrowuser(JIndex.None).Item(Company_Master.Database_Name), NCRYPTWORD))
            plf.Ent_Resource = CStr(puf.DecryptText(dtrrowuser(JIndex.None).Item(Login_Details.Resource), NCRYPTWORD))
            ' Runs only after the plf values are set, so the file holds the company that was just
            ' accepted.
            pcb_writexml()
        End If

    End Sub
End Class
