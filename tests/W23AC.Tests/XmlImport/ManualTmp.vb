Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit
Namespace XmlImport
    Partial Public Class XmlJobsTests
        <Fact>
        Public Sub ManualMulti()
            StartMcaHost()
            m_Closer.Stop()
            Dim frm As New frm_multi_import
            frm.SendOption(Directory.GetFiles("/tmp/h44/multi"))
            frm.Show()
            Pump(60000)
            Console.WriteLine("checked " & Field(Of ListView)(frm, "lvw_files").CheckedItems.Count)
            For Each it As ListViewItem In Field(Of ListView)(frm, "lvw_files").Items
                Console.WriteLine(it.Checked & " " & it.SubItems(2).Text & " " & it.SubItems(3).Text)
            Next
        End Sub
    End Class
End Namespace
