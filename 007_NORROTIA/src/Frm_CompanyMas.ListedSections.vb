Partial Public Class Frm_CompanyMas
    Inherits Form

    ''' <summary>
    ''' Although named for the listed button, this runs on changes to rb_Unlisted. Each branch sets
    ''' the same eight sections, each from its own right number, so a section's visibility depends
    ''' on both the unlisted state and that right. The caption is left unchanged here.
    ''' </summary>
    Private Sub rb_Listed_CheckedChanged(sender As Object, e As EventArgs) Handles rb_Unlisted.CheckedChanged
        If rb_Unlisted.Checked Then

            Me.tsTabMonth_Mc_CDDA.Visible = c_right.Can_View(7027)

            Me.tsTblDate_Mc_CDDA.Visible = c_right.Can_View(7028)
            Me.tsTblName_Mc_CDDA.Visible = c_right.Can_View(7029)
            Me.tsTblAddressNP_Mc_CDDA.Visible = c_right.Can_View(7030)

            Me.tsTblPerAddress_Mc_CDDA.Visible = c_right.Can_View(7031)
            Me.tsTblCngAddress.Visible = c_right.Can_View(7032)

            Me.tblAuditDetails.Visible = c_right.Can_View(7033)
            Me.tsTabMonth_Mc_Bank.Visible = c_right.Can_View(7034)
        Else

            ' Reached when rb_Unlisted becomes unchecked. Rights 7035 to 7042 map one-to-one onto
            ' the same sections set above from 7027 to 7034.
            Me.tsTabMonth_Mc_CDDA.Visible = c_right.Can_View(7035)
            Me.tsTblDate_Mc_CDDA.Visible = c_right.Can_View(7036)
            Me.tsTblName_Mc_CDDA.Visible = c_right.Can_View(7037)
            Me.tsTblAddressNP_Mc_CDDA.Visible = c_right.Can_View(7038)
            Me.tsTblPerAddress_Mc_CDDA.Visible = c_right.Can_View(7039)
            Me.tsTblCngAddress.Visible = c_right.Can_View(7040)
            Me.tblAuditDetails.Visible = c_right.Can_View(7041)
            Me.tsTabMonth_Mc_Bank.Visible = c_right.Can_View(7042)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the unlisted handler for rb_Listed, using rights 7043 to 7058, and also sets the
    ''' caption text in both branches.
    ''' </summary>
    Private Sub rb_Listed_Checked__Changed(sender As Object, e As EventArgs) Handles rb_Listed.CheckedChanged
        If rb_Listed.Checked Then
            Me.tsTabMonth_Mc_CDDA.Visible = c_right.Can_View(7043)
            Me.tsTblDate_Mc_CDDA.Visible = c_right.Can_View(7044)
            Me.tsTblName_Mc_CDDA.Visible = c_right.Can_View(7045)
            Me.tsTblAddressNP_Mc_CDDA.Visible = c_right.Can_View(7046)

            Me.tsTblPerAddress_Mc_CDDA.Visible = c_right.Can_View(7047)
            Me.tsTblCngAddress.Visible = c_right.Can_View(7048)

            Me.tblAuditDetails.Visible = c_right.Can_View(7049)
            Me.tsTabMonth_Mc_Bank.Visible = c_right.Can_View(7050)
            ' The caption comes from MsgReadDb.Msg_Txt, with message number 700423 while listed
            ' and 695542 otherwise.
            Me.TsTxt_CDDA_CNM.Text = MsgReadDb.Msg_Txt(700423)
        Else
            Me.tsTabMonth_Mc_CDDA.Visible = c_right.Can_View(7051)
            Me.tsTblDate_Mc_CDDA.Visible = c_right.Can_View(7052)
            Me.tsTblName_Mc_CDDA.Visible = c_right.Can_View(7053)
            Me.tsTblAddressNP_Mc_CDDA.Visible = c_right.Can_View(7054)
            Me.tsTblPerAddress_Mc_CDDA.Visible = c_right.Can_View(7055)
            Me.tsTblCngAddress.Visible = c_right.Can_View(7056)
            Me.tblAuditDetails.Visible = c_right.Can_View(7057)
            Me.tsTabMonth_Mc_Bank.Visible = c_right.Can_View(7058)
            Me.TsTxt_CDDA_CNM.Text = MsgReadDb.Msg_Txt(695542)
        End If
    End Sub

    ''' <summary>
    ''' The click does no work itself; all its effect comes from Fpr.
    ''' </summary>
    Private Sub fomPer_get(sender As Object, e As EventArgs) Handles btn_FormPermission.Click
        Fpr()
    End Sub

    ''' <summary>
    ''' Delegate type for a Sub that takes no arguments and returns nothing.
    ''' </summary>
    Private Delegate Sub InvokeDelegate()
End Class
