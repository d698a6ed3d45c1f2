' Members that the pieces of frm_Form17 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form17
    ' The worker's save step is the form's Save.
    Private Sub SaveForm17()
        Save()
    End Sub
End Class
Partial Class frm_Form17
    ' The designer gives the form's controls no place: the fields the save reads (Save) are set beside
    ' their labels in its order, under Save, Submit and Cancel.
    Private Sub PlaceFields(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        WebUtil.PlaceRows(Me, {New Control() {btn_save, btnsubmit, btn_Cancel}, New Control() {lblFinYear, dtpFinYear}, New Control() {lblfilatlrn, dtpfilatlrn},
            New Control() {lbldateofapointmnt, dtpdateofapointmnt}, New Control() {lblaudfilatlrn, dtpaudfilatlrn},
            New Control() {lblautosufidclyesno, rbtautosufidclyesno, rbtautosufidclyesno1}, New Control() {lbliepfarticle, rbtiepfarticle},
            New Control() {lblchoicenfra, rchoicenfra}, New Control() {lblFinacialAdviser, cmbFinacialAdviser}, New Control() {lblauditorexpln, cmbauditorexpln},
            New Control() {lblorgcategory, cmborgcategory}, New Control() {lblautosufidcl, txtautosufidcl}, New Control() {lblBCIN, txtBCIN, btnLoadcin},
            New Control() {lblDIN, txtDIN}, New Control() {lbldinnwords, txtdinnwords}, New Control() {lblspacein, txtspacein}, New Control() {lblapprvadhs, txtapprvadhs},
            New Control() {lblFY, txtFY}, New Control() {lbldtedadhsn, txtdtedadhsn}, New Control() {lblssgdadhsn, txtssgdadhsn}, New Control() {lbldfilatlrn, txtdfilatlrn},
            New Control() {lblFinadvisCIN, txtFinadvisCIN, btnfinadvisCin}, New Control() {lblfinadvisName, txtfinadvisName},
            New Control() {lblFinancialadviseraddress, txtFinancialadviseraddress}, New Control() {lblFinadvisEmail, txtFinadvisEmail}})
    End Sub
End Class
