Imports W23ACBLL.bll_UtilFunction
''' <summary>
''' Keeps two separate queues, one of ProductQuantitativeInfo entities and one of ReconIndirectTax
''' entities. Each queue is filled by its own Add method and sent whole, with a company id, to its
''' own remote insert. Two read methods return DataSets from the remote layer. Every remote call
''' shares one retry loop pattern driven by the stored DialogResult.
''' </summary>
Public Class ProductQuantitativeInfo_BLL
    Inherits W23ACBLL.bll_UtilFunction

    ''' <summary>
    ''' The last connection dialog answer, shared by all four remote methods of this instance and
    ''' kept between calls.
    ''' </summary>
    Private DialogResult As System.Windows.Forms.DialogResult

    '**************************************************************Product Quantitative Info************************************************************************
    Public Data_ProductQuantitativeInfo As New W23ACEntity.ProductQuantitativeInfo
    ''' <summary>
    ''' AddProductQuantitativeInfo fills this list and Insert sends it. Nothing in this class clears
    ''' it, so a second Insert sends the earlier items again.
    ''' </summary>
    Private ArrListProductQuantitativeInfo As New ArrayList
    ''' <summary>
    ''' AddIndirectTaxReconciliation fills this list and only Insert_IndirectTaxReconciliation sends
    ''' it. It is never mixed with the quantitative info list.
    ''' </summary>
    Private ArrListIndirectTax As New ArrayList

    '***************************************************************Reconcillation Of Indirect Tax************************************************************************
    Public Data_IndirectTaxReconciliation As New W23ACEntity.ReconIndirectTax
    Private objGetRemotClassObject As W23ACDALC.GetRemotClassObject
    Private ObjBrasatiaException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Queues the current reconciliation entity and swaps in a new one, so later edits to
    ''' Data_IndirectTaxReconciliation leave the queued item unchanged.
    ''' </summary>
    Public Sub AddIndirectTaxReconciliation()
        Me.ArrListIndirectTax.Add(Me.Data_IndirectTaxReconciliation)
        Me.Data_IndirectTaxReconciliation = New W23ACEntity.ReconIndirectTax
    End Sub

    '**************************************************************Product Quantitative Info****************************************************************************
    Public Sub AddProductQuantitativeInfo()
        ' ArrayList.Add returns the new item's position, for example 0 for the first entity. That
        ' value stays in this local only.
        Dim Index As Integer
        Index = ArrListProductQuantitativeInfo.Add(Me.Data_ProductQuantitativeInfo)
        Me.Data_ProductQuantitativeInfo = New W23ACEntity.ProductQuantitativeInfo

    End Sub
    'Insert Data In Product Quantitative Info
    Public Function Insert(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Sends the whole quantitative info queue with Compid and returns the remote result. It
        ' returns False when an error is caught and the loop ends. An empty queue is passed on as
        ' is, since nothing here checks it.
        Do
            Try
                Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                Insert = Me.objGetRemotClassObject.ProductQuantitativeInfo_DALC_Insert(Me.ArrListProductQuantitativeInfo, webexception, Compid)
                Exit Do
            Catch obj As System.Net.Sockets.SocketException
                ' Only a Retry answer repeats the call. Yes goes on to the exit prompt, where No
                ' ends the loop and any other answer exits the application.
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is stored locally and never read; the shared field
                ' is set to None so the loop ends.
                ShowMessageError(ex, cCannotInsert)
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    'Get All Data Of Product Quantitative Info
    Public Function GetData(ByVal FYear As Integer, ByVal ProductId As Integer, ByVal Compid As Integer) As DataSet
        ' Starts as an empty DataSet, so the caller gets an empty set rather than Nothing when no
        ' attempt succeeds.
        Dim result As New DataSet
        Do
            Dim obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                ' A new remote object is created for each attempt and disposed when the
                ' attempt ends.
                obj = New W23ACDALC.GetRemotClassObject
                result = obj.ProductQuantitativeInfo_DALC_GetData(FYear, ProductId, Compid)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cCannotGetData)
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If obj IsNot Nothing Then obj.Dispose()
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
        Return result
    End Function
    '**************************************************************Reconcillation Of Indirect Tax***********************************************************************
    Public Function Insert_IndirectTaxReconciliation(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Sends the reconciliation queue with Compid. It returns the remote result, or False when
        ' an error is caught and the loop ends.
        Do
            Try
                Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                Insert_IndirectTaxReconciliation = Me.objGetRemotClassObject.IndirectTaxReconciliation_DALC_Insert_IndirectTaxReconciliation(Me.ArrListIndirectTax, webexception, Compid)
                Exit Do
            Catch obj As System.Net.Sockets.SocketException
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error While Inserting Reconcillation Of Indirect Tax")
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function
    'Get All Data Of Reconcillation Of Indirect Tax
    Public Function GetData_IndirectTaxReconciliation(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        ' Stays an empty DataSet if every attempt fails, so callers can read its tables without a
        ' Nothing check.
        Dim result As New DataSet
        Do
            Dim obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                obj = New W23ACDALC.GetRemotClassObject
                result = obj.IndirectTaxReconciliation_DALC_GetData_IndirectTaxReconciliation(FYear, Compid)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Reports the error and sets the shared DialogResult to None, so the loop ends.
                ShowMessageError(ex, "Error While Fetching Reconcillation Of Indirect Tax")
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If obj IsNot Nothing Then obj.Dispose()
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
        Return result
    End Function


End Class
