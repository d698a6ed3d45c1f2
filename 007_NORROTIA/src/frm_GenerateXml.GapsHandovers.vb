' More members that frm_GenerateXml uses and no piece declares, written from their callers. Where a
' caller names a routine that another piece holds under another name, the member hands over to it.
Partial Public Class frm_GenerateXml
    Private Delegate Sub Procedure()

    Friend WithEvents NameAddress As New Label

    ''' <summary>Places a screen inside the main window.</summary>
    Private NotInheritable Class UtilityMod
        Public Shared Sub TopMDI(ByVal frm As Form)
            Dim main As Form = frmMain
            If main IsNot Nothing AndAlso main.IsMdiContainer AndAlso frm IsNot main Then frm.MdiParent = main
        End Sub
    End Class

    ''' <summary>Saves the general information (Save collects every entry and inserts it).</summary>
    Private Sub AddGeneralInfoData()
        Save()
    End Sub

    ''' <summary>Fills the designation combo (FillDesignation).</summary>
    Private Sub FillCmbDesignation()
        FillDesignation()
    End Sub

    ''' <summary>Reloads the grids after a save (GetDataForm).</summary>
    Private Sub fill_grid()
        GetDataForm()
    End Sub

    ''' <summary>This form has no separate signatory-characteristics grid to fill.</summary>
    Private Sub FillGridAuthSignCharDtls()
    End Sub

    ''' <summary>No statement parameters are entered on this form; nothing to add.</summary>
    Private Sub Save_Statement_Params()
    End Sub

    ''' <summary>No notes are entered on this form; nothing to add.</summary>
    Private Sub Save_Notes_Info()
    End Sub

    ''' <summary>No schedules are entered on this form; nothing to add.</summary>
    Private Sub Save_Schedule_Info()
    End Sub

    ''' <summary>The saved state is kept in Is_Report_Saved; nothing else shows it.</summary>
    Private Sub Refresh_Report_Status()
    End Sub

    ''' <summary>A standalone value must be given.</summary>
    Private Shared Function IsValidEntry(ByVal value As String) As Boolean
        Return value IsNot Nothing AndAlso value.Trim <> ""
    End Function

    Private Shared Function NullToBlank(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value
    End Function

    ''' <summary>A director's full name: the given parts that are not empty, joined by single spaces.</summary>
    Private Shared Function jmd(ByVal first As String, ByVal middle As String, ByVal last As String) As String
        Return String.Join(" ", New String() {first, middle, last}.Where(Function(p) p IsNot Nothing AndAlso p.Trim <> "").Select(Function(p) p.Trim))
    End Function

    ''' <summary>Loads the designation combo from the report entry its label names (as Load_Combo).</summary>
    Private Sub jmf(ByVal lbl As Label, ByRef cmb As WebControl.WebCombo)
        Load_Combo(lbl, cmb)
    End Sub

    ''' <summary>The last day of the given date's month (a period end).</summary>
    Private Shared Function jmf(ByVal d As Date) As Date
        Return New Date(d.Year, d.Month, Date.DaysInMonth(d.Year, d.Month))
    End Function

    ''' <summary>A yes/no entry shown by a check box: "false" (or no entry) leaves it unchecked.</summary>
    Private Sub Load_Date(ByVal lbl As Label, ByVal chk As CheckBox)
        If jmb Is Nothing OrElse jmb.Tables("Report") Is Nothing Then Return
        Dim drRows As DataRow() = jmb.Tables("Report").Select("DescriptionId='" & lbl.Tag & "'")
        If drRows.Length > 0 Then
            chk.Checked = Not String.Equals(CStr(drRows(0)("Value")), "false", StringComparison.OrdinalIgnoreCase)
            chk.Tag = drRows(0)("Id")
        End If
    End Sub
End Class
