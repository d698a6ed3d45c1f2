' Members that the pieces of FrmCHGExcel use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class FrmCHGExcel
    Friend Function What_cell(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend COLUMN_FECHA_FACTICO As Object
    Friend CHG7_FECHA_REGISTRO_CREACION As Object
    Friend SMS_TITULO As Object
    Friend COLUMN_FECHA_CREACION As Object
    Friend HIGH_DATE As Object
    Friend COLUMN_FECHA_MODIFICADO As Object
    Friend COLUMN_FECHA_REG_MODIFICADO As Object
    Friend COLUMN_FECHA_REG_SATISFACION As Object
    Friend COLUMN_FECHA_SATISFACION As Object
    Friend COLUMN_FECHA_DESCARGO As Object
    Friend COLUMN_ADDRESS As Object
    Friend Function ValidarFecha(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend SMS_DATE_INVALIDATE As Object
    Friend COLUMN_CHARGE_ID As Object
    Friend COLUMN_AMOUNT As Object
    Friend ID_EMPRESA As Object
    Friend TABLE_HEADER As Object
    Friend CHG7_FECHA_CREACION As Object
    Friend CHG7_FECHA_REGISTRO As Object
    Friend COLUMN_DESC_PRO_CHARG As Object
    Friend COLUMN_PENAL_NRO As Object
    Friend COLUMN_JUZDO As Object
    Friend COLUMN_FECHA_AUTO As Object
    Friend COLUMN_OBSERVACION As Object
    Friend CHG7_FECHA_SOLICITADO As Object
    Friend CHG7_FECHA_ULT_MODI_EXPE As Object
    Friend COLUMN_DESC_PARTICULAR As Object
    Friend COLUMN_FECHA_DESC As Object
    Friend CHG7_FECHA_ULT_SATISFA_INVES As Object
    Friend COLUMN_FECHA_SATISFA_INVES As Object
    Friend CHG7_FECHA_SAVE As Object
    Friend CHG7_FECHA_MOD As Object
    Friend COLUMN_HECHO_DESCARGO As Object
    Friend FOOTER_ROW As Object
    Friend SMS_CHG7_REM_RECORD2 As Object
    Friend SMS_CHG7_FECHA_CREACION_REG_DESC_DESCA As Object
    Friend ROW_EXCEL_COUNT As Object
    Friend CurrentForm As Object
    Friend MEDIUM_DATE As Object
    Friend CHG7_NUMERO_ORDEN As Object
    Friend ROW_EXPE As Object
    Friend CHG7_EXPEDIENTE As Object
    Friend CHG7_FECHA_CREACION_PROTO As Object
    Friend CHG7_ENTIDAD As Object
    Friend CHG7_AUTORIDAD As Object
    Friend CHG7_CREP_DNI As Object
    Friend CHG7_CREP_NOMBRE As Object
    Friend CHG7_REG_PUBLICA As Object
    Friend CHG7_OBSERVACION As Object
    Friend CHG7_DESC_ULT_MODI_EXPE As Object
    Friend CHG7_DETALLE_MODI_EXPE As Object
    Friend CHG7_HECHO_FACTICO As Object
    Friend CHG7_HECHO_DESCARGO As Object
    Friend CHG7_ID As Object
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
