Imports WebWinFormsUI.Docking
''' <summary>
''' Builds a list of the ticked choices in checkbox order, then opens the report form for the first
''' ticked choice as a child of the main window. That form gets its bookmark list plus the ticked
''' choices other than itself. Each Print routine reads the shared Arr, so it must run only after
''' btn_print_Click has filled it.
''' </summary>
Public Class Frm_chklist
    ''' <summary>
    ''' Null until the first print click; rebuilt on every click.
    ''' </summary>
    Dim Arr As ArrayList
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        Me.Close()

    End Sub
    ''' <summary>
    ''' Example: with chk_1 and Chk_3 ticked, Arr holds Czech_List and Accountant, and the checklist
    ''' form receives only Accountant. With nothing ticked, no form opens.
    ''' </summary>
    Private Sub btn_print_Click()
        Arr = New ArrayList

        If chk_1.Checked Then
            Arr.Add("Czech_List")
        End If
        If Chk_2.Checked Then
            Arr.Add("AppAuditor")
        End If
        If Chk_3.Checked Then

            Dim i As Integer = Arr.Add("Accountant")
        End If


        ' ElseIf means only one form opens, the first ticked in checkbox order.
        If chk_1.Checked Then
            'Print Czech List Accountant
            Call print_Czh_List()


        ElseIf Chk_2.Checked Then
            Call PrintAppAuditor()
        ElseIf Chk_3.Checked Then
            Call PrintAccount()

        End If


    End Sub

    Private Sub print_Czh_List()
        Dim _Arr As New ArrayList
        ' Copies Arr minus this routine's own choice.
        For Each a As String In Arr
            If a = "Czech_List" Then
            Else
                Dim i As Integer = _Arr.Add(a)
            End If
        Next
        Dim obj As New ClsPrintRtf
        Dim ht As New Hashtable
        ' Asks for the list under the Accountant key.
        ht = obj.GetBookMarklist("Accountant")
        obj = Nothing


        Dim frm As New frm_AcountADT()
        frm.MdiParent = My.Forms.MainfrmMDI
        frm.SendOption(ht, _Arr)
        frm.Show()
    End Sub

    Private Sub PrintAppAuditor()
        Dim _Arr As New ArrayList
        For Each a As String In Arr
            If a = "AppAuditor" Then
            Else
                Dim i As Integer = _Arr.Add(a)
            End If

        Next
        Dim obj As New ClsPrintRtf
        Dim ht As New Hashtable
        ht = obj.GetBookMarklist("AppAuditor")

        Dim frm As New Frm_appAuditor
        frm.MdiParent = My.Forms.MainfrmMDI
        frm.SendOption(ht, _Arr)
        frm.Show()
    End Sub

    Private Sub PrintAccount()

        Dim _Arr As New ArrayList
        For Each a As String In Arr
            If a = "Accountant" Then
            Else
                Dim i As Integer = _Arr.Add(a)
            End If

        Next
        Dim obj As New ClsPrintRtf
        Dim ht As New Hashtable
        ht = obj.GetBookMarklist("Accountant")
        Dim frm As New frm_ACCADT()
        frm.MdiParent = My.Forms.MainfrmMDI
        frm.SendOption(ht, _Arr)
        frm.Show()
    End Sub

    ''' <summary>
    ''' The dialog closes after printing, even when nothing was ticked.
    ''' </summary>
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        Call btn_print_Click()
        Me.Close()


    End Sub


End Class
