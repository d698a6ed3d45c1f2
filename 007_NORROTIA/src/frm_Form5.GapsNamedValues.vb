' Members that frm_Form5 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_Form5
    ''' <summary>
    ''' cln is an Integer constant holding 0. Const values are compiled into every place that reads
    ''' them, so changing one means rebuilding whatever uses it, and each reader sees 0.
    ''' </summary>
    Private Const cln As Integer = 0
    ''' <summary>
    ''' Tbl_Ult_Danni_Queries is a String constant, not a table object. Any text built from it gets
    ''' nothing from this name, because it is the empty string.
    ''' </summary>
    Private Const Tbl_Ult_Danni_Queries As String = ""
    ''' <summary>
    ''' Despite its txt prefix, txt_CodiceEnte is a String constant and not a TextBox. Code that
    ''' reads it gets "" rather than anything the user typed.
    ''' </summary>
    Private Const txt_CodiceEnte As String = ""
    ''' <summary>
    ''' Fld_CODICEENTE is an Integer, unlike its String neighbours. Wherever it serves as a position
    ''' or index, 0 selects the first column or item.
    ''' </summary>
    Private Const Fld_CODICEENTE As Integer = 0
    Private Const CodiceVariante As String = ""
    Private Const CodiceRamo As String = ""
    ''' <summary>
    ''' These two text boxes exist from construction because of As New, so reading their Text gives
    ''' "" rather than a null reference. PlaceFields does not pass them to PlaceRows, so that
    ''' handler does not put them on the form.
    ''' </summary>
    Friend WithEvents __n9d1e0e2d9459d06523ad13e2 As New TextBox
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As New TextBox
    ' The program's demo flag (set by the registration check): a demo shows its notice instead of the PDF.
    Private ReadOnly Property demoflag As Boolean
        Get
            ' There is no backing field, so every read of demoflag fetches gg_IsDemo again. A
            ' change to gg_IsDemo after the form opens is seen at the next check.
            Return gg_IsDemo
        End Get
    End Property
    ''' <summary>
    ''' From here on, each WithEvents control is created with the form. Because of WithEvents, a
    ''' Handles clause naming it is wired as soon as the field is assigned, so its events can run
    ''' even while it is not placed. PlaceFields later puts TextBox56, TextBox60 to TextBox65 and
    ''' the others into rows.
    ''' </summary>
    Friend WithEvents TextBox56 As New TextBox
    Friend WithEvents TextBox61 As New TextBox
    Friend WithEvents TextBox60 As New TextBox
    Friend WithEvents TextBox63 As New TextBox
    Friend WithEvents TextBox62 As New TextBox
    Friend WithEvents TextBox65 As New TextBox
    Friend WithEvents TextBox64 As New TextBox
    ''' <summary>
    ''' RadioButton14 shares its PlaceRows row with RadioButton1 to RadioButton3 and RadioButton15.
    ''' WinForms clears a radio button's checked siblings only within the same parent control, so
    ''' which of these exclude one another depends on the container they are parented to.
    ''' </summary>
    Friend WithEvents RadioButton14 As New RadioButton
    Friend WithEvents TextBox74 As New TextBox
    ''' <summary>
    ''' strFlag, like FHCode, Fhcodeone and titlecodeone below, is an empty String constant. Any
    ''' comparison with it matches only an empty value.
    ''' </summary>
    Private Const strFlag As String = ""
    ''' <summary>
    ''' PlaceFields puts TextBox137, TextBox136 and TextBox135 in one row in that order. The
    ''' numbering does not decide the order; the array order inside PlaceFields does.
    ''' </summary>
    Friend WithEvents TextBox137 As New TextBox
    Friend WithEvents TextBox136 As New TextBox
    Friend WithEvents TextBox135 As New TextBox
    Friend WithEvents TextBox157 As New TextBox
    Friend WithEvents TextBox158 As New TextBox
    Friend WithEvents TextBox170 As New TextBox
    Friend WithEvents TextBox169 As New TextBox
    Friend WithEvents TextBox156 As New TextBox
    Friend WithEvents TextBox168 As New TextBox
    Friend WithEvents TextBox155 As New TextBox
    Friend WithEvents RadioButton15 As New RadioButton
    Friend WithEvents TextBox167 As New TextBox
    Friend WithEvents TextBox126 As New TextBox
    Friend WithEvents TextBox161 As New TextBox
    Friend WithEvents TextBox128 As New TextBox
    Friend WithEvents TextBox202 As New TextBox
    Friend WithEvents TextBox127 As New TextBox
    Friend WithEvents TextBox129 As New TextBox
    Friend WithEvents TextBox130 As New TextBox
    Friend WithEvents TextBox131 As New TextBox
    Friend WithEvents TextBox48 As New TextBox
    Friend WithEvents RadioButton9 As New RadioButton
    Friend WithEvents RadioButton11 As New RadioButton
    ''' <summary>
    ''' PlaceFields pairs each CheckBox with a TextBox in its rows. CheckBox5 goes with TextBox138
    ''' and CheckBox6 with TextBox171, then 7 with 204, 8 with 237, 9 with 270 and 10 with 303.
    ''' </summary>
    Friend WithEvents CheckBox5 As New CheckBox
    Friend WithEvents TextBox138 As New TextBox
    Private Const FHCode As String = ""
    Friend WithEvents CheckBox6 As New CheckBox
    Friend WithEvents TextBox171 As New TextBox
    Friend WithEvents CheckBox7 As New CheckBox
    Friend WithEvents TextBox204 As New TextBox
    Friend WithEvents CheckBox8 As New CheckBox
    Friend WithEvents TextBox237 As New TextBox
    Friend WithEvents CheckBox9 As New CheckBox
    Friend WithEvents TextBox270 As New TextBox
    ''' <summary>
    ''' RadioButton7 and RadioButton8 share a row with RadioButton6, while RadioButton10 sits with
    ''' RadioButton9 and RadioButton11. Like every new RadioButton, they start unchecked.
    ''' </summary>
    Friend WithEvents RadioButton7 As New RadioButton
    Friend WithEvents CheckBox10 As New CheckBox
    Friend WithEvents TextBox303 As New TextBox
    Friend WithEvents RadioButton8 As New RadioButton
    Friend WithEvents RadioButton10 As New RadioButton
    ''' <summary>
    ''' ComboBox9 and ComboBox10 start with no items, so SelectedIndex is -1 and SelectedItem is
    ''' Nothing until items are added. PlaceFields puts both in a row after RadioButton26.
    ''' </summary>
    Friend WithEvents ComboBox9 As New ComboBox
    Private Const Fhcodeone As String = ""
    Friend WithEvents ComboBox10 As New ComboBox
    Private Const titlecodeone As String = ""
    Friend WithEvents RadioButton26 As New RadioButton
    ''' <summary>
    ''' None of the controls named with a double underscore is in the PlaceFields arrays, so that
    ''' handler does not place them. Labels start with empty Text and text boxes with "".
    ''' </summary>
    Friend WithEvents __ne4c4dc8820db4972223043f6 As New TextBox
    Friend WithEvents __n0bccb20c1e6954898629a4af As New TextBox
    Friend WithEvents __n843aca209575764c854c7fa9 As New Label
    Friend WithEvents __nc3aefc14ee1131201d705d4d As New TextBox
    Friend WithEvents __n9c9ab1903bd128857c6fee15 As New Label
    Friend WithEvents __n7bff368f1e75148da4270692 As New TextBox
    Friend WithEvents __n4674d5929bf80d90d5d455d3 As New Label
    Friend WithEvents __n0b57459772db2f3f6986a135 As New TextBox
    Friend WithEvents __n557c754d26e2667287367a85 As New Label
    Friend WithEvents __nb94f82274fe77dff278988a9 As New TextBox
    Friend WithEvents __n8193d835eb3a0be71e44c520 As New Label
    Friend WithEvents __n5e85a80a2860b31e0ded8881 As New TextBox
    ''' <summary>
    ''' This GroupBox is created empty. No line here adds any control to it.
    ''' </summary>
    Friend WithEvents __n7fac881506fcb40e1779538a As New GroupBox
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As New Label
    Friend WithEvents __n68aa2e2ee5dff96e3355e6c7 As New Label
    Friend WithEvents __nf334b7ac5bcab376b6d8bcbf As New Label
    Friend WithEvents __n1f18d650d205d71d934c3646 As New Label
    Friend WithEvents __n77adfc95029e73b173f60e55 As New Label
    Friend WithEvents __nbe626255b985e345f5d5e023 As New Label
    Friend WithEvents __n9c7ab60687139eb2964970da As New Label
    Friend WithEvents __nebf16fe7c400f116de46b932 As New Label
    Friend WithEvents __n373f49926f195fbfd091394b As New Label
    Friend WithEvents __n537587babf76979b6002f99f As New Label
    Friend WithEvents __ne049042885f55a69bb497828 As New Label
    Friend WithEvents __nc04b5bb1a5b2eb3e9cd48054 As New TextBox
    Friend WithEvents __n29562390b2d654a415390612 As New Label
    Friend WithEvents __nf14d0b72b8bd9edd441c881b As New Label
    Friend WithEvents __nc34a0b4e6f1297c63e046fcd As New Label
    Friend WithEvents __n6d7b54f0ec7443b5090dc85a As New Label
    Friend WithEvents __n50cff72c8e550546d661ec23 As New Label
    ''' <summary>
    ''' A new DateTimePicker starts at the date and time it was created. Reading its Value before
    ''' anything sets it gives the form's construction time, not a blank date.
    ''' </summary>
    Friend WithEvents __nc79b932e1e1da3c0e098e5ad As New DateTimePicker
    Friend WithEvents __n44602a999abbebedf7de0ae1 As New Label
    Friend WithEvents __n86cf384458ee22739ac999ee As New TextBox
    Friend WithEvents __n5b14ff9634f797f01b64af99 As New Label
    Friend WithEvents __n1627792883c540a7940bb400 As New TextBox
    Friend WithEvents __nace2f803026668b66bf08686 As New Label
    Friend WithEvents __n42809720add7c9285d851b6b As New TextBox
    Friend WithEvents __n52ea4c3bb569c1f05997042a As New Label
    Friend WithEvents __n3e8bc906d747a3ebcfcef434 As New TextBox
    ''' <summary>
    ''' A new RadioButton starts unchecked. A radio button that is never shown keeps whatever
    ''' Checked value code gives it.
    ''' </summary>
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As New RadioButton
    Friend WithEvents __n3da5c199770b6698291ece54 As New Label
    Friend WithEvents __nffd2b38b328fe2e10d03587f As New Label
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As New Label
    Friend WithEvents __nf5ced90fd1be73a76a863237 As New Label
    Friend WithEvents __n2d88972e9536ba54deed37db As New TextBox
    ''' <summary>
    ''' cboItem2 and cboItem3 start with no items, so SelectedIndex is -1 until items are loaded.
    ''' </summary>
    Friend WithEvents cboItem2 As New ComboBox
    Friend WithEvents cboItem3 As New ComboBox
    ''' <summary>
    ''' There are 64 txtItem text boxes, numbered 1 to 64 with no gaps. None is in the PlaceFields
    ''' arrays.
    ''' </summary>
    Friend WithEvents txtItem1 As New TextBox
    Friend WithEvents txtItem2 As New TextBox
    Friend WithEvents txtItem3 As New TextBox
    Friend WithEvents txtItem4 As New TextBox
    Friend WithEvents txtItem5 As New TextBox
    Friend WithEvents txtItem6 As New TextBox
    Friend WithEvents txtItem7 As New TextBox
    Friend WithEvents txtItem8 As New TextBox
    Friend WithEvents txtItem9 As New TextBox
    Friend WithEvents txtItem10 As New TextBox
    Friend WithEvents txtItem11 As New TextBox
    Friend WithEvents txtItem12 As New TextBox
    Friend WithEvents txtItem13 As New TextBox
    Friend WithEvents txtItem14 As New TextBox
    Friend WithEvents txtItem15 As New TextBox
    Friend WithEvents txtItem16 As New TextBox
    Friend WithEvents txtItem17 As New TextBox
    Friend WithEvents txtItem18 As New TextBox
    Friend WithEvents txtItem19 As New TextBox
    Friend WithEvents txtItem20 As New TextBox
    Friend WithEvents txtItem21 As New TextBox
    Friend WithEvents txtItem22 As New TextBox
    Friend WithEvents txtItem23 As New TextBox
    Friend WithEvents txtItem24 As New TextBox
    Friend WithEvents txtItem25 As New TextBox
    Friend WithEvents txtItem26 As New TextBox
    Friend WithEvents txtItem27 As New TextBox
    Friend WithEvents txtItem28 As New TextBox
    Friend WithEvents txtItem29 As New TextBox
    Friend WithEvents txtItem30 As New TextBox
    Friend WithEvents txtItem31 As New TextBox
    Friend WithEvents txtItem32 As New TextBox
    Friend WithEvents txtItem33 As New TextBox
    Friend WithEvents txtItem34 As New TextBox
    Friend WithEvents txtItem35 As New TextBox
    Friend WithEvents txtItem36 As New TextBox
    Friend WithEvents txtItem37 As New TextBox
    Friend WithEvents txtItem38 As New TextBox
    Friend WithEvents txtItem39 As New TextBox
    Friend WithEvents txtItem40 As New TextBox
    Friend WithEvents txtItem41 As New TextBox
    Friend WithEvents txtItem42 As New TextBox
    Friend WithEvents txtItem43 As New TextBox
    Friend WithEvents txtItem44 As New TextBox
    Friend WithEvents txtItem45 As New TextBox
    Friend WithEvents txtItem46 As New TextBox
    Friend WithEvents txtItem47 As New TextBox
    Friend WithEvents txtItem48 As New TextBox
    Friend WithEvents txtItem49 As New TextBox
    Friend WithEvents txtItem50 As New TextBox
    Friend WithEvents txtItem51 As New TextBox
    Friend WithEvents txtItem52 As New TextBox
    Friend WithEvents txtItem53 As New TextBox
    Friend WithEvents txtItem54 As New TextBox
    Friend WithEvents txtItem55 As New TextBox
    Friend WithEvents txtItem56 As New TextBox
    Friend WithEvents txtItem57 As New TextBox
    Friend WithEvents txtItem58 As New TextBox
    Friend WithEvents txtItem59 As New TextBox
    Friend WithEvents txtItem60 As New TextBox
    Friend WithEvents txtItem61 As New TextBox
    Friend WithEvents txtItem62 As New TextBox
    Friend WithEvents txtItem63 As New TextBox
    Friend WithEvents txtItem64 As New TextBox
    ''' <summary>
    ''' The six rabOption buttons start unchecked. They are not placed by PlaceFields, so they share
    ''' no visible container.
    ''' </summary>
    Friend WithEvents rabOption1 As New RadioButton
    Friend WithEvents rabOption2 As New RadioButton
    Friend WithEvents rabOption3 As New RadioButton
    Friend WithEvents rabOption4 As New RadioButton
    Friend WithEvents rabOption5 As New RadioButton
    Friend WithEvents rabOption6 As New RadioButton
    ''' <summary>
    ''' The brackets around companynm only escape the identifier; code refers to it as
    ''' W23ACXSRG1.companynm. The nested class is Private, so only frm_Form5 can reach it.
    ''' </summary>
    Private NotInheritable Class W23ACXSRG1
        Friend Const [companynm] As String = ""
    End Class
    ''' <summary>
    ''' The chkFlag check boxes start unchecked. They are not passed to PlaceFields.
    ''' </summary>
    Friend WithEvents chkFlag1 As New CheckBox
    Friend WithEvents chkFlag2 As New CheckBox
    Friend WithEvents chkFlag3 As New CheckBox
    Friend WithEvents chkFlag4 As New CheckBox
    Friend WithEvents chkFlag6 As New CheckBox
    Friend WithEvents chkFlag7 As New CheckBox
    Friend WithEvents chkFlag8 As New CheckBox
    ''' <summary>
    ''' Both group boxes are created empty. Nothing here puts the chkFlag boxes or the txtFlags
    ''' notes inside them.
    ''' </summary>
    Friend WithEvents grpFlags1 As New GroupBox
    Friend WithEvents grpFlags2 As New GroupBox
    Friend WithEvents lblChoice1 As New Label
    Friend WithEvents lblChoice2 As New Label
    Friend WithEvents lblChoice3 As New Label
    Friend WithEvents lblChoice4 As New Label
    Friend WithEvents lblChoice5 As New Label
    Friend WithEvents lblDate1 As New Label
    Friend WithEvents lblDate2 As New Label
    Friend WithEvents lblDate3 As New Label
    Friend WithEvents lblDate4 As New Label
    Friend WithEvents lblDate5 As New Label
    Friend WithEvents lblExtra1 As New Label
    Friend WithEvents lblExtra2 As New Label
    Friend WithEvents lblExtra3 As New Label
    ''' <summary>
    ''' lblOption, like the lblChoice, lblDate, lblExtra and lblText labels around it, starts with
    ''' empty Text. None is placed by PlaceFields.
    ''' </summary>
    Friend WithEvents lblOption As New Label
    Friend WithEvents lblText01 As New Label
    Friend WithEvents lblText02 As New Label
    Friend WithEvents lblText03 As New Label
    Friend WithEvents lblText04 As New Label
    Friend WithEvents lblText05 As New Label
    Friend WithEvents lblText06 As New Label
    Friend WithEvents lblText07 As New Label
    Friend WithEvents lblText08 As New Label
    Friend WithEvents lblText09 As New Label
    Friend WithEvents lblText10 As New Label
    Friend WithEvents lblText11 As New Label
    Friend WithEvents lblText12 As New Label
    Friend WithEvents lblText13 As New Label
    Friend WithEvents lblText14 As New Label
    Friend WithEvents lblText15 As New Label
    Friend WithEvents lblText16 As New Label
    Friend WithEvents lblText17 As New Label
    Friend WithEvents lblText18 As New Label
    Friend WithEvents lblText19 As New Label
    Friend WithEvents lblText20 As New Label
    Friend WithEvents lblText21 As New Label
    Friend WithEvents lblText22 As New Label
    Friend WithEvents lblText23 As New Label
    Friend WithEvents lblText24 As New Label
    Friend WithEvents lblText25 As New Label
    Friend WithEvents lblText26 As New Label
    Friend WithEvents lblText27 As New Label
    Friend WithEvents lblText28 As New Label
    Friend WithEvents lblText29 As New Label
    Friend WithEvents lblText30 As New Label
    Friend WithEvents lblText31 As New Label
    Friend WithEvents lblText32 As New Label
    Friend WithEvents lblText33 As New Label
    Friend WithEvents lblText34 As New Label
    Friend WithEvents lblText35 As New Label
    Friend WithEvents lblText36 As New Label
    Friend WithEvents lblText37 As New Label
    Friend WithEvents lblText38 As New Label
    Friend WithEvents lblText39 As New Label
    Friend WithEvents lblText40 As New Label
    Friend WithEvents lblText41 As New Label
    Friend WithEvents lblText42 As New Label
    Friend WithEvents lblText43 As New Label
    Friend WithEvents lblText44 As New Label
    Friend WithEvents lblText45 As New Label
    Friend WithEvents lblText46 As New Label
    Friend WithEvents lblText47 As New Label
    Friend WithEvents lblText48 As New Label
    Friend WithEvents lblText49 As New Label
    Friend WithEvents lblText50 As New Label
    Friend WithEvents lblText51 As New Label
    Friend WithEvents lblText52 As New Label
    Friend WithEvents lblText53 As New Label
    Friend WithEvents lblText54 As New Label
    Friend WithEvents lblText55 As New Label
    Friend WithEvents lblText56 As New Label
    Friend WithEvents lblText57 As New Label
    Friend WithEvents lblText58 As New Label
    Friend WithEvents lblText59 As New Label
    ''' <summary>
    ''' There are eight lblValue labels, matching the eight nudValue text boxes below by count.
    ''' </summary>
    Friend WithEvents lblValue1 As New Label
    Friend WithEvents lblValue2 As New Label
    Friend WithEvents lblValue3 As New Label
    Friend WithEvents lblValue4 As New Label
    Friend WithEvents lblValue5 As New Label
    Friend WithEvents lblValue6 As New Label
    Friend WithEvents lblValue7 As New Label
    Friend WithEvents lblValue8 As New Label
    ''' <summary>
    ''' Despite the nud prefix, nudExtra1 and nudExtra2 are WebControl.WebCombo. nudValue1 to
    ''' nudValue8 are plain TextBoxes, so their values arrive as text that callers must parse.
    ''' </summary>
    Friend WithEvents nudExtra1 As New WebControl.WebCombo
    Friend WithEvents nudExtra2 As New WebControl.WebCombo
    Friend WithEvents nudValue1 As New TextBox
    Friend WithEvents nudValue2 As New TextBox
    Friend WithEvents nudValue3 As New TextBox
    Friend WithEvents nudValue4 As New TextBox
    Friend WithEvents nudValue5 As New TextBox
    Friend WithEvents nudValue6 As New TextBox
    Friend WithEvents nudValue7 As New TextBox
    Friend WithEvents nudValue8 As New TextBox
    ''' <summary>
    ''' The rdbChoice buttons come in A and B pairs for choices 1 to 4, and choice 5 has a third, C.
    ''' All start unchecked.
    ''' </summary>
    Friend WithEvents rdbChoice1A As New RadioButton
    Friend WithEvents rdbChoice1B As New RadioButton
    Friend WithEvents rdbChoice2A As New RadioButton
    Friend WithEvents rdbChoice2B As New RadioButton
    Friend WithEvents rdbChoice3A As New RadioButton
    Friend WithEvents rdbChoice3B As New RadioButton
    Friend WithEvents rdbChoice4A As New RadioButton
    Friend WithEvents rdbChoice4B As New RadioButton
    Friend WithEvents rdbChoice5A As New RadioButton
    Friend WithEvents rdbChoice5B As New RadioButton
    Friend WithEvents rdbChoice5C As New RadioButton
    Friend WithEvents rdbOption1 As New RadioButton
    Friend WithEvents rdbOption2 As New RadioButton
    Friend WithEvents rdbOption3 As New RadioButton
    Friend WithEvents rdbOption4 As New RadioButton
    Friend WithEvents rdbOption5 As New RadioButton
    ''' <summary>
    ''' txtExtra3 is a WebControl.WebCombo, not a TextBox. Handed to the Object form of clr, it
    ''' takes the WebCombo branch, because the type checks run in the order picker, radio, combo,
    ''' text box.
    ''' </summary>
    Friend WithEvents txtExtra3 As New WebControl.WebCombo
    Friend WithEvents txtFlags1Note1 As New TextBox
    Friend WithEvents txtFlags1Note2 As New TextBox
    Friend WithEvents txtFlags1Note3 As New TextBox
    Friend WithEvents txtFlags1Note4 As New TextBox
    Friend WithEvents txtFlags1Note5 As New TextBox
    Friend WithEvents txtFlags1Note6 As New TextBox
    Friend WithEvents txtFlags2Note1 As New TextBox
    Friend WithEvents txtFlags2Note2 As New TextBox
    ''' <summary>
    ''' There are 59 txtText boxes, numbered 01 to 59 with no gaps, the same count as the lblText
    ''' labels above.
    ''' </summary>
    Friend WithEvents txtText01 As New TextBox
    Friend WithEvents txtText02 As New TextBox
    Friend WithEvents txtText03 As New TextBox
    Friend WithEvents txtText04 As New TextBox
    Friend WithEvents txtText05 As New TextBox
    Friend WithEvents txtText06 As New TextBox
    Friend WithEvents txtText07 As New TextBox
    Friend WithEvents txtText08 As New TextBox
    Friend WithEvents txtText09 As New TextBox
    Friend WithEvents txtText10 As New TextBox
    Friend WithEvents txtText11 As New TextBox
    Friend WithEvents txtText12 As New TextBox
    Friend WithEvents txtText13 As New TextBox
    Friend WithEvents txtText14 As New TextBox
    Friend WithEvents txtText15 As New TextBox
    Friend WithEvents txtText16 As New TextBox
    Friend WithEvents txtText17 As New TextBox
    Friend WithEvents txtText18 As New TextBox
    Friend WithEvents txtText19 As New TextBox
    Friend WithEvents txtText20 As New TextBox
    Friend WithEvents txtText21 As New TextBox
    Friend WithEvents txtText22 As New TextBox
    Friend WithEvents txtText23 As New TextBox
    Friend WithEvents txtText24 As New TextBox
    Friend WithEvents txtText25 As New TextBox
    Friend WithEvents txtText26 As New TextBox
    Friend WithEvents txtText27 As New TextBox
    Friend WithEvents txtText28 As New TextBox
    Friend WithEvents txtText29 As New TextBox
    Friend WithEvents txtText30 As New TextBox
    Friend WithEvents txtText31 As New TextBox
    Friend WithEvents txtText32 As New TextBox
    Friend WithEvents txtText33 As New TextBox
    Friend WithEvents txtText34 As New TextBox
    Friend WithEvents txtText35 As New TextBox
    Friend WithEvents txtText36 As New TextBox
    Friend WithEvents txtText37 As New TextBox
    Friend WithEvents txtText38 As New TextBox
    Friend WithEvents txtText39 As New TextBox
    Friend WithEvents txtText40 As New TextBox
    Friend WithEvents txtText41 As New TextBox
    Friend WithEvents txtText42 As New TextBox
    Friend WithEvents txtText43 As New TextBox
    Friend WithEvents txtText44 As New TextBox
    Friend WithEvents txtText45 As New TextBox
    Friend WithEvents txtText46 As New TextBox
    Friend WithEvents txtText47 As New TextBox
    Friend WithEvents txtText48 As New TextBox
    Friend WithEvents txtText49 As New TextBox
    Friend WithEvents txtText50 As New TextBox
    Friend WithEvents txtText51 As New TextBox
    Friend WithEvents txtText52 As New TextBox
    Friend WithEvents txtText53 As New TextBox
    Friend WithEvents txtText54 As New TextBox
    Friend WithEvents txtText55 As New TextBox
    Friend WithEvents txtText56 As New TextBox
    Friend WithEvents txtText57 As New TextBox
    Friend WithEvents txtText58 As New TextBox
    Friend WithEvents txtText59 As New TextBox

    ' The program name as message caption: namespace A's (joined).
    Private NotInheritable Class TongYong
        ''' <summary>
        ''' Every read of vvc goes to the outside value again, and TongYong holds no copy. The
        ''' Global prefix starts name lookup at the root namespace, so an A nested inside this
        ''' project's namespace cannot capture it.
        ''' </summary>
        Friend Shared ReadOnly Property vvc As String
            Get
                Return Global.A.dy.vvc
            End Get
        End Property
    End Class

    ' Numeric and named look-ups of values the code hides: plain stand-ins (0 and "").
    Private Function GetSubRecordMark(ByVal id As Integer) As Integer
        ' The id argument is ignored, so GetSubRecordMark gives 0 for every input, including
        ' negatives and 0.
        Return 0
    End Function

    Private Function getValueByName(ByVal name As String) As String
        ' getValueByName ignores its argument and gives "" for every name, Nothing included.
        ' Callers testing for a found value always see an empty one.
        Return ""
    End Function
    ''' <summary>
    ''' PlaceFields puts RadioButton1, RadioButton2 and RadioButton3 first in their row, ahead of
    ''' RadioButton14 and RadioButton15.
    ''' </summary>
    Friend WithEvents RadioButton1 As New RadioButton
    Friend WithEvents RadioButton2 As New RadioButton
    Friend WithEvents RadioButton3 As New RadioButton
    ''' <summary>
    ''' In PlaceFields, TextBox11, TextBox13 and TextBox14 form one row, TextBox18 shares a row with
    ''' TextBox48, and TextBox9 sits between TextBox56 and TextBox74.
    ''' </summary>
    Friend WithEvents TextBox11 As New TextBox
    Friend WithEvents TextBox13 As New TextBox
    Friend WithEvents TextBox14 As New TextBox
    Friend WithEvents TextBox18 As New TextBox
    Friend WithEvents TextBox9 As New TextBox
End Class
Partial Public Class frm_Form5
    ' The designer gives the form's controls no place: the fields its checks (CheckValData) read, the
    ' structure choice first, are set in rows under Save and Print (with its XML choice).
    Private Sub PlaceFields(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Handles MyBase.Load runs this once, before the form is first shown, after the As New
        ' fields already exist. Rows are laid out in array order, starting with Save and Print,
        ' then the Radio1 to Radio5 structure choice, the radio groups, text boxes, check-box
        ' pairs and the seven date pickers. To move a field, move it within or between these
        ' arrays.
        WebUtil.PlaceRows(Me, {New Control() {btn_save, cmdPrint}, New Control() {Radio1, Radio2, Radio3, Radio4, Radio5},
            New Control() {RadioButton1, RadioButton2, RadioButton3, RadioButton14, RadioButton15}, New Control() {RadioButton6, RadioButton7, RadioButton8},
            New Control() {RadioButton9, RadioButton10, RadioButton11}, New Control() {RadioButton26, ComboBox9, ComboBox10}, New Control() {TextBox56, TextBox9, TextBox74},
            New Control() {TextBox60, TextBox61}, New Control() {TextBox62, TextBox63}, New Control() {TextBox64, TextBox65}, New Control() {TextBox11, TextBox13, TextBox14},
            New Control() {TextBox18, TextBox48}, New Control() {TextBox137, TextBox136, TextBox135}, New Control() {TextBox157, TextBox158, TextBox156},
            New Control() {TextBox170, TextBox169, TextBox168}, New Control() {TextBox155, TextBox167}, New Control() {TextBox126, TextBox161, TextBox127},
            New Control() {TextBox128, TextBox202, TextBox129}, New Control() {TextBox130, TextBox131}, New Control() {CheckBox5, TextBox138, CheckBox6, TextBox171},
            New Control() {CheckBox7, TextBox204, CheckBox8, TextBox237}, New Control() {CheckBox9, TextBox270, CheckBox10, TextBox303},
            New Control() {dateTimePicker1, dateTimePicker2, dateTimePicker3}, New Control() {DateTimePicker4, DateTimePicker5, dateTimePicker6}, New Control() {dateTimePicker7}})
    End Sub
End Class
