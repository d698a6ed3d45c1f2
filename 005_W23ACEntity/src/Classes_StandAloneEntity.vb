Imports System.Data.OleDb
''' <summary>
''' FootNotes record with fifteen columns at positions 0 to 14. The base class reads it one position
''' at a time through Pvt_Position, using the three overrides below. The position numbers are the
''' contract: a new property only takes part once it has a Case with the same number in CurrObjVal,
''' CurrObjOleDataType and GetObjName.
''' </summary>
<Serializable()>
Public Class FootNotes
    Inherits W23ACEntity.Entity_BaseClass
    Sub New()
        ' Passes "FootNotes", the same text as the class name; every record class in this
        ' namespace hands its own class name to the base constructor in the same way.
        MyBase.New("FootNotes") 'Syntax of Calling the 1-Arg Parameterize Contsuctor

    End Sub
    ''' <summary>
    ''' Held as a 32-bit Integer but reported as BigInt at position 0, so the value widens when it
    ''' is sent.
    ''' </summary>
    Public Property ID As Integer = 0
    Public Property ElementName As String = ""
    Public Property ParentElementName As String = ""
    Public Property RoleName As String = ""
    ''' <summary>
    ''' Position 4 is reported as LongVarWChar, the long Unicode text type, while the shorter text
    ''' columns at 1 to 3 use VarWChar.
    ''' </summary>
    Public Property FootNoteData As String = ""
    Public Property FYear As Integer = 0
    Public Property DelFlag As Double = 0.0
    Public Property DataCurrYear As Double = 0.0
    Public Property DataPreYear As Double = 0.0
    ''' <summary>
    ''' Position 9 is also LongVarWChar; this property and FootNoteData are the only long-text
    ''' columns in the record.
    ''' </summary>
    Public Property FootNotePlainData As String = ""
    Public Property PreYear_Flag As Integer = 0
    Public Property FlagC1 As String = ""
    Public Property FlagC2 As String = ""
    Public Property FlagN1 As Integer = 0
    Public Property FlagN2 As Integer = 0
    ''' <summary>
    ''' Returns the property at the current Pvt_Position, boxed as Object; for example, position 4
    ''' gives FootNoteData. A position outside 0 to 14 matches no Case, so the function ends without
    ''' a Return and yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.ID()
            Case 1
                Return Me.ElementName()
            Case 2
                Return Me.ParentElementName()
            Case 3
                Return Me.RoleName()
            Case 4
                Return Me.FootNoteData()
            Case 5
                Return Me.FYear()
            Case 6
                Return Me.DelFlag()
            Case 7
                Return Me.DataCurrYear()
            Case 8
                Return Me.DataPreYear()
            Case 9
                Return Me.FootNotePlainData()
            Case 10
                Return Me.PreYear_Flag()
            Case 11
                Return Me.FlagC1()
            Case 12
                Return Me.FlagC2()
            Case 13
                Return Me.FlagN1()
            Case 14
                Return Me.FlagN2()
        End Select
    End Function
    ''' <summary>
    ''' Returns the OLE DB type for the same position that CurrObjVal reads, so the Case numbers in
    ''' both methods must stay paired. For example, position 4 gives LongVarWChar for FootNoteData.
    ''' An unmatched position returns the enum's default value 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.VarWChar
            Case 4
                Return OleDbType.LongVarWChar
            Case 5
                Return OleDbType.BigInt
            Case 6
                Return OleDbType.Single
            Case 7
                Return OleDbType.Double
            Case 8
                Return OleDbType.Double
            Case 9
                Return OleDbType.LongVarWChar
            Case 10
                Return OleDbType.BigInt
            Case 11
                Return OleDbType.VarWChar
            Case 12
                Return OleDbType.VarWChar
            Case 13
                Return OleDbType.BigInt
            Case 14
                Return OleDbType.BigInt
        End Select
    End Function

    ''' <summary>
    ''' Returns the caption for the same position from LanguageClass.LabelNames. Position 0 uses
    ''' Entity_ID although the property is ID, so captions are not derived from property names and
    ''' must be kept in step by hand. An unmatched position returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object 'Returns the Arg. Passed Int into the Locale Lang Specific Caption

        Select Case Me.Pvt_Position
            Case 0
                Return LanguageClass.LabelNames.Entity_ID
            Case 1
                Return LanguageClass.LabelNames.Element_Name
            Case 2
                Return LanguageClass.LabelNames.ParentElement_Name
            Case 3
                Return LanguageClass.LabelNames.RoleName
            Case 4
                Return LanguageClass.LabelNames.FootNoteData
            Case 5
                Return LanguageClass.LabelNames.Fyear
            Case 6
                Return LanguageClass.LabelNames.DelFlag
            Case 7
                Return LanguageClass.LabelNames.DataCurrYear
            Case 8
                Return LanguageClass.LabelNames.DataPreYear
            Case 9
                Return LanguageClass.LabelNames.FootNotePlainData
            Case 10
                Return LanguageClass.LabelNames.PreYear_Flag
            Case 11
                Return LanguageClass.LabelNames.FlagC1
            Case 12
                Return LanguageClass.LabelNames.FlagC2
            Case 13
                Return LanguageClass.LabelNames.FlagN1
            Case 14
                Return LanguageClass.LabelNames.FlagN2

        End Select
    End Function

End Class

''' <summary>
''' Autofill record with five Integer columns at positions 0 to 4. It is the only record here that
''' reports its columns as OleDbType.Integer rather than BigInt, which matches the 32-bit properties
''' exactly.
''' </summary>
<Serializable()>
Public Class Autofill
    Inherits W23ACEntity.Entity_BaseClass
    Sub New()
        MyBase.New("Autofill") 'Syntax of Calling the 1-Arg Parameterize Contsuctor

    End Sub
    Public Property Id As Integer = 0
    Public Property LabelCol As Integer = 0
    Public Property AfterRow As Integer = 0
    Public Property AfterCol As Integer = 0
    Public Property AutoFillFlag As Integer = 0
    ''' <summary>
    ''' Position 2, for example, returns AfterRow as a boxed Integer; any position past 4 returns
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id()
            Case 1
                Return Me.LabelCol()
            Case 2
                Return Me.AfterRow()
            Case 3
                Return Me.AfterCol()
            Case 4
                Return Me.AutoFillFlag()
        End Select
    End Function
    ''' <summary>
    ''' Every Case returns Integer, so the type does not vary within 0 to 4. A sixth property would
    ''' still need its own Case, because without one the result falls through to OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.Integer
            Case 2
                Return OleDbType.Integer
            Case 3
                Return OleDbType.Integer
            Case 4
                Return OleDbType.Integer
        End Select
    End Function
    ''' <summary>
    ''' Maps positions 0 to 4 to captions in the same order as CurrObjVal; an unmatched position
    ''' returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object 'Returns the Arg. Passed Int into the Locale Lang Specific Caption
        Select Case Me.Pvt_Position
            Case 0
                Return LanguageClass.LabelNames.Id
            Case 1
                Return LanguageClass.LabelNames.LabelCol
            Case 2
                Return LanguageClass.LabelNames.AfterRow
            Case 3
                Return LanguageClass.LabelNames.AfterCol
            Case 4
                Return LanguageClass.LabelNames.AutoFillFlag
        End Select
    End Function
End Class

''' <summary>
''' SubsdiaryCompany record with twelve columns at positions 0 to 11. The class name and the text
''' passed to the base constructor use the same spelling, so renaming one without the other breaks
''' that pairing.
''' </summary>
<Serializable()>
Public Class SubsdiaryCompany
    Inherits W23ACEntity.Entity_BaseClass
    Sub New()
        MyBase.New("SubsdiaryCompany") 'Syntax of Calling the 1-Arg Parameterize Contsuctor

    End Sub
    Public Property Id As Integer = 0
    Public Property CIN As String = ""
    Public Property S_SName As String = ""
    Public Property S_Section As String = ""
    ''' <summary>
    ''' This Integer is reported as BigInt at position 4.
    ''' </summary>
    Public Property WhetherAttatched As Integer = 0
    ''' <summary>
    ''' StartPeriod and EndPeriod are stored as Integers and reported as BigInt at positions 5 and
    ''' 6, not as date types, so no date conversion happens in this class.
    ''' </summary>
    Public Property StartPeriod As Integer = 0
    Public Property EndPeriod As Integer = 0
    Public Property FlagN1 As Double = 0.0
    Public Property FlagN2 As Double = 0.0
    Public Property FlagN3 As Double = 0.0
    Public Property FlagC1 As String = ""
    Public Property FlagC2 As String = ""
    ''' <summary>
    ''' Returns the property at Pvt_Position; for example, position 1 gives CIN as a String and
    ''' position 9 gives FlagN3. Positions past 11 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id()
            Case 1
                Return Me.CIN()
            Case 2
                Return Me.S_SName()
            Case 3
                Return Me.S_Section()
            Case 4
                Return Me.WhetherAttatched()
            Case 5
                Return Me.StartPeriod()
            Case 6
                Return Me.EndPeriod()
            Case 7
                Return Me.FlagN1()
            Case 8
                Return Me.FlagN2()
            Case 9
                Return Me.FlagN3()
            Case 10
                Return Me.FlagC1()
            Case 11
                Return Me.FlagC2()
        End Select
    End Function
    ''' <summary>
    ''' Positions 0 and 4 to 6 report BigInt, positions 7 and 8 report Single, and the remaining
    ''' positions report VarWChar. An unmatched position returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.VarWChar
            Case 4
                Return OleDbType.BigInt
            Case 5
                Return OleDbType.BigInt
            Case 6
                Return OleDbType.BigInt
            Case 7
                Return OleDbType.Single
            Case 8
                Return OleDbType.Single
            Case 9
                Return OleDbType.VarWChar
            Case 10
                Return OleDbType.VarWChar
            Case 11
                Return OleDbType.VarWChar
        End Select
    End Function

    ''' <summary>
    ''' Returns captions in the same order as CurrObjVal, positions 0 to 11, with each caption named
    ''' after its property; an unmatched position returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object 'Returns the Arg. Passed Int into the Locale Lang Specific Caption

        Select Case Me.Pvt_Position
            Case 0
                Return LanguageClass.LabelNames.Id
            Case 1
                Return LanguageClass.LabelNames.CIN
            Case 2
                Return LanguageClass.LabelNames.S_SName
            Case 3
                Return LanguageClass.LabelNames.S_Section
            Case 4
                Return LanguageClass.LabelNames.WhetherAttatched
            Case 5
                Return LanguageClass.LabelNames.StartPeriod
            Case 6
                Return LanguageClass.LabelNames.EndPeriod
            Case 7
                Return LanguageClass.LabelNames.FlagN1
            Case 8
                Return LanguageClass.LabelNames.FlagN2
            Case 9
                Return LanguageClass.LabelNames.FlagN3
            Case 10
                Return LanguageClass.LabelNames.FlagC1
            Case 11
                Return LanguageClass.LabelNames.FlagC2
        End Select
    End Function

End Class

''' <summary>
''' AuditorSRN record with five columns at positions 0 to 4. The two text columns, SRN and FlagC1,
''' sit at positions 2 and 4, and the Integer columns are reported as BigInt.
''' </summary>
<Serializable()>
Public Class AuditorSRN
    Inherits W23ACEntity.Entity_BaseClass
    Sub New()
        MyBase.New("AuditorSRN") 'Syntax of Calling the 1-Arg Parameterize Contsuctor

    End Sub
    Public Property Id As Integer = 0
    Public Property AuditorMasId As Integer = 0
    Public Property SRN As String = ""
    Public Property FlagN1 As Integer = 0
    Public Property FlagC1 As String = ""
    ''' <summary>
    ''' For example, position 2 returns SRN; positions past 4 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id()
            Case 1
                Return Me.AuditorMasId()
            Case 2
                Return Me.SRN()
            Case 3
                Return Me.FlagN1()
            Case 4
                Return Me.FlagC1()
        End Select
    End Function
    ''' <summary>
    ''' The type alternates with the column kind: BigInt at positions 0, 1 and 3, and VarWChar at
    ''' positions 2 and 4. An unmatched position returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.BigInt
            Case 4
                Return OleDbType.VarWChar
        End Select
    End Function
    ''' <summary>
    ''' Captions follow the same order as CurrObjVal; an unmatched position returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object 'Returns the Arg. Passed Int into the Locale Lang Specific Caption
        Select Case Me.Pvt_Position
            Case 0
                Return LanguageClass.LabelNames.Id
            Case 1
                Return LanguageClass.LabelNames.AuditorMasId
            Case 2
                Return LanguageClass.LabelNames.SRN
            Case 3
                Return LanguageClass.LabelNames.FlagN1
            Case 4
                Return LanguageClass.LabelNames.FlagC1
        End Select
    End Function
End Class

''' <summary>
''' Auditor_report record with nine columns at positions 0 to 8. It is the only record here whose
''' numeric properties are Int64, so they match their BigInt type without widening. Fyear sits last,
''' at position 8, while FootNotes puts its year at position 5, so position numbers only have
''' meaning within one class.
''' </summary>
<Serializable()>
Public Class Auditor_report
    Inherits W23ACEntity.Entity_BaseClass
    Sub New()
        MyBase.New("Auditor_report") 'Syntax of Calling the 1-Arg Parameterize Contsuctor

    End Sub
    Public Property Id As Int64 = 0
    Public Property Auditorquali As String = ""
    Public Property dirbordreport As String = ""
    Public Property FlagC1 As String = ""
    Public Property FlagC2 As String = ""
    Public Property FlagN1 As Int64 = 0
    Public Property FlagN2 As Int64 = 0
    Public Property audMasterId As Int64 = 0
    Public Property Fyear As Int64 = 0

    ''' <summary>
    ''' Returns the property at Pvt_Position; for example, position 7 gives audMasterId as a boxed
    ''' Int64. Positions past 8 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id()
            Case 1
                Return Me.Auditorquali()
            Case 2
                Return Me.dirbordreport()
            Case 3
                Return Me.FlagC1()
            Case 4
                Return Me.FlagC2()
            Case 5
                Return Me.FlagN1()
            Case 6
                Return Me.FlagN2()
            Case 7
                Return Me.audMasterId()
            Case 8
                Return Me.Fyear()
        End Select
    End Function
    ''' <summary>
    ''' Text occupies positions 1 to 4 and BigInt occupies positions 0 and 5 to 8. An unmatched
    ''' position returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.VarWChar
            Case 4
                Return OleDbType.VarWChar
            Case 5
                Return OleDbType.BigInt
            Case 6
                Return OleDbType.BigInt
            Case 7
                Return OleDbType.BigInt
            Case 8
                Return OleDbType.BigInt
        End Select
    End Function
    ''' <summary>
    ''' Captions follow the same order as CurrObjVal; an unmatched position returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object 'Returns the Arg. Passed Int into the Locale Lang Specific Caption
        Select Case Me.Pvt_Position
            Case 0
                Return LanguageClass.LabelNames.Id
            Case 1
                Return LanguageClass.LabelNames.Auditorquali
            Case 2
                Return LanguageClass.LabelNames.dirbordreport
            Case 3
                Return LanguageClass.LabelNames.FlagC1
            Case 4
                Return LanguageClass.LabelNames.FlagC2
            Case 5
                Return LanguageClass.LabelNames.FlagN1
            Case 6
                Return LanguageClass.LabelNames.FlagN2
            Case 7
                Return LanguageClass.LabelNames.audMasterId
            Case 8
                Return LanguageClass.LabelNames.Fyear
        End Select
    End Function
End Class

''' <summary>
''' SigningDate record with six columns at positions 0 to 5. Two of its String properties start as
''' the text "0" rather than an empty string.
''' </summary>
<Serializable()>
Public Class SigningDate
    Inherits W23ACEntity.Entity_BaseClass
    Sub New()
        MyBase.New("SigningDate") 'Syntax of Calling the 1-Arg Parameterize Contsuctor

    End Sub
    Public Property Id As Integer = 0
    Public Property DirectorMasterID As Integer = 0
    ''' <summary>
    ''' CStr(0) makes the default the one-character text "0". The date is kept as text and reported
    ''' as VarWChar at position 2, so this class does no date parsing or formatting.
    ''' </summary>
    Public Property SigningDate As String = CStr(0)
    Public Property Type As Integer = 0
    ''' <summary>
    ''' FlagN1 is a String here, reported as VarWChar at position 4, whereas FlagN1 in the other
    ''' records is numeric; code that handles FlagN1 across records must allow for both kinds.
    ''' </summary>
    Public Property FlagN1 As String = CStr(0)
    Public Property FlagC1 As String = ""
    ''' <summary>
    ''' For example, position 2 returns the SigningDate text and position 4 returns the FlagN1 text;
    ''' positions past 5 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id()
            Case 1
                Return Me.DirectorMasterID()
            Case 2
                Return Me.SigningDate()
            Case 3
                Return Me.Type()
            Case 4
                Return Me.FlagN1()
            Case 5
                Return Me.FlagC1()
        End Select
    End Function
    ''' <summary>
    ''' BigInt is reported at positions 0, 1 and 3, and VarWChar at positions 2, 4 and 5. An
    ''' unmatched position returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.BigInt
            Case 4
                Return OleDbType.VarWChar
            Case 5
                Return OleDbType.VarWChar
        End Select
    End Function
    ''' <summary>
    ''' Captions follow the same order as CurrObjVal; an unmatched position returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object 'Returns the Arg. Passed Int into the Locale Lang Specific Caption
        Select Case Me.Pvt_Position
            Case 0
                Return LanguageClass.LabelNames.Id
            Case 1
                Return LanguageClass.LabelNames.DirectorMasterID
            Case 2
                Return LanguageClass.LabelNames.SigningDate
            Case 3
                Return LanguageClass.LabelNames.Type
            Case 4
                Return LanguageClass.LabelNames.FlagN1
            Case 5
                Return LanguageClass.LabelNames.FlagC1
        End Select
    End Function
End Class

''' <summary>
''' GenXML23ACA record of product turnover with twelve columns at positions 0 to 11. Its two
''' turnover amounts, at positions 3 and 6, are reported as OleDbType.Double, which matches
''' their Double properties.
''' </summary>
<Serializable()>
Public Class GenXML23ACA
    Inherits W23ACEntity.Entity_BaseClass
    Sub New()
        MyBase.New("GenXML23ACA") 'Syntax of Calling the 1-Arg Parameterize Contsuctor
    End Sub
    Public Property Id As Integer = 0
    Public Property ProductCode As String = ""
    Public Property Pro_Cat_Desc As String = ""

    ''' <summary>
    ''' Position 3 pairs with Pro_Cat_Desc at position 2 and ProductCode at position 1.
    ''' </summary>
    Public Property Turnover_Pro_service_Cat As Double = 0.0
    Public Property Hghst_Trnovr_Pro_Srvc_Code As String = ""
    Public Property Desc_Pro_Srvice As String = ""
    ''' <summary>
    ''' Position 6 follows the code and description at positions 4 and 5.
    ''' </summary>
    Public Property Trnovr_Hghst_Contributing_Pro_Srvc As Double = 0.0
    Public Property Fyear As Integer = 0
    Public Property FlagN1 As Integer = 0
    Public Property FlagN2 As Integer = 0
    Public Property FlagC1 As String = ""
    Public Property FlagC2 As String = ""

    ''' <summary>
    ''' For example, position 6 returns Trnovr_Hghst_Contributing_Pro_Srvc as a boxed Double and
    ''' position 7 returns Fyear. Positions past 11 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id()
            Case 1
                Return Me.ProductCode()
            Case 2
                Return Me.Pro_Cat_Desc()
            Case 3
                Return Me.Turnover_Pro_service_Cat()
            Case 4
                Return Me.Hghst_Trnovr_Pro_Srvc_Code()
            Case 5
                Return Me.Desc_Pro_Srvice()
            Case 6
                Return Me.Trnovr_Hghst_Contributing_Pro_Srvc()
            Case 7
                Return Me.Fyear()
            Case 8
                Return Me.FlagN1()
            Case 9
                Return Me.FlagN2()
            Case 10
                Return Me.FlagC1()
            Case 11
                Return Me.FlagC2()
        End Select
    End Function
    ''' <summary>
    ''' Position 6 gives Double, matching the Double value that CurrObjVal returns there. Integer
    ''' properties widen to BigInt, and an unmatched position returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.Double
            Case 4
                Return OleDbType.VarWChar
            Case 5
                Return OleDbType.VarWChar
            Case 6
                Return OleDbType.Double
            Case 7
                Return OleDbType.BigInt
            Case 8
                Return OleDbType.BigInt
            Case 9
                Return OleDbType.BigInt
            Case 10
                Return OleDbType.VarWChar
            Case 11
                Return OleDbType.VarWChar

        End Select
    End Function

    ''' <summary>
    ''' Caption labels share the property names in the same position order as CurrObjVal; an
    ''' unmatched position returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object 'Returns the Arg. Passed Int into the Locale Lang Specific Caption

        Select Case Pvt_Position
            Case 0
                Return LanguageClass.LabelNames.Id
            Case 1
                Return LanguageClass.LabelNames.ProductCode
            Case 2
                Return LanguageClass.LabelNames.Pro_Cat_Desc
            Case 3
                Return LanguageClass.LabelNames.Turnover_Pro_service_Cat
            Case 4
                Return LanguageClass.LabelNames.Hghst_Trnovr_Pro_Srvc_Code
            Case 5
                Return LanguageClass.LabelNames.Desc_Pro_Srvice
            Case 6
                Return LanguageClass.LabelNames.Trnovr_Hghst_Contributing_Pro_Srvc
            Case 7
                Return LanguageClass.LabelNames.Fyear
            Case 8
                Return LanguageClass.LabelNames.FlagN1
            Case 9
                Return LanguageClass.LabelNames.FlagN2
            Case 10
                Return LanguageClass.LabelNames.FlagC1
            Case 11
                Return LanguageClass.LabelNames.FlagC2
        End Select
    End Function

End Class
