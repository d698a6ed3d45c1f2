''' <summary>
''' Set-up helpers that many screens call on themselves and on their lists and combos: list views
''' shown as a grid, a screen centred or made an MDI child, combos filled with date formats.
''' </summary>
Public Module FormHelpers

    ''' <summary>A list view shown as a grid of whole-row selectable rows.</summary>
    Public Sub FormatListView(ByVal list As ListView)
        list.View = View.Details
        list.FullRowSelect = True
        list.GridLines = True
        list.HideSelection = False
    End Sub

    Public Sub SetListViewStyle(ByVal list As ListView)
        FormatListView(list)
    End Sub

    ''' <summary>The screen placed in the middle of the working area (or of the MDI window for a child).</summary>
    Public Sub CenterForm(ByVal frm As Form)
        Dim area As Rectangle
        If frm.MdiParent IsNot Nothing Then
            area = frm.MdiParent.ClientRectangle
        Else
            area = Screen.FromControl(frm).WorkingArea
        End If
        frm.StartPosition = FormStartPosition.Manual
        frm.Location = New Point(area.Left + Math.Max(0, (area.Width - frm.Width) \ 2), area.Top + Math.Max(0, (area.Height - frm.Height) \ 2))
    End Sub

    ''' <summary>The common set-up of an entry screen (Brasatia's FormUtil holds it).</summary>
    Public Sub SetFormStyle(ByVal frm As Form)
        Brasatia.Web.WebUtil23AC.FormUtil.SetFormProperties(frm)
    End Sub

    Public Sub ApplyFormStyle(ByVal frm As Form)
        Brasatia.Web.WebUtil23AC.FormUtil.SetFormProperties(frm)
    End Sub

    Public Sub ApplyFormSettings(ByVal frm As Form)
        Brasatia.Web.WebUtil23AC.FormUtil.SetFormProperties(frm)
    End Sub

    ''' <summary>The screen opened inside the MDI window.</summary>
    Public Sub SetMdiChild(ByVal frm As Form)
        If gg_MdiMain IsNot Nothing AndAlso Not frm.IsMdiContainer Then frm.MdiParent = gg_MdiMain
    End Sub

    ' The open screens that write their dates day first, and the culture the program started under.
    Private ReadOnly m_DayFirstScreens As New List(Of Form)
    Private m_ProgramCulture As Globalization.CultureInfo
    Private m_WatchedMdi As Form

    ''' <summary>
    ''' A screen that writes its dates day first and reads them back with CDate (SH-3, SH-6) runs
    ''' under en-GB from its Load on and whenever it is the active screen of its MDI window; a screen
    ''' opening, any other screen or none being active, and a launcher of the main menu with the
    ''' window it opens beside the screens, run under the program's own culture, however many such
    ''' screens are open and in whatever order they close.
    ''' </summary>
    Public Sub RunDayFirst(ByVal frm As Form)
        If m_ProgramCulture Is Nothing Then m_ProgramCulture = Threading.Thread.CurrentThread.CurrentCulture
        m_DayFirstScreens.Add(frm)
        AddHandler frm.Disposed, Sub(s, e)
                                     m_DayFirstScreens.Remove(frm)
                                     If m_DayFirstScreens.Count = 0 Then Threading.Thread.CurrentThread.CurrentCulture = m_ProgramCulture
                                 End Sub
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        If frm.MdiParent Is Nothing OrElse frm.MdiParent Is m_WatchedMdi Then Return
        ' Mono raises no one event on every switch of screens (Ctrl+F6 raises neither Activated nor
        ' Deactivate, a close no Activated), but its message loop goes idle after each; a screen being
        ' added opens under the program's culture.
        If m_WatchedMdi Is Nothing Then AddHandler Application.Idle, AddressOf FollowActiveScreen
        m_WatchedMdi = frm.MdiParent
        AddHandler m_WatchedMdi.Controls.OfType(Of MdiClient)().First().ControlAdded, Sub() Threading.Thread.CurrentThread.CurrentCulture = m_ProgramCulture
        ' A launcher of the main menu runs, and builds what it opens, under the program's culture.
        For Each item As ToolStripMenuItem In MenuItems(m_WatchedMdi.MainMenuStrip.Items)
            AddHandler item.DropDownItemClicked, Sub() Threading.Thread.CurrentThread.CurrentCulture = m_ProgramCulture
        Next
    End Sub

    Private Iterator Function MenuItems(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripMenuItem)
        For Each item As ToolStripMenuItem In items.OfType(Of ToolStripMenuItem)()
            Yield item
            For Each inner As ToolStripMenuItem In MenuItems(item.DropDownItems)
                Yield inner
            Next
        Next
    End Function

    ' Once the message loop is idle, the active screen's culture holds while the main window is the
    ' active one (the one opened last where no window manager tells); a window beside it (a chooser,
    ' a message) keeps the culture it was opened under. The screens are painted again in the culture
    ' followed.
    Private Sub FollowActiveScreen(ByVal sender As Object, ByVal e As EventArgs)
        If m_DayFirstScreens.Count = 0 OrElse If(Form.ActiveForm, Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.TopLevel)) IsNot m_WatchedMdi Then Return
        Dim culture As String = If(m_DayFirstScreens.Contains(m_WatchedMdi.ActiveMdiChild), "en-GB", m_ProgramCulture.Name)
        If Globalization.CultureInfo.CurrentCulture.Name = culture Then Return
        Threading.Thread.CurrentThread.CurrentCulture = If(culture = "en-GB", New Globalization.CultureInfo(culture), m_ProgramCulture)
        Repaint(m_WatchedMdi)
    End Sub

    ' Each control painted again (Mono's Invalidate(True) reaches the direct children only).
    Private Sub Repaint(ByVal c As Control)
        c.Invalidate()
        For Each inner As Control In c.Controls
            Repaint(inner)
        Next
    End Sub

    ' Date patterns offered for the documents' dates.
    Private ReadOnly DatePatterns As String() = {"dd/MM/yyyy", "dd-MM-yyyy", "dd.MM.yyyy", "dd MMM yyyy", "dd MMMM yyyy", "MMMM dd, yyyy", "MM/dd/yyyy", "yyyy-MM-dd"}

    ''' <summary>Each pattern shown as today's date written in it; the pattern is the item's data.</summary>
    Public Sub FillDateFormatCombo(ByVal cmb As Object)
        cmb.Items.Clear()
        cmb.ItemData.Clear()
        For Each pattern As String In DatePatterns
            cmb.Items.Add(Date.Today.ToString(pattern, Globalization.CultureInfo.InvariantCulture))
            cmb.ItemData.Add(pattern)
        Next
    End Sub

    ''' <summary>The value, or the default when it is missing or an empty text.</summary>
    Public Function CheckNullValue(ByVal value As Object, ByVal defaultValue As Object) As Object
        Return CheckValue(value, defaultValue)
    End Function

    ''' <summary>The stored text decrypted with the key (CODEC1 holds the scheme).</summary>
    Public Function Decrypt(ByVal value As Object, ByVal key As String) As String
        Return CODEC1.Decrypt(NullToString(value), key)
    End Function

    ''' <summary>The financial year worked on (Brasatia's FormUtil holds it).</summary>
    Public ReadOnly Property FinYear As Integer
        Get
            Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
        End Get
    End Property

    Public ReadOnly Property CurrentYear As Integer
        Get
            Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
        End Get
    End Property

End Module

''' <summary>The common set-up of an entry screen, called as FormStyle.X.</summary>
Public NotInheritable Class FormStyle

    Public Shared Sub SetFormStyle(ByVal frm As Form)
        Brasatia.Web.WebUtil23AC.FormUtil.SetFormProperties(frm)
    End Sub

    Public Shared Sub Apply(ByVal frm As Form)
        Brasatia.Web.WebUtil23AC.FormUtil.SetFormProperties(frm)
    End Sub

End Class

''' <summary>Names the AOC-4 screens call as Global_Renamed.X: the message caption and the company.</summary>
Public NotInheritable Class Global_Renamed

    Public Shared ReadOnly Property gMsgCaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public Shared ReadOnly Property gc_CompanyID As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

End Class

''' <summary>
''' The document window of the Word-automation screen: the board-meeting and minutes screens dock
''' their panes in its DockPanel.
''' </summary>
Public NotInheritable Class vsm

    Public Shared ReadOnly Property DockPanel As WeifenLuo.WinFormsUI.DockPanel
        Get
            If formCollection.frmWrdAutomation Is Nothing Then Return Nothing
            Return formCollection.frmWrdAutomation.DockPanel1
        End Get
    End Property

    Public Shared ReadOnly Property GetMainForm As WeifenLuo.WinFormsUI.DockPanel
        Get
            Return DockPanel
        End Get
    End Property

End Class

Namespace Global

    ''' <summary>
    ''' Helpers that the share-capital and liquidator screens call as W23ACCommon.X: a data-row
    ''' value by column, the company worked on, and the message-box text.
    ''' </summary>
    Public NotInheritable Class W23ACCommon

        Public Shared objComFunc As New ComFunc()

        ''' <summary>The company worked on, by which the MGT-7 data are kept.</summary>
        Public Shared ReadOnly Property TennguoiSD As Integer
            Get
                Return NORROTIA.CLSCompny.c_CompId
            End Get
        End Property

        ''' <summary>
        ''' The row's value in the column; a missing row, column or value gives "" (or, when a type is
        ''' named, that type's empty value). With convert set, the value is turned into the type named.
        ''' </summary>
        Public Shared Function getValidDataFromDataRow(ByVal row As DataRow, ByVal column As String, Optional ByVal convert As Boolean = False, Optional ByVal typeName As String = "String") As Object
            Dim value As Object = Nothing
            If row IsNot Nothing AndAlso row.Table.Columns.Contains(column) Then value = row(column)
            If convert Then Return NORROTIA.CommonFunctions.Convert2Type(value, typeName)
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value
        End Function

        Public NotInheritable Class ComFunc
            Public ReadOnly Property MessageBoxText As String
                Get
                    Return NORROTIA.M_APP_NAME
                End Get
            End Property

            ''' <summary>
            ''' Fills the combo with the enum's names, from the value start on, each name's value kept in
            ''' ItemData; with no such value the combo holds the notFound text.
            ''' </summary>
            Public Sub FillEnumComboS(ByVal enumType As Type, ByVal start As Integer, ByVal notFound As String, ByVal suffix As String, ByVal combo As WebControl.WebCombo)
                combo.Items.Clear()
                combo.ItemData.Clear()
                For Each value As Integer In [Enum].GetValues(enumType)
                    If value >= start Then
                        combo.Items.Add([Enum].GetName(enumType, value))
                        combo.ItemData.Add(value)
                    End If
                Next
                If combo.Items.Count = 0 Then combo.Items.Add(notFound)
            End Sub
        End Class

        ''' <summary>The countries of the liquidator's address; no file holds the list, so it has none.</summary>
        Public Enum EnumUabId
            None = 0
        End Enum

    End Class

End Namespace
