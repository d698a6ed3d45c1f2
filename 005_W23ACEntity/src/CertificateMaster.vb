''' <summary>
''' CertificateMaster Entity
''' </summary>
<Serializable()> _
Public Class CertificateMaster
    Inherits Entity_BaseClass

    ''' <summary>
    ''' The constructor passes T_20D_CertificateMaster to the base class once per instance, and
    ''' no setter below changes it, so every CertificateMaster reports the same table for its
    ''' whole life.
    ''' </summary>
    Public Sub New()
        MyBase.New(T_20D_CertificateMaster)
    End Sub

    ''' <summary>
    ''' Numeric fields start from the F_CertificateMaster_ constants and text fields from an
    ''' empty string, so a record built with New and never filled still has a value other than
    ''' Nothing at every position from 0 to 11.
    ''' </summary>
    Private _ID As Integer = F_CertificateMaster_ID
    Private _FormName As String = ""
    Private _DisplayName As String = ""
    Private _AccountType As String = ""
    Private _Whthr_Ass_Fw As String = ""
    Private _Membrshp_Num As String = ""
    Private _FlagN1 As Integer = F_CertificateMaster_FlagN1
    Private _FlagN2 As Integer = F_CertificateMaster_FlagN2
    Private _FlagN3 As Integer = F_CertificateMaster_FlagN3
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""

    ''' <summary>
    ''' Each property below reads or writes its field directly with no check, so any limits on
    ''' range, length or empty text are left to the code that fills and saves the record.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    Public Property FormName() As String
        Get
            Return _FormName
        End Get
        Set(ByVal value As String)
            _FormName = value
        End Set
    End Property

    Public Property DisplayName() As String
        Get
            Return _DisplayName
        End Get
        Set(ByVal value As String)
            _DisplayName = value
        End Set
    End Property


    Public Property AccountType() As String
        Get
            Return _AccountType
        End Get
        Set(ByVal value As String)
            _AccountType = value
        End Set
    End Property

    Public Property Whthr_Ass_Fw() As String
        Get
            Return _Whthr_Ass_Fw
        End Get
        Set(ByVal value As String)
            _Whthr_Ass_Fw = value
        End Set
    End Property
    Public Property Membrshp_Num() As String
        Get
            Return _Membrshp_Num
        End Get
        Set(ByVal value As String)
            _Membrshp_Num = value
        End Set
    End Property


    Public Property FlagN1() As Integer
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Integer)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Integer
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Integer)
            _FlagN2 = value
        End Set
    End Property
    Public Property FlagN3() As Integer
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Integer)
            _FlagN3 = value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the field at Pvt_Position, boxed as Object, numbered 0 to 11 in the order the
    ''' fields are declared. CurrObjOleDataType and GetObjName must use the same numbering case
    ''' by case, or a caller that reads all three at one position would pair a value with
    ''' another field's column type or label. For example, at position 4 the three methods
    ''' return _Whthr_Ass_Fw, CertificateMaster_DT_Whthr_Ass_Fw and Lbl_Whthr_Ass_Fw.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return _ID
            Case 1
                Return _FormName
            Case 2
                Return _DisplayName
            Case 3
                Return _AccountType
            Case 4
                Return _Whthr_Ass_Fw
            Case 5
                Return _Membrshp_Num
            Case 6
                Return _FlagN1
            Case 7
                Return _FlagN2
            Case 8
                Return _FlagN3
            Case 9
                Return _FlagC1
            Case 10
                Return _FlagC2
            Case 11
                Return _FlagC3
            ' Any position outside 0 to 11, including a negative one, returns Nothing.
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Returns the column type for Pvt_Position from a fixed CertificateMaster_DT_ constant,
    ''' not from the field's .NET type, so changing a field's declared type here does not change
    ''' what this method reports.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return CertificateMaster_DT_ID
            Case 1
                Return CertificateMaster_DT_FormName
            Case 2
                Return CertificateMaster_DT_DisplayName
            Case 3
                Return CertificateMaster_DT_AccountType
            Case 4
                Return CertificateMaster_DT_Whthr_Ass_Fw
            Case 5
                Return CertificateMaster_DT_Membrshp_Num
            Case 6
                Return CertificateMaster_DT_FlagN1
            Case 7
                Return CertificateMaster_DT_FlagN2
            Case 8
                Return CertificateMaster_DT_FlagN3
            Case 9
                Return CertificateMaster_DT_FlagC1
            Case 10
                Return CertificateMaster_DT_FlagC2
            Case 11
                Return CertificateMaster_DT_FlagC3
            ' The function returns the OleDbType enumeration, so Nothing here becomes the
            ' enumeration's zero value, OleDbType.Empty, not a null reference.
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Get the current object display name
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' The Lbl_ constants have no entity prefix. Visual Basic names ignore case, so Lbl_ID
        ' here is the same constant as the Lbl_Id used by the other entities in this
        ' namespace, and fields with the same name in different entities get one shared label.
        Select Case Pvt_Position
            Case 0
                Return Lbl_ID
            Case 1
                Return Lbl_FormName
            Case 2
                Return Lbl_DisplayName
            Case 3
                Return Lbl_AccountType
            Case 4
                Return Lbl_Whthr_Ass_Fw
            Case 5
                Return Lbl_Membrshp_Num
            Case 6
                Return Lbl_FlagN1
            Case 7
                Return Lbl_FlagN2
            Case 8
                Return Lbl_FlagN3
            Case 9
                Return Lbl_FlagC1
            Case 10
                Return Lbl_FlagC2
            Case 11
                Return Lbl_FlagC3
            Case Else : Return Nothing
        End Select
    End Function
End Class
