' My.Forms names the screens use for the program's MDI main window (MainfrmMDI, frm_main): both are
' the MdiMain the program runs in.
Namespace My

    Partial Friend Module MyProject
        Partial Friend NotInheritable Class MyForms
            Public ReadOnly Property MainfrmMDI As NORROTIA.MdiMain
                Get
                    Return NORROTIA.gg_MdiMain
                End Get
            End Property

            Public ReadOnly Property frm_main As NORROTIA.MdiMain
                Get
                    Return NORROTIA.gg_MdiMain
                End Get
            End Property
        End Class
    End Module

End Namespace
