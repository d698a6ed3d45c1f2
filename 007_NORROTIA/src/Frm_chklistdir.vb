''' <summary>
''' Collects the ticked director documents and opens an editor for the first one, along with that
''' editor's bookmark table and the other ticked names. The OK handler fills the shared list ar in
''' checkbox order. It then calls one opener, in this precedence: affidavit, consent letter,
''' appointment, notice. Each opener copies ar without its own name, gets bookmarks from ClsRtf by a
''' fixed key, and shows its form as an MDI child of MDIParent1.
''' </summary>
Public Class Frm_chklistdir
    ''' <summary>
    ''' Ticked document names in checkbox order, rebuilt on every OK click and read by the openers,
    ''' so printForm must fill it before calling one.
    ''' </summary>
    Dim ar As ArrayList

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()
    End Sub

    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        Call printForm()
        ' Runs after the editor is shown; with nothing ticked no editor opens and the dialog still
        ' closes.
        Me.Close()
    End Sub
    Private Sub printForm()
        ar = New ArrayList

        If Chk_1.Checked Then
            ar.Add("AFFIDAVIT DIRECTOR")
        End If

        If Chk_2.Checked Then
            ar.Add("CONSENT LETTER DIRECTOR")
        End If

        If Chk_3.Checked Then
            ar.Add("APPOINTMENT DIRECTOR")
        End If

        If Chk_4.Checked Then
            ar.Add("NOTICE OF APPOINTMENT")
        End If

        ' Only the first ticked box in this order opens; ticking consent and notice gives ar =
        ' consent, notice and opens the consent editor with ar1 = notice.
        If Chk_1.Checked = True Then
            Call AFFIDAVIT()
        ElseIf Chk_2.Checked = True Then
            Call consentletterdirector()
        ElseIf Chk_3.Checked Then
            Call appointmentlettercompany()
        ElseIf Chk_4.Checked Then
            Call NoticeofAppointment()
        End If
    End Sub
    Private Sub AFFIDAVIT()
        Dim ar1 As New ArrayList
        Dim k As Collections.Hashtable
        Dim cr As String
        ' ar1 keeps every other ticked name in its original order, skipping only this document's
        ' own name.
        For Each cr In ar
            If cr = "AFFIDAVIT DIRECTOR" Then
            Else
                ar1.Add(cr)
            End If
        Next
        Dim cls As New ClsRtf
        k = New Hashtable
        k = cls.GetBookMarklist("15")
        cls = Nothing
        Dim frm As New frm_Affdavit
        frm.SendOption(k, ar1)
        frm.MdiParent = MDIParent1
        frm.Show()
    End Sub
    Private Sub consentletterdirector()
        Dim ar1 As New ArrayList
        Dim k As Collections.Hashtable
        Dim cr As String
        For Each cr In ar
            If cr = "CONSENT LETTER DIRECTOR" Then
                Continue For
            Else
                ar1.Add(cr)
            End If
        Next
        Dim cls As New ClsRtf
        k = New Hashtable
        k = cls.GetBookMarklist("17")
        cls = Nothing
        Dim frm As New frm_constentdir12
        frm.SendOption(k, ar1)
        frm.MdiParent = MDIParent1
        frm.Show()
    End Sub
    Private Sub appointmentlettercompany()
        Dim ar1 As New ArrayList
        Dim k As Collections.Hashtable
        Dim cr As String
        For Each cr In ar
            If cr = "APPOINTMENT DIRECTOR" Then
            Else
                ar1.Add(cr)
            End If
        Next
        Dim cls As New ClsRtf
        k = New Hashtable
        k = cls.GetBookMarklist("18")
        Dim frm As New frm_Appointmentdir12
        frm.MdiParent = MDIParent1
        frm.SendOption(k, ar1)
        frm.Show()
    End Sub

    Private Sub NoticeofAppointment()
        Dim ar1 As New ArrayList
        Dim k As Collections.Hashtable
        Dim cr As String
        For Each cr In ar
            If cr = "NOTICE OF APPOINTMENT" Then
            Else
                ar1.Add(cr)
            End If
        Next
        Dim cls As New ClsRtf
        k = New Hashtable
        k = cls.GetBookMarklist("27")
        cls = Nothing
        Dim frm As New frm_Noticedir12
        frm.SendOption(k, ar1)
        frm.MdiParent = MDIParent1
        frm.Show()
    End Sub

End Class
