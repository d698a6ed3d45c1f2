' Members that the pieces of RegisterMBP_4 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class RegisterMBP_4
    Friend NotInheritable Class GridCol1
        Public Shared SalesReturns As Object
        Public Shared Sales As Object
        Public Shared Arrivals As Object
        Public Shared RakiLevel As Object
        Public Shared CloseS As Object
        Public Shared OpenS As Object
        Public Shared Purchases As Object
        Public Shared ReturnsS As Object
    End Class
    Friend d_OrReg As Object
    Friend d_Issue As Object
    Friend d_Trans As Object
    Friend cs_ErrorMsgTitle As Object
    Friend NotInheritable Class GridCol5
        Public Shared StockDate As Object
        Public Shared TxtQty As Object
    End Class
    Friend uaj As System.ComponentModel.Container
    Friend NotInheritable Class GridCol4
        Public Shared ExpiryDate As Object
    End Class
    Friend NotInheritable Class GridCol2
        Public Shared NameOfProduct As Object
        Public Shared QtySold As Object
    End Class
    Friend msg As Object
    Friend Function GetXMsg(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend txtexpend As Object
    Friend txtreceipt As Object
    Friend txtprojexpend As Object
    Friend txtprojgrntuse As Object
    ''' <summary>The company worked on, whose register is listed and saved.</summary>
    Friend ReadOnly Property P_User_info As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Sub Load_Images(ParamArray args() As Object)
    End Sub
    ''' <summary>Lists the register rows Getdata fetched in the grids.</summary>
    Friend Sub Getdata_ActionReport()
        dtw = Ds
        LoadData4b()
    End Sub
    ' The caption of the register's messages.
    Friend P_Objsystem As Object = "MBP-4"
    Friend strSign1 As Object
    Friend strhSign As Object
    Friend strSign2 As Object
    Friend strNoSign As Object
    Friend strSign3 As Object
    Friend strNoSign3 As Object
    Friend txtpartcpant As Object
    Friend txtpartcpanteligible As Object
    Friend LoadId As Object
    Friend amtapp As Object
    Friend amtgrntrecdash As Object
    Friend amtprojend As Object
    Friend amtprojgrntuse As Object
    ''' <summary>Deletes from the register the rows listed last that are no longer in their grid (both grids).</summary>
    Friend Sub DeleteFromDB()
        If dtw Is Nothing Then Exit Sub
        For Each pair In {Tuple.Create("tbl_RegisterMBP_4", DgvDirconcerned), Tuple.Create("tbl_RegisterMBP_42", DataGridMBP_4ii)}
            If dtw.Tables(pair.Item1) Is Nothing Then Continue For
            Dim kept = pair.Item2.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CLng(If(r.Cells(0).Value, 0L))).ToList()
            Dim gone = dtw.Tables(pair.Item1).Rows.Cast(Of DataRow)().Select(Function(d) CLng(d("Id"))).Where(Function(id) Not kept.Contains(id)).ToList()
            If gone.Count > 0 Then RegisterMBP_4_BLL.DeleteIds(gone, P_User_info, pair.Item1)
        Next
    End Sub
    ''' <summary>Puts the grids' rows into the BLL the save inserts from.</summary>
    Friend Sub SaveimageDB()
        oBll = RegisterMBP_4_BLL
        UpdatedReason4b()
        UpdatedReasonMBP4ii()
    End Sub
    ''' <summary>The text of a message key (S*004: the save succeeded); another key is shown as it is.</summary>
    Friend Function GetXMLLanguageDescription(ByVal key As String) As String
        If key = "S*004" Then Return "The data is saved."
        Return key
    End Function
    ''' <summary>After the contracts, the second grid of the register is listed.</summary>
    Friend Sub LoadData4c()
        LoadData4ii()
    End Sub
    Friend d_OrReg_DataNo As Object
    Friend d_OrReg_DataTag As Object
    Friend d_Issue_DataNo As Object
    Friend d_Issue_DataTag As Object
    Friend d_Trans_DataNo As Object
    Friend d_Trans_DataTag As Object
    Friend d_No As Object
    Friend d_No_2 As Object
    Friend cs_NoFromDateErrMsg As Object
    Friend cs_NoToDateErrMsg As Object
    Friend cs_DatePeriodErrMsg As Object
    Friend Function Check_ValidateMBP3(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub CloseForm()
        Me.Close()
    End Sub
    Friend Sub FindData(ParamArray args() As Object)
    End Sub
    Friend cs_ConfirmDel As Object
    Friend d_Pk As Object
    Friend NotInheritable Class UserCookieCS
        Public Shared SubScrId As Object
    End Class
    Friend Sub SearchData(ParamArray args() As Object)
    End Sub
    Friend Sub MoveDown(ParamArray args() As Object)
    End Sub
    Friend CS_delCompleteSuccess As Object
    Friend cs_delcomplete As Object
    Friend cs_confirmAddRowEnd As Object
    Friend cs_confirmAddRow As Object
    Friend Function UtiString(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Listindex As Object
    Friend Function ElementAt(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend slno As Object
    Friend Sub ucw(ParamArray args() As Object)
    End Sub
    Friend Sub uda(ParamArray args() As Object)
    End Sub
    Friend ReportTitle As Object
    Friend WindowPosition As Object
    Friend CheckExp As Object
    Friend CheckReceipt As Object
    Friend CheckProjectProvison As Object
    Friend CheckProjectUsed As Object
    Friend CheckParticpant As Object
End Class

Partial Class RegisterMBP_4
    ' Run on the UI thread by the load worker (BackgroundWorker1): loads the register.
    Private Sub ucv()
        Load_All()
    End Sub
End Class
