Imports System
Imports System.Collections
Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC
Imports System.Net.Sockets
Imports BrasatiaException.BrasatiaException

''' <summary>
''' Queues product-group, product, audit and compliance-quantity entities in memory, sends each
''' queue to the remote data service in one call, and reads related data sets by company and
''' financial year. Callers fill a public Data_ field, call the matching Add method to append it to
''' its private list, and then call the matching insert method. That method passes the whole list to
''' a new GetRemotClassObject. A SocketException in any remote call leads to the inherited
''' connection and exit dialogs, and any other exception leads to an error message. The read methods
''' and InsertProducts repeat the call while the shared Result field holds Retry.
''' </summary>
Public Class ProductGroupDetails_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Last dialog answer, shared by every method of the object; each Do loop repeats only while it
    ''' equals Retry, and a successful remote call leaves it as it was.
    ''' </summary>
    Dim Result As DialogResult

    ''' <summary>
    ''' Entities the caller fills before calling the matching Add method; each is replaced by a new
    ''' empty instance once queued, so a reference the caller kept no longer points at the current
    ''' field.
    ''' </summary>
    Public Data_ProductGroupDetails As W23ACEntity.ProductGroupDetails
    Public Data_Products As W23ACEntity.Products
    Public Data_ProductGroupdetailAudit As W23ACEntity.ProductGroupdetailAudit
    Public Data_ComplianceQnttyInfo As W23ACEntity.ComplianceQnttyInfo
    ''' <summary>
    ''' Private queues that the insert methods send whole; the Add methods only append, and no
    ''' insert method empties its list after sending, so a second insert on the same object resends
    ''' the earlier rows as well.
    ''' </summary>
    Dim Data_ProductGroupDetailsList As ArrayList = New arraylist()
    Dim Data_ProductList As ArrayList = New arraylist()
    Dim Data_ProductGroupdetailAuditList As ArrayList = New arraylist()
    Dim Data_ComplianceQnttyInfoList As ArrayList = New arraylist()

    ''' <summary>
    ''' Proxy used by the insert and delete methods, which create, dispose and clear it on each
    ''' call; the read methods declare a local of the same name instead.
    ''' </summary>
    Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject
    Dim WEx As BrasatiaException.BrasatiaException

#Region "Insert & Update Section"

    ''' <summary>
    ''' Starts each public entity empty so that callers can set its fields before the first Add
    ''' call.
    ''' </summary>
    Sub New()
        MyBase.New()

        Data_ProductGroupDetails = New W23ACEntity.ProductGroupDetails
        Data_Products = New W23ACEntity.Products
        Data_ProductGroupdetailAudit = New W23ACEntity.ProductGroupdetailAudit
        Data_ComplianceQnttyInfo = New W23ACEntity.ComplianceQnttyInfo
    End Sub
    ''' <summary>
    ''' Appends the current ProductGroupDetails and swaps in a new one, so later edits made through
    ''' Data_ProductGroupDetails do not change the queued object.
    ''' </summary>
    Sub AddProductGroupDetails()
        Dim int_ResultAdd As Integer
        int_ResultAdd = Data_ProductGroupDetailsList.Add(Data_ProductGroupDetails)
        Data_ProductGroupDetails = New W23ACEntity.ProductGroupDetails
    End Sub

    Sub AddProductGroupdetailAudit()
        Dim int_ResultAdd As Integer
        int_ResultAdd = Data_ProductGroupdetailAuditList.Add(Data_ProductGroupdetailAudit)
        Data_ProductGroupdetailAudit = New W23ACEntity.ProductGroupdetailAudit
    End Sub

    ''' <summary>
    ''' Same queue-then-replace pattern, feeding Data_ProductList to InsertProducts.
    ''' </summary>
    Sub AddProducts()
        Data_ProductList.Add(Data_Products)
        Data_Products = New W23ACEntity.Products
    End Sub

    ''' <summary>
    ''' Feeds Data_ComplianceQnttyInfoList to InsertComplainceQtInfo in the same way.
    ''' </summary>
    Sub AddCompliance()
        Data_ComplianceQnttyInfoList.Add(Data_ComplianceQnttyInfo)
        Data_ComplianceQnttyInfo = New W23ACEntity.ComplianceQnttyInfo
    End Sub

    ''' <summary>
    ''' Sends every queued ProductGroupDetails for Compid in one call and returns the service
    ''' result, with webexception passed by reference into that call. If an exception is caught the
    ''' result stays False. There is no loop, so a Retry answer only leaves Result set to Retry.
    ''' </summary>
    Public Function Insert(ByVal Compid As Int32, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Try
            objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
            Insert = objDALC_GetProductDetails.ProductGroupDetails_Insert(Data_ProductGroupDetailsList, webexception, Compid)
        Catch ex As SocketException
            ' If the connection dialog answers OK, an exit dialog follows: Yes sets Result to
            ' Cancel and returns, and any other answer calls ExitApplication.
            Result = ShowMessageSrvConn()
            If Result = DialogResult.OK Then
                Result = ShowMessageExit()
                If Result = DialogResult.Yes Then
                    Result = DialogResult.Cancel
                Else
                    ExitApplication()
                End If
            End If

        Catch ex As Exception
            ShowMessageError(ex, constMessageInsertFailed)
        Finally
            If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            objDALC_GetProductDetails = Nothing
        End Try
    End Function

#End Region

#Region "Select Section"

    ''' <summary>
    ''' Returns the service's data set for Compid, or the empty DataSet created first if no attempt
    ''' succeeds.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer) As DataSet
        GetData = New DataSet
        ' Trace: the first attempt throws a SocketException and the dialog returns Retry, so the
        ' loop runs again with a new proxy. If it had returned OK and then Yes, Result would
        ' become Cancel and the empty DataSet would be returned.
        Do
            Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
            Try
                ' This local hides the field of the same name, so the field is not touched here.
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                GetData = objDALC_GetProductDetails.ProductGroupDetails_GetData(Compid)
                Exit Do
            Catch ex As SocketException
                Result = ShowMessageSrvConn()
                If Result = DialogResult.OK Then
                    Result = ShowMessageExit()
                    If Result = DialogResult.Yes Then
                        Result = DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Result = ShowMessageError(ex, constMessageSearchFailed)
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            End Try
        Loop While Result = DialogResult.Retry
    End Function

#End Region

#Region "Delete Section"
    ''' <summary>
    ''' Deletes row Id for CompId in a single attempt and returns False when an exception is caught.
    ''' </summary>
    Public Function Delete(ByVal Id As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException, ByVal CompId As Int32) As Boolean
        Try
            objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
            Delete = objDALC_GetProductDetails.ProductGroupDetails_Delete(Id, Webexeption, CompId)
        Catch ex As SocketException
            Result = ShowMessageSrvConn()
            If Result = DialogResult.OK Then
                Result = ShowMessageExit()
                If Result = DialogResult.Yes Then
                    Result = DialogResult.Cancel
                Else
                    ExitApplication()
                End If
            End If

        Catch ex As Exception
            ' The error dialog's answer is stored in Result.
            Result = ShowMessageError(ex, constMessageDeleteFailed)
        Finally
            If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            objDALC_GetProductDetails = Nothing
        End Try
    End Function

#End Region

#Region "InsertWithProducts"

    ''' <summary>
    ''' Sends the queued products for CompId and returns the service's Integer result, or 0 if the
    ''' attempt that ends the loop threw.
    ''' </summary>
    Public Function InsertProducts(ByRef webexception As BrasatiaException.BrasatiaException,
                                   ByVal CompId As Int32) As Integer
        Do
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                InsertProducts = objDALC_GetProductDetails.ProductGroupDetails_InsertProducts(Data_ProductList,
                                                                                              webexception, CompId)
                Exit Do

            Catch ex As SocketException
                ' Only the connection dialog is shown here, with no exit prompt; a Retry answer
                ' resends the whole Data_ProductList.
                Result = ShowMessageSrvConn()

            Catch ex As Exception
                Result = ShowMessageError(ex, constMessageInsertFailed)
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
                objDALC_GetProductDetails = Nothing
            End Try
        Loop While Result = DialogResult.Retry
    End Function

#End Region

#Region "GetDataProducts"

    ''' <summary>
    ''' Reads group details together with products for Compid, retrying in the same way as GetData.
    ''' </summary>
    Public Function GetDatawithProducts(ByVal Compid As Integer) As DataSet
        GetDatawithProducts = New DataSet
        Do
            Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                GetDatawithProducts = objDALC_GetProductDetails.ProductGroupDetails_GetDatawithProducts(Compid)
                Exit Do
            Catch ex As SocketException
                Result = ShowMessageSrvConn()
                If Result = DialogResult.OK Then
                    Result = ShowMessageExit()
                    If Result = DialogResult.Yes Then
                        Result = DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Result = ShowMessageError(ex, constMessageSearchFailed)
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            End Try
        Loop While Result = DialogResult.Retry
    End Function

#End Region

#Region "GoupData"

    ''' <summary>
    ''' Sends the queued audit entries for Compid in a single attempt and returns False if an
    ''' exception is caught; the error dialog's answer is kept in Result.
    ''' </summary>
    Public Function InsertProductGroupdetailAudit(ByVal Compid As Int32,
                                                  ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Try
            objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
            InsertProductGroupdetailAudit = objDALC_GetProductDetails.ProductGroupDetails_InsertProductGroupdetailAudit(Data_ProductGroupdetailAuditList,
            webexception, Compid)
        Catch ex As SocketException
            Result = ShowMessageSrvConn()
            If Result = DialogResult.OK Then
                Result = ShowMessageExit()
                If Result = DialogResult.Yes Then
                    Result = DialogResult.Cancel
                Else
                    ExitApplication()
                End If
            End If

        Catch ex As Exception
            Result = ShowMessageError(ex, constMessageInsertFailed)
        Finally
            If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            objDALC_GetProductDetails = Nothing
        End Try

    End Function

#End Region

#Region "GetProductGroupdetailAudit"
    ''' <summary>
    ''' Reads audit data for one financial year and one company, and repeats while Result is Retry.
    ''' </summary>
    Public Function GetProductGroupdetailAuditdata(ByVal Fyear As Int32, ByVal CompId As Int32) As DataSet
        GetProductGroupdetailAuditdata = New DataSet
        Do
            Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                GetProductGroupdetailAuditdata = objDALC_GetProductDetails.ProductGroupDetails_GetProductGroupdetailAuditdata(Fyear, CompId)
                Exit Do
            Catch ex As SocketException
                Result = ShowMessageSrvConn()
                If Result = DialogResult.OK Then
                    Result = ShowMessageExit()
                    If Result = DialogResult.Yes Then
                        Result = DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Result = ShowMessageError(ex, constMessageSearchFailed)
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            End Try
        Loop While Result = DialogResult.Retry

    End Function

#End Region

#Region "Delete Products"
    ''' <summary>
    ''' Deletes product Pro_ID for CompId in one attempt and returns 0 if an exception is caught;
    ''' here the exception argument comes first, whereas in Delete it comes second.
    ''' </summary>
    Public Function DeleteProducts(ByRef Webex As BrasatiaException.BrasatiaException, ByVal Pro_ID As Integer, ByVal CompId As Int32) As Integer
        Try
            objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
            DeleteProducts = objDALC_GetProductDetails.ProductGroupDetails_DeleteProducts(Webex, Pro_ID, CompId)
        Catch ex As SocketException
            Result = ShowMessageSrvConn()
            If Result = DialogResult.OK Then
                Result = ShowMessageExit()
                If Result = DialogResult.Yes Then
                    Result = DialogResult.Cancel
                Else
                    ExitApplication()
                End If
            End If

        Catch ex As Exception
            ShowMessageError(ex, constMessageDeleteFailed)
        Finally
            If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            objDALC_GetProductDetails = Nothing
        End Try
    End Function

#End Region


#Region "Insert Complaince quantity Information Info"

    ''' <summary>
    ''' Sends the queued compliance quantities through CpmlQntty__Insert in one attempt and returns
    ''' False if an exception is caught.
    ''' </summary>
    Public Function InsertComplainceQtInfo(ByVal Compid As Int32,
                                           ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Try
            objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
            InsertComplainceQtInfo = objDALC_GetProductDetails.CpmlQntty__Insert(Data_ComplianceQnttyInfoList,
            webexception, Compid)
        Catch ex As SocketException
            Result = ShowMessageSrvConn()
            If Result = DialogResult.OK Then
                Result = ShowMessageExit()
                If Result = DialogResult.Yes Then
                    Result = DialogResult.Cancel
                Else
                    ExitApplication()
                End If
            End If

        Catch ex As Exception
            Result = ShowMessageError(ex, constMessageInsertFailed)
        Finally
            If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            objDALC_GetProductDetails = Nothing
        End Try

    End Function

#End Region

#Region "Get Complaince quantity Information Info"

    ''' <summary>
    ''' Reads compliance quantities for FYear and Compid, and returns the empty DataSet if every
    ''' attempt fails.
    ''' </summary>
    Public Function GetDataComplianceQuantInfo(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        GetDataComplianceQuantInfo = New DataSet
        Do
            Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                GetDataComplianceQuantInfo = objDALC_GetProductDetails.ProductGroupDetails_GetComplianceQuntInfo(FYear, Compid)
                Exit Do
            Catch ex As SocketException
                Result = ShowMessageSrvConn()
                If Result = DialogResult.OK Then
                    Result = ShowMessageExit()
                    If Result = DialogResult.Yes Then
                        Result = DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Result = ShowMessageError(ex, constMessageSearchFailed)
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            End Try
        Loop While Result = DialogResult.Retry
    End Function

#End Region

End Class
