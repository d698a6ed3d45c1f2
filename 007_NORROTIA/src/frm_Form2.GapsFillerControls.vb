' Controls and members that the pieces of frm_Form2 use and no piece declares.
' The __n controls are the ones the fillers in frm_Form2.StoredValueFill.vb (kux/kuw/kuy/kuz/kva) pair: the first of each
' pair is the Label whose Tag gives the row key, the second the control its overload takes.
Partial Class frm_Form2
    ''' <summary>
    ''' Each control is created at declaration, so the fillers always find an object; keep each
    ''' field's type as it is, because the type of the second control in a pair decides which filler
    ''' overload takes it.
    ''' </summary>
    Friend __n047da525b8931691a621d885 As New Label
    Friend __n05565904fe65aa6c49626e54 As New Label
    Friend __n0b2971bb3cda0c3dbef0deb1 As New WebControl.WebTextBox
    Friend __n0c5490ca2f6d61c2d410e790 As New WebControl.WebTextBox
    Friend __n0ce3940bebf2b22a5d2108ec As New WebControl.WebTextBox
    Friend __n131cb2a662cfa434ccfd981f As New WebControl.WebTextBox
    Friend __n14c85afd45ee6028313acea4 As New Label
    Friend __n167fa3bd837a7c1db48f1fdd As New Label
    Friend __n1d2e36c0b4cdd850e7b387b3 As New Label
    Friend __n218dce40be32f613cff79013 As New Label
    Friend __n2d8a2f07b3508ed650e91220 As New WebControl.WebTextBox
    Friend __n2fa1b377bf67309f65e5e7bc As New WebControl.WebTextBox
    Friend __n37bb3b15f28a17babc239305 As New WebControl.WebTextBox
    ''' <summary>
    ''' This is the only RadioButton among these paired controls, so its filler overload is the one
    ''' that takes a RadioButton.
    ''' </summary>
    Friend __n3b1b07a15d2ef91320f5ba77 As New RadioButton
    Friend __n453c5964ad7110b8e05e51d3 As New WebControl.WebTextBox
    Friend __n47f844a39ac23142445523cb As New Label
    ''' <summary>
    ''' A WebCombo: of these paired controls, only this one and the two others declared as WebCombo
    ''' go to the overload that takes a combo.
    ''' </summary>
    Friend __n49958ca2e72a5dc877c0fa9f As New WebControl.WebCombo
    Friend __n4a35ad75f928b2364bae7003 As New WebControl.WebTextBox
    Friend __n4e399d0536e9eb556ea05e7c As New WebControl.WebCombo
    Friend __n52b8ce9529783f5de541b487 As New Label
    Friend __n53bd9133146631a2a2a89188 As New WebControl.WebTextBox
    Friend __n56b0b5c83946730ecf5ab1ec As New WebControl.WebTextBox
    Friend __n5afca95c7d5190420fa373fe As New WebControl.WebTextBox
    Friend __n5ed9f33e4b004682e03bed14 As New Label
    Friend __n67399f7b7b578ddfb367d6e7 As New Label
    Friend __n678feb3f747a2d2f550e9442 As New WebControl.WebTextBox
    Friend __n67df21b268fabeed13b2f2e4 As New WebControl.WebTextBox
    Friend __n6c166939bbd94a6b63f83d11 As New WebControl.WebTextBox
    Friend __n6cd1a1a840a03e7e590161f9 As New WebControl.WebTextBox
    Friend __n6e708a45221ae89ebdacccf4 As New WebControl.WebTextBox
    Friend __n7991e5727f4e5f4d6d8e679e As New WebControl.WebTextBox
    Friend __n83cc0c779806c41457a9e876 As New WebControl.WebTextBox
    Friend __n8553b42f632bfb7fa1f436ce As New WebControl.WebTextBox
    Friend __n8cbe9b40a9caad8751f0d148 As New WebControl.WebTextBox
    Friend __n9385514d971afeefb74d9e1a As New WebControl.WebTextBox
    Friend __n9429193a40303966886d9f1d As New WebControl.WebTextBox
    Friend __n97eafe52c20479ce5d2e4479 As New WebControl.WebTextBox
    Friend __n9b0d9ea2b13953454052944b As New WebControl.WebTextBox
    Friend __n9c85ae29c8bdc4831e0bebe9 As New Label
    Friend __n9eefa461c6e7babd740914c9 As New WebControl.WebTextBox
    Friend __n9fb9d223021739797a567e44 As New WebControl.WebTextBox
    Friend __na37473f76d4814e67eb34285 As New Label
    Friend __na7c8b8d447cd4c99415c906a As New WebControl.WebTextBox
    Friend __na7f9045547466ec8dd4ae6db As New Label
    Friend __na8d5dd63fba471ebcb1f3e8f As New Label
    Friend __na8e774a529ecac8cd402f402 As New Label
    Friend __nab2491c3b754d3ba49e93fb0 As New WebControl.WebTextBox
    Friend __nab34c342b3b99152861b162b As New Label
    Friend __nabaf3907d9d8ae0f0abff3e5 As New WebControl.WebTextBox
    Friend __nae73cbf5ed35a09a919057d9 As New WebControl.WebTextBox
    Friend __nbc5959f43bc6e47175374b67 As New Label
    Friend __nbe6554d953b60391e44550af As New Label
    Friend __nc42522128b49193de8cd45d8 As New WebControl.WebTextBox
    Friend __ncc3b39181a7b3677e834cc35 As New WebControl.WebTextBox
    Friend __ncde0a477c1bd5d1169068fae As New Label
    Friend __nce175b867a1e88f9a5799858 As New WebControl.WebTextBox
    Friend __ncf13d96a83a46484f881f389 As New Label
    Friend __nd388221116240aed3ee378a5 As New Label
    Friend __nee3747da99ef96634d147b4b As New Label
    Friend __nf0f639189843668f480629df As New WebControl.WebTextBox
    Friend __nf36a1756634f1e6665ec124d As New WebControl.WebTextBox
    Friend __nf67213595624d183689a4109 As New WebControl.WebTextBox
    Friend __nf700d2c90e33a34b079f7004 As New WebControl.WebCombo
    Friend __nfbc5bc32805d29f815000497 As New WebControl.WebTextBox
    ''' <summary>
    ''' chkItem3, chkItem4 and chkItem9 to chkItem12 are declared in frm_Form2.Gaps.vb; both files
    ''' are parts of one class, so a name may be declared in only one of them.
    ''' </summary>
    Friend chkItem1 As New CheckBox
    Friend chkItem2 As New CheckBox
    Friend chkItem5 As New CheckBox
    Friend chkItem6 As New CheckBox
    Friend chkItem7 As New CheckBox
    Friend chkItem8 As New CheckBox
    ''' <summary>
    ''' These labels and boxes pair up with txtText4 to txtText6 from the other part; PlaceFields
    ''' sets each label in a row with its box.
    ''' </summary>
    Friend lblText1 As New Label
    Friend lblText2 As New Label
    Friend lblText3 As New Label
    Friend lblText4 As New Label
    Friend lblText5 As New Label
    Friend lblText6 As New Label
    Friend lblText7 As New Label
    Friend txtText1 As New TextBox
    Friend txtText2 As New TextBox
    Friend txtText3 As New TextBox
    Friend txtText7 As New TextBox
    ''' <summary>
    ''' Validation of the e-form (year, form and section codes) before upload; True means not valid.
    ''' No file shows the rules it checks, so it finds nothing wrong.
    ''' </summary>
    Friend Function ValidateForm(ByVal formYear As String, ByVal formCode As String, ByVal section As String) As Boolean
        ' None of the three arguments is read, and every call returns False, so a caller that
        ' stops when the result is True always goes on.
        Return False
    End Function
End Class
