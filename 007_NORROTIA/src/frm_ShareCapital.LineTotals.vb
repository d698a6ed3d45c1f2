Imports System.Xml.Schema
Imports Brasatia.Web.CustomControl.webcontrolCs
Imports WebWinFormsUI.Docking
Imports Brasatia.Char_Belvenix22
Imports WebCom.WebCom23AC
Imports WebCom.GlobaleVariables
Imports System.ComponentModel
Imports W23ACEntity
Imports WebDA.WebDABLL
Imports WebCom.WebCustomControl
Imports W23ACBLL
Imports System.Web.Services.Protocols
Partial Public Class frm_ShareCapital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps a two-column grid of share capital amounts, nine lines deep, totalled as the user
    ''' types, and loads the form's data when it opens. Each amount box's TextChanged handler
    ''' rewrites its line total and the total of its own column. Writing a column total raises that
    ''' box's TextChanged, which rewrites the grand total, so one keystroke updates a chain: amount
    ''' box, then column total, then grand total. On load the form maximizes, starts a
    ''' BackgroundWorker whose DoWork hands LoadCapitalData back to the UI thread, and hides the two
    ''' rate boxes unless KeyManager.IsForm2005 is true. Pressing Escape closes the form.
    ''' </summary>
    Private Sub txtLine4Col1_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine4Col1.TextChanged
        ' Each box's text goes through NullToValue with an empty-string second argument before the
        ' two are combined with +, and the result is written back as text.
        Me.txtLine4Total.Text = NullToValue(Me.txtLine4Col2.Text, "") + NullToValue(Me.txtLine4Col1.Text, "")
        ' The column total reads all nine Col1 boxes again instead of adjusting by the change, so
        ' it is right whichever line was edited. Assigning it raises txtTotalCol1.TextChanged,
        ' which refreshes the grand total.
        Me.txtTotalCol1.Text = NullToValue(Me.txtLine1Col1.Text, "") + NullToValue(Me.txtLine2Col1.Text, "") + NullToValue(Me.txtLine3Col1.Text, "") + NullToValue(Me.txtLine4Col1.Text, "") + NullToValue(Me.txtLine5Col1.Text, "") + NullToValue(Me.txtLine6Col1.Text, "") + NullToValue(Me.txtLine7Col1.Text, "") + NullToValue(Me.txtLine8Col1.Text, "") + NullToValue(Me.txtLine9Col1.Text, "")
    End Sub

    ''' <summary>
    ''' A Col2 edit recomputes only txtTotalCol2, because the Col1 total cannot have changed.
    ''' </summary>
    Private Sub txtLine5Col2_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine5Col2.TextChanged
        Me.txtLine5Total.Text = NullToValue(Me.txtLine5Col2.Text, "") + NullToValue(Me.txtLine5Col1.Text, "")
        Me.txtTotalCol2.Text = NullToValue(Me.txtLine1Col2.Text, "") + NullToValue(Me.txtLine2Col2.Text, "") + NullToValue(Me.txtLine3Col2.Text, "") + NullToValue(Me.txtLine4Col2.Text, "") + NullToValue(Me.txtLine5Col2.Text, "") + NullToValue(Me.txtLine6Col2.Text, "") + NullToValue(Me.txtLine7Col2.Text, "") + NullToValue(Me.txtLine8Col2.Text, "") + NullToValue(Me.txtLine9Col2.Text, "")
    End Sub

    Private Sub txtLine5Col1_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine5Col1.TextChanged
        ' Both handlers of a line use the same line-total expression, so editing either box gives
        ' the same line total.
        Me.txtLine5Total.Text = NullToValue(Me.txtLine5Col2.Text, "") + NullToValue(Me.txtLine5Col1.Text, "")
        Me.txtTotalCol1.Text = NullToValue(Me.txtLine1Col1.Text, "") + NullToValue(Me.txtLine2Col1.Text, "") + NullToValue(Me.txtLine3Col1.Text, "") + NullToValue(Me.txtLine4Col1.Text, "") + NullToValue(Me.txtLine5Col1.Text, "") + NullToValue(Me.txtLine6Col1.Text, "") + NullToValue(Me.txtLine7Col1.Text, "") + NullToValue(Me.txtLine8Col1.Text, "") + NullToValue(Me.txtLine9Col1.Text, "")
    End Sub

    Private Sub txtLine6Col2_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine6Col2.TextChanged
        Me.txtLine6Total.Text = NullToValue(Me.txtLine6Col2.Text, "") + NullToValue(Me.txtLine6Col1.Text, "")
        Me.txtTotalCol2.Text = NullToValue(Me.txtLine1Col2.Text, "") + NullToValue(Me.txtLine2Col2.Text, "") + NullToValue(Me.txtLine3Col2.Text, "") + NullToValue(Me.txtLine4Col2.Text, "") + NullToValue(Me.txtLine5Col2.Text, "") + NullToValue(Me.txtLine6Col2.Text, "") + NullToValue(Me.txtLine7Col2.Text, "") + NullToValue(Me.txtLine8Col2.Text, "") + NullToValue(Me.txtLine9Col2.Text, "")
    End Sub

    Private Sub txtLine6Col1_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine6Col1.TextChanged
        Me.txtLine6Total.Text = NullToValue(Me.txtLine6Col2.Text, "") + NullToValue(Me.txtLine6Col1.Text, "")
        Me.txtTotalCol1.Text = NullToValue(Me.txtLine1Col1.Text, "") + NullToValue(Me.txtLine2Col1.Text, "") + NullToValue(Me.txtLine3Col1.Text, "") + NullToValue(Me.txtLine4Col1.Text, "") + NullToValue(Me.txtLine5Col1.Text, "") + NullToValue(Me.txtLine6Col1.Text, "") + NullToValue(Me.txtLine7Col1.Text, "") + NullToValue(Me.txtLine8Col1.Text, "") + NullToValue(Me.txtLine9Col1.Text, "")
    End Sub

    Private Sub txtLine7Col2_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine7Col2.TextChanged
        ' The operands here run Col1 then Col2, while most lines put Col2 first.
        Me.txtLine7Total.Text = NullToValue(Me.txtLine7Col1.Text, "") + NullToValue(Me.txtLine7Col2.Text, "")
        Me.txtTotalCol2.Text = NullToValue(Me.txtLine1Col2.Text, "") + NullToValue(Me.txtLine2Col2.Text, "") + NullToValue(Me.txtLine3Col2.Text, "") + NullToValue(Me.txtLine4Col2.Text, "") + NullToValue(Me.txtLine5Col2.Text, "") + NullToValue(Me.txtLine6Col2.Text, "") + NullToValue(Me.txtLine7Col2.Text, "") + NullToValue(Me.txtLine8Col2.Text, "") + NullToValue(Me.txtLine9Col2.Text, "")
    End Sub

    Private Sub txtLine7Col1_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine7Col1.TextChanged
        Me.txtLine7Total.Text = NullToValue(Me.txtLine7Col1.Text, "") + NullToValue(Me.txtLine7Col2.Text, "")
        Me.txtTotalCol1.Text = NullToValue(Me.txtLine1Col1.Text, "") + NullToValue(Me.txtLine2Col1.Text, "") + NullToValue(Me.txtLine3Col1.Text, "") + NullToValue(Me.txtLine4Col1.Text, "") + NullToValue(Me.txtLine5Col1.Text, "") + NullToValue(Me.txtLine6Col1.Text, "") + NullToValue(Me.txtLine7Col1.Text, "") + NullToValue(Me.txtLine8Col1.Text, "") + NullToValue(Me.txtLine9Col1.Text, "")
    End Sub

    Private Sub txtLine8Col2_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine8Col2.TextChanged
        ' If NullToValue returns numbers, a Col1 of 100 and a Col2 of 50 give a line-8 total of
        ' 150.
        Me.txtLine8Total.Text = NullToValue(Me.txtLine8Col2.Text, "") + NullToValue(Me.txtLine8Col1.Text, "")
        Me.txtTotalCol2.Text = NullToValue(Me.txtLine1Col2.Text, "") + NullToValue(Me.txtLine2Col2.Text, "") + NullToValue(Me.txtLine3Col2.Text, "") + NullToValue(Me.txtLine4Col2.Text, "") + NullToValue(Me.txtLine5Col2.Text, "") + NullToValue(Me.txtLine6Col2.Text, "") + NullToValue(Me.txtLine7Col2.Text, "") + NullToValue(Me.txtLine8Col2.Text, "") + NullToValue(Me.txtLine9Col2.Text, "")
    End Sub

    Private Sub txtLine8Col1_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine8Col1.TextChanged
        Me.txtLine8Total.Text = NullToValue(Me.txtLine8Col2.Text, "") + NullToValue(Me.txtLine8Col1.Text, "")
        ' A change on one line reaches txtTotalCol1 only through its own handler, so a line
        ' without a handler would not refresh the column total.
        Me.txtTotalCol1.Text = NullToValue(Me.txtLine1Col1.Text, "") + NullToValue(Me.txtLine2Col1.Text, "") + NullToValue(Me.txtLine3Col1.Text, "") + NullToValue(Me.txtLine4Col1.Text, "") + NullToValue(Me.txtLine5Col1.Text, "") + NullToValue(Me.txtLine6Col1.Text, "") + NullToValue(Me.txtLine7Col1.Text, "") + NullToValue(Me.txtLine8Col1.Text, "") + NullToValue(Me.txtLine9Col1.Text, "")
    End Sub

    Private Sub txtLine9Col2_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine9Col2.TextChanged
        Me.txtLine9Total.Text = NullToValue(Me.txtLine9Col1.Text, "") + NullToValue(Me.txtLine9Col2.Text, "")
        Me.txtTotalCol2.Text = NullToValue(Me.txtLine1Col2.Text, "") + NullToValue(Me.txtLine2Col2.Text, "") + NullToValue(Me.txtLine3Col2.Text, "") + NullToValue(Me.txtLine4Col2.Text, "") + NullToValue(Me.txtLine5Col2.Text, "") + NullToValue(Me.txtLine6Col2.Text, "") + NullToValue(Me.txtLine7Col2.Text, "") + NullToValue(Me.txtLine8Col2.Text, "") + NullToValue(Me.txtLine9Col2.Text, "")
    End Sub

    Private Sub txtLine9Col1_TextChanged(sender As Object, e As System.EventArgs) Handles txtLine9Col1.TextChanged
        Me.txtLine9Total.Text = NullToValue(Me.txtLine9Col1.Text, "") + NullToValue(Me.txtLine9Col2.Text, "")
        Me.txtTotalCol1.Text = NullToValue(Me.txtLine1Col1.Text, "") + NullToValue(Me.txtLine2Col1.Text, "") + NullToValue(Me.txtLine3Col1.Text, "") + NullToValue(Me.txtLine4Col1.Text, "") + NullToValue(Me.txtLine5Col1.Text, "") + NullToValue(Me.txtLine6Col1.Text, "") + NullToValue(Me.txtLine7Col1.Text, "") + NullToValue(Me.txtLine8Col1.Text, "") + NullToValue(Me.txtLine9Col1.Text, "")
    End Sub

    Private Sub txtTotalCol2_TextChanged(sender As Object, e As System.EventArgs) Handles txtTotalCol2.TextChanged
        ' The grand total reads both column totals again. Because both column handlers write the
        ' same expression, it does not matter which column changed last.
        Me.txtGrandTotal.Text = NullToValue(Me.txtTotalCol1.Text, "") + NullToValue(Me.txtTotalCol2.Text, "")
    End Sub

    Private Sub txtTotalCol1_TextChanged(sender As Object, e As System.EventArgs) Handles txtTotalCol1.TextChanged
        Me.txtGrandTotal.Text = NullToValue(Me.txtTotalCol1.Text, "") + NullToValue(Me.txtTotalCol2.Text, "")
    End Sub

    ''' <summary>
    ''' Runs once as the form opens, before the user can edit anything.
    ''' </summary>
    Private Sub frm_ShareCapital_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' RunWorkerAsync returns at once, so the rest of Load runs without waiting for the data.
        ' It would throw if the worker were already busy, but it is started only here.
        Me.BackgroundWorkercapitalDate.RunWorkerAsync()
        ' The rate boxes are hidden only when KeyManager.IsForm2005 is false; otherwise they keep
        ' the visibility they were given at design time.
        If Not KeyManager.IsForm2005 Then
            Me.txbrate.Visible = False
            Me.txtrat1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' DoWork runs on a thread-pool thread, where the form's controls must not be touched, so it
    ''' only passes LoadCapitalData to the UI thread through a LoadDataDelegate.
    ''' </summary>
    Private Sub BackgroundWorkercapitalDate_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkercapitalDate.DoWork
        If Me.InvokeRequired Then
            ' Invoke blocks the worker until LoadCapitalData has finished on the UI thread, so the
            ' worker completes only after the data is loaded.
            Me.Invoke(New LoadDataDelegate(AddressOf LoadCapitalData))
        Else
            ' BeginInvoke queues LoadCapitalData on the UI thread and returns without waiting.
            ' This branch runs only when DoWork is already on the form's own thread.
            Me.BeginInvoke(New LoadDataDelegate(AddressOf LoadCapitalData))
        End If

    End Sub

    ''' <summary>
    ''' Only Escape is acted on; all other keys pass through unchanged.
    ''' </summary>
    Private Sub frm_ShareCapital_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
