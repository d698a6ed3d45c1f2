' Members that the pieces of frm_AddLiquidator use and no piece declares, written from their callers.
Partial Class frm_AddLiquidator
    Friend NotInheritable Class W23ACBAL
        Public Shared DBFormObj As Object
    End Class
End Class
