''' <summary>
''' Small helpers and constants of the business layer that the screens name through W23ACBLL:
''' null checks of sheet and row values, loop bounds and value kinds of the grids, the caption
''' and unit of the XBRL registers, and the limits of the ADT-1 grid.
''' </summary>
Public NotInheritable Class CommonBLL

    ''' <summary>The value as text; Nothing or DBNull gives the default.</summary>
    Public Shared Function ChkStringNullvalue(ByVal value As Object, ByVal defaultValue As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return CStr(defaultValue)
        Return CStr(value)
    End Function

    ''' <summary>The value as a number; Nothing, DBNull or text that is no number gives 0.</summary>
    Public Shared Function ChkDoubleNullvalue(ByVal value As Object, ByVal defaultValue As Object) As Double
        If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then Return 0
        Return CDbl(value)
    End Function

    Public Shared Function ChkIntNullvalue(ByVal value As Object, ByVal defaultValue As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then Return 0
        Return CInt(value)
    End Function

End Class

''' <summary>Loop bounds, kinds of value and keys the grids of the XML screens use.</summary>
Public NotInheritable Class DataBluePrint
    Public Const Num_zero As Integer = 0
    Public Const Num_one As Integer = 1
    Public Const con_num_one As Integer = 1
    Public Const Const_Num_zero As Integer = 0
    Public Const Const_Num_four As Integer = 4
    Public Const conwebtel_Dateblueprint_recordinitialindex As Integer = 0
    Public Const conwebtel_Dateblueprint_forindexvalue As Integer = 1
    Public Const conwebtel_Dateblueprint_Addindexvalue As Integer = 1
    Public Const conwebtel_Dateblueprint_Key_Call As System.Windows.Forms.Keys = System.Windows.Forms.Keys.Escape
    Public Const Constwebtel_Char_Null As String = ""
    Public Const convert_e_object_to_string As String = "S"
    Public Const convert_e_object_to_Double As String = "D"
    Public Const convert_e_object_to_decimal As String = "N"
End Class

Public NotInheritable Class W2Bxe
    Public NotInheritable Class XBRLCom
        Public Const Title As String = "NORROTIA"
        ''' <summary>The company the register screens work on; the caller sets it.</summary>
        Public Shared UnitID As Integer
        Public Shared CompanyName As String = ""
    End Class
End Class

''' <summary>Limits of the people rows of the ADT-1 grid.</summary>
Public NotInheritable Class CondConstan
    Public Const RowsPosibile As Integer = 12
    Public NotInheritable Class Persoane
        Public Const Trimestrul As Integer = 3
        Public Const Luni As Integer = 12
    End Class
    Public NotInheritable Class NumarulmaxPers
        Public Const TrimNumeric As Integer = 3
        Public Const LuniNumeric As Integer = 12
    End Class
    Public NotInheritable Class ResBY
        Public NotInheritable Class TVABD
            Public Const Id As String = "TVABD"
        End Class
    End Class
End Class

''' <summary>
''' Plain stand-in: the folder names of the document list are kept under a scheme that nothing
''' here holds, so the text is handed back as it is.
''' </summary>
Public NotInheritable Class clsFunc
    Public Shared Function CrypText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
End Class

''' <summary>The MDI window and the user level of the XML screens; the caller sets them.</summary>
Public NotInheritable Class one_user
    Private Shared _Mymdi As System.Windows.Forms.Form
    ''' <summary>Until the caller sets it, the program's open MDI window.</summary>
    Public Shared Property Mymdi As System.Windows.Forms.Form
        Get
            If _Mymdi Is Nothing Then
                For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                    If f.IsMdiContainer Then Return f
                Next
            End If
            Return _Mymdi
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            _Mymdi = value
        End Set
    End Property
    Public Shared User_level1 As Integer
End Class

Public NotInheritable Class clsBsucFunc
    ''' <summary>Plain stand-in: the export this asked for is not held here; False, nothing exported.</summary>
    Public Shared Function GibExportToExcelOrDataTable(ByVal a As String, ByVal b As String, ByVal c As String) As Boolean
        Return False
    End Function
End Class

Public NotInheritable Class Utility
    Public Const M_Val_Pos_Num As String = "Please enter a positive number."
End Class

Public NotInheritable Class UtilHelperBLL
    ''' <summary>Plain stand-in: no tree node is chosen here, so the case number is 0.</summary>
    Public Shared Function FromNodeKeyGetCasenum() As Integer
        Return 0
    End Function
End Class

''' <summary>The names, separators and messages of the audit-report letter screen (Frm_Word).</summary>
Public NotInheritable Class frmAudtReportLetter
    Public NotInheritable Class GC
        Public Const DtTaxonomy As Integer = 0
        Public Const cId_Taxonomy As String = "Id"
        Public Const ChrExternalToolConnectionAccount As String = "_"
        Public Const ChrExternalToolTempFolder As String = "\Temp"
        Public Const ChrProductName As String = "NORROTIA"
        Public Const N0 As Integer = 0
        Public Const messsaveok As String = "The data has been saved."
        Public Const messimportfirst As String = "Please import the taxonomy first."
        Public Const messdelName As String = "Please select a name to delete."
        Public Const messchosedocument As String = "Please choose a document."
    End Class
End Class

Partial Public Class DirectorMaster
    ''' <summary>
    ''' Plain stand-in for the hidden designation names that the MGT-7 import maps the file's
    ''' designation codes to: nothing here holds them, so each is "".
    ''' </summary>
    Public NotInheritable Class ktd
        Public Shared ReadOnly adh As String = ""
        Public Shared ReadOnly adr As String = ""
        Public Shared ReadOnly aea As String = ""
        Public Shared ReadOnly ahu As String = ""
        Public Shared ReadOnly anz As String = ""
        Public Shared ReadOnly atw As String = ""
        Public Shared ReadOnly nti As String = ""
        Public Shared ReadOnly sjs As String = ""
        Public Shared ReadOnly sjv As String = ""
        Public Shared ReadOnly swa As String = ""
        Public Shared ReadOnly tdl As String = ""
    End Class
End Class

Partial Public Class XMLdata_BLL
    ''' <summary>The company's details, as GetData gives them.</summary>
    Public Function getvalue(ByVal Compid As Integer) As DataSet
        Return GetData(Compid)
    End Function

    ''' <summary>The company's details (GetData), which the share certificate print reads.</summary>
    Public Function getAllData(ByVal Compid As Integer) As DataSet
        Return GetData(Compid)
    End Function

    ''' <summary>
    ''' The XBRL master data of a value type or of a form's map code. No table of the databases
    ''' holds it, so the DataSet comes back empty and the callers find no rows.
    ''' </summary>
    Public Function GetXMLdata(ByVal valueType As Object) As DataSet
        Return New DataSet
    End Function

    Public Function GetMasterXbrlForGivenForm(ByVal mapCode As Object) As DataSet
        Return New DataSet
    End Function
End Class
