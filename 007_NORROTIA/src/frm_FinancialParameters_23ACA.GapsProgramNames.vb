' The screen names its tables, fields and the main window as NORROTIA.W23ACEntity.X.
' No entity holds those names, so they stand here, inside the class (a namespace NORROTIA.W23ACEntity
' would hide the W23ACEntity library from the whole program). Table and field names are values the
' code hides: plain stand-ins (""). gpMDIForm opens the share-capital screen as the main menu does.
Partial Class frm_FinancialParameters_23ACA
    Private NotInheritable Class NORROTIA
        ' The program's own names the screen reaches through NORROTIA.
        Friend NotInheritable Class cLanguage
            Friend Const RecordSaved As String = Global.NORROTIA.cLanguage.RecordSaved
        End Class
        Friend NotInheritable Class W23ACEntity
            Friend NotInheritable Class cShareCapital_ENT
                Friend Const Tablename As String = ""
            End Class
            Friend NotInheritable Class cFinancialParameter_ENT
                Friend NotInheritable Class cFinancialParameter
                    ' The columns the save keys each entry on (its label's Tag) and stores its amount in.
                    Friend Const FlagC1 As String = "TagName"
                    Friend Const FlagNum1 As String = "Amount"
                    Friend Const ForeignExchangeGainorlossesinincomestatement As String = ""
                    Friend Const NetForeignExchangeGainorlosses As String = ""
                End Class
                Friend NotInheritable Class cFinancialParameter_Memo
                    Friend Const FlagNum1 As String = ""
                End Class
            End Class
            Friend NotInheritable Class gpMDIForm
                Friend Shared Sub Frm_ShareCapital()
                    If gg_MdiMain IsNot Nothing Then gg_MdiMain.ShareCapitalToolStripMenuItem.PerformClick()
                End Sub
            End Class
        End Class
    End Class
End Class
