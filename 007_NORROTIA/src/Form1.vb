Imports System.Windows
Imports System.Threading.Thread
Imports mshtml
''' <summary>
''' Holds one appointment row for a director: the company identifier and name, the role, three dates
''' stored as Double values and two status codes stored as Integer values. A caller fills it either
''' all at once through the eight-argument constructor or field by field through the properties.
''' </summary>
Public Class ClsDcaportal_entity
    ''' <summary>
    ''' Text fields start as empty strings. Assigning Nothing to the Double and Integer properties
    ''' stores 0, so a new record reads 0 for every date and status.
    ''' </summary>
    Public Sub New()
        Cin = ""
        NameOfCompany = ""
        DesignationOfDirector = ""
        DateOfAppointment = Nothing
        OriginalDateOfAppointment = Nothing
        DateOfCessation = Nothing
        CompanyStatus = Nothing
        DefaultingStatus = Nothing
    End Sub
    ''' <summary>
    ''' Each argument goes to the property of the same position and name. No value is checked, so
    ''' empty strings or 0 dates are stored exactly as given.
    ''' </summary>
    Public Sub New(ByVal PMT_Cin As string, ByVal PMT_NameOfCompany As string,
    ByVal PMT_DesignationOfDirector As string,
    ByVal PMT_DateOfAppointment As Double,
    ByVal PMT_OriginalDateOfAppointment As Double,
    ByVal PMT_DateOfCessation As Double,
    ByVal PMT_CompanyStatus As Integer,
    ByVal PMT_DefaultingStatus As Integer)
        Cin = PMT_Cin
        NameOfCompany = PMT_NameOfCompany
        DesignationOfDirector = PMT_DesignationOfDirector
        DateOfAppointment = PMT_DateOfAppointment
        OriginalDateOfAppointment = PMT_OriginalDateOfAppointment
        DateOfCessation = PMT_DateOfCessation
        CompanyStatus = PMT_CompanyStatus
        DefaultingStatus = PMT_DefaultingStatus
    End Sub
    ''' <summary>
    ''' Backing fields for the properties below; each property only reads or writes its own field,
    ''' with no conversion or validation.
    ''' </summary>
    Dim pb_PMT_Cin As string
    Dim pb_PMT_NameOfCompany As string
    Dim pb_PMT_DesignationOfDirector As string
    Dim pb_PMT_DateOfAppointment As Double
    Dim pb_PMT_OriginalDateOfAppointment As Double
    Dim pb_PMT_DateOfCessation As Double
    Dim pb_PMT_CompanyStatus As Integer
    Dim pb_PMT_DefaultingStatus As Integer

    Public Property Cin() As string
        Get
            Return pb_PMT_Cin
        End Get
        Set
            pb_PMT_Cin = Value
        End Set
    End Property

    Public Property NameOfCompany() As string
        Get
            Return pb_PMT_NameOfCompany
        End Get
        Set
            pb_PMT_NameOfCompany = Value
        End Set
    End Property

    Public Property DesignationOfDirector() As string
        Get
            Return pb_PMT_DesignationOfDirector
        End Get
        Set
            pb_PMT_DesignationOfDirector = Value
        End Set
    End Property

    Public Property DateOfAppointment() As Double
        Get
            Return pb_PMT_DateOfAppointment
        End Get
        Set
            pb_PMT_DateOfAppointment = Value
        End Set
    End Property

    Public Property OriginalDateOfAppointment() As Double
        Get
            Return pb_PMT_OriginalDateOfAppointment
        End Get
        Set
            pb_PMT_OriginalDateOfAppointment = Value
        End Set
    End Property

    Public Property DateOfCessation() As Double
        Get
            Return pb_PMT_DateOfCessation
        End Get
        Set
            pb_PMT_DateOfCessation = Value
        End Set
    End Property

    Public Property CompanyStatus() As Integer
        Get
            Return pb_PMT_CompanyStatus
        End Get
        Set
            pb_PMT_CompanyStatus = Value
        End Set
    End Property

    Public Property DefaultingStatus() As Integer
        Get
            Return pb_PMT_DefaultingStatus
        End Get
        Set
            pb_PMT_DefaultingStatus = Value
        End Set
    End Property

End Class
Public Class Form1
    ''' <summary>
    ''' Public so other code can read the outcome of the last sign-in attempt. Button1_Click passes
    ''' it to Login and then tests it.
    ''' </summary>
    Public IsLoginSuccess As Boolean = False
    ''' <summary>
    ''' The page returned by the most recent Login call. It is handed to Dca_UsesOwc only when
    ''' IsLoginSuccess is True.
    ''' </summary>
    Dim CurrHTML As HTMLDocument

    ''' <summary>
    ''' The order is fixed: dca_login runs first with its four literal arguments, then Login returns
    ''' the page and sets the flag, and only then is the flag tested.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        dca_login("Account", "Connexion", "Button",
        "Login")
        CurrHTML = Login(IsLoginSuccess)
        If IsLoginSuccess = True Then
            Dca_UsesOwc(CurrHTML)
        Else
            MessageBox.Show("Problème", "Error",
            MessageBoxButtons.OK)
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
