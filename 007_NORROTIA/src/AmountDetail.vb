''' <summary>
''' Holds the payable, paid and due totals for one category; nothing here links them.
''' </summary>
Public Class AmountDetail
    Private _AmountPayable As Double
    Public Property AmountPayable() As Double
        Get
            Return _AmountPayable
        End Get
        Set(ByVal Value As Double)
            _AmountPayable = Value
        End Set
    End Property

    Private _AmountPaid As Double
    Public Property AmountPaid() As Double
        Get
            Return _AmountPaid
        End Get
        Set(ByVal Value As Double)
            _AmountPaid = Value
        End Set
    End Property

    ''' <summary>
    ''' AmountDue is stored as given and is never derived from AmountPayable and AmountPaid, so
    ''' callers must set it themselves.
    ''' </summary>
    Private _AmountDue As Double
    Public Property AmountDue() As Double
        Get
            Return _AmountDue
        End Get
        Set(ByVal Value As Double)
            _AmountDue = Value
        End Set
    End Property
End Class
