' Members that frm_ExportList uses and no piece declares, written from their callers.
Partial Class frm_ExportList

    ''' <summary>
    ''' The session the list works in: the company worked on (its code goes into the list query and
    ''' its id to the data layer) and the program's name for the message boxes.
    ''' </summary>
    Friend NotInheritable Class Login
        Public Shared ReadOnly Property Meet As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property

        Public Shared ReadOnly Property Server As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property

        Public Shared ReadOnly Property AppName As String
            Get
                Return M_APP_NAME
            End Get
        End Property
    End Class
End Class
