Public Class Form23ACErrList
    ''' <summary>
    ''' Every string field starts as an empty string, so a new entry reads back as "" rather than
    ''' Nothing until a setter stores Nothing.
    ''' </summary>
    Private _Message As String = ""
    Property Message() As String
        Get
            Return _Message
        End Get
        Set(ByVal value As String)
            _Message = value
        End Set
    End Property
    Private _frmName As String = ""
    Property frmName() As String
        Get
            Return _frmName
        End Get
        Set(ByVal value As String)
            _frmName = value
        End Set
    End Property
    ''' <summary>
    ''' An entry whose type is never set keeps MESSAGETYPE_MESSAGE.
    ''' </summary>
    Private _MessageType As Integer = MESSAGETYPE_MESSAGE
    ''' <summary>
    ''' The setter stores any Integer unchecked, so values outside the known message-type constants
    ''' are kept as given.
    ''' </summary>
    Property MessageType() As Integer
        Get
            Return _MessageType
        End Get
        Set(ByVal value As Integer)
            _MessageType = value
        End Set
    End Property
    ''' <summary>
    ''' Years are held as plain text with no format or range check.
    ''' </summary>
    Private _CYear As String = ""
    Property CYear() As String
        Get
            Return _CYear
        End Get
        Set(ByVal value As String)
            _CYear = value
        End Set
    End Property
    Private _PYear As String = ""
    Property PYear() As String
        Get
            Return _PYear
        End Get
        Set(ByVal value As String)
            _PYear = value
        End Set
    End Property

End Class
