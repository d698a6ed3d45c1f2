' Members that the pieces of FormADT_1 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class FormADT_1
    Friend sys_GetNameProgram As Object
    Friend Function tb_getTextSql(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend NotInheritable Class SysMsg
        Public Shared AdaugatCuSucc As Object
        Public Shared TrebuieBifatBifa As Object
        Public Shared TrebuieSaFieDoiAnLuniDate As Object
        Public Shared AtentioneAiIncludActivitate As Object
        Public Shared TrebuieSaFieNrIntre As Object
        Public Shared AtentoneNuAiIndPersPerPerioadaSele As Object
        Public Shared NuSePermiteAdugareaAicMaiMultDeo As Object
        Public Shared TrebuieCheckatBitulDe4 As Object
        Public Shared TrebuieCheckatBitulDo0 As Object
        Public Shared TrebuieBifatBifaSiPaAic As Object
        Public Shared CampObligatoriuCNPAdminis As Object
        Public Shared TrebuieCNPDe13 As Object
        Public Shared CampObligatoriuNrDerTel As Object
        Public Shared TrebuieCompletatCampulNotificarilor As Object
        Public Shared TrebuieCheckatBitulMiesureleP As Object
        Public Shared TrebuieCompletataOptiun As Object
    End Class
    Friend Sub GetFormADT_1Data(ParamArray args() As Object)
    End Sub
    Friend Sub GetFormADT_1Rdo(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class resstring_alert
        Public Shared msg_grid_ira As Object
        Public Shared deleteconfirm As Object
        Public Shared msg_AllControl_To_Blank As Object
        Public Shared recordsuccessfully_deleted As Object
    End Class
    ' The launchers pass the mode and the saved form's id: the XML is written for the year worked on and that form.
    Friend Sub SendOption(ByVal FrmType As String, ByVal MasterRecordId As Integer)
        yearid = FinYear
        month = MasterRecordId
    End Sub
    Friend msg_heading As Object
    Friend lbl24 As New Label
    Friend rdobx23ba As New RadioButton
    Friend lbl26 As New Label
    Friend rdobx25ba As New RadioButton
    Friend lbl28 As New Label
    Friend txtbox27b As New TextBox
    Friend lbl30 As New Label
    Friend rdobx29ba As New RadioButton
    Friend lbl32 As New Label
    Friend dtp31 As New DateTimePicker
    Friend lbl34 As New Label
    Friend txtbox33 As New TextBox
    Friend lbl36 As New Label
    Friend rdobx35ba As New RadioButton
    Friend lbl38 As New Label
    Friend txtbox37b As New TextBox
    Friend lbl40 As New Label
    Friend rdobx39ba As New RadioButton
    Friend lbl42 As New Label
    Friend txtbox41b As New TextBox
    Friend lbl44 As New Label
    Friend txtbox43b As New TextBox
    Friend lbl46 As New Label
    Friend txtbox45b As New TextBox
    Friend lbl48 As New Label
    Friend txtbox47 As New TextBox
    Friend lbl50 As New Label
    Friend txtbox49b As New TextBox
    Friend lbl52 As New Label
    Friend sys_GetLongYear As Object
    Friend Function GetDecodeValue(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend rdobx23bb As New RadioButton
    Friend rdobx25bb As New RadioButton
    Friend rdobx29bb As New RadioButton
    Friend rdobx35bb As New RadioButton
    Friend Sub GetFormADT_1Amt(ParamArray args() As Object)
    End Sub
    Friend Sub adt1_ClControls(ParamArray args() As Object)
    End Sub
    Friend Sub adt1_IncLoaderCombo(ParamArray args() As Object)
    End Sub
    Friend Sub adt1_InMemori(ParamArray args() As Object)
    End Sub
    ' The save passes this as the company id: the company worked on.
    Friend ReadOnly Property sys_GetId As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Sub adt1_Incaltec(ParamArray args() As Object)
    End Sub
    Friend Sub adt1_IncLoader(ParamArray args() As Object)
    End Sub
    Friend istestautomation As Object
    Friend NotInheritable Class constcls
        Public Shared auditadt_subid As Object
    End Class
    Friend NotInheritable Class CLS1
        Public Shared Function ClearControl(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class DBConnect
        Public Shared Function ExecuteNonQueries(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class Stored_Procedures
        Public Shared Usp_auditor_letterver As Object
    End Class
End Class

Partial Class FormADT_1
    Private Delegate Sub adtDelegate()

    ' Run on the UI thread by the load worker (IncarcareDate): fills the grid and the saved answers.
    Private Sub adt1_IncLoaderData()
        adt1_IncLoaderGrid()
        LoadFormADT_1Data()
    End Sub
End Class
