' More members ClsImportNewMGT7 uses and no piece declares, written from their callers.
Partial Public Class ClsImportNewMGT7
    ''' <summary>The financial year chosen on the main screen, and the message caption.</summary>
    Private NotInheritable Class CommanFunction
        Public Shared ReadOnly Property GetFinancialYear As Integer
            Get
                Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            End Get
        End Property
        Public Shared ReadOnly Property FY As Integer
            Get
                Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            End Get
        End Property
        Public Shared ReadOnly Property MsgTitle As String
            Get
                Return SharedState.MsgTitle
            End Get
        End Property
    End Class

    Private NotInheritable Class WFUI
        Public NotInheritable Class FileWorks
            ''' <summary>Copies the chosen file over the target; False when the copy fails.</summary>
            Public Shared Function Copy(ByVal source As String, ByVal target As String) As Boolean
                Try
                    System.IO.File.Copy(source, target, True)
                    Return True
                Catch ex As Exception
                    Return False
                End Try
            End Function
        End Class
    End Class
End Class
