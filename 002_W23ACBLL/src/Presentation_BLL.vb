Imports System
Imports System.Collections
Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC
Imports System.Net.Sockets
Imports BrasatiaException.BrasatiaException

''' <summary>
''' Queues presentation rows, sends them as presentation or calculation inserts for a taxonomy type,
''' and reads presentation, AOC4 and PDF data sets from the remote data service. Callers fill
''' Data_Presentation and call AddPresentation for each row. They then call Insert or
''' InsertCalculation, and both send the same list. Every remote call uses a new GetRemotClassObject
''' and is repeated while the shared Result field holds Retry after the connection dialog. Failed
''' reads return an empty DataSet and failed inserts return False.
''' </summary>
Public Class Presentation_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Shared by all methods and set by the dialogs, or to None after a non-connection error; a
    ''' successful call leaves the loop, and each loop continues only while it equals Retry.
    ''' </summary>
    Dim Result As DialogResult
    ''' <summary>
    ''' Row being built by the caller; AddPresentation queues it and replaces it with a new
    ''' instance, so later edits through this field do not reach the queued row.
    ''' </summary>
    Public Data_Presentation As W23ACEntity.Presentation
    ''' <summary>
    ''' Sent whole by both Insert and InsertCalculation; neither removes entries, so calling both
    ''' sends the same rows twice, once to each service method, and a later Add adds to what was
    ''' already sent.
    ''' </summary>
    Dim Data_PresentationList As ArrayList = New arraylist()
    Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject
    Dim WEx As BrasatiaException.BrasatiaException

#Region "Insert & Update Section"

    ''' <summary>
    ''' Creates the first empty row so callers can fill it before calling AddPresentation.
    ''' </summary>
    Sub New()
        MyBase.New()
        Data_Presentation = New W23ACEntity.Presentation
    End Sub
    Sub AddPresentation()
        Dim int_ResultAdd As Integer
        int_ResultAdd = Data_PresentationList.Add(Data_Presentation)
        Data_Presentation = New W23ACEntity.Presentation
    End Sub

    ''' <summary>
    ''' Overload chosen when the first argument is a String: it reads presentation data by taxonomy
    ''' type and company. A call with an Int32 first argument goes to the Fyear overload instead.
    ''' </summary>
    Public Function GetdataPresentation(ByVal Taxonomytype As String, ByVal Compid As Int32) As DataSet
        GetdataPresentation = New DataSet
        Do
            Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                GetdataPresentation = objDALC_GetProductDetails.Presentation_GetdataPresentation(Taxonomytype, Compid)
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
                ShowMessageError(ex, constMessageSearchFailed)
                Result = DialogResult.None
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            End Try
        Loop While Result = DialogResult.Retry
    End Function

    ''' <summary>
    ''' Sends all queued rows with Taxonomytype and Compid. A Retry answer from the connection
    ''' dialog resends the whole list through a new proxy. It returns False if the attempt that ends
    ''' the loop threw.
    ''' </summary>
    Public Function Insert(ByVal Taxonomytype As String, ByVal Compid As Int32, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                Insert = objDALC_GetProductDetails.Presentation_Insert(Taxonomytype, Data_PresentationList, Compid, webexception)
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
                ShowMessageError(ex, constMessageInsertFailed)
                Result = DialogResult.None
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
                objDALC_GetProductDetails = Nothing
            End Try
        Loop While Result = DialogResult.Retry

    End Function


    ''' <summary>
    ''' Uses the same list and arguments as Insert but calls Calculation_Insert, so rows queued for
    ''' a presentation insert are also the ones sent here.
    ''' </summary>
    Public Function InsertCalculation(ByVal Taxonomytype As String, ByVal Compid As Int32, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                InsertCalculation = objDALC_GetProductDetails.Calculation_Insert(Taxonomytype, Data_PresentationList, Compid, webexception)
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
                ShowMessageError(ex, constMessageInsertFailed)
                Result = DialogResult.None
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
                objDALC_GetProductDetails = Nothing
            End Try
        Loop While Result = DialogResult.Retry

    End Function

#End Region

#Region "Select Section"

    ''' <summary>
    ''' Fyear overload of GetdataPresentation, selected by an Int32 first argument; it returns the
    ''' empty DataSet if no attempt succeeds.
    ''' </summary>
    Public Function GetdataPresentation(ByVal Fyear As Int32, ByVal Compid As Int32) As DataSet
        GetdataPresentation = New DataSet
        Do
            Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                GetdataPresentation = objDALC_GetProductDetails.Presentation_GetdataPresentation(Fyear, Compid)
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
                ShowMessageError(ex, constMessageSearchFailed)
                Result = DialogResult.None
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            End Try
        Loop While Result = DialogResult.Retry
    End Function

#End Region

#Region "Get Data Presentation AOC4"
    ''' <summary>
    ''' Reads AOC4 presentation structure for a year through
    ''' XmlStructureMas_DALCGetdataPresentation, with the same retry and exit handling as the other
    ''' reads.
    ''' </summary>
    Public Function GetdataPresentationAOC4(ByVal Fyear As Int32, ByVal Compid As Int32) As DataSet
        GetdataPresentationAOC4 = New DataSet
        Do
            Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                GetdataPresentationAOC4 = objDALC_GetProductDetails.XmlStructureMas_DALCGetdataPresentation(Fyear)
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
                ShowMessageError(ex, constMessageSearchFailed)
                Result = DialogResult.None
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            End Try
        Loop While Result = DialogResult.Retry
    End Function
#End Region

#Region "GetDataProducts"

    ''' <summary>
    ''' Picks the service method by Fyear. For 2016 or later, for example 2020, it calls
    ''' Presentation_GetdataPDFGeneration with BSType, the literal 2016 and Compid. For an earlier
    ''' year, for example 2015, it calls XmlStructureMas_DALC_GetdataPDFGeneration with BSType and
    ''' the literal 2018.
    ''' </summary>
    Public Function GetdataPDFGeneration(ByVal BSType As String, ByVal Fyear As Int32, ByVal Compid As Integer) As DataSet
        GetdataPDFGeneration = New DataSet
        ' The test is inclusive, so Fyear 2016 takes this branch.
        If Fyear >= 2016 Then
            Do
                Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
                Try
                    objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                    GetdataPDFGeneration = objDALC_GetProductDetails.Presentation_GetdataPDFGeneration(BSType, 2016, Compid)
                    Exit Do
                Catch ex As SocketException
                    ' OK followed by Yes sets Result to Cancel and ends the loop; after a failed
                    ' first attempt that returns the empty DataSet created above.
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
                    ShowMessageError(ex, constMessageSearchFailed)
                    Result = DialogResult.None
                Finally
                    If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
                End Try
            Loop While Result = DialogResult.Retry

        Else
            ' Same retry loop as the first branch, run against the other service method.
            Do
                Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
                Try
                    objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                    GetdataPDFGeneration = objDALC_GetProductDetails.XmlStructureMas_DALC_GetdataPDFGeneration(BSType, 2018)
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
                    ShowMessageError(ex, constMessageSearchFailed)
                    Result = DialogResult.None
                Finally
                    If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
                End Try
            Loop While Result = DialogResult.Retry
        End If

    End Function

#End Region

#Region "Get Data PresentationBS AOC4"
    ''' <summary>
    ''' Takes no arguments; it reads the AOC4 PDF data set and returns an empty DataSet if every
    ''' attempt fails.
    ''' </summary>
    Public Function GetdataPDFGenerationAOC4() As DataSet
        GetdataPDFGenerationAOC4 = New DataSet
        Do
            Dim objDALC_GetProductDetails As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDALC_GetProductDetails = New W23ACDALC.GetRemotClassObject
                GetdataPDFGenerationAOC4 = objDALC_GetProductDetails.XmlStructureMas_DALCGetdataPDFGenerationAOC4()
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
                ShowMessageError(ex, constMessageSearchFailed)
                Result = DialogResult.None
            Finally
                If objDALC_GetProductDetails IsNot Nothing Then objDALC_GetProductDetails.Dispose()
            End Try
        Loop While Result = DialogResult.Retry
    End Function
#End Region

End Class
