Imports System.Net.Sockets
Imports W23ACDALC

''' <summary>
''' GetData, its overload and GetData_Form66_Gen all work the same way: each attempt builds a
''' fresh GetRemotClassObject and returns the call's DataSet on success. A socket failure goes
''' through the base-class dialogs, and any other exception is reported through ShowMessageError
''' with a code, after which the method returns an empty result.
''' </summary>
Public Class XMLData66_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Holds the answer of the most recent dialog and is the only value the loop condition
    ''' reads. As a field it is shared by every method on the instance, and the catch for other
    ''' exceptions sets it to None.
    ''' </summary>
    Private _ms As Windows.Forms.DialogResult
    Private _dalc As W23ACDALC.GetRemotClassObject

    Public Function GetData(ByVal Compid As Integer) As DataSet
        ' Preset so that a failed call, which never reaches the assignment below, still
        ' returns an empty DataSet instead of Nothing.
        GetData = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData = dalc.XMLData66_DALC_GetData(Compid)
                Exit Do
            Catch soex As SocketException
                _ms = ShowMessageSrvConn()
                ' A Retry answer stays in _ms and runs the loop again; any other answer leads
                ' on to the exit prompt.
                If _ms <> Windows.Forms.DialogResult.Retry Then
                    _ms = ShowMessageExit()
                    If _ms = Windows.Forms.DialogResult.Yes Then
                        ' Yes is turned into Abort so the loop condition fails and the empty
                        ' DataSet is returned without asking again.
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

    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer, ByVal _frmtype As String) As DataSet
        GetData = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                ' _frmtype is forwarded unchanged; this overload differs from the one above
                ' only in the arguments it passes to the remote method.
                GetData = dalc.XMLData66_DALC_GetData(FYear, Compid, _frmtype)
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

    Public Function GetData_Form66_Gen(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        GetData_Form66_Gen = New DataSet
        Do
            Dim dalc As GetRemotClassObject = Nothing
            Try
                dalc = New GetRemotClassObject
                GetData_Form66_Gen = dalc.XML_DALC_GetData_Form66_Gen(FYear, Compid)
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
                ' "7B6" is also reported by GetData_Form23ACA_Gen in XMLdata_BLL, so the code
                ' alone does not tell which of the two failed.
                ShowMessageError(ex, "7B6")
                _ms = Windows.Forms.DialogResult.None
            Finally
                If dalc IsNot Nothing Then dalc.Dispose()
            End Try
        Loop While _ms = Windows.Forms.DialogResult.Retry
    End Function
End Class
