Partial Public Class DirectorMasterAddidtionldetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-created controls. Button1 and Button3 are wired to handlers below through Handles
    ''' clauses, which need these WithEvents declarations, so renaming or removing them breaks that
    ''' wiring.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents WebCombo1 As WebControl.WebCombo
    Friend WithEvents WebTextBox2 As WebControl.WebTextBox
    Friend WithEvents WebTextBox3 As WebControl.WebTextBox
    Friend WithEvents WebTextBox4 As WebControl.WebTextBox
    Friend WithEvents WebTextBox5 As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox6 As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox7 As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents WebCombo2 As WebControl.WebCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox8 As WebControl.WebTextBox
    Friend WithEvents WebTextBox9 As WebControl.WebTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents WebTextBox10 As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents WebCheckBox1 As WebControl.WebCheckBox
    Friend WithEvents WebCheckBox2 As WebControl.WebCheckBox
    Friend WithEvents WebCheckBox3 As WebControl.WebCheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox11 As WebControl.WebTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents WebCombo3 As WebControl.WebCombo
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents WebTextBox12 As WebControl.WebTextBox
    Friend WithEvents WebTextBox13 As WebControl.WebTextBox
    Friend WithEvents WebTextBox14 As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' WebCombo4 keeps two parallel lists: the ComboBox Items for display and ItemData for keys.
    ''' FillRegistartionNo fills both in step so that an item's index also finds its key.
    ''' </summary>
    Friend WithEvents WebCombo4 As WebControl.WebCombo
    Friend WithEvents Label24 As System.Windows.Forms.Label

    ''' <summary>
    ''' Stores pDirectorMastId in odv, then loads that director's details and fills WebCombo1, the
    ''' registration list and the director list. The final lookup into WebCombo3 also reads odv.
    ''' </summary>
    Public Sub SendOption(ByVal pDirectorMastId As Integer)
        Dim odz As Object
        odv = pDirectorMastId
        Call LoadDirectorDetails()
        A.dv.vpg(WebCombo1)
        Call FillRegistartionNo()
        Call GetDirecotList()
        odz = A.dy.vxg()
        odv = pDirectorMastId
        ' Only ids above the value from A.j.re trigger the lookup. Otherwise WebCombo3 keeps
        ' whatever text it already had.
        If odv > A.j.re(462428) Then
            ' WebCombo3 is treated as a ComboBox, and its Text receives the built string, which
            ' may be empty.
            CType(WebCombo3, ComboBox).Text = GetDirectorMasterAdditionaldetails(odv)
        End If
    End Sub
    ''' <summary>
    ''' Builds a director's display text from odt. It returns an empty string, never Nothing, when
    ''' odt is Nothing, the table is missing or no row matches.
    ''' </summary>
    Private Function GetDirectorMasterAdditionaldetails(ByVal pDirectorMastId As Integer) As String
        Dim lret As String = ""
        If Not odt Is Nothing Then
            If Not odt.Tables(A.k.sj(244031)) Is Nothing Then
                ' The filter is a fixed prefix from A.k.sj with the id appended. Every field below
                ' is read from the single row at the index that A.j.re supplies, so any further
                ' matches are ignored.
                Dim lrow() As DataRow = odt.Tables(A.k.sj(244031)).Select(A.k.sj(245231) & pDirectorMastId)
                If lrow.Count > A.j.re(462432) Then
                    ' Joins three columns through A.ea.vxz, then a separator, then the preferred
                    ' column if it is non-blank after trimming, otherwise a fallback column
                    ' trimmed and upper-cased, then a suffix. For example, a preferred value of "
                    ' " with a fallback of " xy " yields "XY" in that position.
                    lret = (((A.ea.vxz(A.ea.aazp(lrow(A.j.re(462436))(A.k.sj(244054))), A.ea.aazp(lrow(A.j.re(462440))(A.k.sj(244068))), A.ea.aazp(lrow(A.j.re(462444))(A.k.sj(244079)))) & A.k.sj(689226)) & IIf(A.ea.aazp(lrow(A.j.re(462448))(A.k.sj(2473))).Trim().Length > A.j.re(462452), A.ea.aazp(lrow(A.j.re(462456))(A.k.sj(2473))).Trim(), A.ea.aazp(lrow(A.j.re(462460))(A.k.sj(2423))).Trim().ToUpper())) & A.k.sj(284462))
                    ' Removes whitespace left at the outer ends of the joined pieces.
                    lret = lret.Trim
                End If
            End If
        End If
        Return lret
    End Function
    ''' <summary>
    ''' Also runs on Button1.Click, so the list can be refreshed. Each call fetches fresh data
    ''' through a new Certificate_Master_BLL and rebuilds the combo from scratch.
    ''' </summary>
    Private Sub FillRegistartionNo() Handles Button1.Click
        odr = New W23ACBLL.Certificate_Master_BLL
        odu = odr.GetData
        Dim value As DataRow
        ' Both lists are cleared together. Clearing only one would misalign keys against labels on
        ' a refill.
        CType(WebCombo4, ComboBox).Items.Clear()
        WebCombo4.ItemData.Clear()
        If Not odu Is Nothing Then
            If Not odu.Tables(A.k.sj(267321)) Is Nothing Then
                ' When the table has no rows beyond the A.j.re threshold, the combo stays empty
                ' and no selection is set.
                If odu.Tables(A.k.sj(267321)).Rows.Count > A.j.re(462464) Then
                    ' A leading entry and its own ItemData value go in before the data rows, so
                    ' each data row sits one index later in both lists.
                    CType(WebCombo4, ComboBox).Items.Add(A.k.sj(689233))
                    Dim ni As Integer = WebCombo4.ItemData.Add(A.j.re(462468))
                    For Each value In odu.Tables(A.k.sj(267321)).Rows
                        ' The display column and the key column are added in the same pass,
                        ' keeping the Items and ItemData indices equal.
                        Dim lval As Integer = CType(WebCombo4, ComboBox).Items.Add(value(A.k.sj(267356)))
                        Dim mni As Integer = WebCombo4.ItemData.Add(value(A.k.sj(220813)))
                    Next
                    ' Selects the entry at the index from A.j.re once the list is filled.
                    CType(WebCombo4, ComboBox).SelectedIndex = A.j.re(462472)
                End If
            End If
        End If
        ' The BLL instance is needed only for this load and is dropped here.
        odr = Nothing
    End Sub
    ''' <summary>
    ''' Also runs on Button3.Click. It reads odv as it stands at the moment of the call, and it
    ''' fetches through DirectorMaster.Getdetailadd into ods.
    ''' </summary>
    Private Sub LoadDirectorDetails() Handles Button3.Click
        Dim ods As Object
        If odv > A.j.re(462476) Then
            odq = New W23ACBLL.DirectorMaster
            ods = odq.Getdetailadd(odv, A.dy.vvs)
            odq = Nothing
        Else
            ' At or below the threshold, ods is reset so that details from an earlier director are
            ' not kept.
            ods = Nothing
        End If
    End Sub
End Class
