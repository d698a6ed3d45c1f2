' Members that the pieces of frm_Form2_SecuritiesAllottedForCash use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form2_SecuritiesAllottedForCash
    Friend WithEvents __n067dba1d4cb3765f24fcd163 As New TextBox
    Friend WithEvents __n0cbe2530826620a35c083d1e As New TextBox
    Friend WithEvents __n0ce3940bebf2b22a5d2108ec As New TextBox
    Friend WithEvents __n14016934aaeb3931346dc771 As New TextBox
    Friend WithEvents __n2f0fd1e89b8de1d57292742e As New TextBox
    Friend WithEvents __n3ff9292ba5f21031dff50cc2 As New TextBox
    Friend WithEvents __n4a095b18e3bbcbddb68389e0 As New TextBox
    Friend WithEvents __n4e354948009000152409650b As New TextBox
    Friend WithEvents __n556fc67dccaa745d4770d698 As New TextBox
    Friend WithEvents __n730cf5cef8fe9097fe1f450c As New TextBox
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As New TextBox
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As New TextBox
    Friend WithEvents __na352b1a99ea9f8e7a2db9014 As New TextBox
    Friend WithEvents __nad406961a6518e07ac4e4003 As New TextBox
    Friend WithEvents __nbd6e29718aa3b7dd0d1df56c As New TextBox
    Friend WithEvents __necabcf9456f655b8133caeb0 As New TextBox
End Class
