Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every fill helper below. Each helper exits silently when this DataSet or its table
    ''' is missing, so it must be assigned before they are called, or the controls stay as they are.
    ''' </summary>
    Dim dsx As DataSet

    ''' <summary>
    ''' Fills five option buttons from the saved row whose key matches the label's Tag. The same
    ''' value column is compared against successive constants, and only the first matching branch
    ''' touches a button. When nothing matches, no button changes, but rad1.Tag is still
    ''' overwritten.
    ''' </summary>
    Private Sub cls(ByVal lbl As Label, ByVal rad1 As RadioButton, ByVal rad2 As RadioButton, ByVal rad3 As RadioButton, ByVal rad4 As RadioButton, ByVal rad5 As RadioButton)

        If dsx Is Nothing Then Exit Sub
        If dsx.Tables(A.k.sj(340421)) Is Nothing Then Exit Sub
        ' The filter text is built by joining fixed fragments around the label's Tag, so the Tag
        ' must hold the row key for any row to be found.
        Dim rChill() As DataRow = dsx.Tables(A.k.sj(340421)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
        ' The controls are left untouched unless the row count exceeds this threshold.
        If rChill.Length > A.j.re(97096) Then
            If A.ea.vxv(rChill(A.j.re(97100))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(97104) Then
                ' This sets Checked to whether the returned value is non-zero. Checking a
                ' RadioButton unchecks its siblings in the same container, so the other buttons
                ' need no explicit clearing.
                rad1.Checked = A.j.re(97112) <> 0
            ElseIf A.ea.vxv(rChill(A.j.re(97116))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(97120) Then
                rad2.Checked = A.j.re(97128) <> 0
            ElseIf A.ea.vxv(rChill(A.j.re(97132))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(97136) Then
                rad3.Checked = A.j.re(97144) <> 0
            ElseIf A.ea.vxv(rChill(A.j.re(97148))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(97152) Then
                rad4.Checked = A.j.re(97160) <> 0
            ElseIf A.ea.vxv(rChill(A.j.re(97164))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(97168) Then
                rad5.Checked = A.j.re(97176) <> 0
            End If
            ' rad1 carries the row's second column for the whole group, whichever button ends up
            ' checked.
            rad1.Tag = A.ea.vxv(rChill(A.j.re(97180))(A.k.sj(220813)), A.k.sj(220912))
        End If
    End Sub
    ''' <summary>
    ''' This is the three-button form of the five-button fill, with the same first-match order and
    ''' the same Tag write on rad1.
    ''' </summary>
    Private Sub clt(ByVal lbl As Label, ByVal rad1 As RadioButton, ByVal rad2 As RadioButton, ByVal rad3 As RadioButton)
        If dsx Is Nothing Then Exit Sub
        If dsx.Tables(A.k.sj(340421)) Is Nothing Then Exit Sub
        Dim rChill() As DataRow = dsx.Tables(A.k.sj(340421)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
        If rChill.Length > A.j.re(97184) Then
            If A.ea.vxv(rChill(A.j.re(97188))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(97192) Then
                rad1.Checked = A.j.re(97200) <> 0
            ElseIf A.ea.vxv(rChill(A.j.re(97204))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(97208) Then
                rad2.Checked = A.j.re(97216) <> 0
            ElseIf A.ea.vxv(rChill(A.j.re(97220))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(97224) Then
                rad3.Checked = A.j.re(97232) <> 0
            End If

            rad1.Tag = A.ea.vxv(rChill(A.j.re(97236))(A.k.sj(220813)), A.k.sj(220912))
        End If

    End Sub
    ''' <summary>
    ''' The stored value is converted with CInt before being mapped to display text by the Integer
    ''' overload of clt. A stored value that cannot convert throws InvalidCastException here.
    ''' </summary>
    Private Sub clt(ByVal lbl As Label, ByVal cbo As WebControl.WebCombo)
        If dsx Is Nothing Then Exit Sub
        If dsx.Tables(A.k.sj(340421)) Is Nothing Then Exit Sub
        Dim rChill() As DataRow = dsx.Tables(A.k.sj(340421)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
        If rChill.Length > A.j.re(97240) Then
            ' The drop-down's Text is set, not an index, so the mapped text decides what is shown.
            cbo.Text = clt(CInt(A.ea.vxv(rChill(A.j.re(97244))(A.k.sj(245156)), A.k.sj(220912))))
            cbo.Tag = A.ea.vxv(rChill(A.j.re(97248))(A.k.sj(220813)), A.k.sj(220912))
        End If
    End Sub
    ''' <summary>
    ''' This differs from the other drop-down fill only in mapping the integer through the Integer
    ''' overload of cls.
    ''' </summary>
    Private Sub clu(ByVal lbl As Label, ByVal cbo As WebControl.WebCombo)
        If dsx Is Nothing Then Exit Sub
        If dsx.Tables(A.k.sj(340421)) Is Nothing Then Exit Sub
        Dim rChill() As DataRow = dsx.Tables(A.k.sj(340421)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
        If rChill.Length > A.j.re(97252) Then
            cbo.Text = cls(CInt(A.ea.vxv(rChill(A.j.re(97256))(A.k.sj(245156)), A.k.sj(220912))))
            cbo.Tag = A.ea.vxv(rChill(A.j.re(97260))(A.k.sj(220813)), A.k.sj(220912))
        End If
    End Sub
    ''' <summary>
    ''' This is the same drop-down fill, with the integer mapped through A.dv.vpb.
    ''' </summary>
    Private Sub clv(ByVal lbl As Label, ByVal cbo As WebControl.WebCombo)
        If dsx Is Nothing Then Exit Sub
        If dsx.Tables(A.k.sj(340421)) Is Nothing Then Exit Sub
        Dim rChill() As DataRow = dsx.Tables(A.k.sj(340421)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
        If rChill.Length > A.j.re(97264) Then
            cbo.Text = A.dv.vpb(CInt(A.ea.vxv(rChill(A.j.re(97268))(A.k.sj(245156)), A.k.sj(220912))))
            cbo.Tag = A.ea.vxv(rChill(A.j.re(97272))(A.k.sj(220813)), A.k.sj(220912))
        End If
    End Sub
    ''' <summary>
    ''' The stored value passes through A.ea.aazp and is trimmed, so leading or trailing spaces in
    ''' saved data never reach the box.
    ''' </summary>
    Private Sub cls(ByVal lbl As Label, ByVal txt As TextBox)
        If dsx Is Nothing Then Exit Sub
        If dsx.Tables(A.k.sj(340421)) Is Nothing Then Exit Sub
        Dim rChill() As DataRow = dsx.Tables(A.k.sj(340421)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
        If rChill.Length > A.j.re(97276) Then
            txt.Text = A.ea.aazp(rChill(A.j.re(97280))(A.k.sj(245156))).Trim
            txt.Tag = A.ea.vxv(rChill(A.j.re(97284))(A.k.sj(220813)), A.k.sj(220912))
        End If
    End Sub
    ''' <summary>
    ''' The filter combines the group's Tag and strKey with a middle fragment, which lets one group
    ''' key several text boxes.
    ''' </summary>
    Private Sub cls(ByVal grp As GroupBox, ByVal txt As TextBox, ByVal strKey As String)
        If dsx Is Nothing Then Exit Sub
        If dsx.Tables(A.k.sj(340421)) Is Nothing Then Exit Sub
        Dim rChill() As DataRow = dsx.Tables(A.k.sj(340421)).Select(A.k.sj(245125) & grp.Tag & A.k.sj(340432) & strKey & A.k.sj(3113))
        If rChill.Length > A.j.re(97288) Then
            txt.Text = A.ea.aazp(rChill(A.j.re(97292))(A.k.sj(245156))).Trim
            txt.Tag = A.ea.vxv(rChill(A.j.re(97296))(A.k.sj(220813)), A.k.sj(220912))
        End If
    End Sub
    ''' <summary>
    ''' This matches the group-box version but takes the first key part from a label's Tag.
    ''' </summary>
    Private Sub cls(ByVal lbl As Label, ByVal txt As TextBox, ByVal strKey As String)
        If dsx Is Nothing Then Exit Sub
        If dsx.Tables(A.k.sj(340421)) Is Nothing Then Exit Sub
        Dim rChill() As DataRow = dsx.Tables(A.k.sj(340421)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(340432) & strKey & A.k.sj(3113))
        If rChill.Length > A.j.re(97300) Then
            txt.Text = A.ea.aazp(rChill(A.j.re(97304))(A.k.sj(245156))).Trim

            txt.Tag = A.ea.vxv(rChill(A.j.re(97308))(A.k.sj(220813)), A.k.sj(220912))
        End If
    End Sub
    ''' <summary>
    ''' Runs when either amount in the first pair changes. It writes the first amount minus the
    ''' second into the difference box. For example, 1500 and 1200 give 300, formatted by A.ea.vxv.
    ''' </summary>
    Private Sub clu(ByVal sender As Object, ByVal e As EventArgs) Handles __n2d37035d29adb13da1bc43a5.TextChanged, __nf038decc242e73ab95e6a7bc.TextChanged
        ' Both amounts are read from the fields, not from sender, so the result is the same
        ' whichever box fired.
        Dim dblValue As Double = A.ea.vxv(CType(__n2d37035d29adb13da1bc43a5, System.Windows.Forms.TextBox).Text, A.k.sj(244543)) - A.ea.vxv(CType(__nf038decc242e73ab95e6a7bc, System.Windows.Forms.TextBox).Text, A.k.sj(244543))
        CType(__n0cbe2530826620a35c083d1e, System.Windows.Forms.TextBox).Text = A.ea.vxv(dblValue, A.k.sj(244065))
        ' The clv handler writes this same target box. Whichever pair changed most recently
        ' decides what it shows.
        CType(__n9d1e0e2d9459d06523ad13e2, System.Windows.Forms.TextBox).Text = CType(__n2d37035d29adb13da1bc43a5, System.Windows.Forms.TextBox).Text
    End Sub
    ''' <summary>
    ''' Runs when either amount in the second pair changes, with the same subtract-then-copy steps
    ''' as clu. This handler has its own difference box but overwrites clu's copy target.
    ''' </summary>
    Private Sub clv(ByVal sender As Object, ByVal e As EventArgs) Handles __n9385514d971afeefb74d9e1a.TextChanged, __n4c989e7b0bdd8d9c81d6e18d.TextChanged
        Dim dblValue As Double = A.ea.vxv(CType(__n9385514d971afeefb74d9e1a, System.Windows.Forms.TextBox).Text, A.k.sj(244543)) - A.ea.vxv(CType(__n4c989e7b0bdd8d9c81d6e18d, System.Windows.Forms.TextBox).Text, A.k.sj(244543))
        CType(__ne4c4dc8820db4972223043f6, System.Windows.Forms.TextBox).Text = A.ea.vxv(dblValue, A.k.sj(244065))
        CType(__n9d1e0e2d9459d06523ad13e2, System.Windows.Forms.TextBox).Text = CType(__n9385514d971afeefb74d9e1a, System.Windows.Forms.TextBox).Text
    End Sub
End Class
