Imports System.Net.Sockets
Imports W23ACDALC

''' <summary>
''' Every public method here wraps a single GetRemotClassObject call in the same loop: build the
''' remote object, fetch the DataSet, dispose it and leave. On SocketException it consults
''' ShowMessageSrvConn and then ShowMessageExit; on any other exception it reports through
''' ShowMessageError with a code and falls out with the empty DataSet created at the top. No
''' state is kept between calls except _ms.
''' </summary>
Partial Public Class XMLdata_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Besides success, this is the only thing that decides whether the loop repeats: it
    ''' repeats while this field equals Retry. Because it is an instance field, a value set by a
    ''' socket failure in one method is still there when another method of the same object runs.
    ''' </summary>
    Private _ms As Windows.Forms.DialogResult
    Private _dalc As W23ACDALC.GetRemotClassObject

    Public Function GetData(ByVal Compid As Integer) As DataSet
        ' An exception from the remote call skips the assignment, so the caller receives this
        ' empty DataSet and must check its tables rather than test for Nothing.
        GetData = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                ' A new remote object is created on every pass, so a repeated attempt never
                ' reuses the one from an earlier failed pass.
                dalc = New GetRemotClassObject
                GetData = dalc.XML_DALC_GetData(Compid)
                ' Exit Do leaves the loop without evaluating the Retry condition; Finally
                ' disposes the remote object.
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                ' Worked path: ShowMessageSrvConn answers Abort, ShowMessageExit answers Yes,
                ' _ms becomes Abort, the condition Abort = Retry is false, and GetData returns
                ' the empty DataSet. A Retry answer from the first dialog is stored as is and
                ' runs the loop again.
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ' Reached when the exit prompt gets any answer but Yes; _ms then keeps
                        ' that answer, so if ExitApplication returns, the loop condition is
                        ' evaluated against it.
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Non-socket errors set _ms to None, so the loop ends even when _ms held
                ' Retry from an earlier dialog on this instance.
                ShowMessageError(ex, "007")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function


    ''' <summary>
    ''' Uses the same loop and the same "007" code as GetData, so a reported "007" does not
    ''' identify which of the two failed.
    ''' </summary>
    Public Function GetDatarepot(ByVal Compid As Integer) As DataSet
        GetDatarepot = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetDatarepot = dalc.XML_DALC_GetDataReport(Compid)
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "007")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Takes only the company id, with no year, and forwards it to XML_DALC_GetDataauditor; it
    ''' also reports failures as "007".
    ''' </summary>
    Public Function GetDataauditor(ByVal Compid As Integer) As DataSet
        GetDataauditor = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetDataauditor = dalc.XML_DALC_GetDataauditor(Compid)
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "007")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' FYear and Compid are forwarded in that order to the remote method; the error code "ACA"
    ''' used here appears in no other method of this class.
    ''' </summary>
    Public Function GetData_Form23AC_Gen(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        GetData_Form23AC_Gen = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData_Form23AC_Gen = dalc.XML_DALC_GetData_Form23AC_Gen(FYear, Compid)
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "ACA")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Error code "7B6" is shared with GetData_Form66_Gen in XMLData66_BLL.
    ''' </summary>
    Public Function GetData_Form23ACA_Gen(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        GetData_Form23ACA_Gen = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData_Form23ACA_Gen = dalc.XML_DALC_GetData_Form23ACA_Gen(FYear, Compid)
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "7B6")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' This method and GetData_FormMGT7_Gen both report "7F8", so that code can come from
    ''' either form.
    ''' </summary>
    Public Function GetData_FormAOC4_Gen(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        GetData_FormAOC4_Gen = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData_FormAOC4_Gen = dalc.XML_DALC_GetData_FormAOC4_Gen(FYear, Compid)
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "7F8")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Same arguments and loop as GetData_FormAOC4_Gen; only the remote method called differs.
    ''' </summary>
    Public Function GetData_FormMGT7_Gen(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        GetData_FormMGT7_Gen = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData_FormMGT7_Gen = dalc.XML_DALC_GetData_FormMGT7_Gen(FYear, Compid)
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "7F8")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Takes no company or year, so every caller gets the same request to
    ''' XML_DALC_Formorgnigation. Note that the method here and the remote method are spelled
    ''' differently, which matters when searching for callers.
    ''' </summary>
    Public Function GetData_Formorgnation() As DataSet
        GetData_Formorgnation = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData_Formorgnation = dalc.XML_DALC_Formorgnigation()
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "E94")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Reports failures with "EFF", a code no generation method uses, so a failure in this
    ''' fetch can be told apart from them.
    ''' </summary>
    Public Function GetData_Validation(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        GetData_Validation = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData_Validation = dalc.XML_DALC_GetData_Validation(FYear, Compid)
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "EFF")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Uses code "0c", shared with GetData_FormMGT below.
    ''' </summary>
    Public Function GetData_Form20B_Gen(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        GetData_Form20B_Gen = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData_Form20B_Gen = dalc.XML_DALC_GetData_Form20B_Gen(FYear, Compid)
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "0c")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Calls GetData_XmlStructure_FormMGT7 with no arguments, unlike GetData_FormMGT7_Gen,
    ''' which sends year and company. Both go through the same loop but report different codes:
    ''' "0c" here, "7F8" there.
    ''' </summary>
    Public Function GetData_FormMGT() As DataSet
        GetData_FormMGT = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData_FormMGT = dalc.GetData_XmlStructure_FormMGT7()
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        _ms = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "0c")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function

End Class
