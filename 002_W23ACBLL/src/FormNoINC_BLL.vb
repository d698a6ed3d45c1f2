Imports W23ACDALC
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports W23ACEntity
Imports BrasatiaException
''' <summary>
''' Holds one filing's entries in memory and forwards them to GetRemotClassObject. Every remote
''' method here follows the same pattern: create a remote object, make one call, dispose it, and on
''' a SocketException ask the user whether to retry. A caller may therefore stay blocked on dialogs
''' until the server answers or the user gives up.
''' </summary>
Public Class FormNoINC_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Last dialog answer, shared by every retry loop in the class and kept between calls. Each
    ''' loop repeats only while this field equals Retry. Every method clears it at the start of
    ''' each attempt, so only a Retry answered during that attempt repeats the call.
    ''' </summary>
    Dim msgResult As DialogResult
    ''' <summary>
    ''' The public Data_ fields are edit buffers. The form fills one, then calls the matching Add
    ''' method, which stores that very instance in a list and puts a new empty one here. Later edits
    ''' to the field therefore never change an entry that is already queued.
    ''' </summary>
    Public Data_MasterINC As FormINCMaster
    Public Data_FormINC As FormNoINC27
    Public Data_FormINCArticals As FormINc27Articals
    Public Data_FormDir As FormINC29_dir
    ''' <summary>
    ''' Queues of entries, appended to only by the Add methods and sent whole by the Insert and
    ''' Update calls. Nothing in this class empties them, so a second save in the same instance
    ''' sends the earlier entries again.
    ''' </summary>
    Dim masterIncList As ArrayList
    Dim formIncList As ArrayList
    Dim articalsList As ArrayList
    Dim directorList As ArrayList
    ''' <summary>
    ''' Field used by Insert, InsertAdddir, InsertAdddetails, Insert29 and Deleteadddetails. The
    ''' other methods create a local object instead, so this field only refers to the object that
    ''' one of those five created last.
    ''' </summary>
    Dim remoteObject As GetRemotClassObject
    Dim brasatiaError As BrasatiaException.BrasatiaException
    Public Data_Nomination As Tbl_patiSubscriber
    Dim otherList As ArrayList
    ''' <summary>
    ''' Takes entries of several types in call order: register office addresses, authorised person
    ''' addresses and nominations all land here. Insertsub and Updatesub both send the list exactly
    ''' as it stands.
    ''' </summary>
    Dim subscriberList As ArrayList
    Public Data_AddressReg As Address
    Public Data_AuthPrsnAdd As Address
    Public Data_SuboffAdd As SubscriberoffAddress
    Public Data_SubscriberAddress As SubscriberAddress
    Public Data_durPsntAdd As Tbl_durPsntAdd
    Dim presentAddressList As ArrayList
    Public Data_dirothInforMation As Tbl_dirothInforMation
    Dim directorInfoList As ArrayList
    ''' <summary>
    ''' Creates every buffer and list up front, so the Add methods and the remote calls never
    ''' receive Nothing in place of them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Data_FormDir = New FormINC29_dir
        Data_MasterINC = New FormINCMaster
        Data_FormINC = New FormNoINC27
        Data_FormINCArticals = New FormINc27Articals
        masterIncList = New ArrayList
        formIncList = New ArrayList
        articalsList = New ArrayList
        directorList = New ArrayList
        otherList = New ArrayList
        subscriberList = New ArrayList
        Data_Nomination = New Tbl_patiSubscriber
        Data_AddressReg = New Address
        Data_AuthPrsnAdd = New Address
        Data_SuboffAdd = New SubscriberoffAddress
        Data_SubscriberAddress = New SubscriberAddress
        Data_durPsntAdd = New Tbl_durPsntAdd
        presentAddressList = New ArrayList
        Data_dirothInforMation = New Tbl_dirothInforMation
        directorInfoList = New ArrayList

    End Sub
    ''' <summary>
    ''' Queues the current director information entry for InsertAdddetails and starts a fresh
    ''' buffer. The index returned by ArrayList.Add is kept in a local but not otherwise read.
    ''' </summary>
    Public Sub AdddirothInforMation()
        Dim ldirInfo As Integer = directorInfoList.Add(Data_dirothInforMation)
        Data_dirothInforMation = New Tbl_dirothInforMation
    End Sub
    ''' <summary>
    ''' Queues the current master entry in masterIncList and replaces the buffer with a new
    ''' FormINCMaster.
    ''' </summary>
    Public Sub AddMasterINC()
        Dim lsinc As Integer = masterIncList.Add(Data_MasterINC)
        Data_MasterINC = New FormINCMaster
    End Sub
    ''' <summary>
    ''' Queues the director entry for Insert29, which sends directorList together with the form and
    ''' articles lists in one call.
    ''' </summary>
    Public Sub AddMasterdir()
        Dim lsinc As Integer = directorList.Add(Data_FormDir)
        Data_FormDir = New FormINC29_dir
    End Sub
    ''' <summary>
    ''' Appends two items per call: the registered office Address first, then the
    ''' SubscriberoffAddress. For example, two calls on an empty list place Address,
    ''' SubscriberoffAddress, Address and SubscriberoffAddress at indexes 0 to 3.
    ''' </summary>
    Public Sub AddRegisterofficeAdd()
        Dim regAddressIndex As Integer = subscriberList.Add(Data_AddressReg)
        Data_AddressReg = New Address
        ' Both buffers are replaced only after their own Add, so each is queued at most once per
        ' call.
        Dim regSubscriberAdress As Integer = subscriberList.Add(Data_SuboffAdd)
        Data_SuboffAdd = New SubscriberoffAddress
    End Sub
    ''' <summary>
    ''' Uses the same pairing for the authorised person. An Address and then a SubscriberAddress are
    ''' appended, and each buffer is replaced by a new instance afterwards.
    ''' </summary>
    Public Sub AddAuthorisedPersonAdd()
        Dim authAddressIndex As Integer = subscriberList.Add(Data_AuthPrsnAdd)
        Data_AuthPrsnAdd = New Address
        subscriberList.Add(Data_SubscriberAddress)
        Data_SubscriberAddress = New SubscriberAddress
    End Sub
    ''' <summary>
    ''' Appends the nomination to subscriberList rather than to a list of its own. Insertsub or
    ''' Updatesub then saves it together with the queued addresses.
    ''' </summary>
    Public Sub AddNominationMaster()
        subscriberList.Add(Data_Nomination)
        Data_Nomination = New Tbl_patiSubscriber
    End Sub
    ''' <summary>
    ''' Queues the form entry. formIncList is sent by both Insert and Insert29, so one queued entry
    ''' reaches whichever of the two is called.
    ''' </summary>
    Public Sub AddFormINC()
        Dim lsinc As Integer = formIncList.Add(Data_FormINC)
        Data_FormINC = New FormNoINC27
    End Sub
    ''' <summary>
    ''' Queues the articles entry for Insert29.
    ''' </summary>
    Public Sub AddFormIncArticals()
        articalsList.Add(Data_FormINCArticals)
        Data_FormINCArticals = New FormINc27Articals
    End Sub
    ''' <summary>
    ''' Queues the present address entry, which InsertAdddir sends.
    ''' </summary>
    Public Sub AdddurPsntAdd()
        Dim presentAddressIndex As Integer = presentAddressList.Add(Data_durPsntAdd)
        Data_durPsntAdd = New Tbl_durPsntAdd
    End Sub
    ''' <summary>
    ''' Sends formIncList for the company. The result is the remote call's Boolean, or False when
    ''' the call throws, because the function value is then never assigned. webexception is passed
    ''' ByRef straight through, so whatever the remote call stores in it reaches the caller.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Try
                ' Each attempt gets a new remote object, so a retry does not reuse the object
                ' whose call failed.
                remoteObject = Nothing
                remoteObject = New GetRemotClassObject()

                Insert = remoteObject.FormINC_Insert(formIncList, CompId, webexception)
            Catch ex As SocketException
                ' On a socket failure the user answers the server connection prompt. A Retry
                ' answer falls through to the loop test, which repeats the call.
                msgResult = ShowMessageSrvConn()
                ' A Yes answer moves on to the exit prompt instead of retrying.
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        ' Turning Yes into Cancel ends the loop without exiting the application.
                        ' The method then returns False, since the function value was not assigned
                        ' on this pass.
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        ' Any other answer to the exit prompt ends the application. msgResult
                        ' keeps that answer.
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ' Other errors only show a message. msgResult was cleared at the start of this
                ' attempt, so the loop ends.
                ShowMessageError(exp, C_MSG.SaveMessage)
            Finally
                If remoteObject IsNot Nothing Then remoteObject.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry

    End Function
    ''' <summary>
    ''' Saves presentAddressList, which AdddurPsntAdd fills, with the same retry and exit handling
    ''' as Insert. A failure that is not retried returns False.
    ''' </summary>
    Public Function InsertAdddir(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Try
                remoteObject = Nothing
                remoteObject = New GetRemotClassObject()

                InsertAdddir = remoteObject.FormINC_Insertadddir(presentAddressList, CompId, webexception)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                Me.ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If remoteObject IsNot Nothing Then remoteObject.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry

    End Function
    ''' <summary>
    ''' Saves directorInfoList, which AdddirothInforMation fills, with the same retry handling as
    ''' Insert. Errors other than socket errors show the default message.
    ''' </summary>
    Public Function InsertAdddetails(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Try
                remoteObject = Nothing
                remoteObject = New GetRemotClassObject()

                InsertAdddetails = remoteObject.FormINC_Insertdetails(directorInfoList, CompId, webexception)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                Me.ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If remoteObject IsNot Nothing Then remoteObject.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry

    End Function
    ''' <summary>
    ''' Saves the form, articles and director lists in one remote call. All three must be queued
    ''' through their Add methods first, because entries still sitting in the Data_ buffers are not
    ''' sent.
    ''' </summary>
    Public Function Insert29(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Try
                remoteObject = Nothing
                remoteObject = New GetRemotClassObject()

                Insert29 = remoteObject.FormINC_Insert29(formIncList, articalsList, directorList, CompId, webexception)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.IncMessage)
            Finally
                If remoteObject IsNot Nothing Then remoteObject.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads filing data for a company. The result starts as an empty DataSet, so a failure that is
    ''' not retried returns that empty set instead of Nothing.
    ''' </summary>
    Public Function GetFrom_INC29(ByVal Compid As Integer) As DataSet
        GetFrom_INC29 = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                GetFrom_INC29 = objDataReader.FormINC_DALC_FormINC29(Compid)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Like GetFrom_INC29, but it also passes Fyear and uses a separate remote query. It starts
    ''' from an empty DataSet in the same way.
    ''' </summary>
    Public Function GetFrom_INC29XML(ByVal Compid As Integer, ByVal Fyear As Integer) As DataSet
        GetFrom_INC29XML = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                GetFrom_INC29XML = objDataReader.FormINC_DALC_From_INC29XML(Compid, Fyear)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetFrom_dir(ByVal Compid As Integer) As DataSet
        GetFrom_dir = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                ' Issues the same remote call as GetFrom_INC29, so for one Compid both methods
                ' return the same data.
                GetFrom_dir = objDataReader.FormINC_DALC_FormINC29(Compid)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Sends subscriberList, holding the address pairs and nominations in the order they were
    ''' added. A call that throws leaves the result False.
    ''' </summary>
    Public Function Insertsub(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                ' The remote object here is a local rather than the shared field, and it is
                ' disposed when the attempt ends.
                Insertsub = objDataReader.FormINC_Insertsub(subscriberList, Compid, webexception)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Sends the same subscriberList to the update call rather than the insert call, so the list
    ''' must already hold the edited entries.
    ''' </summary>
    Public Function Updatesub(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                Updatesub = objDataReader.FormINC_Updatesub(subscriberList, Compid, webexception)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Deletes one subscriber by Id for the company on the server. None of the in-memory lists is
    ''' changed.
    ''' </summary>
    Public Function Deletesubscriber(ByVal Id As Integer, ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()

                Deletesubscriber = objDataReader.FormINC_Deletesubscriber(Id, Compid, webexception)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry


    End Function
    ''' <summary>
    ''' Loads one nomination by Compid and Id. Errors other than socket errors show
    ''' C_MSG.InserMessage, as in GetFrom_allNomination.
    ''' </summary>
    Public Function GetFrom_Nomination(ByVal Compid As Integer, ByVal Id As Integer) As DataSet
        GetFrom_Nomination = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                GetFrom_Nomination = objDataReader.FormINC_DALC_Nominationdata(Compid, Id)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.InserMessage)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads every nomination for the company in one call. The result is an empty DataSet when a
    ''' failure is not retried.
    ''' </summary>
    Public Function GetFrom_allNomination(ByVal Compid As Integer) As DataSet
        GetFrom_allNomination = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                GetFrom_allNomination = objDataReader.FormINC_DALC_allNominationdata(Compid)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.InserMessage)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Loads entries for one Id through FormINC_DALC_adddir. The result starts as an empty DataSet,
    ''' as in the other loaders.
    ''' </summary>
    Public Function GetFrom_dirlist(ByVal Compid As Integer, ByVal Id As Integer) As DataSet
        GetFrom_dirlist = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                GetFrom_dirlist = objDataReader.FormINC_DALC_adddir(Compid, Id)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads entries for one Id through FormINC_DALC_adddetails. Errors other than socket errors
    ''' show C_MSG.SaveMessage.
    ''' </summary>
    Public Function GetFrom_Adddetails(ByVal Compid As Integer, ByVal Id As Integer) As DataSet
        GetFrom_Adddetails = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                GetFrom_Adddetails = objDataReader.FormINC_DALC_adddetails(Compid, Id)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.SaveMessage)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function


    ''' <summary>
    ''' Passes masterId as the second argument of FormINC_DALC_FormINC. GetFrom_INCMaster calls the
    ''' same remote method with Fyear in that position.
    ''' </summary>
    Public Function GetFrom_INC(ByVal Compid As Integer, ByVal masterId As Integer) As DataSet
        GetFrom_INC = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                GetFrom_INC = objDataReader.FormINC_DALC_FormINC(Compid, masterId)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.SetRemoteValues)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetFrom_INCMaster(ByVal Compid As Integer, ByVal Fyear As Integer) As DataSet
        GetFrom_INCMaster = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                ' Fyear goes where GetFrom_INC passes masterId, so the remote method receives it
                ' as that same second argument.
                GetFrom_INCMaster = objDataReader.FormINC_DALC_FormINC(Compid, Fyear)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.SetRemoteValues)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads through FormINC_DALC_FormMain for the company. An empty DataSet is returned on a
    ''' failure that is not retried.
    ''' </summary>
    Public Function GetFrom_main(ByVal Compid As Integer) As DataSet
        GetFrom_main = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                GetFrom_main = objDataReader.FormINC_DALC_FormMain(Compid)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads master data for the company through FormINC_GetMasterdata, with the same retry
    ''' handling and empty default.
    ''' </summary>
    Public Function GetMasterdata(ByVal Compid As Integer) As DataSet
        GetMasterdata = New DataSet
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                GetMasterdata = objDataReader.FormINC_GetMasterdata(Compid)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.Messg_Default)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Deletes one articles entry by Id on the server. articalsList and the buffer are left as they
    ''' are.
    ''' </summary>
    Public Function deleteArtcals(ByVal Compid As Integer, ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                deleteArtcals = objDataReader.FormINC_DALC_deleteArtcals(Compid, Id, webexception)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.DeleteMessage)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Deletes all articles entries for the company in one call without an Id. Any entries still
    ''' queued in articalsList stay there.
    ''' </summary>
    Public Function deleteArtcalsall(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Dim objDataReader As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDataReader = New W23ACDALC.GetRemotClassObject()
                deleteArtcalsall = objDataReader.FormINC_DALC_deleteArtcalsall(Compid, webexception)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.DeleteMessage)
            Finally
                If objDataReader IsNot Nothing Then objDataReader.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Unlike the other deletes, this takes no webexception. The caller learns of failure only from
    ''' the Boolean, which is False when the call throws.
    ''' </summary>
    Public Function Deleteadddetails(ByVal id As Integer, ByVal CompID As Integer) As Boolean
        Do
            msgResult = Windows.Forms.DialogResult.None
            Try
                remoteObject = Nothing
                remoteObject = New GetRemotClassObject()
                ' Uses the shared remoteObject field, which is replaced on every attempt.
                Deleteadddetails = remoteObject.GenINC29_Deleteadddetails(id, CompID)
            Catch ex As SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Yes Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch exp As Exception
                ShowMessageError(exp, C_MSG.DeleteMessage)
            Finally
                If remoteObject IsNot Nothing Then remoteObject.Dispose()
            End Try
        Loop Until msgResult <> Windows.Forms.DialogResult.Retry
    End Function


End Class
