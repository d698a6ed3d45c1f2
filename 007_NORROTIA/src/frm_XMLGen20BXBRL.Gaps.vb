' Members that the pieces of frm_XMLGen20BXBRL use and no piece declares, written from their callers.
Partial Class frm_XMLGen20BXBRL
    Friend Sub Store_value(ParamArray args() As Object)
    End Sub
    Friend Sub Store_Option(ParamArray args() As Object)
    End Sub
    Friend Function CvNum(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend strfinyear As Object
    Friend Function CvStr(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function fnRevConvertAliasNameTo_IsinSeries(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function fnRevConvertNameTo_ISIN(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function Without_Minus_With_ParanationSymbol(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub storecombo(ParamArray args() As Object)
    End Sub
    Friend Sub storecombo_CP(ParamArray args() As Object)
    End Sub
    Friend Sub ThisFormSettings(ParamArray args() As Object)
    End Sub
    Friend Sub Fill_Designation(ParamArray args() As Object)
    End Sub
    Friend Sub btn_tag_Click(ParamArray args() As Object)
    End Sub
End Class
