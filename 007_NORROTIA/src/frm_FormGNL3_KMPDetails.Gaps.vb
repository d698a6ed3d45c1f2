' Members that the pieces of frm_FormGNL3_KMPDetails use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_FormGNL3_KMPDetails
    Private CONST_NO As Object
    Private CONST_YES As Object
    Friend NotInheritable Class MainModule
        Public Shared FormGNL_36 As Object
        Public Shared FormGNL_33 As Object
        Public Shared FormGNL_30 As Object
    End Class
    Private clsCNTRYCD As Object
    Private clsDirector_KMP_Pos As Object
    Private clsFRMGNL333_CNTRY As Object
    Private clsFRMGNL333_CONSENTDATE As Object
    Private clsFRMGNL333_City As Object
    Private clsFRMGNL333_FAXNO As Object
    Private clsFRMGNL333_LineI As Object
    Private clsFRMGNL333_LineII As Object
    Private clsFRMGNL333_PINCODE As Object
    Private clsFRMGNL333_PROVISION As Object
    Private clsFRMGNL333_STTE As Object
    Private clsFRMGNL333_TELEPHONENO As Object
    Private clsFormGNL33_KMPDetails As Object
    Private clsFormGNL3KMPAcceptedWithdrawlID As Object
    Private clsFormGNL3_KMP_F_H_IDF As Object
    Private clsFormGNL3_KMP_PermntPresntSame As Object
    Private clsGND_FATH_NAME_Mr As Object
    Private clsGND_F_H_IDF As Object
    Private clsGND_HUSB As Object
    Private clsGND_KMP As Object
    Private clsGNL33_KMP_F_H_Name As Object
    Private clsGNLFormGNLMaster As Object
    Private clsGNLSTD_CODE As Object
    Private dbAccessRights As Object
    Private frmFormGNL3 As Object
End Class
