Imports NORROTIA
Imports Net.Sgoliver.NRtfTree.Core

Namespace Global.A

    ''' <summary>
    ''' Each field is a module-level variable, so there is exactly one of each per running
    ''' application, and any code in the assembly can read or replace it without naming the module.
    ''' The module has no access modifier, so it is Friend, and its Public fields are visible only
    ''' inside this assembly.
    ''' </summary>
    Module FormInstances

        ''' <summary>
        ''' Every field starts as Nothing, and nothing in this module assigns one. A caller must
        ''' create and store the form itself, and must test the field for Nothing before using it.
        ''' </summary>
        Public objFrm_CompanyMas As NORROTIA.Frm_CompanyMas
        ''' <summary>
        ''' Holding a reference does not keep the form on screen. A form shown modelessly is
        ''' disposed once it is closed, yet the field still points to it. Callers should check
        ''' IsDisposed and create a fresh instance instead of calling Show on the old one.
        ''' </summary>
        Public objMdiMain As NORROTIA.MdiMain
        Public objfrm_Splash As NORROTIA.frm_Splash
        Public objFrm_AuditorMaster As NORROTIA.Frm_AuditorMaster
        Public objFrm_DirectorMas As NORROTIA.Frm_DirectorMas
        Public objFrm_Word As NORROTIA.Frm_Word
        Public objfrm_restoredataBase As NORROTIA.frm_restoredataBase
        ''' <summary>
        ''' The financial-parameter fields declared further down have separate types, so each holds
        ''' its own instance, and assigning one leaves the others untouched.
        ''' </summary>
        Public objfrm_FinancialParameters As NORROTIA.frm_FinancialParameters
        Public objfrm_ShareCapital As NORROTIA.frm_ShareCapital
        Public objfrm_DetailswrtCompanies As NORROTIA.frm_DetailswrtCompanies
        Public objfrm_FinancialParameters_23ACA As NORROTIA.frm_FinancialParameters_23ACA
        Public objfrm_DetailedProfitLoss As NORROTIA.frm_DetailedProfitLoss
        Public objfrm_FinancialTagging As NORROTIA.frm_FinancialTagging
        ''' <summary>
        ''' Windows Forms controls may only be touched from the thread that created them. These
        ''' references can be reached from anywhere, so code on a worker thread must go through
        ''' Invoke before using a form held here.
        ''' </summary>
        Public objFrmDirectorList As NORROTIA.FrmDirectorList
        Public objfrm_Subsidiary As NORROTIA.frm_Subsidiary
        Public objfrm_GenerateXml As NORROTIA.frm_GenerateXml
        Public objAudtComments As NORROTIA.AudtComments
        Public objfrm_GenerateXML23ACA As NORROTIA.frm_GenerateXML23ACA
        Public objfrm_FinParameter As NORROTIA.frm_FinParameter
        Public objfrm_AccountType As NORROTIA.frm_AccountType
        Public objfrm_FORM66 As NORROTIA.frm_FORM66
        Public objfrm_CapitalStructureExcel As NORROTIA.frm_CapitalStructureExcel
        Public objfrm_CapitalStructure As NORROTIA.frm_CapitalStructure
        Public objfrm_EquityShareBreakup As NORROTIA.frm_EquityShareBreakup
        Public objfrm_XMLGen20B As NORROTIA.frm_XMLGen20B
        Public objfrm_23B As NORROTIA.frm_23B
        Public objfrm_CurrPreTaxComparison As NORROTIA.frm_CurrPreTaxComparison
        Public objfrm_DBBackup As WMCASRV.frm_DBBackup
        Public objfrm_Form2 As NORROTIA.frm_Form2
        Public objfrm_Form17 As NORROTIA.frm_Form17
        Public objfrm_Form18 As NORROTIA.frm_Form18
        Public objfrm_Form5 As NORROTIA.frm_Form5
        Public objfrm_Form8 As NORROTIA.frm_Form8
        Public objfrm_Form23 As NORROTIA.frm_Form23
        Public objfrm_FormGNL2 As NORROTIA.frm_FormGNL2
        Public objfrm_FormGNL3 As NORROTIA.frm_FormGNL3
        Public objfrm_FormMBP1 As NORROTIA.frm_FormMBP1
        Public objfrm_Form32 As NORROTIA.frm_Form32
        Public objfrm_Form1A As NORROTIA.frm_Form1A
        Public objFrm_DeleteComp As NORROTIA.Frm_DeleteComp
        Public objFrm_RestoreDeleteComp As NORROTIA.Frm_RestoreDeleteComp
        Public objFORMDPT_3 As NORROTIA.FORMDPT_3
        Public objFormADT_1 As NORROTIA.FormADT_1
        Public objRegister_SH_2 As NORROTIA.Register_SH_2
        Public objfrmWrdAutomation As NORROTIA.frmWrdAutomation
        Public objfrm_RightPanel As NORROTIA.frm_RightPanel
        Public objfrm_Panelmain As NORROTIA.frm_Panelmain
        Public objfrm_PanelmainBM As NORROTIA.frm_PanelmainBM
        Public objfrm_Panelleft As NORROTIA.frm_Panelleft
        Public objfrm_ResolutionMaster As NORROTIA.frm_ResolutionMaster
        Public objfrm_PanelleftMinut As NORROTIA.frm_PanelleftMinut
        Public objfrm_PanelleftBM As NORROTIA.frm_PanelleftBM
        Public objfrm_TempBookmark As NORROTIA.frm_TempBookmark
        Public objFormCHG7 As NORROTIA.FormCHG7
        Public objForm_MBP As NORROTIA.Form_MBP
        Public objFrmSHExealReport As NORROTIA.FrmSHExealReport
        Public objFrmCHGExcel As NORROTIA.FrmCHGExcel
        Public objFrm_MBPExcel1 As NORROTIA.Frm_MBPExcel1
        Public objSelectFormat As NORROTIA.SelectFormat
        Public objformAOC4 As NORROTIA.formAOC4
        Public objFormMGT_15vb As NORROTIA.FormMGT_15vb
        Public objFrmMBP_3Excel As NORROTIA.FrmMBP_3Excel
        Public objRegisterMBP_3 As NORROTIA.RegisterMBP_3
        Public objRegisterMBP_4 As NORROTIA.RegisterMBP_4
        Public objFormSH_6 As NORROTIA.FormSH_6
        Public objFormSH_6_Excel As NORROTIA.FormSH_6_Excel
        Public objFormRegister As NORROTIA.FormRegister
        Public objRegisterKmp_Ex As NORROTIA.RegisterKmp_Ex
        Public objFormSH_10 As NORROTIA.FormSH_10
        Public objFormSHEX_10 As NORROTIA.FormSHEX_10
        Public objFormNoINC As NORROTIA.FormNoINC
        Public objFormSH_3 As NORROTIA.FormSH_3
        Public objFormSH_3Excel As NORROTIA.FormSH_3Excel
        Public objFrm_Share_Capital As NORROTIA.Frm_Share_Capital
        Public objFrm_ShareHolding As NORROTIA.Frm_ShareHolding
        ''' <summary>
        ''' This field and its counterpart without the suffix have distinct types. A screen stored
        ''' through one field cannot be reached through the other.
        ''' </summary>
        Public objfrm_GenerateXmlNew As NORROTIA.frm_GenerateXmlNew
        Public objFrm_CommiteeMaster As NORROTIA.Frm_CommiteeMaster
        Public objFrm_BoaeMeeting As NORROTIA.Frm_BoaeMeeting
        Public objfrm_FinParameterNew As NORROTIA.frm_FinParameterNew
        Public objfrm_FinancialParameNew As NORROTIA.frm_FinancialParameNew
        Public objfrm_DetailswrtCompaniesNew As NORROTIA.frm_DetailswrtCompaniesNew
        Public objAdditionaldetails As NORROTIA.Additionaldetails
        Public objfrm_GenerateXML23ACANew As NORROTIA.frm_GenerateXML23ACANew
        Public objfrm_FinancialTaggingAOC4 As NORROTIA.frm_FinancialTaggingAOC4
        Public objfrm_SubsidiaryNew As NORROTIA.frm_SubsidiaryNew
        Public objFrm_genrateMGT7 As NORROTIA.Frm_genrateMGT7
        Public objDebenturesTransfer As NORROTIA.DebenturesTransfer
        Public objFormINC_29 As NORROTIA.FormINC_29
        Public objFormINC29Capitalstruct As NORROTIA.FormINC29Capitalstruct
        Public objFormINC29Nomnation As NORROTIA.FormINC29Nomnation
        Public objFormINC29ParposedName As NORROTIA.FormINC29ParposedName
        Public objFormMOAdetais As NORROTIA.FormMOAdetais
        Public objfrm_BoardMeeting As NORROTIA.frm_BoardMeeting
        Public objfrm_ExtractMinutBM As NORROTIA.frm_ExtractMinutBM
        Public objFrmNonIndividual As NORROTIA.FrmNonIndividual
        Public objFrmregdir As NORROTIA.Frmregdir
        Public objfrm_AuthorisedCapital As NORROTIA.frm_AuthorisedCapital
        Public objfrm_ShareIncreaseDecrease As NORROTIA.frm_ShareIncreaseDecrease
        Public objfrm_ShareFolioSetting As NORROTIA.frm_ShareFolioSetting
        Public objfrm_issuedcaptial As NORROTIA.frm_issuedcaptial
        Public objfrm_PaidUpShareCapital As NORROTIA.frm_PaidUpShareCapital
        Public objfrm_ShareApplicationMaster As NORROTIA.frm_ShareApplicationMaster
        ''' <summary>
        ''' Assigning a new instance to a field replaces only the reference. The previous form is
        ''' not closed or disposed by the assignment, so if it is still visible it stays open with
        ''' no handle left in the module.
        ''' </summary>
        Public objfrm_ShareApplicationMaster_NewOrUpdate As NORROTIA.frm_ShareApplicationMaster_NewOrUpdate
        Public objfrm_ChangeinAuthorisedCapital As NORROTIA.frm_ChangeinAuthorisedCapital
        Public objfrm_ShareAllotment As NORROTIA.frm_ShareAllotment
        Public objfrm_ShareAllotmentList As NORROTIA.frm_ShareAllotmentList
        Public objfrm_LedgerFolio As NORROTIA.frm_LedgerFolio
        Public objfrm_SharePaymentDetail As NORROTIA.frm_SharePaymentDetail
        Public objFrm_Transdetails As NORROTIA.Frm_Transdetails
        Public objListTransferdetail As NORROTIA.ListTransferdetail
        Public objfrm_DetlSpecBnkNotes As NORROTIA.frm_DetlSpecBnkNotes
        ''' <summary>
        ''' There is one slot per screen type, so two open copies of the same screen cannot both be
        ''' held here: a second assignment overwrites the first.
        ''' </summary>
        Public objfrm_CompMasterList As NORROTIA.frm_CompMasterList

    End Module

    ''' <summary>
    ''' These RTF trees are module-level, so they last for the life of the application rather than
    ''' belonging to any one form.
    ''' </summary>
    Module RtfDocuments
        ''' <summary>
        ''' Private limits these three RtfTree fields to code inside RtfDocuments. Each starts as
        ''' Nothing, so code that uses one must first construct an RtfTree and load content into it.
        ''' </summary>
        Private firstTree As RtfTree
        Private secondTree As RtfTree
        Private thirdTree As RtfTree
    End Module

End Namespace
