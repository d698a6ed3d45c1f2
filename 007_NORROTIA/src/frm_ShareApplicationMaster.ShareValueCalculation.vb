Partial Public Class frm_ShareApplicationMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Table set read by USDOValue_Change; when it is Nothing or its Share_Value table has no rows,
    ''' no box is changed.
    ''' </summary>
    Dim m_ShareTables As DataSet
    ''' <summary>
    ''' Per-unit costs stored by USDOValue_Change and multiplied by the unit count in Chng_Cal_Ptc
    ''' and Chng_Cal_Ppc; both stay 0 until a matching row is found.
    ''' </summary>
    Dim sing_Price_Cost As Double
    Dim sing_foe_Cost As Double

    Friend WithEvents txt_shareunits As TextBox
    Friend WithEvents txt_ppc As TextBox
    Friend WithEvents txt_foec As TextBox
    Friend WithEvents txt_tepc As TextBox
    Friend WithEvents txt_shareoption As TextBox
    Friend WithEvents txt_netweiltms As TextBox
    Friend WithEvents txt_price As TextBox
    Friend WithEvents txt_investorid As TextBox
    Friend WithEvents lv_shr As ListView
    Friend WithEvents lv_inpt As ListView

    ''' <summary>
    ''' Filters rows by source id s and column id d; the first match gives the price per unit and
    ''' the second gives the foe cost. Writing the two boxes fires their TextChanged handlers, so
    ''' the totals are worked out again at once.
    ''' </summary>
    Private Sub USDOValue_Change(ByVal s As Integer, ByVal d As Integer)
        Dim dr As DataRow()
        Dim linecode As Integer = 160
        If Not (m_ShareTables Is Nothing) Then
            If ((m_ShareTables.Tables(Share_Value).Rows.Count > 0)) Then
                dr = m_ShareTables.Tables(Share_Value).Select(CN_Source_ID & "=" & s & " and " & CN_COLUMN_ID & " = " & d)
                If (dr.Length > 0) Then
                    linecode = CInt(CIntVal(dr(0)(CN_Line_Item_ID)))
                    sing_Price_Cost = CDblVal(dr(0)(CN_Value))
                    Me.txt_ppc.Text = sing_Price_Cost
                    If dr.Length > 1 Then
                        sing_foe_Cost = CDblVal(dr(1)(CN_Value))
                    Else
                        sing_foe_Cost = 0
                    End If
                    Me.txt_foec.Text = sing_foe_Cost
                    ' A unit count that Val reads as 0 or less, blank text included, brings up a
                    ' warning and sends focus back to the units box; the costs already written
                    ' stay.
                    If CDbl(Val(Me.txt_shareunits.Text.Trim())) > 0 Then
                    Else
                        MessageBox.Show(W23ACBLL.Utility.M_Val_Pos_Num, Msg_Header, _
                                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.txt_shareunits.Focus()
                        Exit Sub
                    End If
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Total cost is units times both per-unit costs, e.g. 10 units at 2.5 and 0.5 gives 25 + 5 =
    ''' 30. Val reads only the leading number, so "12x" counts as 12 and "abc" as 0.
    ''' </summary>
    Private Sub Chng_Cal_Ptc()
        Me.txt_tepc.Text = Val(Me.txt_shareunits.Text.Trim()) * (sing_Price_Cost) _
        + Val(Me.txt_shareunits.Text.Trim()) * (sing_foe_Cost)
    End Sub
    ''' <summary>
    ''' Writing txt_foec fires txt_foec_TextChanged, which runs Chng_Cal_Ptc again; sing_foe_Cost is
    ''' not changed, so the total stays the same.
    ''' </summary>
    Private Sub Chng_Cal_Ppc()
        Me.txt_foec.Text = Val(Me.txt_shareunits.Text.Trim()) * (sing_foe_Cost)

    End Sub
    ''' <summary>
    ''' The net amount is floored at zero: a total of 30 with options of 40 gives -10, so 0 is
    ''' shown.
    ''' </summary>
    Private Sub Chng_Cal_Tepc()
        Dim cal As Double = 0
        cal = Val(Me.txt_tepc.Text.Trim()) - Val(Me.txt_shareoption.Text.Trim())
        If cal > 0 Then
            Me.txt_netweiltms.Text = cal
        Else
            Me.txt_netweiltms.Text = 0
        End If


    End Sub
    ''' <summary>
    ''' Chng_Cal_Ptc sets txt_tepc, which fires txt_tepc_TextChanged, so one keystroke here also
    ''' updates the net amount.
    ''' </summary>
    Private Sub txt_shareunits_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_shareunits.TextChanged, __nffe679bb831c95b67dc17819.TextChanged
        Chng_Cal_Ptc()
        Chng_Cal_Ppc()
    End Sub
    Private Sub txt_ppc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ppc.TextChanged
        Chng_Cal_Ptc()
    End Sub
    Private Sub txt_foec_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_foec.TextChanged, __ne8546cc76760ca144478fd5a.TextChanged
        Chng_Cal_Ptc()
    End Sub
    Private Sub txt_tepc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_tepc.TextChanged, __n988af319139bfea146ca2abd.TextChanged
        Chng_Cal_Tepc()
    End Sub
    Private Sub txt_shareoption_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_shareoption.TextChanged, __n5c6037e17112ad2502ced33a.TextChanged
        Chng_Cal_Tepc()
    End Sub
    Private Sub txt_netweiltms_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_netweiltms.TextChanged, __na8b1b4fe0930de4baff9b552.TextChanged

    End Sub
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_price.TextChanged, __n951a5261ad98036aba4de65a.TextChanged
        Dim itm As ListViewItem

        Try

            ' Each row is first reset to one of two green shades by even or odd index, then turns
            ' Bisque if its third-from-last column contains the typed text, case ignored; empty
            ' text matches every row. Any exception ends the loop and leaves later rows with their
            ' old colours.
            For Each itm In Me.lv_shr.Items
                If (itm.Index) Mod 2 = 0 Then
                    itm.BackColor = Color.FromArgb(10, 202, 254, 202)
                Else
                    itm.BackColor = Color.FromArgb(10, 144, 255, 144)
                End If

                If itm.SubItems(lv_shr.Columns.Count - 3).Text.ToLower().Contains(Me.txt_price.Text.ToLower()) Then
                    itm.BackColor = Color.Bisque
                Else

                End If
            Next
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_investorid.TextChanged, __n67586e98fad27da0b9968bc0.TextChanged
        Dim itm2 As ListViewItem

        Try

            For Each itm2 In Me.lv_inpt.Items
                If (itm2.Index) Mod 2 = 0 Then
                    itm2.BackColor = Color.FromArgb(10, 202, 254, 202)
                Else
                    itm2.BackColor = Color.FromArgb(10, 144, 255, 144)
                End If
                ' Same colouring as the share list, but matched against the third column (subitem
                ' index 2).
                If itm2.SubItems(2).Text.ToLower().Contains(Me.txt_investorid.Text.ToLower()) Then
                    itm2.BackColor = Color.Bisque
                Else

                End If
            Next
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ctx_dtl(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_sharetype.SelectedIndexChanged, __nb7586d310e5efb1b7d10a917.SelectedIndexChanged

    End Sub
End Class
