' Members that the pieces of Frm_CompanyMas use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_CompanyMas
    Friend WithEvents BrasatiaConstants As New CheckBox
    Private Function CDA(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class ClsScreenfieldmaster
        Public Shared Function NzValue(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function ToText(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private Sub DirectoryAdd_fun()
    End Sub
    Friend NotInheritable Class ELib
        Public Shared Function getMsg(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function ValidateForNumberWithHyphen(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function ValidForPanNoFormat(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function ValidateForXML(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private Sub Edit_Data()
    End Sub
    Private Sub FillState(ByVal p1 As Object)
    End Sub
    Private Sub Fpr()
    End Sub
    Friend NotInheritable Class FrmSVS_Dash_OP
        Public Shared FromForm As Object
    End Class
    Private Function GetDscTotName(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function GetDscTypeName(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function GetEntityTypeName(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Sub GetFromCINPartner()
    End Sub
    Private Function GetROCNAME(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private IntPool As Object
    Private M_AppName As Object
    Private M_CompanyId As Object
    Friend NotInheritable Class MessageConstants
        Public Shared Save_Confirmation As Object
    End Class
    Friend NotInheritable Class MsgReadDb
        Public Shared Function Msg_Txt(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private PubApplicationTitle As Object
    Private Sub ShowRadComboValue(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private StringPool As Object
    Friend WithEvents Tb_OrgAC As New TextBox
    Friend WithEvents Tb_OrgAD As New TextBox
    Friend WithEvents Tb_OrgDIR As New TextBox
    Friend WithEvents Tb_OrgX As New TextBox
    Friend WithEvents Tb_Roc As New TextBox
    Friend NotInheritable Class UtilConstants
        Public Shared TRUE_VALUE As Object
        Public Shared CALENDAR As Object
        Public Shared FALSE_VALUE As Object
        Public Shared ROC_FILTER As Object
        Public Shared FILTER_END As Object
        Public Shared EDIT_TEXT As Object
    End Class
    Private Function Validate_Data() As Object
        Return Nothing
    End Function
    Private _CoCode As Object
    Private _Ds As DataSet
    Private _Ent As Object
    Private _Frm_Ent As Object
    Private _XmlStructureBll As XmlStructureMas_BLL
    Private _dv As Object
    Private c_right As Object
    Private clscontrol As Object
    Private cmbPartnerState As Object
    Private Sub fillcontrols1()
    End Sub
    Private lng_code As Object
    Private msg_title_validation As Object
    Private Sub osd()
    End Sub
    Private Sub osj()
    End Sub
    Private rdoCountry As Object
    Private rdoCurrency As Object
    Private rdoIndustry As Object
    Private rdoRegion As Object
End Class
