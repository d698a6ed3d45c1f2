''' <summary>
''' Dialog that collects one category, DIN and name entry for the main form's list; Sendoption must
''' be called before it is shown so that the combo is filled and the add/edit mode and row index are
''' set.
''' </summary>
Public Class frm_AddPromoter
    ''' <summary>
    ''' Wait window shown during a save or a pre-fill; a new instance is created on each use and
    ''' closed afterwards.
    ''' </summary>
    Dim waitobj As frm_wait

    ''' <summary>
    ''' True when an existing row of the main form's list is being edited; SaveDataToGrid uses it to
    ''' choose between appending a row and overwriting one.
    ''' </summary>
    Private m_IsEditMode As Boolean
    ''' <summary>
    ''' In add mode this value becomes the new row's column 3.
    ''' </summary>
    Private m_Form1A_PromoterID As Integer
    ''' <summary>
    ''' Index of the row in ListView_PromoterDirector that PopulateData reads and SaveDataToGrid
    ''' overwrites in edit mode.
    ''' </summary>
    Private m_RecordNo As Integer
    Private m_MainForm8AID As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Escape closes the dialog without writing anything to the main list.
    ''' </summary>
    Private Sub frm_AddPromoter_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: ClearControls selects index 0, which needs the items FillComboBox adds,
    ''' and PopulateData runs after the clear so the row's values are not wiped.
    ''' </summary>
    Public Sub Sendoption(ByVal Form1A_Promoter_ID As Integer, ByVal recordNo As Integer, ByVal isPromoterEdited As Boolean, ByVal MainFormId As Integer)

        m_IsEditMode = isPromoterEdited
        m_Form1A_PromoterID = Form1A_Promoter_ID
        m_RecordNo = recordNo
        m_MainForm8AID = MainFormId
        FillComboBox()
        ClearControls()
        ' When the main form's nominee option is checked, the category is fixed to Director and
        ' locked, so validation then requires an 8-character DIN.
        If Not frmMain_8A Is Nothing Then
            If frmMain_8A.RBtn_Prom_Nominee.Checked Then
                Me.cmb_Category.Text = "Director"
                Me.cmb_Category.Enabled = False
            End If
        End If
        
        If m_IsEditMode = True Then
            PopulateData(m_Form1A_PromoterID)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch so that repeated Sendoption calls do not duplicate entries;
    ''' each item gets an ItemData entry with the same text, which SaveDataToGrid reads by
    ''' SelectedIndex into column 4.
    ''' </summary>
    Private Sub FillComboBox()

        cmb_Category.Items.Clear()
        cmb_Category.ItemData.Clear()

        cmb_Category.Items.Add("Director")
        Dim key As Integer = cmb_Category.ItemData.Add("Director")

        Dim indx As Integer = cmb_Category.Items.Add("Karta")
        key = cmb_Category.ItemData.Add("Karta")

        indx = cmb_Category.Items.Add("Support Unit HUF")
        key = cmb_Category.ItemData.Add("Support Unit HUF")

        indx = cmb_Category.Items.Add("Body Corporate")
        key = cmb_Category.ItemData.Add("Body Corporate")

        indx = cmb_Category.Items.Add("Related Entity")
        key = cmb_Category.ItemData.Add("Related Entity")

        indx = cmb_Category.Items.Add("DIN")
        key = cmb_Category.ItemData.Add("DIN")

    End Sub

    ''' <summary>
    ''' Writes to the main list only once every check passes; otherwise the dialog stays open with
    ''' focus on the failing field.
    ''' </summary>
    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click
        'validate all controls
        If ValidateChildControls() Then
            AddDataToGrid()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a warning and focuses that
    ''' control; the result is True only when the name is filled after all earlier checks pass, and
    ''' Exit Function returns the default False.
    ''' </summary>
    Private Function ValidateChildControls() As Boolean
        Dim Fvalidated As Boolean = False
        If cmb_Category.Text.Trim = "" Then
            MessageBox.Show("Please select Category.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmb_Category.Focus()
            Return Fvalidated
        End If
        If txt_DIN.Text.Trim.Length = 0 Then
            MessageBox.Show("Please enter Director's Identification Number(DIN)", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_DIN.Focus()
            Return Fvalidated
        End If

        If (cmb_Category.Text = "Director" And txt_DIN.Text.Trim.Length = 0) Or (cmb_Category.Text = "Director" And Not txt_DIN.ValidateText()) Then
            MessageBox.Show("Please enter a valid DIN ", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txt_DIN.Focus()
            Return Fvalidated
        End If

        ' Compares the trimmed, lower-cased entry with column 1 of every other row in the main list,
        ' so "ab12" and "AB12" count as the same value; the row being edited is skipped.
        For i As Integer = 0 To frmMain_8A.ListView_PromoterDirector.Items.Count - 1
            If Not (m_IsEditMode AndAlso i = m_RecordNo) AndAlso frmMain_8A.ListView_PromoterDirector.Items(i).SubItems(1).Text.ToLower() = Me.txt_DIN.Text.Trim.ToLower Then
                MessageBox.Show("Record Already Exists, Please Enter another Value", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.txt_DIN.Focus()
                Exit Function
            End If
        Next

        ' For Director the trimmed identifier must be exactly 8 characters, so a 7-character entry
        ' is rejected; other categories accept any non-empty length.
        If Me.cmb_Category.Text = "Director" Then
            If Me.txt_DIN.Text.Trim.Length <> 8 Then
                MessageBox.Show(" Please Enter a Valid Din  ", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.txt_DIN.Focus()
                Exit Function
            End If
        End If

        If Me.txt_Name.Text.Trim.Length = 0 Then
            MessageBox.Show("Please Enter the Name ", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txt_Name.Focus()
        Else
            Fvalidated = True
            Return Fvalidated
        End If
    End Function

    ''' <summary>
    ''' DoEvents lets the wait window paint before the save runs; this dialog closes before the wait
    ''' window does.
    ''' </summary>
    Private Sub AddDataToGrid()
        waitobj = New frm_wait
        waitobj.Show()
        Application.DoEvents()
        SaveDataToGrid()
        Me.Close()
        waitobj.Close()
        waitobj.Dispose()
        Application.DoEvents()
    End Sub

    'Add/Edit the Promoter's Name to the GRID, based on the Add/Edit mode of the form
    Private Sub SaveDataToGrid()
        ' Columns are 0 category, 1 identifier, 2 name, 3 promoter ID and 4 category ItemData;
        ' edit mode rewrites every column except 3 in the row at m_RecordNo.
        Dim lvItm As New ListViewItem
        If m_IsEditMode = False Then
            lvItm = frmMain_8A.ListView_PromoterDirector.Items.Add(Me.cmb_Category.Text)
            lvItm.SubItems.Add(Me.txt_DIN.Text)
            lvItm.SubItems.Add(Me.txt_Name.Text)
            lvItm.SubItems.Add(m_Form1A_PromoterID)
            lvItm.SubItems.Add(Me.cmb_Category.ItemData(Me.cmb_Category.SelectedIndex))
        Else
            frmMain_8A.ListView_PromoterDirector.Items(m_RecordNo).SubItems(0).Text = Me.cmb_Category.Text
            frmMain_8A.ListView_PromoterDirector.Items(m_RecordNo).SubItems(1).Text = Me.txt_DIN.Text
            frmMain_8A.ListView_PromoterDirector.Items(m_RecordNo).SubItems(2).Text = Me.txt_Name.Text
            frmMain_8A.ListView_PromoterDirector.Items(m_RecordNo).SubItems(4).Text = Me.cmb_Category.ItemData(Me.cmb_Category.SelectedIndex)
        End If
        ' After either change, the main form re-runs its promoter validation over the updated
        ' list.
        If Not frmMain_8A Is Nothing Then
            frmMain_8A.ValidatePromoter()
        End If
    End Sub

    Private Sub ClearControls()
        ' Index 0 is Director, the first item that FillComboBox adds.
        Me.cmb_Category.SelectedIndex = 0
        Me.txt_DIN.Text = ""
        Me.txt_Name.Text = ""

    End Sub

    ''' <summary>
    ''' Copies columns 0 to 2 of the row at m_RecordNo back into the category, DIN and name
    ''' controls.
    ''' </summary>
    Private Sub PopulateData(ByVal form1a_Promoter_ID As Integer)

        Me.cmb_Category.Text = frmMain_8A.ListView_PromoterDirector.Items(m_RecordNo).SubItems(0).Text
        Me.txt_DIN.Text = frmMain_8A.ListView_PromoterDirector.Items(m_RecordNo).SubItems(1).Text
        Me.txt_Name.Text = frmMain_8A.ListView_PromoterDirector.Items(m_RecordNo).SubItems(2).Text

    End Sub

    ''' <summary>
    ''' Routes by trimmed length: an empty entry warns and stops, exactly 8 characters goes to the
    ''' DIN lookup, anything longer goes to the PAN/DIN-card lookup, and 1 to 7 characters does
    ''' nothing; any exception only closes the wait window.
    ''' </summary>
    Private Sub btn_PreFill_AddPromoter_Click(sender As Object, e As EventArgs) Handles btn_PreFill_AddPromoter.Click
        waitobj = New frm_wait
        Try
            waitobj.Show()
            Application.DoEvents()
            If Me.txt_DIN.Text.Trim.Length <= 0 Then
                waitobj.Close()
                MsgBox("Please Enter DIN", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Application.Info.Title)
                Exit Sub
            ElseIf Me.txt_DIN.Text.Trim.Length = 8 Then
                PreFillDataBasedOnDIN()
            ElseIf Me.txt_DIN.Text.Trim.Length > 8 Then
                PreFillDataBasedOnPANDINCard()
            End If
            waitobj.Close()
        Catch ex As Exception
            waitobj.Close()
        End Try

    End Sub


    Private Sub PreFillDataBasedOnDIN()

    End Sub

    Private Sub PreFillDataBasedOnPANDINCard()

    End Sub

    Private Sub cmb_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Category.SelectedIndexChanged

    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
