Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>The ADT-1 add-auditor dialog, as the ADT-1 grid's first column opens it.</summary>
    Public Class Adt1Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub AddAuditorFillsOneRowAYearSinceTheFirstAppointmentAndAcceptsThem()
            Dim f As New AddAuditorsDetails
            f.SendOption(1, 0, Nothing, "Auditor", 1)
            Open(f)
            Dim first = Field(Of DateTimePicker)(f, "dtp_FirstAppointmentDate")
            first.Value = New Date(2020, 6, 1) : first.Checked = True
            Field(Of Button)(f, "btn_fill").PerformClick()
            ' 2020-21 to 2023-24, the year worked on.
            Assert.Equal(4, Field(Of DataGridView)(f, "grd_finacialyear").Rows.Count)
            Field(Of Button)(f, "btn_Add").PerformClick()
            Assert.Empty(m_Closed)
            Assert.False(f.Visible)
        End Sub
    End Class
End Namespace
