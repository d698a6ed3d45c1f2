Imports W23ACBLL
Imports System.Data.SqlClient

#Region " Namespaces "
Imports Microsoft.VisualBasic.Constants
Imports Microsoft.VisualBasic
Imports System
Imports Brasatia.Web.WebUtil23AC
Imports WebControlCS

#End Region
Partial Public Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the registration-date reminder when the constitution and status pair is one of six
    ''' listed pairs; Section 8 Company and any other pair get no message. Constitution and status
    ''' are matched as exact strings, so they must match the texts added in
    ''' cmb_Constitution_SelectedIndexChanged character for character. This also runs when code
    ''' changes the text, such as the automatic selection in the Limited Liabilty Partnership branch
    ''' below.
    ''' </summary>
    Private Sub cmb_SubIdustry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_SubIdustry.TextChanged

        If cmb_Constitution.Text = "Proprietorship" And cmb_Consequence.Text = "ACTIVE" Then
            ' The details tab is brought to the front before the message box, so the control
            ' focused afterwards is on the visible tab.
            RadTabClassificationDetails.SelectTab(0) 'TabDetails
            Dim insgt As DialogResult = MessageBox.Show("Incorporation/Commencement Date will be taken as Registration Date", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' For an ACTIVE status, focus moves to the date the message refers to, so the user can
            ' fill it in straight away.
            txtInCorDOB.Focus()
        ElseIf cmb_Constitution.Text = "Proprietorship" And cmb_Consequence.Text = "DROP" Then
            RadTabClassificationDetails.SelectTab(0) 'TabDetails
            Dim insgt As DialogResult = MessageBox.Show("Incorporation/Commencement Date will be taken as Registration Date", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' For a DROP status, focus goes back to the status combo, so the user can review the
            ' status choice instead of a date.
            cmb_Consequence.Focus()
        ElseIf cmb_Constitution.Text = "Limited Liabilty Partnership" And cmb_Consequence.Text = "ACTIVE" Then
            RadTabClassificationDetails.SelectTab(0) 'TabDetails
            Dim insgt As DialogResult = MessageBox.Show("Incorporation/Commencement Date will be taken as Registration Date", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Limited Liabilty Partnership uses its own date field, txtLLPinCDt, rather than
            ' txtInCorDOB.
            txtLLPinCDt.Focus()
        ElseIf cmb_Constitution.Text = "Limited Liabilty Partnership" And cmb_Consequence.Text = "DROP" Then
            RadTabClassificationDetails.SelectTab(0) 'TabDetails
            Dim insgt As DialogResult = MessageBox.Show("Incorporation/Commencement Date will be taken as Registration Date", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmb_Consequence.Focus()
        ElseIf cmb_Constitution.Text = "Non-Govt PSL Proprietorship" And cmb_Consequence.Text = "ACTIVE" Then
            RadTabClassificationDetails.SelectTab(0) 'TabDetails
            Dim insgt As DialogResult = MessageBox.Show("Incorporation/Commencement Date will be taken as Registration Date", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtInCorDOB.Focus()
        ElseIf cmb_Constitution.Text = "Non-Govt PSL Proprietorship" And cmb_Consequence.Text = "DROP" Then
            RadTabClassificationDetails.SelectTab(0) 'TabDetails
            Dim insgt As DialogResult = MessageBox.Show("Incorporation/Commencement Date will be taken as Registration Date", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmb_Consequence.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the status list from the chosen constitution. Each Items.Add is paired with an
    ''' ItemData.Add, so a text and its code share an index. For example, Proprietorship gives index
    ''' 0 DROP/N and index 1 ACTIVE/Y. An unlisted constitution leaves both lists empty.
    ''' </summary>
    Private Sub cmb_Constitution_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Constitution.SelectedIndexChanged

        Dim tmp_Value As String = cmb_Consequence.Text

        ' Both lists are cleared together so that their indexes stay aligned after the rebuild.
        cmb_Consequence.Items.Clear()
        cmb_Consequence.ItemData.Clear()

        If cmb_Constitution.Text = "Proprietorship" Then
            cmb_Consequence.Items.Add("DROP")
            Dim i As Integer = cmb_Consequence.ItemData.Add("N")
            Dim j As Integer = cmb_Consequence.Items.Add("ACTIVE")
            i = cmb_Consequence.ItemData.Add("Y")

        ElseIf cmb_Constitution.Text = "Non-Govt PSL Proprietorship" Then
            cmb_Consequence.Items.Add("DROP")
            Dim i As Integer = cmb_Consequence.ItemData.Add("N")
            Dim j As Integer = cmb_Consequence.Items.Add("ACTIVE")
            i = cmb_Consequence.ItemData.Add("Y")

        ElseIf cmb_Constitution.Text = "Limited Liabilty Partnership" Then
            Dim i As Integer = cmb_Consequence.Items.Add("ACTIVE")
            Dim Y As Integer = cmb_Consequence.ItemData.Add("Y")
            ' Limited Liabilty Partnership has only one status, so it is selected at once.
            ' Changing the index raises cmb_Consequence.SelectedIndexChanged, which fills the
            ' sub-classification list without waiting for the user. The other branches leave
            ' nothing selected.
            cmb_Consequence.SelectedIndex = 0

        ElseIf cmb_Constitution.Text = "Section 8 Company" Then
            cmb_Consequence.Items.Add("DROP")
            Dim i As Integer = cmb_Consequence.ItemData.Add("N")
            Dim j As Integer = cmb_Consequence.Items.Add("ACTIVE")
            i = cmb_Consequence.ItemData.Add("Y")
            j = cmb_Consequence.Items.Add("DEVOLUTION")
            i = cmb_Consequence.ItemData.Add("D")
        End If


    End Sub


    ''' <summary>
    ''' Despite its name, this handles the status combo's SelectedIndexChanged. The
    ''' sub-classification list is chosen by constitution alone, so the chosen status value has no
    ''' effect. Section 8 with DEVOLUTION gets the same three entries as with ACTIVE.
    ''' </summary>
    Private Sub cmb_Category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Consequence.SelectedIndexChanged
        cmb_SubIdustry.Items.Clear()
        cmb_SubIdustry.ItemData.Clear()

        If cmb_Constitution.Text = "Proprietorship" Then
            Dim i As Integer = cmb_SubIdustry.Items.Add("Active")
            Dim j As Integer = cmb_SubIdustry.ItemData.Add("Y")
            Dim k As Integer = cmb_SubIdustry.Items.Add("Non-Active")
            Dim l As Integer = cmb_SubIdustry.ItemData.Add("N")
            Dim m As Integer = cmb_SubIdustry.Items.Add("Under Certification")
            Dim n As Integer = cmb_SubIdustry.ItemData.Add("C")
        ElseIf cmb_Constitution.Text = "Non-Govt PSL Proprietorship" Then
            Dim i As Integer = cmb_SubIdustry.Items.Add("Active")
            Dim j As Integer = cmb_SubIdustry.ItemData.Add("Y")
            Dim k As Integer = cmb_SubIdustry.Items.Add("Non-Active")
            Dim l As Integer = cmb_SubIdustry.ItemData.Add("N")
            Dim m As Integer = cmb_SubIdustry.Items.Add("Under Certification")
            Dim n As Integer = cmb_SubIdustry.ItemData.Add("C")

        ElseIf cmb_Constitution.Text = "Limited Liabilty Partnership" Then
            Dim i As Integer = cmb_SubIdustry.Items.Add("Active")
            Dim j As Integer = cmb_SubIdustry.ItemData.Add("Y")
            ' This auto-selection changes cmb_SubIdustry's text and so raises its TextChanged
            ' handler. Traced for Limited Liabilty Partnership, the constitution handler selects
            ' ACTIVE, this handler selects Active, and the reminder then shows with focus on
            ' txtLLPinCDt.
            cmb_SubIdustry.SelectedIndex = 0

        ElseIf cmb_Constitution.Text = "Section 8 Company" Then
            Dim i As Integer = cmb_SubIdustry.Items.Add("Active")
            Dim j As Integer = cmb_SubIdustry.ItemData.Add("Y")
            Dim k As Integer = cmb_SubIdustry.Items.Add("Non-Active")
            Dim l As Integer = cmb_SubIdustry.ItemData.Add("N")
            Dim m As Integer = cmb_SubIdustry.Items.Add("Under Certification")
            Dim n As Integer = cmb_SubIdustry.ItemData.Add("C")
        End If

    End Sub

End Class
