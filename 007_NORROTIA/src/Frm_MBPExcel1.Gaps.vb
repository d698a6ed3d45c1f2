' Members that the pieces of Frm_MBPExcel1 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Frm_MBPExcel1
    ' The sheet's columns: the Letter_X_vert ones at their letter, the others in the order the rows are
    ' written (serial in B, the record id in W); tu names the table and the tbl_RegisterMBP columns the
    ' data layer returns.
    Friend NotInheritable Class arb
        ''' <summary>
        ''' The If guard returns Nothing when no argument is passed, instead of reading args(0),
        ''' which would throw IndexOutOfRangeException on an empty ParamArray.
        ''' </summary>
        Public Shared Function CheckNull(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function ShowForm(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared buy As Object
        Public Shared Function ToName(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared h1 As Object
        Public Shared rt1 As Object
        Public Shared sb_ As Object
        Public Shared Function IsValidDate(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        ''' <summary>
        ''' The result keeps the argument's own type: a string "12" comes back as the string "12",
        ''' not as a number.
        ''' </summary>
        Public Shared Function toNumeric(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Letter_A_vert As Object = "A"
    Friend msgBoxCaption As Object
    Friend NotInheritable Class tu
        ''' <summary>
        ''' Every Col_ value must match a column name of this table; reading a DataRow by a name the
        ''' table lacks throws ArgumentException.
        ''' </summary>
        Public Shared Tbl_Name_mpExcel As Object = "data"
        Public Shared Col_Nature_Tras As Object = "Nature_Tras"
        Public Shared Col_Date_Mur As Object = "Date_Mur"
        Public Shared Col_Person_Name As Object = "Person_Name"
        Public Shared Col_Person_add As Object = "Person_Add"
        Public Shared Col_amount As Object = "Amount"
        Public Shared Col_Period As Object = "Period"
        Public Shared Col_Porpose_Loan As Object = "Porpose_Loan"
        Public Shared Col_Premium_Loan As Object = "Premium_Loan"
        Public Shared Col_date_Passing As Object = "date_Passing"
        Public Shared Col_Date_Selling As Object = "Date_Selling"
        Public Shared Col_Rate As Object = "Rate"
        ''' <summary>
        ''' The two N flag columns are told apart only by their suffix: Col_FlagN reads FlagN1 and
        ''' Col_Rubrics reads FlagN2.
        ''' </summary>
        Public Shared Col_FlagN As Object = "FlagN1"
        Public Shared Col_FlagC As Object = "FlagC1"
        Public Shared Col_Number_Sec As Object = "Number_Sec"
        Public Shared Col_Nominal_Value As Object = "Nominal_Value"
        Public Shared Col_Paid As Object = "Paid"
        Public Shared Col_cost As Object = "cost"
        Public Shared Col_Rubrics As Object = "FlagN2"
        Public Shared Col_Selling_price As Object = "Selling_price"
        Public Shared Col_Remark As Object = "Remark"
        Public Shared Col_Sing As Object = "Sing"
        ''' <summary>
        ''' Col_Letter reads the Id column, the record id that goes to column W (C1Z).
        ''' </summary>
        Public Shared Col_Letter As Object = "Id"
    End Class
    ''' <summary>
    ''' The Letter_X_vert fields and the short-named ones hold single column letters; checked one by
    ''' one, each letter from A to W belongs to exactly one field, so a cell address is the letter
    ''' joined to a row number, for example "W" &amp; 5 gives W5.
    ''' </summary>
    Friend ColN As Object = "E"
    Friend collf As Object = "D"
    Friend f1r As Object = "Q"
    Friend ColDatePassing As Object = "O"
    Friend C1p As Object = "S"
    Friend d1m As Object = "M"
    Friend cole As Object = "C"
    Friend msgBox_Number As Object
    ''' <summary>
    ''' A custom .NET format: two-digit day, two-digit month, four-digit year; the "/" is replaced
    ''' by the current culture's date separator when formatting.
    ''' </summary>
    Friend CellDateFormat As Object = "dd/MM/yyyy"
    ''' <summary>
    ''' A leading apostrophe makes Excel keep the entry as text, so a value such as "007" keeps its
    ''' leading zeros.
    ''' </summary>
    Friend CellTextPrefix As Object = "'"
    Friend msgBoxdate As Object
    Friend Letter_I_vert As Object = "I"
    Friend Letter_K_vert As Object = "K"
    Friend Letter_P_vert As Object = "P"
    Friend PMo As Object = "G"
    Friend f1u As Object = "R"
    ' The company worked on, whose register is listed.
    Friend ReadOnly Property dg_LocalName As Integer
        Get
            ' gCompanyID is read again on every access, so a change of company shows at once in
            ' the next listing.
            Return gCompanyID
        End Get
    End Property
    ''' <summary>
    ''' It stays Nothing until it is assigned; VB's &amp; operator treats Nothing as empty text, so
    ''' a name joined with it is left unchanged.
    ''' </summary>
    Friend ExcelFileExtension As Object
    Friend C1Z As Object = "W"
    Friend msgBox_refresh As Object
    Friend Letter_H_vert As Object = "H"
    Friend Letter_N_vert As Object = "N"
    Friend C1S As Object = "T"
    Friend C1V As Object = "U"
    Friend C1Y As Object = "V"
    Friend d1g As Object = "F"
    Friend f1e As Object = "J"
    Friend f1k As Object = "L"
    Friend msgBox_DeleteSuccessfully As Object
    Friend msgBox_SaveSuccessfully As Object
    Friend FileHelpers_ExcelStorageType As Object
    Friend ColM As Object = "B"
    Friend LockedCell1 As Object
    Friend LockedCell2 As Object
    Friend LockedCell3 As Object
    Friend LockedCell4 As Object
    Friend LockedCell5 As Object
    Friend LockedCell6 As Object
    Friend DocTabTitle As Object
    Friend msgBox_NoDate As Object
    Friend msgBox_EndDate As Object
    Friend msgBox_Error_Data_To_2 As Object
    Friend msgBox_WannaDelete As Object
    Friend msgBox_SelectText As Object
    Friend msgBox_Empty_Name As Object
    Friend msgBox_DatePassingEmpty As Object
    Friend msgBox_dateISEmpty As Object
    Friend msgBox_FlagDateEmpty As Object
    Friend ValueTypeDate As Object
    Friend msgBox_Error_Data_To As Object
    Friend msgBox_Error_Data_To_3 As Object
    Friend msgBox_Error_Data_To_1 As Object
    Friend msgBox_Error_Data_To_4 As Object
    Friend msgBox_Error_Data_To_5 As Object
End Class
