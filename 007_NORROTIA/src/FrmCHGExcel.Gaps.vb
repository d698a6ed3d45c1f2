' Members that the pieces of FrmCHGExcel use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class FrmCHGExcel
    ' The sheet's columns, A (row number) to T, each holding one CHG_7 column in the register's order, the
    ' record id in U; data rows from row 9 (FOOTER_ROW). No date is 0 (HIGH_DATE, MEDIUM_DATE): the list then
    ' reads every row.
    Friend Function What_cell(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend COLUMN_FECHA_FACTICO As Object = "S"
    Friend CHG7_FECHA_REGISTRO_CREACION As Object = "D"
    Friend SMS_TITULO As Object
    Friend COLUMN_FECHA_CREACION As Object = "C"
    Friend HIGH_DATE As Object = 0
    Friend COLUMN_FECHA_MODIFICADO As Object = "L"
    Friend COLUMN_FECHA_REG_MODIFICADO As Object = "M"
    Friend COLUMN_FECHA_REG_SATISFACION As Object = "Q"
    Friend COLUMN_FECHA_SATISFACION As Object = "P"
    Friend COLUMN_FECHA_DESCARGO As Object = "R"
    Friend COLUMN_ADDRESS As Object = "I"
    Friend Function ValidarFecha(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend SMS_DATE_INVALIDATE As Object
    Friend COLUMN_CHARGE_ID As Object = "B"
    Friend COLUMN_AMOUNT As Object = "G"
    ' The company worked on, whose charges are listed.
    Friend ReadOnly Property ID_EMPRESA As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    Friend TABLE_HEADER As Object = W23ACDALC.DatabaseSetup.TableRuletoCHGNew
    Friend CHG7_FECHA_CREACION As Object = "Date_Creation"
    Friend CHG7_FECHA_REGISTRO As Object = "Date_Ragistrion"
    Friend COLUMN_DESC_PRO_CHARG As Object = "E"
    Friend COLUMN_PENAL_NRO As Object = "F"
    Friend COLUMN_JUZDO As Object = "H"
    Friend COLUMN_FECHA_AUTO As Object = "J"
    Friend COLUMN_OBSERVACION As Object = "K"
    Friend CHG7_FECHA_SOLICITADO As Object = "Date_Modification"
    Friend CHG7_FECHA_ULT_MODI_EXPE As Object = "Date_Modification_reg"
    Friend COLUMN_DESC_PARTICULAR As Object = "N"
    Friend COLUMN_FECHA_DESC As Object = "O"
    Friend CHG7_FECHA_ULT_SATISFA_INVES As Object = "Date_Satisfication"
    Friend COLUMN_FECHA_SATISFA_INVES As Object = "P"
    Friend CHG7_FECHA_SAVE As Object = "Date_reg_Satisfication"
    Friend CHG7_FECHA_MOD As Object = "Delay_Date"
    Friend COLUMN_HECHO_DESCARGO As Object = "T"
    Friend FOOTER_ROW As Object = 9
    Friend SMS_CHG7_REM_RECORD2 As Object
    Friend SMS_CHG7_FECHA_CREACION_REG_DESC_DESCA As Object
    Friend ROW_EXCEL_COUNT As Object
    Friend CurrentForm As Object
    Friend MEDIUM_DATE As Object = 0
    Friend CHG7_NUMERO_ORDEN As Object = "S_No"
    Friend ROW_EXPE As Object = "A"
    Friend CHG7_EXPEDIENTE As Object = "ChargeId"
    Friend CHG7_FECHA_CREACION_PROTO As Object = "Short_Dec_pro_Chrg"
    Friend CHG7_ENTIDAD As Object = "Period"
    Friend CHG7_AUTORIDAD As Object = "Amount"
    Friend CHG7_CREP_DNI As Object = "Name"
    Friend CHG7_CREP_NOMBRE As Object = "Address"
    Friend CHG7_REG_PUBLICA As Object = "Term_Condition"
    Friend CHG7_OBSERVACION As Object = "Deciprition"
    Friend CHG7_DESC_ULT_MODI_EXPE As Object = "Desciprition_Modify"
    Friend CHG7_DETALLE_MODI_EXPE As Object = "Particular_Modify"
    Friend CHG7_HECHO_FACTICO As Object = "Delay_Fact"
    Friend CHG7_HECHO_DESCARGO As Object = "Reasion_Delay"
    Friend CHG7_ID As Object = "Id"
    Friend SMS_SAVE_SUCCESSFUL As Object
    Friend SMS_REMOVE_ROWS As Object
    Friend SMS_REMOVE_ROWS_ERROR As Object
    Friend Username As Object
    Friend SMS_CHG7_ROW_EXPE_INVALIDATE As Object
    Friend SMS_CHG7_FECHACREACION_REG_MODI_REGFACHA As Object
    Friend Function ValidarChargeId(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend SMS_CHG7_AMONTS_INVALIDATE As Object
    Friend Sub FormatForm(ParamArray args() As Object)
    End Sub
    Friend SMS_CHG7_FECHACREACION_REG_MODI As Object
    Friend SMS_CHG7_FECHA_MODIFI_FECHA_REG_MODI As Object
    Friend SMS_CHG7_FECHA_CREACION_SATISFA_REGDESC As Object
    Friend SMS_CHG7_REGFECHA_CREACION_SATISFA_REGDESC As Object
End Class
