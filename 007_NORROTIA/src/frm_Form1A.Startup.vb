Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton3 As WebControl.WebRadioButton
    Friend WithEvents chk_ls As WebControl.WebRadioButton
    Friend WithEvents chk_b As WebControl.WebRadioButton
    Friend WithEvents cbob As WebControl.WebCombo
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Txt_see As WebControl.WebTextBox
    Friend WithEvents txtftitreQ As WebControl.WebTextBox
    Friend WithEvents Chkan As WebControl.WebRadioButton
    Friend WithEvents chkin As WebControl.WebRadioButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_titre As WebControl.WebTextBox
    Friend WithEvents txt_sedolien As WebControl.WebTextBox
    Friend WithEvents txt_Date_SedolienA As WebControl.WebTextBox
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbo_informations As WebControl.WebCombo
    Friend WithEvents BGW_fillListview As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Txt_ProchaineCommissiona As WebControl.WebTextBox
    Friend WithEvents BTN_Print As System.Windows.Forms.Button

    ''' <summary>
    ''' Prepares the form for one declaration by recording the form type and the record id, then
    ''' filling the static pick lists; it has to run before Chargement, which needs IdForm1A.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, ByVal Form1A_ID As Integer)
        Dim Myapp As String
        Dim strTypeDF As Object
        ' Controls are initialised first so the combo boxes filled below already exist in their
        ' working state.
        WebUtil.InitControls(Me)

        strTypeDF = FrmType
        FormType = FrmType
        Myapp = WebAIRBL.ApplicationNAme
        Myapp = Myapp.ToUpper

        ' Stored only for later use: Chargement passes it to Afficher_Form1A_NonBloquant to show
        ' the saved declaration.
        IdForm1A = Form1A_ID
        Call fill_info()

        Call Remplire_Lst_Option()

        Call cmb_frmtype()

        Call cmb_Frm_sousType()

        ' The field is replaced by the control that CtrlInitTextBox returns, and because cbob is
        ' WithEvents, any Handles clauses for it move to that returned instance.
        cbob = WebUtil.CtrlInitTextBox(cbob, ActivVha)

    End Sub
    ''' <summary>
    ''' Runs the whole load synchronously on the UI thread. It fires on Btn_Charger clicks and,
    ''' through Txt_Charger_KeyDown, when Enter is pressed in Txt_Charger.
    ''' </summary>
    Private Sub Txt_Charger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Charger.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then Chargement()
    End Sub
    Private Sub Chargement() Handles Btn_Charger.Click
        Dim FRMWait As frm_wait
        Dim Lst_CodeComp As ArrayList
        Dim Lst_Type As ArrayList
        ' DoEvents lets the wait form paint before the blocking calls below hold up the message
        ' loop.
        FRMWait = New frm_wait
        FRMWait.Show()
        Application.DoEvents()

        ' Both lists are rebuilt on each load, so entries from an earlier load are dropped rather
        ' than appended to.
        Lst_Type = New ArrayList
        Lst_CodeComp = New ArrayList

        Remplire_Type_NonBloquant()

        Remplire_Type_Bloquant()

        Remplire_CodeComp()

        ' The order matters: type lists and component codes are filled first, then the remaining
        ' data and lists are loaded, and the saved declaration for IdForm1A is displayed last.
        Btn_recuperer_Click()

        Remplire_Informations()

        Chkan_CheckedChanged()

        Afficher_Form1A_NonBloquant(IdForm1A)

        ' The wait form is hidden before it is disposed, and the final DoEvents lets the area it
        ' covered repaint.
        FRMWait.Hide()

        FRMWait.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Clearing Items and ItemData together first means repeated clicks on Btn_Actualiser rebuild
    ''' the list instead of growing it.
    ''' </summary>
    Private Sub fill_info() Handles Btn_Actualiser.Click
        Cmb_Info.Items.Clear()
        Cmb_Info.ItemData.Clear()
        ' Every Items.Add is paired with an ItemData.Add, so the two collections keep the same
        ' indexes.
        Dim intEnum As Integer = Cmb_Info.Items.Add("")
        Dim ItemID As Integer = Cmb_Info.ItemData.Add("")
        intEnum = Cmb_Info.Items.Add("")
        ItemID = Cmb_Info.ItemData.Add("")
        intEnum = Cmb_Info.Items.Add("")
        ItemID = Cmb_Info.ItemData.Add("")

    End Sub
    ''' <summary>
    ''' Items holds the labels shown to the user, and ItemData holds the numeric code at the same
    ''' index. For example, choosing "Flexible" at index 1 maps to ItemData index 1, which is 23.
    ''' </summary>
    Private Sub cmb_frmtype()

        Cmb_formTyp.Items.Clear()
        Cmb_formTyp.ItemData.Clear()
        Dim intEnum As Integer = Cmb_formTyp.Items.Add("Classique")
        Dim ItemID As Integer = Cmb_formTyp.ItemData.Add(22)
        intEnum = Cmb_formTyp.Items.Add("Flexible")
        ItemID = Cmb_formTyp.ItemData.Add(23)

    End Sub
    ''' <summary>
    ''' The list is rebuilt whenever either radio button changes. The same five entries come back
    ''' whichever button is checked, and clearing first stops them from piling up.
    ''' </summary>
    Private Sub cmb_Frm_sousType() Handles RadioButton1.CheckedChanged, RadioButton4.CheckedChanged
        Cmb_FormS.Items.Clear()
        Cmb_FormS.ItemData.Clear()
        ' Display order and codes are independent of each other. For example, "SICAV MONETAIRE
        ' COURT TERME" is at index 0 with code 26, and "SICAV MONETAIRE" is at index 1 with code
        ' 1.
        Dim intEnum As Integer = Cmb_FormS.Items.Add("SICAV MONETAIRE COURT TERME")

        Dim ItemID As Integer = Cmb_FormS.ItemData.Add(26)
        intEnum = Cmb_FormS.Items.Add("SICAV MONETAIRE")
        ItemID = Cmb_FormS.ItemData.Add(1)

        intEnum = Cmb_FormS.Items.Add("SICAV BOURSE PLUS")
        ItemID = Cmb_FormS.ItemData.Add(79)

        intEnum = Cmb_FormS.Items.Add("SICAV BOURSE")
        ItemID = Cmb_FormS.ItemData.Add(2)

        ' The last entry sits at index 4 with code 281, so index 4 is the highest valid selection.
        intEnum = Cmb_FormS.Items.Add("FCP navlis plafonné")
        ItemID = Cmb_FormS.ItemData.Add(281)

    End Sub

End Class
