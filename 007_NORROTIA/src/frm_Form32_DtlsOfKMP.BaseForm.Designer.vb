Partial Class frm_Form32_DtlsOfKMP
    Inherits System.Windows.Forms.Form

End Class
