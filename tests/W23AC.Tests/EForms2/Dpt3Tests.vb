Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>DPT-3, opened as MdiMain.7's launcher opens it on an empty database.</summary>
    Public Class Dpt3Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub Dpt3SaveButtonRunsTheFormsOwnChecks()
            Dim f As New FORMDPT_3
            f.SendOption("EDIT", 1)
            Open(f)
            Member(Of Button)(f, "btn_save").PerformClick()
            Assert.Contains(m_Closed, Function(m) m.Contains("firma corezpondentului bancar"))
        End Sub
    End Class
End Namespace
