' Members that the pieces of Frm_ShareCapital_MGT_7 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_ShareCapital_MGT_7
    ''' <summary>
    ''' Each of these As Object fields starts as Nothing and stays so until other code assigns it,
    ''' so code must give one a value before using any of its members.
    ''' </summary>
    Private BNew001a01 As Object
    Private BNew001a02 As Object
    Private BNew001a03 As Object
    Private BNew002a01 As Object
    Private BNew002a02 As Object
    Private BNew002a03 As Object
    Private BNew002b01 As Object
    Private BNew002b02 As Object
    Private BNew002b03 As Object
    Private BNew003a01 As Object
    Private BNew003a02 As Object
    Private BNew003a03 As Object
    Private BNew003b01 As Object
    Private BNew003b02 As Object
    Private BNew003b03 As Object
    ''' <summary>
    ''' GlobalVar is Shared and not ReadOnly, so it is one slot for the whole program: a value set
    ''' from any form instance is what every other instance reads. It starts as Nothing.
    ''' </summary>
    Friend NotInheritable Class VB
        Public Shared GlobalVar As Object
    End Class
    Private WN As Object
    ''' <summary>
    ''' Like the fields above, these hold Nothing until assigned. The only ones here created with
    ''' the form are the two declared As New RadioButton.
    ''' </summary>
    Private ___n01ba4719c80b6fe911b091a7 As Object
    Private ___n067dba1d4cb3765f24fcd163 As Object
    Private ___n0ce3940bebf2b22a5d2108ec As Object
    Private ___n14016934aaeb3931346dc771 As Object
    Private ___n1d2e36c0b4cdd850e7b387b3 As Object
    Private ___n1f18d650d205d71d934c3646 As Object
    ''' <summary>
    ''' This button is created with the form (As New) and declared WithEvents, so any Handles clause
    ''' for it is wired from construction. It is not added to Controls here, so it is not shown, yet
    ''' its Checked state can still be set and read.
    ''' </summary>
    Friend WithEvents ___n2ecc640698d4b261e06ed01d As New RadioButton
    Private ___n39d286a801db89a2f9790778 As Object
    Private ___n452ba1ddef80246c48be7690 As Object
    Private ___n58f7b0780592032e4d8602a3 As Object
    Private ___n5afca95c7d5190420fa373fe As Object
    Private ___n60f36778672960a29dea1793 As Object
    Private ___n67586e98fad27da0b9968bc0 As Object
    Private ___n68aa2e2ee5dff96e3355e6c7 As Object
    ''' <summary>
    ''' This is the second RadioButton created with the form. Like the one above, it exists from
    ''' construction with its events wired, and it is never placed on a container here.
    ''' </summary>
    Friend WithEvents ___n7ca19a2994e0f667ba5e504e As New RadioButton
    Private ___n7cb7c4547cf2653590d7a9ac As Object
    Private ___n83891d7fe85c33e52c8b4e58 As Object
    Private ___n873003201bf934ec46e1bb3e As Object
    Private ___n8f11b05da785e43e713d0377 As Object
    Private ___n91f2c23bfd965fd6fbf8c7b3 As Object
    Private ___n9d1e0e2d9459d06523ad13e2 As Object
    Private ___na7f9045547466ec8dd4ae6db As Object
    Private ___na8b1b4fe0930de4baff9b552 As Object
    Private ___nbd4fc42a21f1f860a1030e6e As Object
    Private ___nc555eab45d08845ae9f10d45 As Object
    Private ___nc79b932e1e1da3c0e098e5ad As Object
    Private ___nc8375c97ff4de7ffd388c9d4 As Object
    Private ___nca358758f6d27e6cf4527293 As Object
    Private ___nca48add3f02da5be26aadd79 As Object
    Private ___nd2b626dae0c97499d0cc2bdc As Object
    Private ___nd41ab920863795a707bd1797 As Object
    Private ___ndc0e9c3658a1a3ed1ec94274 As Object
    Private ___nddc33e37775dda87f02e504e As Object
    Private ___ndffc5883aeb580c84ea339b2 As Object
    Private ___ne77b9a9ae9e30b0dbdb6f510 As Object
    Private ___ne7cf46a078fed4fafd0b5e3a As Object
    Private ___nef6cbd2161eaea7943ce8693 As Object
    Private ___nf038decc242e73ab95e6a7bc As Object
    Private ___nf0f639189843668f480629df As Object
    Private ___nffd2b38b328fe2e10d03587f As Object
    Private conYES As Object
    Private fkk As Object
    ' gdm passes each box with its key to the savedata overloads; gdm is the parameterless savedata.
    Private Sub gdl(ByVal _TagId As String, ByVal txt As TextBox)
        savedata(_TagId, txt)
    End Sub
    Private Sub gdl(ByVal _TagId As String, ByVal rdo1 As RadioButton, ByVal rdo2 As RadioButton)
        savedata(_TagId, rdo1, rdo2)
    End Sub
    ''' <summary>
    ''' The parameterless savedata only runs gdm, which hands each box to gdl. Save_data in the
    ''' other piece of this class reaches the boxes by this same path.
    ''' </summary>
    Private Sub savedata()
        gdm()
    End Sub
    ''' <summary>
    ''' Each box exists from construction with empty Text and no parent. Its value matters only
    ''' through code that reads or writes Text, such as the gdl calls that pass a box on to
    ''' savedata.
    ''' </summary>
    Friend WithEvents txt_R01C1 As New TextBox
    Friend WithEvents txt_R01C2 As New TextBox
    Friend WithEvents txt_R01C3 As New TextBox
    Friend WithEvents txt_R02C1 As New TextBox
    Friend WithEvents txt_R02C2 As New TextBox
    Friend WithEvents txt_R02C3 As New TextBox
    Friend WithEvents txt_R02C4 As New TextBox
    Friend WithEvents txt_R03C2 As New TextBox
    Friend WithEvents txt_R03C3 As New TextBox
    Friend WithEvents txt_R03C4 As New TextBox
    Friend WithEvents txt_R04C1 As New TextBox
    Friend WithEvents txt_R04C2 As New TextBox
    Friend WithEvents txt_R04C3 As New TextBox
    Friend WithEvents txt_R04C4 As New TextBox
    Friend WithEvents txt_R05C1 As New TextBox
    Friend WithEvents txt_R05C2 As New TextBox
    Friend WithEvents txt_R05C3 As New TextBox
    Friend WithEvents txt_R05C4 As New TextBox
    Friend WithEvents txt_R06C1 As New TextBox
    Friend WithEvents txt_R06C2 As New TextBox
    Friend WithEvents txt_R06C3 As New TextBox
    Friend WithEvents txt_R06C4 As New TextBox
    Friend WithEvents txt_R07C1 As New TextBox
    Friend WithEvents txt_R07C2 As New TextBox
    Friend WithEvents txt_R07C3 As New TextBox
    Friend WithEvents txt_R07C4 As New TextBox
    Friend WithEvents txt_R08C1 As New TextBox
    Friend WithEvents txt_R08C2 As New TextBox
    Friend WithEvents txt_R08C3 As New TextBox
    Friend WithEvents txt_R08C4 As New TextBox
    Friend WithEvents txt_R09C1 As New TextBox
    Friend WithEvents txt_R09C2 As New TextBox
    Friend WithEvents txt_R09C3 As New TextBox
    Friend WithEvents txt_R09C4 As New TextBox
    Friend WithEvents txt_R10C1 As New TextBox
    Friend WithEvents txt_R10C2 As New TextBox
    Friend WithEvents txt_R10C3 As New TextBox
    Friend WithEvents txt_R10C4 As New TextBox
    Friend WithEvents txt_R11C1 As New TextBox
    Friend WithEvents txt_R11C2 As New TextBox
    Friend WithEvents txt_R11C3 As New TextBox
    Friend WithEvents txt_R11C4 As New TextBox
    Friend WithEvents txt_R12C1 As New TextBox
    Friend WithEvents txt_R12C2 As New TextBox
    Friend WithEvents txt_R12C3 As New TextBox
    Friend WithEvents txt_R12C4 As New TextBox
    Friend WithEvents txt_R12Desc As New TextBox
    Friend WithEvents txt_R13C1 As New TextBox
    Friend WithEvents txt_R13C2 As New TextBox
    Friend WithEvents txt_R13C3 As New TextBox
    Friend WithEvents txt_R13C4 As New TextBox
    Friend WithEvents txt_R14C1 As New TextBox
    Friend WithEvents txt_R14C2 As New TextBox
    Friend WithEvents txt_R14C3 As New TextBox
    Friend WithEvents txt_R14C4 As New TextBox
    Friend WithEvents txt_R15C1 As New TextBox
    Friend WithEvents txt_R15C2 As New TextBox
    Friend WithEvents txt_R15C3 As New TextBox
    Friend WithEvents txt_R15C4 As New TextBox
    Friend WithEvents txt_R16C1 As New TextBox
    Friend WithEvents txt_R16C2 As New TextBox
    Friend WithEvents txt_R16C3 As New TextBox
    Friend WithEvents txt_R16C4 As New TextBox
    Friend WithEvents txt_R17C1 As New TextBox
    Friend WithEvents txt_R17C2 As New TextBox
    Friend WithEvents txt_R17C3 As New TextBox
    Friend WithEvents txt_R17C4 As New TextBox
    Friend WithEvents txt_R17Desc As New TextBox
    Friend WithEvents txt_R20C1 As New TextBox
    Friend WithEvents txt_R20C2 As New TextBox
    Friend WithEvents txt_R20C3 As New TextBox
    Friend WithEvents txt_R20C4 As New TextBox
    Private val_Choice As Object
    Private Function validate_data() As Object
        Return Nothing
    End Function
End Class
Partial Class Frm_ShareCapital_MGT_7
    ''' <summary>
    ''' A Sub with no parameters, such as savedata or Save_data, fits this delegate. It can be
    ''' wrapped in it and handed to Control.Invoke to run on the thread that owns the form.
    ''' </summary>
    Private Delegate Sub delegate_no_params()
End Class
Partial Class Frm_ShareCapital_MGT_7
    ' Called by name from the process button; no piece holds its steps.
    Private Sub Process()
    End Sub
End Class
