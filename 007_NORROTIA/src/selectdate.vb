''' <summary>
''' Asks for the period of a register. dt_from and dt_to hold the chosen dates as yyyyMMdd numbers
''' (UtilHelper.DateToNumber) after OK, and stay 0 when the window is closed without it.
''' </summary>
Public Class selectdate
    Inherits System.Windows.Forms.Form

    Public dt_from As Integer
    Public dt_to As Integer

    Friend WithEvents dtp_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_to As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_OK As System.Windows.Forms.Button

    Public Sub New()
        Me.dtp_from = New System.Windows.Forms.DateTimePicker()
        Me.dtp_to = New System.Windows.Forms.DateTimePicker()
        Me.btn_OK = New System.Windows.Forms.Button()
        Dim lblFrom As New System.Windows.Forms.Label()
        Dim lblTo As New System.Windows.Forms.Label()
        Me.SuspendLayout()
        lblFrom.Text = "From"
        lblFrom.Location = New System.Drawing.Point(16, 22)
        lblFrom.AutoSize = True
        lblTo.Text = "To"
        lblTo.Location = New System.Drawing.Point(16, 52)
        lblTo.AutoSize = True
        Me.dtp_from.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_from.Location = New System.Drawing.Point(70, 18)
        Me.dtp_to.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_to.Location = New System.Drawing.Point(70, 48)
        Me.btn_OK.Text = "OK"
        Me.btn_OK.Location = New System.Drawing.Point(70, 84)
        Me.ClientSize = New System.Drawing.Size(290, 124)
        Me.Controls.Add(lblFrom)
        Me.Controls.Add(lblTo)
        Me.Controls.Add(Me.dtp_from)
        Me.Controls.Add(Me.dtp_to)
        Me.Controls.Add(Me.btn_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Period"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        dt_from = CInt(WebControlCS.UtilHelper.DateToNumber(dtp_from.Value))
        dt_to = CInt(WebControlCS.UtilHelper.DateToNumber(dtp_to.Value))
        Me.Close()
    End Sub

End Class

''' <summary>The values the register launchers pass to and read from SelectFormat and selectdate.</summary>
Public Module RegisterFormatValues
    ' Frm_type: which register opened SelectFormat.
    Public Const WorkDirectChangeFormatF As Integer = 0
    Public Const WorkDirectChangeFormatF1 As Integer = 1
    Public Const WorkDirectChangeFormatF2 As Integer = 2
    Public Const WorkDirectChangeFormatF3 As Integer = 3
    Public Const WorkDirectChangeFormatF4 As Integer = 4
    Public Const WorkDirectChangeFormatF5 As Integer = 5
    Public Const WorkDirectChangeFormatF6 As Integer = 6
    Public Const WorkDirectChangeFormatF7 As Integer = 7
    ' FormOpenType: normal screen, Excel layout, nothing chosen.
    Public Const WorkDirectChangeFormatT1 As Integer = 1
    Public Const WorkDirectChangeFormatT2 As Integer = 2
    Public Const WorkDirectChangeFormatT5 As Integer = 5
    ' The record counts RecordExist/RecordExit return when the register holds no rows yet.
    Public Const WorkDirectChangeChk101 As Integer = 0
    Public Const WorkDirectChangeChk103 As Integer = 0
    ' No period: both range arguments are 0, and a chosen date is above 0.
    Public Const WorkDirectChangeNon As Integer = 0
    Public Const WorkDirectChangeNewEmtry As Integer = 0
End Module

''' <summary>The layouts SelectFormatCHG offers, with the same values as WorkDirectChangeFormatT1/T2.</summary>
Public Enum EnmSelectFormat
    enmNormal = 1
    enmExcel = 2
End Enum
