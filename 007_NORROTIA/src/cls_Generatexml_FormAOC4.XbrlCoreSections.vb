Imports W23ACBLL.ReportBLL
Imports System.Text
Imports Brasatia.Web.WebUtil23AC

Partial Public Class cls_Generatexml_FormAOC4

    ''' <summary>
    ''' Receives each section's finished text once that section is complete. The methods shown here
    ''' only append to it and never create it, so it must already exist before any of them runs.
    ''' </summary>
    Private zpr As StringBuilder
    ''' <summary>
    ''' Scratch buffer for the section being built. Each method creates it fresh and sets it back to
    ''' Nothing after copying its text into zpr, so it holds nothing between calls.
    ''' </summary>
    Private zps As StringBuilder
    ''' <summary>
    ''' Current indent level, shared by all three methods and passed to AppendTabs for every line.
    ''' Each method raises it on entry to nested blocks and lowers it afterwards, so the output's
    ''' nesting depends on the order in which the methods are called.
    ''' </summary>
    Private zpt As Integer
    ''' <summary>
    ''' Source dataset; each method reads one named table from it. The DataTableCollection indexer
    ''' returns Nothing for a missing name, which is what the IsNot Nothing checks test for.
    ''' </summary>
    Private zpz As DataSet

    Private Sub xbrl_Core_DualSection()
        ' Counts rows written in the first pass only. The check after the table block compares it
        ' with a fixed value to decide whether to write the default block.
        Dim counter As Integer = A.j.re(731932)
        ' Created before the dataset checks, so this method always appends to zpr, even when
        ' neither the table block nor the default block writes anything.
        zps = New StringBuilder
        If zpz IsNot Nothing Then
            If zpz.Tables(A.k.sj(635861)) IsNot Nothing Then
                ' The table block runs only when the row count is above this fixed threshold.
                ' Otherwise counter keeps its starting value and control falls through to the
                ' default-block check.
                If zpz.Tables(A.k.sj(635861)).Rows.Count > A.j.re(731936) Then
                    zps.Append(AppendTabs(zpt) + A.k.sj(979302) + Environment.NewLine)
                    zpt += A.j.re(731940)
                    ' First pass over the rows: each row gets one nested block holding three
                    ' values read from the row.
                    For Each row As DataRow In zpz.Tables(A.k.sj(635861)).Rows
                        zps.Append(AppendTabs(zpt) + A.k.sj(978418) + Environment.NewLine)
                        ' Raises the indent for the row's inner lines; the lowering before the
                        ' row's last line is its pair.
                        zpt += A.j.re(731944)
                        zps.Append(AppendTabs(zpt) + A.k.sj(978431) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979343) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(978514) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(978569) + Environment.NewLine)
                        ' Each value is read from the row by column name, passed through
                        ' A.ea.aazp, trimmed, passed through A.ea.vxv, and placed between two
                        ' fixed strings. DataRow throws ArgumentException if the column name is
                        ' not in the table.
                        zps.Append(AppendTabs(zpt) & A.k.sj(979394) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635880))).Trim()) & A.k.sj(979431) & Environment.NewLine)
                        zps.Append(AppendTabs(zpt) & A.k.sj(979470) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635899))).Trim()) & A.k.sj(979507) & Environment.NewLine)
                        zps.Append(AppendTabs(zpt) & A.k.sj(979546) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635924))).Trim()) & A.k.sj(979583) & Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979083) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979134) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979193) + Environment.NewLine)
                        zpt -= A.j.re(732020)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979244) + Environment.NewLine)
                        ' Counter changes only here, so the default block below depends on how
                        ' many rows this first loop wrote.
                        counter += A.j.re(732024)
                    Next
                    ' Two fixed lines at the outer level separate the first pass from the second,
                    ' which walks the same rows again.
                    zpt -= A.j.re(732028)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979622) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979665) + Environment.NewLine)
                    zpt += A.j.re(732032)
                    ' Second pass over the same rows: the same fixed lines as the first pass, but
                    ' four row values drawn from a different set of columns.
                    For Each row As DataRow In zpz.Tables(A.k.sj(635861)).Rows
                        zps.Append(AppendTabs(zpt) + A.k.sj(978418) + Environment.NewLine)
                        zpt += A.j.re(732036)
                        zps.Append(AppendTabs(zpt) + A.k.sj(978431) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979343) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(978514) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(978569) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) & A.k.sj(979706) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635552))).Trim()) & A.k.sj(979743) & Environment.NewLine)
                        zps.Append(AppendTabs(zpt) & A.k.sj(979782) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635941))).Trim()) & A.k.sj(979819) & Environment.NewLine)
                        zps.Append(AppendTabs(zpt) & A.k.sj(979858) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635966))).Trim()) & A.k.sj(979885) & Environment.NewLine)
                        zps.Append(AppendTabs(zpt) & A.k.sj(979914) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635987))).Trim()) & A.k.sj(979951) & Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979083) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979134) + Environment.NewLine)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979193) + Environment.NewLine)
                        zpt -= A.j.re(732136)
                        zps.Append(AppendTabs(zpt) + A.k.sj(979244) + Environment.NewLine)
                    Next
                    ' Final lowering, paired with the raise before the first loop, followed by the
                    ' section's last fixed line.
                    zpt -= A.j.re(732140)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979990) + Environment.NewLine)
                End If
            End If
        End If
        ' Written when counter ends equal to this fixed value. That covers both a skipped table
        ' block and a table that ran with a row count that left counter at this value.
        If counter = A.j.re(732144) Then
            ' Default block: it follows the same two-part layout and indent steps as the table
            ' block, but has one entry per part and only fixed lines, with no row data.
            zps.Append(AppendTabs(zpt) + A.k.sj(979302) + Environment.NewLine)
            zpt += A.j.re(732148)
            zps.Append(AppendTabs(zpt) + A.k.sj(978418) + Environment.NewLine)
            zpt += A.j.re(732152)
            zps.Append(AppendTabs(zpt) + A.k.sj(978431) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(979343) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(978514) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(978569) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(980033) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(980108) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(980183) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(979083) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(979134) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(979193) + Environment.NewLine)
            zpt -= A.j.re(732156)
            zps.Append(AppendTabs(zpt) + A.k.sj(979244) + Environment.NewLine)
            zpt -= A.j.re(732160)
            zps.Append(AppendTabs(zpt) + A.k.sj(979622) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(979665) + Environment.NewLine)
            zpt += A.j.re(732164)
            zps.Append(AppendTabs(zpt) + A.k.sj(978418) + Environment.NewLine)
            zpt += A.j.re(732168)
            zps.Append(AppendTabs(zpt) + A.k.sj(978431) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(979343) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(978514) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(978569) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(980258) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(980333) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(980408) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(980463) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(979083) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(979134) + Environment.NewLine)
            zps.Append(AppendTabs(zpt) + A.k.sj(979193) + Environment.NewLine)
            zpt -= A.j.re(732172)
            zps.Append(AppendTabs(zpt) + A.k.sj(979244) + Environment.NewLine)
            zpt -= A.j.re(732176)
            zps.Append(AppendTabs(zpt) + A.k.sj(979990) + Environment.NewLine)
        End If
        ' Copies the section into the shared output, then releases the scratch buffer, so any
        ' later use of zps must create it again first.
        zpr.Append(zps.ToString)
        zps = Nothing
    End Sub

    ''' <summary>
    ''' Writes the same two-pass layout as the table block of xbrl_Core_DualSection for a different
    ''' table. It has no row-count threshold and no default block.
    ''' </summary>
    Private Sub xbrl_Core_DualSectionRows()
        If zpz IsNot Nothing Then
            ' With the table missing, nothing is appended and zpt is left unchanged. An empty
            ' table still gets its opening, separator and closing lines around two empty loops.
            If zpz.Tables(A.k.sj(636010)) IsNot Nothing Then
                zps = New StringBuilder
                zps.Append(AppendTabs(zpt) + A.k.sj(980538) + Environment.NewLine)
                zpt += A.j.re(732180)
                ' First pass: three values per row, read from the same columns as the first pass
                ' of xbrl_Core_DualSection.
                For Each row As DataRow In zpz.Tables(A.k.sj(636010)).Rows
                    zps.Append(AppendTabs(zpt) + A.k.sj(978418) + Environment.NewLine)
                    zpt += A.j.re(732184)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978431) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979343) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978514) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978569) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(979394) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635880))).Trim()) & A.k.sj(979431) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(979470) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635899))).Trim()) & A.k.sj(979507) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(979546) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635924))).Trim()) & A.k.sj(979583) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979083) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979134) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979193) + Environment.NewLine)
                    zpt -= A.j.re(732260)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979244) + Environment.NewLine)
                Next
                zpt -= A.j.re(732264)
                ' These two fixed lines between the passes differ from the ones used in
                ' xbrl_Core_DualSection.
                zps.Append(AppendTabs(zpt) + A.k.sj(980579) + Environment.NewLine)
                zps.Append(AppendTabs(zpt) + A.k.sj(980622) + Environment.NewLine)
                zpt += A.j.re(732268)
                ' Second pass: three values per row, where xbrl_Core_DualSection's second pass has
                ' four.
                For Each row As DataRow In zpz.Tables(A.k.sj(636010)).Rows
                    zps.Append(AppendTabs(zpt) + A.k.sj(978418) + Environment.NewLine)
                    zpt += A.j.re(732272)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978431) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979343) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978514) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978569) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(979706) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635552))).Trim()) & A.k.sj(979743) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(979782) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635941))).Trim()) & A.k.sj(979819) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(979858) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635966))).Trim()) & A.k.sj(979885) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979083) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979134) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979193) + Environment.NewLine)
                    zpt -= A.j.re(732348)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979244) + Environment.NewLine)
                Next
                zpt -= A.j.re(732352)
                zps.Append(AppendTabs(zpt) + A.k.sj(980663) + Environment.NewLine)
                ' Only reached when the table exists, so zps is never dereferenced here while it
                ' is Nothing.
                zpr.Append(zps.ToString)
                zps = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes one block per row of a table, each carrying a running number and eight row values,
    ''' two of them converted to numbers and formatted. A fixed block is written when the counter
    ''' ends at a set value.
    ''' </summary>
    Private Sub xbrl_Core_AmountRows()
        ' Running count, raised at the start of each row, before that row's lines are written. Its
        ' current value is written into the row's block, so each row's block shows how many rows
        ' have been counted up to and including it.
        Dim container As Integer = A.j.re(732356)
        ' Holds the two numeric values for the current row. Both are converted before any of the
        ' value lines are written and formatted with the same format string.
        Dim zdag As Double
        Dim zdaj As Double
        If zpz IsNot Nothing Then
            If zpz.Tables(A.k.sj(635723)) IsNot Nothing Then
                zps = New StringBuilder
                zps.Append(AppendTabs(zpt) + A.k.sj(980706) + Environment.NewLine)
                zpt += A.j.re(732360)
                For Each row As DataRow In zpz.Tables(A.k.sj(635723)).Rows
                    container += A.j.re(732364)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978418) + Environment.NewLine)
                    zpt += A.j.re(732368)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978431) + Environment.NewLine)
                    ' The row's running number goes between two fixed strings in place of the
                    ' fixed line used at this position in the other blocks.
                    zps.Append(AppendTabs(zpt) & A.k.sj(978462) & CStr(container) & A.k.sj(978487) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978514) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978569) + Environment.NewLine)
                    ' A.ea.vxv is given a second argument here, unlike the single-argument calls
                    ' elsewhere. CDbl throws for text it cannot convert, which ends the method
                    ' with zpt still raised and this section never appended to zpr.
                    zdag = CDbl(A.ea.vxv(row(A.k.sj(304664)), A.k.sj(244543)))
                    zdaj = CDbl(A.ea.vxv(row(A.k.sj(635784)), A.k.sj(244543)))
                    zps.Append(AppendTabs(zpt) & A.k.sj(980745) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635744))).Trim()) & A.k.sj(980782) & Environment.NewLine)
                    ' Each column gets its own chain of transforms: zqj before A.ea.vxv here,
                    ' A.dv.vpi alone, abdl without Trim, and zqh alone.
                    zps.Append(AppendTabs(zpt) & A.k.sj(980821) & A.ea.vxv(zqj(A.ea.aazp(row(A.k.sj(635274))).Trim())) & A.k.sj(980858) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(980897) & A.dv.vpi(A.ea.aazp(row(A.k.sj(635765))).Trim()) & A.k.sj(980918) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(980941) & abdl(A.ea.aazp(row(A.k.sj(271723)))) & A.k.sj(980962) & Environment.NewLine)
                    ' ToString with a format string, so the two numbers are written in one fixed
                    ' layout rather than in the default Double form.
                    zps.Append(AppendTabs(zpt) & A.k.sj(980985) & zdag.ToString(A.k.sj(440363)) & A.k.sj(981016) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(981049) & zdaj.ToString(A.k.sj(440363)) & A.k.sj(981086) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(981125) & A.ea.vxv(A.ea.aazp(row(A.k.sj(635807))).Trim()) & A.k.sj(981160) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) & A.k.sj(981197) & zqh(A.ea.aazp(row(A.k.sj(635840))).Trim()) & A.k.sj(981234) & Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979083) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979134) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979193) + Environment.NewLine)
                    ' Paired with the raise at the top of the row block, which puts the row's last
                    ' line back at the outer indent.
                    zpt -= A.j.re(732588)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979244) + Environment.NewLine)
                Next
                ' Checked after the loop, so the fixed block is written only when the final count
                ' equals this value, with no row data and eight fixed lines in place of the
                ' values.
                If container = A.j.re(732592) Then
                    zps.Append(AppendTabs(zpt) + A.k.sj(978418) + Environment.NewLine)
                    zpt += A.j.re(732596)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978431) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979343) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978514) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(978569) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(981273) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(981348) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(981423) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(981466) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(981509) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(981572) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(981647) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(981718) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979083) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979134) + Environment.NewLine)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979193) + Environment.NewLine)
                    zpt -= A.j.re(732600)
                    zps.Append(AppendTabs(zpt) + A.k.sj(979244) + Environment.NewLine)
                End If
                ' Paired with the raise after the opening line; the section then ends with its own
                ' closing fixed line.
                zpt -= A.j.re(732604)
                zps.Append(AppendTabs(zpt) + A.k.sj(981793) + Environment.NewLine)
                ' Appended only when the table exists. A missing table leaves zpr and zpt as they
                ' were.
                zpr.Append(zps.ToString)
                zps = Nothing
            End If
        End If
    End Sub

End Class
