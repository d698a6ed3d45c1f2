Imports W23ACBLL.bll_UtilFunction
''' <summary>
''' Queues ProductGroupMaster entities in a list and sends the whole list to the remote data layer
''' for insert or update, after a remote check on the first queued entity's code and name. Each
''' remote call runs in a loop: a socket error shows the server connection dialog and may end in
''' ExitApplication, and other errors are only reported.
''' </summary>
Public Class ProductMaster_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Holds the last answer from the connection dialogs. Every method of this instance shares it,
    ''' and its value stays set after a call returns, so each loop's closing Retry test sees
    ''' whatever was stored last.
    ''' </summary>
    Private DialogResult As System.Windows.Forms.DialogResult
    ''' <summary>
    ''' The caller fills this entity, then calls AddLogin to queue it.
    ''' </summary>
    Public Data_ProductMas As New W23ACEntity.ProductGroupMaster
    ''' <summary>
    ''' Insert and Update send this list whole, but CheckBeforeInsert and CheckBeforeUpdate read
    ''' only its first item.
    ''' </summary>
    Private ArrListProductMas As New ArrayList
    Private objGetRemotClassObject As W23ACDALC.GetRemotClassObject
    Private ObjBrasatiaException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' A fresh entity replaces the queued one, so later edits to Data_ProductMas leave the queued
    ''' item unchanged.
    ''' </summary>
    Public Sub AddLogin()
        Me.ArrListProductMas.Add(Me.Data_ProductMas)
        Me.Data_ProductMas = New W23ACEntity.ProductGroupMaster
    End Sub

    ''' <summary>
    ''' Returns True only when the duplicate check passes and the remote insert returns True. A
    ''' found duplicate, a caught error, or a dialog answer that ends the loop leaves the result at
    ''' its default of False.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                ' CheckBeforeInsert reads the first queued item, so calling Insert before AddLogin
                ' throws there and the general handler below reports it.
                If Me.CheckBeforeInsert Then
                    Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                    Insert = Me.objGetRemotClassObject.ProductMas_Insert(Me.ArrListProductMas, webexception)
                End If
                ' A failed duplicate check also reaches this line, so a duplicate ends the loop
                ' without any remote insert.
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
                ' The stored dialog answer is cleared here, so the loop does not continue.
                ShowMessageError(ex, cCannotInsert)
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Checks only the first queued entity. When the remote layer reports a match, it writes
    ''' "already exist!" to DatabaseError on the object from getObject and returns False.
    ''' </summary>
    Private Function CheckBeforeInsert() As Boolean
        ' Example: after three AddLogin calls, only the first entity is checked, yet all three go
        ' to ProductMas_Insert.
        Dim curEntity As W23ACEntity.ProductGroupMaster = CType(ArrListProductMas(0), W23ACEntity.ProductGroupMaster)
        If CheckProductExist(curEntity.ProductGroupCode, curEntity.ProductGroupName) Then
            ObjBrasatiaException = BrasatiaException.BrasatiaException.getObject()
            ObjBrasatiaException.DatabaseError = "already exist!"
            CheckBeforeInsert = False
        Else
            CheckBeforeInsert = True
        End If
        curEntity = Nothing
    End Function

    ''' <summary>
    ''' Returns the remote layer's answer for this code and name, or False when an error is caught
    ''' and the loop ends. Called from inside Insert's loop, it writes the same DialogResult field
    ''' that Insert then tests.
    ''' </summary>
    Public Function CheckProductExist(ByVal Productcode As String, ByVal ProductName As String) As Boolean
        Do
            Try
                Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                CheckProductExist = Me.objGetRemotClassObject.ProductMas_CheckproductExist(Productcode, ProductName)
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
            Catch obj As Exception
                ShowMessageError(obj, "Error while checking Product exist")
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Same flow as Insert, but the duplicate check goes through the overload that also takes the
    ''' entity's ID.
    ''' </summary>
    Public Function Update(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                If Me.CheckBeforeUpdate Then
                    Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                    Update = Me.objGetRemotClassObject.ProductMas_Update(Me.ArrListProductMas, webexception)
                End If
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
                ShowMessageError(ex, "Error while updating Product ")
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Same as CheckBeforeInsert, except that it passes curEntity.ID to the three-argument
    ''' CheckProductExist.
    ''' </summary>
    Private Function CheckBeforeUpdate() As Boolean
        Dim curEntity As W23ACEntity.ProductGroupMaster = CType(ArrListProductMas(0), W23ACEntity.ProductGroupMaster)
        If CheckProductExist(curEntity.ProductGroupCode, curEntity.ProductGroupName, curEntity.ID) Then
            ObjBrasatiaException = BrasatiaException.BrasatiaException.getObject()
            ObjBrasatiaException.DatabaseError = "already exist!"
            CheckBeforeUpdate = False
        Else
            CheckBeforeUpdate = True
        End If
        curEntity = Nothing
    End Function
    ''' <summary>
    ''' Overload of the two-argument check that also sends Id to the remote existence call. It has
    ''' the same retry loop and returns False when the loop ends on an error.
    ''' </summary>
    Public Function CheckProductExist(ByVal Productcode As String, ByVal ProductName As String, ByVal Id As Integer) As Boolean

        Do
            Try
                Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                CheckProductExist = Me.objGetRemotClassObject.ProductMas_CheckproductExist(Productcode, ProductName, Id)
                Exit Do
            Catch obj As System.Net.Sockets.SocketException
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The answer from the error dialog goes into a local that is never read; the
                ' stored dialog answer is cleared so the loop ends.
                ShowMessageError(ex, "Error while checking Product exist")
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function
End Class
