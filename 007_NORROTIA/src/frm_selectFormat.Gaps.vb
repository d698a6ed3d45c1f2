' Members that the pieces of frm_selectFormat use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_selectFormat
    ' The main window the chosen screen opens in.
    Private ReadOnly Property frmMainMdi As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property
    ' The options the launchers pass: the AOC-4 financial parameters (the main menu's
    ' csGenerateXml) and the telecom master attachment sheet of the other menu.
    Private Const glbFine As String = MdiMain.csGenerateXml
    Private Const glbNewFinance As String = "MasterAttachmentDetailSheetTelecom2021"
End Class
