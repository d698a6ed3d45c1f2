' Members that the pieces of Frm_Transdetails use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class Frm_Transdetails
    Friend Sub ApplyCultureSettings(ByVal arg1 As Object)
    End Sub
    Friend NotInheritable Class BaseCls
        Public Const GlobalValue As Integer = 0
    End Class
    Friend Sub ClearFields()
    End Sub
    ''' <summary>The holders (the company's ledger folios by their holder's name: the folio's id, its applicant's id) in
    ''' the transferor list cmbAppNo, and the applicants (id twice) in the transferee list cmbtransfreename, as the save
    ''' reads them; both show the names getappid gives, so a reopened transfer picks its entries. The share classes
    ''' (after "---Select---", id 0) in cmbDistnoTrans and cmbtransfreecate, and the folios' distinctive numbers
    ''' from in cmbDistmentoTransform, which the save reads back as a number.</summary>
    Friend Sub cmb_load_checkpdetails()
        Dim q As New Dictionary(Of String, String) From {{"f", "SELECT f.Id, f.FolioNo, f.ApplicantMasterId, f.DistinctiveNoFrom, p.FirstApplicantName FROM ShareLedgerFolio f LEFT JOIN ApplicantMaster p ON p.Id = f.ApplicantMasterId WHERE f.Delflag = 0"}, {"a", "SELECT Id, FirstApplicantName FROM ApplicantMaster WHERE IFNULL(DelFlag, 0) = 0"}}
        Dim ds As DataSet = New W23ACDALC.BaseDALC(lngcmpcd).GetData(q, BrasatiaException.BrasatiaException.getNewObject())
        For Each c As WebControl.WebCombo In {cmbAppNo, cmbtransfreename, cmbDistnoTrans, cmbtransfreecate, cmbDistmentoTransform}
            c.Items.Clear() : c.ItemData.Clear() : c.ItemData1.Clear()
        Next
        For Each c As WebControl.WebCombo In {cmbDistnoTrans, cmbtransfreecate}
            c.Items.Add("---Select---") : c.ItemData.Add(0)
            If ds_FrmTObid IsNot Nothing AndAlso ds_FrmTObid.Tables("WEBTB_Issued_Capital_Master") IsNot Nothing Then
                For Each r As DataRow In ds_FrmTObid.Tables("WEBTB_Issued_Capital_Master").Rows
                    c.Items.Add(CStr(NullToValue(r("txt_captial_master"), ""))) : c.ItemData.Add(r("Id"))
                Next
            End If
        Next
        If ds Is Nothing OrElse ds.Tables("f") Is Nothing OrElse ds.Tables("a") Is Nothing Then Exit Sub
        For Each r As DataRow In ds.Tables("f").Rows
            cmbAppNo.Items.Add(CStr(NullToValue(r("FirstApplicantName"), "")))
            cmbAppNo.ItemData.Add(r("Id"))
            cmbAppNo.ItemData1.Add(NullToValue(r("ApplicantMasterId"), 0))
            If IsNumeric(r("DistinctiveNoFrom")) Then cmbDistmentoTransform.Items.Add(CStr(r("DistinctiveNoFrom")))
        Next
        For Each r As DataRow In ds.Tables("a").Rows
            cmbtransfreename.Items.Add(CStr(NullToValue(r("FirstApplicantName"), "")))
            cmbtransfreename.ItemData.Add(r("Id"))
            cmbtransfreename.ItemData1.Add(r("Id"))
        Next
    End Sub
    Friend NotInheritable Class [CONST]
        Public Const NULLVAL As Double = 0
    End Class
    Friend NotInheritable Class ConstSET
        ' The columns of the saved transfer (TransofShare) that FillGridDetails reads back into the controls
        ' the save writes them from, and the filter that picks the transfer worked on.
        Public Const Allotid As String = "TranscateId"
        Public Const Appid As String = "ApplicationMasterId"
        Public Const CertNo As String = "TansfreecerticateNo"
        Public Const CetyNo As String = "TansfreeNoshParchage"
        Public Const ChangedDate As String = "Tansfreedatechange"
        Public Const Datetransfrm As String = "TansfreeDate"
        Public Const DisNoclTo As String = "FlagN2"
        Public Const DistNoFrm As String = "disnoTransTo"
        Public Const Distinclfrm As String = "FlagN1"
        Public Const DistnoTo As String = "disnoTransfrm"
        Public Const DtofTransfrm As String = "dateofTans"
        Public Const IncId As String = "Id = "
        Public Const MemberType As String = "Memtype"
        ' The modes of transfer: the code the save writes to modeTrans for the name typed, and back; nothing
        ' stored (NullDefault) shows no mode.
        Public Const ModeCode1 As String = NullDefault
        Public Const ModeCode2 As String = "1"
        Public Const ModeCode3 As String = "2"
        Public Const ModeName1 As String = ""
        Public Const ModeName2 As String = "Transfer"
        Public Const ModeName3 As String = "Transmission"
        Public Const Modeoftransfr As String = "TansfreeMode"
        Public Const Noofsharehled As String = "TransShareheld"
        Public Const Noofshre As String = "TansfreeNoshreprchage"
        Public Const Nooftrasnshareheld As String = "TrasNoshre"
        Public Const NullDefault As String = "0"
        Public Const NullDefault1 As String = "0"
        Public Const NullDefault2 As String = "0"
        Public Const TblAllot As String = "TransofShare"
        Public Const TramsofrCate As String = "TansfreeCate"
        Public Const TransMode As String = "modeTrans"
        Public Const TransType As String = "TansfreeModeshreHeld"
        Public Const TransfrMem As String = "TansfreeMemName"
        Public Const Valueheld As String = "Transofshrheld"
        Public Const datestring As String = "yyyy-MM-dd"
        Public Const reasonF As String = "FlagC2"
        Public Const reasonT As String = "FlagC1"
        Public Const suresave As String = Brasatia.Web.Const23Ac.SUCCESS_SAVE
    End Class
    Friend Sub display_trans(ByVal arg1 As Object)
    End Sub
    Friend ds_FrmTObid As DataSet
    Friend ds_sharettable As Object
    Friend Function get_desc(ByVal arg1 As Object) As String
        Return ""
    End Function
    ''' <summary>The name of the share class whose id is given, as the share-class lists show it.</summary>
    Friend Function getAllotid(ByVal arg1 As Object) As String
        Dim i As Integer = cmbDistnoTrans.FindItemData(arg1)
        Return If(i < 0, "", CStr(cmbDistnoTrans.Items(i)))
    End Function
    ''' <summary>The name of the applicant whose id is given, as the holder and transferee lists show it.</summary>
    Friend Function getappid(ByVal arg1 As Object) As String
        For i As Integer = 0 To cmbtransfreename.ItemData.Count - 1
            If CLng(cmbtransfreename.ItemData(i)) = CLng(arg1) Then Return CStr(cmbtransfreename.Items(i))
        Next
        Return ""
    End Function
    Friend Function GetShareLedgerFolio(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Sub im_upd_first()
    End Sub
    Friend Sub im_upd_second()
    End Sub
    Friend NotInheritable Class LangMsg
        ' The caption of the save message: the program's name, as on the other screens' messages.
        Public Shared ReadOnly Property CompanyName As String
            Get
                Return Common.MBC_Headder
            End Get
        End Property
        ' The save passes it where the company id goes: the company worked on.
        Public Shared ReadOnly Property LoginUser As Integer
            Get
                Return gCompanyID
            End Get
        End Property
    End Class
    ' Every BLL call passes lngcmpcd where the company id goes: the company worked on.
    Friend ReadOnly Property lngcmpcd As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    Friend NotInheritable Class Mykeys
        Public Const actual_rounding As String = ""
        Public Const and_memberid As String = ""
        Public Const and_min_rn As String = ""
        Public Const and_reportid As String = ""
        Public Const and_tempid As String = ""
        Public Const denominator As String = ""
        Public Const enddate As String = ""
        Public Const lineitem1 As String = ""
        Public Const memberid1 As String = ""
        Public Const memberid2 As String = ""
        Public Const memberid_eq As String = ""
        Public Const min_rn As String = ""
        Public Const min_tid As String = ""
        Public Shared nb As Object
        Public Const numerator As String = ""
        Public Const ptid As String = ""
        Public Const reps_data As String = "reps_data"
        Public Const source_amount As String = ""
        Public Const startdate As String = ""
        Public Const statuscode As String = ""
        Public Const str1 As String = ""
        Public Const str2 As String = ""
        Public Const str3 As String = ""
        Public Const tempid As String = ""
        Public Const tidass As String = ""
        Public Const xbrl_amount As String = ""
        Public Const xbrl_amount1 As String = ""
        Public Const xbrl_operator As String = ""
        Public Const xbrl_relationship As String = "xbrl_relationship"
        Public Const xbrl_tag As String = "xbrl_tag"
        Public Const xbrl_tagid As String = ""
        Public Const xbrl_templates As String = "xbrl_templates"
        Public Const xbrl_values As String = ""
    End Class
    Friend Sub refreshlist(ByVal arg1 As Object)
    End Sub
    Friend Function ReplaceQuotes(ByVal text As Object) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return CStr(text).Replace("'", "''")
    End Function
    ''' <summary>The load worker Load starts fills the lists (Loaddata) on the form's thread, then the screen
    ''' from the transfer Sendoption loaded (FillGridDetails).</summary>
    Private Sub BgvWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgvWorker.DoWork
        Me.Invoke(New MethodInvoker(AddressOf Loaddata))
        Me.Invoke(New MethodInvoker(AddressOf FillGridDetails))

    End Sub
    Private Delegate Sub crpt_str(ByVal sender As Object, ByVal e As System.EventArgs)
End Class
