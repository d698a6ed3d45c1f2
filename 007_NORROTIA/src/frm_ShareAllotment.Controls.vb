Partial Class frm_ShareAllotment
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' cmdSaveExit, CmdExit and cmdSave, together with cmdclose further down, are separate button
    ''' fields, so each one raises its own Click event and needs its own handler.
    ''' </summary>
    Friend WithEvents cmdSaveExit As System.Windows.Forms.Button
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents txtDocNo As WebControl.WebTextBox
    Friend WithEvents dtpDoc As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbSBMtype As WebControl.WebCombo
    ''' <summary>
    ''' cmdAdd and Cmd_add are distinct buttons even though their names are close. Visual Basic
    ''' names are case-insensitive, so renaming one to the other's spelling would produce a
    ''' duplicate declaration.
    ''' </summary>
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents DtpAllotDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAllotno As WebControl.WebTextBox
    Friend WithEvents txtShrNo As WebControl.WebTextBox
    Friend WithEvents txtOrdno As WebControl.WebTextBox
    ''' <summary>
    ''' txtOrdaccptdt is a text box, unlike dtpDoc and DtpAllotDt, which are DateTimePickers. Its
    ''' value therefore arrives as a string, and any date comparison or storage must parse it first.
    ''' </summary>
    Friend WithEvents txtOrdaccptdt As WebControl.WebTextBox
    ''' <summary>
    ''' txtCertNofrom and txtCertNoto are the two ends of one certificate number range, so a change
    ''' to how one end is read or checked should be matched on the other.
    ''' </summary>
    Friend WithEvents txtCertNofrom As WebControl.WebTextBox
    Friend WithEvents txtCertNoto As WebControl.WebTextBox
    Friend WithEvents chkDistNo As System.Windows.Forms.CheckBox
    Friend WithEvents txtAllotment As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmdShow As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtDistNoFrom As WebControl.WebTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' txtAuthShare, txtPaidUpShare, txtPaidAmount and txtSBMtotvariable are text boxes, so the
    ''' share counts and the amount they show stay strings until code converts them.
    ''' </summary>
    Friend WithEvents txtAuthShare As WebControl.WebTextBox
    Friend WithEvents txtPaidUpShare As WebControl.WebTextBox
    Friend WithEvents txtPaidAmount As WebControl.WebTextBox
    Friend WithEvents txtSBMtotvariable As WebControl.WebTextBox
    ''' <summary>
    ''' gvAllot and dgvAllotment share the GenericDataGridView type but are separate instances, each
    ''' with its own rows and columns.
    ''' </summary>
    Friend WithEvents gvAllot As GenericDataGridView.GenericDataGridView
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents chkAccptOrdCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkMeetExtract As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The grid columns are held as form fields, so code can refer to a column object directly
    ''' instead of looking it up by name in a grid's Columns collection.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cmd_add As System.Windows.Forms.Button
    Friend WithEvents cmd_delete As System.Windows.Forms.Button
    Friend WithEvents remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmdclose As System.Windows.Forms.Button

    Public Sub Sendoption(ByVal FrmType As String, ByVal prmSBdMeetId As Integer)
        Dim mSBdMeetId As Object, mstrQuery As String
        ' Styling is applied first, before any data is loaded into the controls.
        modGeneral.SetFormStyle(Me)
        ' The meeting id is stored before LoadAllotment is called, so any read of mSBdMeetId
        ' during the load sees the id passed in rather than one left from an earlier call.
        mSBdMeetId = prmSBdMeetId
        ' mstrQuery is reset just before it is passed along, so LoadAllotment receives the same
        ' argument on every call to Sendoption, whatever an earlier call left in the field.
        mstrQuery = ""
        LoadAllotment(mstrQuery)
    End Sub
End Class
