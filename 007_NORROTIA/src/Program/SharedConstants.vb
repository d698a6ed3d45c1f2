''' <summary>
''' Small constants several screens share under these names: the first row, the empty default, the
''' false value, and the flag, year-count and "not applicable" values their names state.
''' </summary>
Public Module SharedConstants

    ''' <summary>Index of the first row of a table or row array.</summary>
    Public Const FirstRow As Integer = 0

    ''' <summary>Default that a missing numeric value is replaced with.</summary>
    Public Const NullDefault As Integer = 0

    Public Const FalseValue As Boolean = False

End Module

''' <summary>Constants the financial-tagging and Form 23 screens call as CommonConst.X.</summary>
Public NotInheritable Class CommonConst
    Public Const Number_Zero As Integer = 0
    Public Const Flag_One As Integer = 1
    Public Const Flag_Two As Integer = 2
    Public Const OneYear As Integer = 1
    Public Const TwoYear As Integer = 2
    Public Const CHR_NA As String = "NA"
End Class

''' <summary>Constants the shareholding and PDF-import screens call as GenConst.X.</summary>
Public NotInheritable Class GenConst
    ''' <summary>Compared with lower-cased text.</summary>
    Public Const Yes As String = "yes"

    Public Shared ReadOnly Property AppTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
End Class

''' <summary>Texts of the messages and save dialog of the auditor-comment and Form 20B screens.</summary>
Public NotInheritable Class MsgList
    Public Const AuditorCmmentdetail As String = "Auditor's comment details saved."
    Public Const frm_XMLGen20B_Save As String = "Please save the data first."
    Public Const frm_XMLGen20B_SaveDialog As String = "Save XML File"
    Public Const frm_XMLGen20B_dlgFilter As String = "XML Files (*.xml)|*.xml"
    Public Const frm_XMLGen20B_FileName As String = "_Form20B.xml"
    Public Const frm_XMLGen20B_XMLErr As String = "Form 20B XML errors"
End Class
