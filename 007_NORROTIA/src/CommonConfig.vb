Imports System.Runtime.Remoting
Imports System.Web
Imports System.Collections.Generic
Imports System.Web.UI
Imports System.Web.UI.WebControls


Imports Brasatia.CorpFilingsU1


''' <summary>
''' Passive containers for company, person and product data; no member computes, validates or
''' converts anything, so each value is read back exactly as it was stored. Cls_ComPrefil is the
''' only type that holds another: its obj_ComDirPrefil list collects Cls_ComDirPrefil rows, one
''' per director with begin and end dates. Cls_DirectoryPrefil runs the other way, with one row
''' per company. Most backing fields start as empty strings, zero or Date.MinValue, so an unfilled
''' record reads as blanks; cls_mca's auto-properties instead start as Nothing. No call order is
''' required, and the only shared state is that list.
''' </summary>
Public Class cls_mca
    ''' <summary>
    ''' Auto-implemented, so an unset value is Nothing, not the empty string the other classes
    ''' start with. Calling a String method such as Trim on it throws NullReferenceException,
    ''' while &amp; concatenation treats it as empty.
    ''' </summary>
    Public Property Din_Dpin_Pan() As String
    Public Property FullName() As String
    Public Property PRESENTRESIDENTIALADDRESS() As String
    Public Property DESIGNATION() As String
    ''' <summary>
    ''' Held as text rather than Date, so no parsing or culture formatting happens here; whatever
    ''' string the caller stores, such as an already formatted date, comes back unchanged.
    ''' Cls_SignatoriesPrefil holds the matching dates as Date instead.
    ''' </summary>
    Public Property DateOfAppointment() As String
    ''' <summary>
    ''' A String, not a Boolean, so whatever text the caller uses for yes or no passes through
    ''' unchecked.
    ''' </summary>
    Public Property Is_DSC_Registered() As String
    Public Property Expiry_Date_of_DSC() As String
  End Class
''' <summary>
''' Public fields filled by the one constructor. Because a Sub New with parameters is declared,
''' Visual Basic supplies no parameterless constructor, so New cls_ProductMap() without arguments
''' does not compile.
''' </summary>
Public Class cls_ProductMap
  ''' <summary>
  ''' The fields stay writable after construction, so any holder of the object can change its
  ''' mapping later.
  ''' </summary>
  Public NodeType As NORROTIA.ProductNodeType
  Public ProductCategoryId As Integer
  Public ProductGroupId As Integer
  Public ProductId As Integer
  ''' <summary>
  ''' Stored exactly as passed, including Nothing or an empty string.
  ''' </summary>
  Public ProductCode As String

  ''' <summary>
  ''' Copies each argument to its field in order. Three Integer parameters sit side by side, so
  ''' swapping two of them still compiles: New cls_ProductMap(t, 3, 7, 12, code) gives category 3,
  ''' group 7 and product 12, while passing 7 and 3 instead swaps category and group silently.
  ''' </summary>
  Public Sub New(ByVal PNodeType As NORROTIA.ProductNodeType, ByVal ProCategoryId As Integer, ByVal ProGroupId As Integer, ByVal ProdId As Integer, ByVal ProdCode As String)
    Me.NodeType = PNodeType
    Me.ProductCategoryId = ProCategoryId
    Me.ProductGroupId = ProGroupId
    Me.ProductId = ProdId
    Me.ProductCode = ProdCode
  End Sub
End Class

''' <summary>
''' Five independent switches. Each property reads and writes exactly one private Boolean, so
''' setting IsRate to True leaves IsRatePerUnit unchanged, and a new Abridged has every option
''' off.
''' </summary>
Public Class Abridged
  ''' <summary>
  ''' The explicit False is the Boolean default anyway. The backing fields do not match the
  ''' property names: IsRate uses rate, IsQuantity uses qut, Isunits uses units, IsAmount uses
  ''' amount and IsRatePerUnit uses rateUnit.
  ''' </summary>
  Private rate As Boolean = False
  Private qut As Boolean = False
  Private units As Boolean = False
  Private amount As Boolean = False
  Private rateUnit As Boolean = False
  Public Property Isunits() As Boolean
    Get
      Return units
    End Get
    Set(value As Boolean)
      units = value
    End Set
  End Property
  Public Property IsQuantity() As Boolean
    Get
      Return qut
    End Get
    Set(value As Boolean)
      qut = value
    End Set
  End Property

  Public Property IsRate() As Boolean
    Get
      Return rate
    End Get
    Set(value As Boolean)
      rate = value
    End Set
  End Property

  Public Property IsAmount() As Boolean
    Get
      Return amount
    End Get
    Set(value As Boolean)
      amount = value
    End Set
  End Property

  ''' <summary>
  ''' Kept in rateUnit, separate from rate, so the two rate options can be on or off in any
  ''' combination.
  ''' </summary>
  Public Property IsRatePerUnit() As Boolean
    Get
      Return rateUnit
    End Get
    Set(value As Boolean)
      rateUnit = value
    End Set
  End Property


End Class
''' <summary>
''' One director's tenure, meant to sit in the obj_ComDirPrefil list of a Cls_ComPrefil; the row
''' itself holds no link back to its company.
''' </summary>
Public Class Cls_ComDirPrefil
          Private _DIN_PAN As String = ""
          Private _Name As String = ""
          ''' <summary>
          ''' Assigning Nothing to a Date gives Date.MinValue (1 January 0001), not a null. A test
          ''' such as Begin_date = Nothing is true for an unset value because it compares against
          ''' that default.
          ''' </summary>
          Private _Begin_date As Date = Nothing
          ''' <summary>
          ''' The setter stores any date as given, so an End_date earlier than Begin_date is kept
          ''' without complaint.
          ''' </summary>
          Private _End_date As Date = Nothing


          Public Property DIN_PAN() As String
              Get
                  Return _DIN_PAN
              End Get
              Set(ByVal value As String)
                  _DIN_PAN = value
              End Set
          End Property
          Public Property Name() As String
              Get
                  Return _Name
              End Get
              Set(ByVal value As String)
                  _Name = value
              End Set
          End Property

          Public Property Begin_date() As Date
              Get
                  Return _Begin_date
              End Get
              Set(ByVal value As Date)
                  _Begin_date = value
              End Set
          End Property
          Public Property End_date() As Date
              Get
                  Return _End_date
              End Get
              Set(ByVal value As Date)
                  _End_date = value
              End Set
          End Property
      End Class
  ''' <summary>
  ''' Flat company master record plus the list of director rows; every field can be filled
  ''' independently.
  ''' </summary>
  Public Class Cls_ComPrefil
  Private _CIN As String = ""
  Private _Company_Name As String = ""
  Private _ROCCode As String = ""
  Private _Registration_Number As String = ""
  Private _Company_Category As String = ""
  Private _Company_SubCategory As String = ""
  Private _Class_of_Company As String = ""

  ''' <summary>
  ''' Double is binary floating point, so an amount such as 0.1 is not held exactly; totals built
  ''' from these may need rounding before display.
  ''' </summary>
  Private _Authorised_Capital As Double = 0
  Private _Paid_up_Capital As Double = 0
  ''' <summary>
  ''' Integer caps the count at 2,147,483,647; a larger value assigned from a Long or Double
  ''' throws OverflowException on conversion.
  ''' </summary>
  Private _Number_of_Members As Integer = 0
  Private _Date_of_Incorporation As Date = Nothing
  ''' <summary>
  ''' Registered_Address is a separate field from AddLine1 through Country, and none is derived
  ''' from the others. Code that fills both the whole address and its parts must keep them
  ''' consistent itself.
  ''' </summary>
  Private _Registered_Address As String = ""
  Private _AddLine1 As String = ""
  Private _AddLine2 As String = ""
  Private _CIty As String = ""
  Private _State As String = ""
  Private _PinCode As String = ""
  Private _District As String = ""
  Private _Country As String = ""
  Private _Email_Id As String = ""

  ''' <summary>
  ''' Held as text, like the other yes-or-no values in these classes, so no set of allowed values
  ''' is enforced.
  ''' </summary>
  Private _Whether_Listed_or_not As String = ""
  Private _Date_of_last_AGM As Date = Nothing
  ''' <summary>
  ''' Unset dates here read as Date.MinValue, so a report that prints them shows 0001 rather than
  ''' a blank unless the caller checks first.
  ''' </summary>
  Private _Date_of_Balance_Sheet As Date = Nothing
  Private _Company_Status As String = ""


  Public Property CIN() As String
    Get
      Return _CIN
    End Get
    Set(ByVal value As String)
      _CIN = value
    End Set
  End Property
  Public Property Company_Name() As String
    Get
      Return _Company_Name
    End Get
    Set(ByVal value As String)
      _Company_Name = value
    End Set
  End Property
  Public Property ROCCode() As String
    Get
      Return _ROCCode
    End Get
    Set(ByVal value As String)
      _ROCCode = value
    End Set
  End Property
  Public Property Registration_Number() As String
    Get
      Return _Registration_Number
    End Get
    Set(ByVal value As String)
      _Registration_Number = value
    End Set
  End Property
  Public Property Company_Category() As String
    Get
      Return _Company_Category
    End Get
    Set(ByVal value As String)
      _Company_Category = value
    End Set
  End Property
  Public Property Company_SubCategory() As String
    Get
      Return _Company_SubCategory
    End Get
    Set(ByVal value As String)
      _Company_SubCategory = value
    End Set
  End Property
  Public Property Class_of_Company() As String
    Get
      Return _Class_of_Company
    End Get
    Set(ByVal value As String)
      _Class_of_Company = value
    End Set
  End Property

  Public Property Authorised_Capital() As Double
    Get
      Return _Authorised_Capital
    End Get
    Set(ByVal value As Double)
      _Authorised_Capital = value
    End Set
  End Property
  Public Property Paid_up_Capital() As Double
    Get
      Return _Paid_up_Capital
    End Get
    Set(ByVal value As Double)
      _Paid_up_Capital = value
    End Set
  End Property
  Public Property Number_of_Members() As Integer
    Get
      Return _Number_of_Members
    End Get
    Set(ByVal value As Integer)
      _Number_of_Members = value
    End Set
  End Property
  Public Property Date_of_Incorporation() As Date
    Get
      Return _Date_of_Incorporation
    End Get
    Set(ByVal value As Date)
      _Date_of_Incorporation = value
    End Set
  End Property

  Public Property Registered_Address() As String
    Get
      Return _Registered_Address
    End Get
    Set(ByVal value As String)
      _Registered_Address = value
    End Set
  End Property
  Public Property AddLine1() As String
    Get
      Return _AddLine1
    End Get
    Set(ByVal value As String)
      _AddLine1 = value
    End Set
  End Property
  Public Property AddLine2() As String
    Get
      Return _AddLine2
    End Get
    Set(ByVal value As String)
      _AddLine2 = value
    End Set
  End Property
  Public Property CIty() As String
    Get
      Return _CIty
    End Get
    Set(ByVal value As String)
      _CIty = value
    End Set
  End Property
  Public Property State() As String
    Get
      Return _State
    End Get
    Set(ByVal value As String)
      _State = value
    End Set
  End Property
  Public Property PinCode() As String
    Get
      Return _PinCode
    End Get
    Set(ByVal value As String)
      _PinCode = value
    End Set
  End Property
  Public Property District() As String
    Get
      Return _District
    End Get
    Set(ByVal value As String)
      _District = value
    End Set
  End Property
  Public Property Country() As String
    Get
      Return _Country
    End Get
    Set(ByVal value As String)
      _Country = value
    End Set
  End Property
  Public Property Email_Id() As String
    Get
      Return _Email_Id
    End Get
    Set(ByVal value As String)
      _Email_Id = value
    End Set
  End Property

  Public Property Whether_Listed_or_not() As String
    Get
      Return _Whether_Listed_or_not
    End Get
    Set(ByVal value As String)
      _Whether_Listed_or_not = value
    End Set
  End Property
  Public Property Date_of_last_AGM() As Date
    Get
      Return _Date_of_last_AGM
    End Get
    Set(ByVal value As Date)
      _Date_of_last_AGM = value
    End Set
  End Property
  Public Property Date_of_Balance_Sheet() As Date
    Get
      Return _Date_of_Balance_Sheet
    End Get
    Set(ByVal value As Date)
      _Date_of_Balance_Sheet = value
    End Set
  End Property
  Public Property Company_Status() As String
    Get
      Return _Company_Status
    End Get
    Set(ByVal value As String)
      _Company_Status = value
    End Set
  End Property

  ''' <summary>
  ''' Created together with the instance, so a fresh record has an empty list with Count 0 rather
  ''' than Nothing, and adding rows needs no setup.
  ''' </summary>
  Private _obj_ComDirPrefil As New List(Of Cls_ComDirPrefil)

  ''' <summary>
  ''' The getter returns the record's own list, not a copy, so obj_ComDirPrefil.Add(row) changes
  ''' this record. The setter replaces the reference and accepts Nothing; after that, an Add
  ''' through the getter throws NullReferenceException.
  ''' </summary>
  Public Property obj_ComDirPrefil() As List(Of Cls_ComDirPrefil)
    Get
      Return _obj_ComDirPrefil
    End Get
    Set(ByVal value As List(Of Cls_ComDirPrefil))
      _obj_ComDirPrefil = value
    End Set
  End Property

End Class

''' <summary>
''' One company row with the same date pair as Cls_ComDirPrefil, keyed by CIN_FCRN and
''' Company_Name instead of a person's identifier. No class shown here holds a list of these.
''' </summary>
Public Class Cls_DirectoryPrefil
    Private _CIN_FCRN As String = ""
    Private _Company_Name As String = ""
    ''' <summary>
    ''' Unset dates are Date.MinValue, as in the director row.
    ''' </summary>
    Private _Begin_date As Date = Nothing
    Private _End_date As Date = Nothing

    Public Property CIN_FCRN() As String
        Get
            Return _CIN_FCRN
        End Get
        Set(ByVal value As String)
            _CIN_FCRN = value
        End Set
    End Property
    Public Property Company_Name() As String
        Get
            Return _Company_Name
        End Get
        Set(ByVal value As String)
            _Company_Name = value
        End Set
    End Property

    Public Property Begin_date() As Date
        Get
            Return _Begin_date
        End Get
        Set(ByVal value As Date)
            _Begin_date = value
        End Set
    End Property
    Public Property End_date() As Date
        Get
            Return _End_date
        End Get
        Set(ByVal value As Date)
            _End_date = value
        End Set
    End Property
End Class
''' <summary>
''' A signatory with more detail than cls_mca: the name is split into three parts, dates are typed
''' as Date, and the Fa_ name and Date_of_Birth are added.
''' </summary>
Public Class Cls_SignatoriesPrefil

  ''' <summary>
  ''' Kept separate from Pan_No; neither is filled from the other, so a caller may set one and
  ''' leave the other empty.
  ''' </summary>
  Private _DIN_DPIN_PAN As String = ""
  ''' <summary>
  ''' No full-name property exists, so callers join the parts. An unset Middle_Name is an empty
  ''' string, so joining with spaces gives First_Name &amp; " " &amp; "" &amp; " " &amp;
  ''' Last_Name, which leaves a double space.
  ''' </summary>
  Private _First_Name As String = ""
  Private _Middle_Name As String = ""
  Private _Last_Name As String = ""
  Private _Pan_No As String = ""
  ''' <summary>
  ''' The same whole-address and split-address pattern as Cls_ComPrefil, with no syncing between
  ''' the two forms.
  ''' </summary>
  Private _Present_Residential_Address As String = ""
  Private _AddLine1 As String = ""
  Private _AddLine2 As String = ""
  Private _CIty As String = ""
  Private _State As String = ""
  Private _PinCode As String = ""
  Private _District As String = ""
  Private _Country As String = ""

  Private _Designation As String = ""
  ''' <summary>
  ''' A real Date here, unlike the String in cls_mca, so callers must parse text before assigning
  ''' it and format it again for display.
  ''' </summary>
  Private _Date_of_Appointment As Date = Nothing
  ''' <summary>
  ''' Text rather than Boolean, while the expiry beside it is a Date, so a record can hold an
  ''' expiry date without a registered flag and the code raises no objection.
  ''' </summary>
  Private _Whether_DSC_Registered As String = ""
  ''' <summary>
  ''' Stays Date.MinValue when no expiry is given, and that value cannot be told apart from an
  ''' expiry stored as MinValue on purpose.
  ''' </summary>
  Private _Expiry_Date_of_DSC As Date = Nothing

  ''' <summary>
  ''' A second three-part name with the same shape and empty-string defaults as First_Name through
  ''' Last_Name.
  ''' </summary>
  Private _Fa_First_Name As String = ""
  Private _Fa_Middle_Name As String = ""
  Private _Fa_Last_Name As String = ""
  ''' <summary>
  ''' Defaults to Date.MinValue, so an age worked out from an unset value comes to roughly two
  ''' thousand years rather than failing.
  ''' </summary>
  Private _Date_of_Birth As Date = Nothing

  Public Property DIN_DPIN_PAN() As String
    Get
      Return _DIN_DPIN_PAN
    End Get
    Set(ByVal value As String)
      _DIN_DPIN_PAN = value
    End Set
  End Property
  Public Property First_Name() As String
    Get
      Return _First_Name
    End Get
    Set(ByVal value As String)
      _First_Name = value
    End Set
  End Property
  Public Property Middle_Name() As String
    Get
      Return _Middle_Name
    End Get
    Set(ByVal value As String)
      _Middle_Name = value
    End Set
  End Property
  Public Property Last_Name() As String
    Get
      Return _Last_Name
    End Get
    Set(ByVal value As String)
      _Last_Name = value
    End Set
  End Property
  Public Property Pan_No() As String
    Get
      Return _Pan_No
    End Get
    Set(ByVal value As String)
      _Pan_No = value
    End Set
  End Property
  Public Property Present_Residential_Address() As String
    Get
      Return _Present_Residential_Address
    End Get
    Set(ByVal value As String)
      _Present_Residential_Address = value
    End Set
  End Property
  Public Property AddLine1() As String
    Get
      Return _AddLine1
    End Get
    Set(ByVal value As String)
      _AddLine1 = value
    End Set
  End Property
  Public Property AddLine2() As String
    Get
      Return _AddLine2
    End Get
    Set(ByVal value As String)
      _AddLine2 = value
    End Set
  End Property
  Public Property CIty() As String
    Get
      Return _CIty
    End Get
    Set(ByVal value As String)
      _CIty = value
    End Set
  End Property
  Public Property State() As String
    Get
      Return _State
    End Get
    Set(ByVal value As String)
      _State = value
    End Set
  End Property
  Public Property PinCode() As String
    Get
      Return _PinCode
    End Get
    Set(ByVal value As String)
      _PinCode = value
    End Set
  End Property
  Public Property District() As String
    Get
      Return _District
    End Get
    Set(ByVal value As String)
      _District = value
    End Set
  End Property
  Public Property Country() As String
    Get
      Return _Country
    End Get
    Set(ByVal value As String)
      _Country = value
    End Set
  End Property

  Public Property Designation() As String
    Get
      Return _Designation
    End Get
    Set(ByVal value As String)
      _Designation = value
    End Set
  End Property
  Public Property Date_of_Appointment() As Date
    Get
      Return _Date_of_Appointment
    End Get
    Set(ByVal value As Date)
      _Date_of_Appointment = value
    End Set
  End Property
  Public Property Whether_DSC_Registered() As String
    Get
      Return _Whether_DSC_Registered
    End Get
    Set(ByVal value As String)
      _Whether_DSC_Registered = value
    End Set
  End Property
  Public Property Expiry_Date_of_DSC() As Date
    Get
      Return _Expiry_Date_of_DSC
    End Get
    Set(ByVal value As Date)
      _Expiry_Date_of_DSC = value
    End Set
  End Property

  Public Property Fa_First_Name() As String
    Get
      Return _Fa_First_Name
    End Get
    Set(ByVal value As String)
      _Fa_First_Name = value
    End Set
  End Property
  Public Property Fa_Middle_Name() As String
    Get
      Return _Fa_Middle_Name
    End Get
    Set(ByVal value As String)
      _Fa_Middle_Name = value
    End Set
  End Property
  Public Property Fa_Last_Name() As String
    Get
      Return _Fa_Last_Name
    End Get
    Set(ByVal value As String)
      _Fa_Last_Name = value
    End Set
  End Property
  Public Property Date_of_Birth() As Date
    Get
      Return _Date_of_Birth
    End Get
    Set(ByVal value As Date)
      _Date_of_Birth = value
    End Set
  End Property
End Class
