Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recreated on every click in jbv before jbo runs. jbo, jbt and jbu fill its Data_finTag with
    ''' a row ID and a flag, then call AddfinTag once per matching row, so it must be set before any
    ''' of them runs.
    ''' </summary>
    Dim izq As W23ACBLL.FinancialTag_BLL
    ''' <summary>
    ''' Compared in jbv to choose between jci and jch when the tag type text does not match. jbt
    ''' also appends it to its row filter, so only rows carrying this value are cleared there.
    ''' </summary>
    Dim izt As Integer
    ''' <summary>
    ''' Appended to the row filter in jbu, which limits its clearing to rows carrying this value.
    ''' </summary>
    Dim izu As Integer
    ''' <summary>
    ''' Holds the rows that jbo, jbt and jbu clear. Each of them checks that both the dataset and
    ''' the named table exist before filtering, because looking up a missing table by name gives
    ''' Nothing.
    ''' </summary>
    Dim jad As Data.DataSet
    ''' <summary>
    ''' Looked up with the trimmed cell text of the clicked node. A hit here is tested before jat,
    ''' jau and every fixed-value comparison, so it takes precedence over all of them.
    ''' </summary>
    Dim jas As Hashtable
    Dim jat As Hashtable
    Dim jau As Hashtable

    ''' <summary>
    ''' Handles a click in three stages. It first clears earlier tags for the current node, then
    ''' runs exactly one recompute routine for the node's parent, chosen by the first test that
    ''' matches the node's cell text. It always finishes with jbw and one refresh path.
    ''' </summary>
    Private Sub jbv(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLabel.Click

        Dim priority, kcp As Double

        ' Both IDs are read before jbo touches the node, and only jce, jcf and jbn receive them.
        Dim labelId As Double = A.ea.vxv(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297172)).Value, A.k.sj(244543))
        Dim lpotId As Double = A.ea.vxv(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297176)).Value, A.k.sj(244543))

        ' Must come before the jbo call, because jbo writes to izq and calls AddfinTag on it.
        izq = New W23ACBLL.FinancialTag_BLL
        jbo(Tree_TamplateLabel.CurrentNode, dg_details_competitor.ActiveCell)
        Dim isAdd As Boolean = aaqz()

        ' Read after jbo has run, so any cell that jbo empties is read in its emptied state.
        priority = A.ea.vxv(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297180)).Value, A.k.sj(244543))
        kcp = A.ea.vxv(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297184)).Value, A.k.sj(244543))

        ' Tests run top to bottom and only the first match runs. Every routine chosen here
        ' receives the parent node rather than the clicked label.
        If jas.Contains(A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297188)).Value).Trim) = True Then

            jce(Tree_TamplateLabel.CurrentNode.Parent, priority, kcp, labelId, lpotId)
        ElseIf jat.Contains(A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297192)).Value).Trim) Then

        ElseIf jau.Contains(A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297196)).Value).Trim) Then
            ' A match in jat, tested just above, runs no recompute at all but still reaches jbw
            ' and the refresh below.
            jcf(Tree_TamplateLabel.CurrentNode.Parent, priority, kcp, labelId, lpotId)
        ElseIf A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297200)).Value).Trim = A.k.sj(519550) Then
            ' From here on the trimmed text is compared with fixed values, and each group of
            ' values joined by Or shares one routine.
            jbx(Tree_TamplateLabel.CurrentNode.Parent, priority, kcp)
        ElseIf A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297212)).Value).Trim = A.k.sj(519555) Then
            jca(Tree_TamplateLabel.CurrentNode.Parent, priority, kcp)

        ElseIf A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297224)).Value).Trim = A.k.sj(519560) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297236)).Value).Trim = A.k.sj(519565) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297248)).Value).Trim = A.k.sj(519570) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297260)).Value).Trim = A.k.sj(519575) Then
            jby(Tree_TamplateLabel.CurrentNode.Parent, priority, kcp)
        ElseIf A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297272)).Value).Trim = A.k.sj(519580) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297284)).Value).Trim = A.k.sj(519585) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297296)).Value).Trim = A.k.sj(519590) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297308)).Value).Trim = A.k.sj(519595) Then
            jcb(Tree_TamplateLabel.CurrentNode.Parent, priority, kcp)


        ElseIf A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297320)).Value).Trim = A.k.sj(519600) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297332)).Value).Trim = A.k.sj(519605) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297344)).Value).Trim = A.k.sj(519610) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297356)).Value).Trim = A.k.sj(519615) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297368)).Value).Trim = A.k.sj(519620) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297380)).Value).Trim = A.k.sj(519625) _
            Then
            ' This group and the one handled by jbp pass only the parent node, without priority or
            ' kcp.
            jbz(Tree_TamplateLabel.CurrentNode.Parent)
        ElseIf A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297392)).Value).Trim = A.k.sj(519630) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297404)).Value).Trim = A.k.sj(519635) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297416)).Value).Trim = A.k.sj(519640) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297428)).Value).Trim = A.k.sj(519645) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297440)).Value).Trim = A.k.sj(519652) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297452)).Value).Trim = A.k.sj(519659) _
        Then
            jcc(Tree_TamplateLabel.CurrentNode.Parent, priority, kcp)
        ElseIf A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297464)).Value).Trim = A.k.sj(519666) _
        Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297476)).Value).Trim = A.k.sj(519673) _
        Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297488)).Value).Trim = A.k.sj(519680) Then
            jcd(Tree_TamplateLabel.CurrentNode.Parent, priority, kcp)
        ElseIf A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297500)).Value).Trim = A.k.sj(519687) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297512)).Value).Trim = A.k.sj(519694) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297524)).Value).Trim = A.k.sj(519701) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297536)).Value).Trim = A.k.sj(519708) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297548)).Value).Trim = A.k.sj(519715) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297560)).Value).Trim = A.k.sj(519722) _
            Or A.ea.aazp(Tree_TamplateLabel.CurrentNode.Cells(A.j.re(297572)).Value).Trim = A.k.sj(519729) _
        Then
            jbp(Tree_TamplateLabel.CurrentNode.Parent)
        Else
            ' Reached when no test matches. Apart from jce and jcf, this is the only call that
            ' gets both IDs, and its final argument is a Boolean from comparing a number with
            ' zero.
            jbn(Tree_TamplateLabel.CurrentNode.Parent, priority, kcp, labelId, lpotId, A.j.re(297584) <> 0)
        End If
        ' Runs after every branch, including the empty jat branch.
        jbw()
        ' When the tag type text matches, five routines run in this fixed order. Otherwise izt
        ' alone decides between jci and jch.
        If cmb_tagtype.Text = A.k.sj(500454) Then
            jcl()
            jck()
            jcm()
            jcn()
            jcj()
        ElseIf izt = A.j.re(297596) Then
            jci()
        Else
            jch()
        End If
    End Sub

    ''' <summary>
    ''' Clears every stored row for the node, whatever value is stored in it. Rows are selected by a
    ''' filter built from one node cell and written back through AddfinTag with the flag set. This
    ''' also runs directly from jbv at the start of every click.
    ''' </summary>
    Private Sub jbo(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal activeCell As Object) Handles cmb_tagtype.SelectedIndexChanged, Tree_TamplateLabel.CellDoubleClick
        Try
            If Not jad Is Nothing AndAlso Not jad.Tables(A.k.sj(501650)) Is Nothing Then
                Dim row As Data.DataRow

                For Each row In jad.Tables(A.k.sj(501650)).Select(A.k.sj(481755) & A.ea.aazw(A.ea.aazp(node.Cells(A.j.re(297600)).Value)) & A.k.sj(3113))

                    ' Colour is removed only when both columns hold text after trimming. The
                    ' write-back below runs for every matched row either way.
                    If A.ea.aazp(row.Item(A.k.sj(220818))).Trim <> "" Then
                        If A.ea.aazp(row.Item(A.k.sj(519515))).Trim <> "" Then
                            RemoveColor(A.ea.aazp(row.Item(A.k.sj(519515))))
                        End If
                    End If

                    izq.Data_finTag.ID = A.ea.vxv(row.Item(A.k.sj(220813)), A.k.sj(220912))
                    izq.Data_finTag.FlagN1 = A.j.aaos(297624)
                    ' Calls AddfinTag once per row, reusing the same Data_finTag object with a new
                    ' ID and flag each time.
                    izq.AddfinTag()
                Next
            End If

            ' The node's two cells are emptied only after all rows are written. aaro then receives
            ' the node and the cell passed in.
            node.Cells(A.j.re(297636)).Value = ""
            node.Cells(A.j.re(297640)).Value = ""
            aaro(node, activeCell)
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the tree loses focus and clears rows the same way as jbo, but its filter also
    ''' includes izt. Afterwards it calls jbv with the node instead of emptying cells.
    ''' </summary>
    Private Sub jbt(ByVal node As AdvancedDataGridView.TreeGridNode)
        Try
            If Not jad Is Nothing AndAlso Not jad.Tables(A.k.sj(501650)) Is Nothing Then
                Dim row As Data.DataRow
                For Each row In jad.Tables(A.k.sj(501650)).Select(A.k.sj(481755) & A.ea.aazw(A.ea.aazp(node.Cells(A.j.re(297644)).Value)) & A.k.sj(520570) & izt)
                    If A.ea.aazp(row.Item(A.k.sj(220818))).Trim <> "" Then
                        If A.ea.aazp(row.Item(A.k.sj(519515))).Trim <> "" Then
                            RemoveColor(A.ea.aazp(row.Item(A.k.sj(519515))))
                        End If
                    End If
                    izq.Data_finTag.ID = A.ea.vxv(row.Item(A.k.sj(220813)), A.k.sj(220912))
                    izq.Data_finTag.FlagN1 = A.j.aaos(297668)
                    izq.AddfinTag()
                Next
            End If
            jbv(node)
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears rows the same way as jbt, but the filter uses izu, and jbw is called with the node
    ''' once the rows are written.
    ''' </summary>
    Private Sub jbu(ByVal node As AdvancedDataGridView.TreeGridNode)
        Try
            If Not jad Is Nothing AndAlso Not jad.Tables(A.k.sj(501650)) Is Nothing Then
                Dim row As Data.DataRow
                For Each row In jad.Tables(A.k.sj(501650)).Select(A.k.sj(481755) & A.ea.aazw(A.ea.aazp(node.Cells(A.j.re(297680)).Value)) & A.k.sj(520570) & izu)
                    If A.ea.aazp(row.Item(A.k.sj(220818))).Trim <> "" Then
                        If A.ea.aazp(row.Item(A.k.sj(519515))).Trim <> "" Then
                            RemoveColor(A.ea.aazp(row.Item(A.k.sj(519515))))
                        End If
                    End If
                    izq.Data_finTag.ID = A.ea.vxv(row.Item(A.k.sj(220813)), A.k.sj(220912))
                    izq.Data_finTag.FlagN1 = A.j.aaos(297704)
                    izq.AddfinTag()
                Next
            End If

            jbw(node)
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
    End Sub


End Class
