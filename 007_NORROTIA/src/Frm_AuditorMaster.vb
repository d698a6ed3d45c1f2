Partial Class Frm_AuditorMaster
    Inherits System.Windows.Forms.Form

    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents WebCombo1 As WebControl.WebCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents WebTextBox2 As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox3 As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox4 As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox5 As WebControl.WebTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox6 As WebControl.WebTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents WebTextBox7 As WebControl.WebTextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents WebCombo2 As WebControl.WebCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox8 As WebControl.WebTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox9 As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox10 As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox11 As WebControl.WebTextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents WebTextBox12 As WebControl.WebTextBox
    Friend WithEvents WebTextBox13 As WebControl.WebTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents WebTextBox14 As WebControl.WebTextBox
    Friend WithEvents WebTextBox15 As WebControl.WebTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox16 As WebControl.WebTextBox
    Friend WithEvents WebTextBox17 As WebControl.WebTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents WebCombo3 As WebControl.WebCombo
    Friend WithEvents Label37 As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds the please-wait window for the search in progress; Fill_List creates a new one for
    ''' each search and disposes it when the search returns, so outside a search it refers to a
    ''' disposed form or is Nothing.
    ''' </summary>
    Dim waitForm As frm_wait

    ''' <summary>
    ''' Applies the shared form styling to this form and fills WebCombo2 through ComboLoader; both
    ''' act on this instance's controls, so the form's controls must already exist when it is
    ''' called.
    ''' </summary>
    Public Sub Sendoption()
        FormStyle.SetFormStyle(Me)
        ComboLoader.LoadCombo(WebCombo2)
    End Sub
    ''' <summary>
    ''' Lives only for the duration of Replace_Function, which creates it, uses it once and clears
    ''' it again.
    ''' </summary>
    Dim xmlStructureBll As W23ACBLL.XmlStructureMas_BLL
    ''' <summary>
    ''' Keeps the district rows loaded by Replace_Function; it stays Nothing until that method has
    ''' run, and each later call replaces the previous table.
    ''' </summary>
    Dim districtTable As DataTable
    ''' <summary>
    ''' Loads the district reference table into districtTable through a fresh business-layer object,
    ''' so every call queries again rather than reusing an earlier result.
    ''' </summary>
    Private Sub Replace_Function()
        xmlStructureBll = New W23ACBLL.XmlStructureMas_BLL
        districtTable = xmlStructureBll.GetData_Form18_District.Tables(0)
        ' Only the business object is released here; the DataTable it returned stays referenced by
        ' districtTable.
        xmlStructureBll = Nothing
    End Sub
    ''' <summary>
    ''' Runs when Button1 is clicked; neither sender nor e is examined.
    ''' </summary>
    Private Sub Fill_List(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' When validation fails nothing else runs: no wait window is shown and the list is not
        ' searched.
        If validate_all() Then
            ' A new wait window is made for every search and overwrites the field, so each search
            ' has its own window to dispose.
            waitForm = New frm_wait
            ' Show is not modal, so execution continues straight into the search, which then runs
            ' on the UI thread while the window stays on screen.
            waitForm.Show()
            ' Only the exact value "Assured" selects the assured-party search; every other value
            ' of searchMode, including an empty one, falls through to the name search.
            If searchMode = "Assured" Then
                Search_Assured()
            Else
                Search_Name()
            End If
            ' Disposing both closes and releases this search's wait window once the chosen search
            ' has returned.
            waitForm.Dispose()
            ' Since the search blocked the UI thread, pending window messages are handled here so
            ' the form repaints where the wait window was before the handler returns.
            Application.DoEvents()
        End If
    End Sub
End Class
