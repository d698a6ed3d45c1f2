Imports W23ACBLL
Imports FormResizer.FormResize
Imports Brasatia.Utilities
Imports nrtfTree.Core
Imports WebControl
Imports System.ComponentModel
Imports WebWinFormsUI.Docking
Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' __nba3f41a0f9a89d07b7bfb26e is one of the form's designer-style control fields; the
    ''' WithEvents declarations let the methods below attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As System.Windows.Forms.RadioButton
    Friend WithEvents __nb0dc5c381a7c21a3fa9fdc2b As System.Windows.Forms.Label
    Friend WithEvents __n556fc67dccaa745d4770d698 As System.Windows.Forms.Label
    Friend WithEvents __n742ef2bb209e9ea73760a276 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Its ClickEvent is handled by eyg, which runs the chain of steps that ends in ezc.
    ''' </summary>
    Friend WithEvents __ne52a17ac92fe77c8d553d5a4 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents __nffd2b38b328fe2e10d03587f As System.Windows.Forms.Label
    Friend WithEvents __na8d5dd63fba471ebcb1f3e8f As System.Windows.Forms.Label
    Friend WithEvents __n421dd6c30feb9149b349ae67 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Its ClickEvent is handled by eyf, which may also reload the subsidiary grid through eye.
    ''' </summary>
    Friend WithEvents __n0ce3940bebf2b22a5d2108ec As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents __nb4cc09a903fa62a167ff8ad0 As System.Windows.Forms.Label
    Friend WithEvents __n9eefa461c6e7babd740914c9 As System.Windows.Forms.GroupBox
    Friend WithEvents __n5ea6d85d0fbe5fe428c0ac09 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents __nae73cbf5ed35a09a919057d9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Clicking this button runs eye directly, reloading the subsidiary rows into
    ''' __n7991e5727f4e5f4d6d8e679e.
    ''' </summary>
    Friend WithEvents __n0c5490ca2f6d61c2d410e790 As System.Windows.Forms.Button
    Friend WithEvents __nf0f639189843668f480629df As System.Windows.Forms.Button
    ''' <summary>
    ''' CheckCompanyCase empties this text box and sets whether it is enabled, but only in its first
    ''' company branch.
    ''' </summary>
    Friend WithEvents __nab34c342b3b99152861b162b As WebControl.WebTextBox
    Friend WithEvents __n6d2bae4fd9f6892ec95bdbc8 As System.ComponentModel.BackgroundWorker
    Friend WithEvents __n05565904fe65aa6c49626e54 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents __naa885d1d2fc9879a4af1d726 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __na7f9045547466ec8dd4ae6db As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents __n2aebe12132ddb192f4a5160f As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n14c85afd45ee6028313acea4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents __nc3cc23dd4a7202e19f344b6a As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n330f727f4b59150983aa6292 As System.Windows.Forms.Label
    Friend WithEvents __n91f2c23bfd965fd6fbf8c7b3 As System.Windows.Forms.Button
    Friend WithEvents __n65d0cdc55364cc2d9439ebcf As System.Windows.Forms.Button
    Friend WithEvents __n2d8a2f07b3508ed650e91220 As System.Windows.Forms.Button
    Friend WithEvents __n9c85ae29c8bdc4831e0bebe9 As System.Windows.Forms.Button
    Friend WithEvents __nabaf3907d9d8ae0f0abff3e5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n60f36778672960a29dea1793 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n92eba72bd612cf1d4846597b As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n9429193a40303966886d9f1d As WebControl.WebCombo
    Friend WithEvents __n7f5465b4bea12e7c94f8ff2e As System.Windows.Forms.GroupBox
    Friend WithEvents __na5d1bfc41f7c667e3904d7c6 As System.Windows.Forms.GroupBox
    Friend WithEvents __na7c8b8d447cd4c99415c906a As System.Windows.Forms.GroupBox
    Friend WithEvents __n1d862ab0c2c6246bdfa5a7e5 As System.Windows.Forms.Button
    Friend WithEvents __n97593e9d571686f39790eeee As System.Windows.Forms.Label
    Friend WithEvents __ncde0a477c1bd5d1169068fae As System.Windows.Forms.Button
    Friend WithEvents __nbc5959f43bc6e47175374b67 As System.Windows.Forms.Button
    Friend WithEvents __n167fa3bd837a7c1db48f1fdd As System.Windows.Forms.Button
    Friend WithEvents __n67df21b268fabeed13b2f2e4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents __n2fa1b377bf67309f65e5e7bc As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents __n4a35ad75f928b2364bae7003 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n678feb3f747a2d2f550e9442 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __nfbc5bc32805d29f815000497 As System.Windows.Forms.Label
    Friend WithEvents __n9fb9d223021739797a567e44 As System.Windows.Forms.Label
    Friend WithEvents __nd41ab920863795a707bd1797 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The spreadsheet that eye clears and refills with subsidiary company rows.
    ''' </summary>
    Friend WithEvents __n7991e5727f4e5f4d6d8e679e As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents __n6cd1a1a840a03e7e590161f9 As System.Windows.Forms.Button
    Friend WithEvents __n6c166939bbd94a6b63f83d11 As System.Windows.Forms.Button
    Friend WithEvents __nd10c8375d0a88efd1bb0fa1a As System.Windows.Forms.Label
    ''' <summary>
    ''' SendOption sets this button's visibility only when ewq reaches the threshold from
    ''' A.j.re(161256); otherwise it keeps its designer state.
    ''' </summary>
    Friend WithEvents __ncc3b39181a7b3677e834cc35 As System.Windows.Forms.Button
    Friend WithEvents __n5ed9f33e4b004682e03bed14 As System.Windows.Forms.Label
    Friend WithEvents __nbe6554d953b60391e44550af As System.Windows.Forms.Button
    Friend WithEvents __nd388221116240aed3ee378a5 As System.Windows.Forms.Label
    Friend WithEvents __n8cbe9b40a9caad8751f0d148 As System.Windows.Forms.Button

#Region "Accept Company Options"
    ''' <summary>
    ''' Sets up the form for a company: it passes the form to A.ea.vxw, runs eym, sets one radio
    ''' option, records frmType in ewr, sets the counters exd, exe and exf, creates a fresh exr list
    ''' and then applies the company-specific field states.
    ''' </summary>
    Public Sub SendOption(ByVal frmType As String)
        A.ea.vxw(Me)
        Call eym()
        ' Only one of the two radio buttons is set, chosen by A.dy.vxi; if neither value matches,
        ' both keep their current state.
        If A.dy.vxi = A.j.re(161228) Then
            __nffe679bb831c95b67dc17819.Checked = (A.j.re(161232) <> 0)
        ElseIf A.dy.vxi = A.j.re(161236) Then
            __n9652595f37edd08c51dfa265.Checked = (A.j.re(161240) <> 0)
        End If
        ' ewq keeps A.dy.vxg, the same value that CheckCompanyCase tests, so the visibility check
        ' at the end works from the same company value.
        ewq = A.dy.vxg
        Me.ewr = frmType
        Me.exd = A.j.re(161244)
        Me.exe = A.j.re(161248)
        ' exf is the last row that eye clears, so it must be set before any event can run eye.
        Me.exf = A.j.re(161252)
        Me.exr = New System.Collections.ArrayList
        ' CheckCompanyCase runs after the counters and list are set, so the field states it
        ' applies are the last to change before the optional button visibility.
        CheckCompanyCase()
        If ewq >= A.j.re(161256) Then
            Me.__ncc3b39181a7b3677e834cc35.Visible = (A.j.re(161260) <> 0)
        End If
    End Sub
    ''' <summary>
    ''' Chooses one of two blocks by comparing A.dy.vxg with two values; if neither matches, no
    ''' control is changed and earlier states stay as they were.
    ''' </summary>
    Public Sub CheckCompanyCase()
        ' The first branch sets the checked and enabled state of many options and clears the entry
        ' fields before deciding whether they can be edited.
        If A.dy.vxg = A.k.sj(244536) Then
            __nbd3dd7a61e34584edd374ac1.Checked = (A.j.re(161272) <> 0)
            __n332078622e9d44ebffd2e1df.Checked = (A.j.re(161276) <> 0)
            __n3ff9292ba5f21031dff50cc2.Enabled = (A.j.re(161280) <> 0)
            __nf5ced90fd1be73a76a863237.Checked = (A.j.re(161284) <> 0)
            __nf5ced90fd1be73a76a863237.Enabled = (A.j.re(161288) <> 0)
            __n2d88972e9536ba54deed37db.Checked = (A.j.re(161292) <> 0)
            __n2d88972e9536ba54deed37db.Enabled = (A.j.re(161296) <> 0)
            __n951a5261ad98036aba4de65a.Checked = (A.j.re(161300) <> 0)
            __nddc33e37775dda87f02e504e.Checked = (A.j.re(161304) <> 0)
            __n730cf5cef8fe9097fe1f450c.Enabled = (A.j.re(161308) <> 0)
            ' The text is emptied before the Enabled change, so the box is blank even when it
            ' stays enabled.
            __nab34c342b3b99152861b162b.Text = ""
            __nab34c342b3b99152861b162b.Enabled = (A.j.re(161312) <> 0)
            __na352b1a99ea9f8e7a2db9014.Checked = (A.j.re(161316) <> 0)
            __na352b1a99ea9f8e7a2db9014.Enabled = (A.j.re(161320) <> 0)
            __ndffc5883aeb580c84ea339b2.Text = ""
            __ndffc5883aeb580c84ea339b2.Enabled = (A.j.re(161324) <> 0)

            __nf9535535516e208e35e9c0e7.Text = ""
            __nd2b626dae0c97499d0cc2bdc.Text = ""
            __ne8546cc76760ca144478fd5a.Text = ""

            __nf9535535516e208e35e9c0e7.Enabled = (A.j.re(161328) <> 0)
            __n7a53cc5deb60512f3dacacc7.Enabled = (A.j.re(161332) <> 0)
            __nd2b626dae0c97499d0cc2bdc.Enabled = (A.j.re(161336) <> 0)
            __ne8546cc76760ca144478fd5a.Enabled = (A.j.re(161340) <> 0)
        ElseIf A.dy.vxg = A.k.sj(244518) Then

            __nf9535535516e208e35e9c0e7.Text = ""
            __nd2b626dae0c97499d0cc2bdc.Text = ""
            __ne8546cc76760ca144478fd5a.Text = ""

            __nf9535535516e208e35e9c0e7.Enabled = (A.j.re(161352) <> 0)
            __n7a53cc5deb60512f3dacacc7.Enabled = (A.j.re(161356) <> 0)
            __nd2b626dae0c97499d0cc2bdc.Enabled = (A.j.re(161360) <> 0)
            __ne8546cc76760ca144478fd5a.Enabled = (A.j.re(161364) <> 0)
        End If
    End Sub
#End Region

#Region "MGT7"
    ''' <summary>
    ''' Reloads the subsidiary grid; it handles the button click and four events of the grid
    ''' __ndc0e9c3658a1a3ed1ec94274, so it runs again on every mouse click, cell click, edit start
    ''' or data error there.
    ''' </summary>
    Private Sub eye() Handles __nf0f639189843668f480629df.Click, __ndc0e9c3658a1a3ed1ec94274.EditingControlShowing, __ndc0e9c3658a1a3ed1ec94274.MouseClick, __ndc0e9c3658a1a3ed1ec94274.CellMouseClick, __ndc0e9c3658a1a3ed1ec94274.DataError, __n0c5490ca2f6d61c2d410e790.Click, __n7991e5727f4e5f4d6d8e679e.ClickEvent
        Dim exx As SubsidiaryComp_BLL
        Dim exy As Object
        exx = New SubsidiaryComp_BLL
        ' The business object is used only for this one FillData call and released at once; the
        ' DataSet it returns stays in exy.
        exy = exx.FillData(A.dy.vvs)
        exx = Nothing

        ' Clears four columns from the start row up to exf before refilling, so rows from an
        ' earlier load are blanked even when the new table is shorter.
        For x As Integer = A.j.re(161368) To exf Step A.j.re(161372)
            __n7991e5727f4e5f4d6d8e679e.ActiveSheet.Range(A.k.sj(410996) & x).Value = ""
            __n7991e5727f4e5f4d6d8e679e.ActiveSheet.Range(A.k.sj(410849) & x).Value = ""
            __n7991e5727f4e5f4d6d8e679e.ActiveSheet.Range(A.k.sj(410843) & x).Value = ""
            __n7991e5727f4e5f4d6d8e679e.ActiveSheet.Range(A.k.sj(410990) & x).Value = ""
        Next

        If Not exy Is Nothing Then
            If Not exy.Tables(A.k.sj(422077)) Is Nothing Then
                ' Nothing is written unless the named table exists and holds more rows than the
                ' threshold from A.j.re(161376).
                If exy.Tables(A.k.sj(422077)).Rows.Count > A.j.re(161376) Then
                    Dim iRow As Integer = A.j.re(161380)
                    For Each dRow As DataRow In exy.Tables(A.k.sj(422077)).Rows
                        Try
                            ' Each table row fills three cells on spreadsheet row iRow: two values
                            ' taken from dRow through A.ea.vxv, and a fixed text in the third
                            ' column.
                            __n7991e5727f4e5f4d6d8e679e.ActiveSheet.Range(A.k.sj(410849) & iRow).Value = A.ea.vxv(dRow(A.k.sj(914)), A.k.sj(244065))
                            __n7991e5727f4e5f4d6d8e679e.ActiveSheet.Range(A.k.sj(410843) & iRow).Value = A.ea.vxv(dRow(A.k.sj(422110)), A.k.sj(244065))
                            ' Any error on a row is written to the trace output, that row's cells
                            ' stay blank or partly filled and loading goes on.
                            __n7991e5727f4e5f4d6d8e679e.ActiveSheet.Range(A.k.sj(410990) & iRow).Value = A.k.sj(422125)
                        Catch ex As Exception
                            System.Diagnostics.Trace.WriteLine(ex.ToString())
                        End Try
                        ' iRow advances even after a failed row, so each table row keeps its
                        ' position; three table rows land on iRow, iRow plus one step and iRow
                        ' plus two steps.
                        iRow = iRow + A.j.re(161384)
                    Next
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns a flag from ewv: it starts with the value from A.j.re(161388) and switches to the
    ''' value from A.j.re(161396) only when the Select filter matches more rows than the threshold,
    ''' so a missing DataSet or table leaves the default.
    ''' </summary>
    Private Function aaqg() As Boolean
        aaqg = (A.j.re(161388) <> 0)
        If Not ewv Is Nothing Then
            If Not ewv.Tables(A.k.sj(412663)) Is Nothing Then
                Dim drr() As DataRow = ewv.Tables(A.k.sj(412663)).Select(A.k.sj(422146))
                If drr.Length > A.j.re(161392) Then
                    aaqg = (A.j.re(161396) <> 0)
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Handles a click on __n0ce3940bebf2b22a5d2108ec by running a fixed sequence of steps; ext and
    ''' exv are replaced with new empty lists first, so nothing gathered on an earlier click carries
    ''' into this run.
    ''' </summary>
    Private Sub eyf() Handles __n0ce3940bebf2b22a5d2108ec.ClickEvent
        Dim ext As System.Collections.ArrayList
        Dim exv As System.Collections.ArrayList

        ext = New System.Collections.ArrayList
        exv = New System.Collections.ArrayList
        Call ezb()
        Call eyh()
        Call eyj()
        Call eyl()
        Call eyk()
        Call eyt()
        Call eyw()
        Call ezd()
        ' The subsidiary grid is reloaded only when aaqg reports that matching rows were found in
        ' ewv.
        If aaqg() Then
            Call eye()
        End If
    End Sub
    ''' <summary>
    ''' Handles a click on __ne52a17ac92fe77c8d553d5a4 with the same list reset and shared steps
    ''' ezb, eyj, eyl and eyk, but it uses eyi, eys, eyv and ezc in place of eyh, eyt, eyw and ezd,
    ''' and it never reloads the subsidiary grid.
    ''' </summary>
    Private Sub eyg() Handles __ne52a17ac92fe77c8d553d5a4.ClickEvent
        Dim ext As System.Collections.ArrayList
        Dim exv As System.Collections.ArrayList

        ext = New System.Collections.ArrayList
        exv = New System.Collections.ArrayList
        Call ezb()
        Call eyi()
        Call eyj()
        Call eyl()
        Call eyk()
        Call eys()
        Call eyv()
        Call ezc()
    End Sub
#End Region
End Class
