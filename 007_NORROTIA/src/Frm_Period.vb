Imports W23ACEntity
Imports W23ACBLL
Imports BrasatiaException.BrasatiaException
Imports WebControlCS
Imports WebControl

''' <summary>
''' Dialog that records the current and previous financial year dates for one form year and form
''' type, and saves them through GeneralInfo_BLL. A caller sets the year and type with SendOption
''' before showing it. On Load the saved rows are read into FormDataSet, DefaultData fills both
''' pickers, and LoadDatepickerCntrl then overwrites each picker with any saved value and keeps the
''' row ID in its Tag. Save runs Validations, then SaveInfo queues one row per picker through
''' SaveData and commits them with Insert. Each label's Tag holds the element name that links a
''' picker to its saved row.
''' </summary>
Public Class Frm_Period
    Dim oBllInfo As W23ACBLL.GeneralInfo_BLL
    Dim FormYear As Integer
    Dim FormType As String
    Dim FormDataSet As DataSet
    Dim wait As frm_wait
    Dim ok As Boolean = False
    Dim oException As BrasatiaException.BrasatiaException

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#Region " Public Methods "

    ''' <summary>
    ''' Must run before the form is shown, because Load reads FormYear and FormType. The year always
    ''' comes from Param.CurrentPeriod rather than from the caller.
    ''' </summary>
    Public Sub SendOption(ByVal FrmType As String)
        FormYear = Param.CurrentPeriod
        FormType = FrmType

    End Sub
#End Region

#Region " Private Methods "
    ''' <summary>
    ''' Reads the saved rows for this year, language and form type, then drops the BLL object, so
    ''' SaveInfo must create a new one before SaveData runs.
    ''' </summary>
    Private Sub Frm_Working_Load()
        oBllInfo = New GeneralInfo_BLL()
        FormDataSet = oBllInfo.GetData(FormYear, Param.Language, FormType)
        oBllInfo = Nothing
    End Sub

    ''' <summary>
    ''' Fills the shared Data_GeneralInfo record from one picker and adds it with AddGeneralInfo.
    ''' The ID is whatever LoadDatepickerCntrl left in the picker's Tag, and it is unset when no
    ''' saved row existed.
    ''' </summary>
    Private Sub SaveData(ByVal lbl As System.Windows.Forms.Label, ByVal dt As System.Windows.Forms.DateTimePicker)

        oBllInfo.Data_GeneralInfo.ID = dt.Tag
        If dt.Checked = True Then
            oBllInfo.Data_GeneralInfo.Data = UtilHelper.DateToNumber(dt.Value)
        End If
        oBllInfo.Data_GeneralInfo.Fyear = FormYear
        oBllInfo.Data_GeneralInfo.Elementname = lbl.Tag
        oBllInfo.Data_GeneralInfo.FlagC1 = FormType

        oBllInfo.AddGeneralInfo()
    End Sub

    Private Sub SaveData(ByVal lbl As System.Windows.Forms.Label, ByVal rb As System.Windows.Forms.RadioButton)

        oBllInfo.Data_GeneralInfo.ID = rb.Tag
        If rb.Checked = True Then
            oBllInfo.Data_GeneralInfo.Data = 1
        Else
            oBllInfo.Data_GeneralInfo.Data = 0
        End If
        oBllInfo.Data_GeneralInfo.Fyear = FormYear
        oBllInfo.Data_GeneralInfo.Elementname = lbl.Tag
        oBllInfo.Data_GeneralInfo.FlagC1 = FormType

        oBllInfo.AddGeneralInfo()
    End Sub

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        SaveInfo()
    End Sub
    Private Sub SaveData()
        SaveData(lbl_finyearPeriodFRom, dt_finyearPeriodFRom)

        SaveData(lbl_finyearPeriodTo, dt_finyearPeriodTo)


    End Sub
    ''' <summary>
    ''' Defaults go in first so that saved values can overwrite them. Reversing the order would hide
    ''' what was saved.
    ''' </summary>
    Private Sub LoadCntrl()
        DefaultData()
        LoadDatepickerCntrl(lbl_finyearPeriodFRom, dt_finyearPeriodFRom)

        LoadDatepickerCntrl(lbl_finyearPeriodTo, dt_finyearPeriodTo)


    End Sub

    Private Sub LoadDatepickerCntrl(ByVal lbl As System.Windows.Forms.Label, ByVal dt As System.Windows.Forms.DateTimePicker)
        If FormDataSet IsNot Nothing AndAlso FormDataSet.Tables(ReportData) IsNot Nothing Then
            Dim rowdet As DataRow() = FormDataSet.Tables(ReportData).Select(txt_117 & lbl.Tag & txt_118)
            If rowdet.Length > 0 Then
                ' A Data value equal to NumberField unchecks the picker, and Validations then
                ' blocks saving until the user ticks it. Any other value is turned back into a
                ' date.
                If rowdet(0)(Data) = NumberField Then
                    dt.Checked = False
                    dt.Tag = rowdet(0)(ID)
                Else
                    dt.Value = UtilHelper.NumberToDate(rowdet(0)(Data))
                    dt.Tag = rowdet(0)(ID)
                    dt.Checked = True
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same lookup as LoadDatepickerCntrl, but for a yes/no pair. Data 1 checks rb, 0 checks rb1,
    ''' and any other value leaves both unchanged. The ID always goes to rb's Tag because SaveData
    ''' reads only rb.
    ''' </summary>
    Private Sub LoadRadioCntrl(ByVal lbl As System.Windows.Forms.Label, ByVal rb As System.Windows.Forms.RadioButton, ByVal rb1 As System.Windows.Forms.RadioButton)
        If FormDataSet IsNot Nothing AndAlso FormDataSet.Tables(ReportData) IsNot Nothing Then
            Dim rowdet As DataRow() = FormDataSet.Tables(ReportData).Select(txt_117 & lbl.Tag & txt_118)
            If rowdet.Length > 0 Then

                If enu_Convert.ConvertTo(rowdet(0)(Data), "Integer") = 1 Then

                    rb.Checked = True

                ElseIf enu_Convert.ConvertTo(rowdet(0)(Data), "Integer") = 0 Then
                    rb1.Checked = True
                End If
                rb.Tag = rowdet(0)(ID)

            End If

        End If

    End Sub

    Private Function Validations() As Boolean
        Validations = False
        If Me.dt_finyearPeriodFRom.Checked = False Then

            MessageBox.Show("Please select the current year date.", Param.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.dt_finyearPeriodFRom.Focus()

            Exit Function

        End If
        If Me.dt_finyearPeriodTo.Checked = False Then
            MessageBox.Show("Please select the previous year date.", Param.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.dt_finyearPeriodTo.Focus()
            Exit Function
        End If

        Validations = True
    End Function

    ''' <summary>
    ''' A fresh BLL object and exception holder come first, then SaveData queues both rows and
    ''' Insert commits them. The wait form closes either way, but the dialog closes only on success,
    ''' so the user can retry after an error.
    ''' </summary>
    Private Sub SaveInfo()

        If Validations() Then

            wait = New frm_wait
            wait.Show()
            Application.DoEvents()

            oBllInfo = New GeneralInfo_BLL()

            oException = BrasatiaException.BrasatiaException.getNewObject()

            SaveData()
            If oBllInfo.Insert(Param.Language, oException) = True Then
                wait.Close()
                Application.DoEvents()
                MessageBox.Show("Data saved successfully.", Param.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                oBllInfo = Nothing
                wait.Dispose()
                Application.DoEvents()
                Me.Close()
            Else

                wait.Close()
                Application.DoEvents()

                oBllInfo = Nothing
                wait.Dispose()
                Application.DoEvents()
                MessageBox.Show(oException.DatabaseError, Param.CompanyName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            End If
        End If
    End Sub

    Private Sub Frm_Working_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Frm_Working_Load()
        LoadCntrl()
    End Sub

    ''' <summary>
    ''' Seeds both pickers as checked, with the start of FormYear and 28 February of the following
    ''' year. For FormYear 2023 that gives 1 January 2023 and 28 February 2024.
    ''' </summary>
    Private Sub DefaultData()
        Dim startdate As New Date(FormYear, 1, 1)
        Dim enddate As New Date(FormYear + 1, 2, 28)
        Dim cdat As New Date(FormYear + 1, 12, 31)

        Me.dt_finyearPeriodFRom.Checked = True
        Me.dt_finyearPeriodTo.Checked = True


        Me.dt_finyearPeriodFRom.Value = startdate.Date
        Me.dt_finyearPeriodTo.Value = enddate.Date



    End Sub

#End Region

End Class
