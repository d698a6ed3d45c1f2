' More members uc_MdiMain uses and no piece declares, written from their callers.
Partial Public Class uc_MdiMain
    ' The split buttons whose drop-down menus setContextMenuStrip sets; created with the control, not placed on it.
    Friend WithEvents ButtonFinancialTagging As New FormContCS.vSplitButton
    Friend WithEvents btn_AutofillMaster As New FormContCS.vSplitButton
    Friend WithEvents btn_financialTagging As New FormContCS.vSplitButton
    Friend WithEvents ButtonExtraOrdTransaction As New FormContCS.vSplitButton
    Friend WithEvents btn_XML_23ACANew As New FormContCS.vSplitButton
    Friend WithEvents ButtonXmlgen As New FormContCS.vSplitButton

    ''' <summary>The table names the committee and board-meeting screens take.</summary>
    Private NotInheritable Class Tbl
        Friend Const Commitee As String = MiV.Tbl.Commitee
    End Class

    ''' <summary>Opens the MGT-7 generation screen, as its toolbar button does.</summary>
    Private Sub MGT_7_Menu_Click()
        btn_GenerateMgtAFI_Click(Me, EventArgs.Empty)
    End Sub

    ''' <summary>A company field read from the database: a missing value gives the field's empty value.</summary>
    Private NotInheritable Class FieldValue
        Private ReadOnly m_Numeric As Boolean
        Public Sub New(ByVal numeric As Boolean)
            m_Numeric = numeric
        End Sub
        Public Function GetValue(ByVal value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return If(m_Numeric, CObj(0D), CObj(""))
            If m_Numeric Then Return CDec(Val(value.ToString))
            Return value
        End Function
    End Class

    ''' <summary>The company and general-information fields the checks read.</summary>
    Private NotInheritable Class ENT
        Public Shared ReadOnly D_FB_CM_NO_OF_DIRECTOR As New FieldValue(False)
        Public Shared ReadOnly D_FB_CM_PERIOD As New FieldValue(False)
        Public Shared ReadOnly D_FB_CM_FROM_DATE As New FieldValue(False)
        Public Shared ReadOnly D_FB_CM_TO_DATE As New FieldValue(False)
        Public Shared ReadOnly CM_FINANCIAL_YEAR As New FieldValue(False)
        Public Shared ReadOnly GIVALUE As New FieldValue(True)
    End Class

    Private NotInheritable Class G_Main
        ''' <summary>A database value as text ("" for a null).</summary>
        Public Shared Function CLA(ByVal value As Object) As String
            Return NullToString(value)
        End Function
    End Class

    ''' <summary>The MBP-1 print period: set from the company's period, then read back.</summary>
    Private NotInheritable Class Clsdateconversion
        Private Shared m_Period As String = ""
        Public Shared Sub printmbp1date(ByVal startDate As String, ByVal endDate As String, ByVal fieldName As String, ByVal extra As String)
            m_Period = startDate.Trim & " to " & endDate.Trim
        End Sub
        Public Shared Function printmbp1date() As Object
            Return m_Period
        End Function
    End Class
End Class

''' <summary>The company type uc_MdiMain reads as NORROTIA.CompanyTypeCompany: a value the code hides, a plain stand-in holding "".</summary>
Friend Module uc_MdiMainNames
    Friend Const CompanyTypeCompany As String = ""
End Module
