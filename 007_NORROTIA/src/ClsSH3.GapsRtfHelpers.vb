' More members ClsSH3 uses and no piece declares, written from their callers.
Imports Net.Sgoliver.NRtfTree.Core

Partial Class ClsSh3
    ''' <summary>The company whose SH-3 data is read (GetData_Form_SH3 takes it as compId).</summary>
    Private ReadOnly Property gValueType As Integer
        Get
            Return CompanyID
        End Get
    End Property

    ''' <summary>dest becomes a separate copy of the filled tree.</summary>
    Private Sub SaveDocument(ByRef dest As RtfTree, ByVal src As RtfTree)
        NRtfTreeUtil.Copy(dest, src)
    End Sub

    ''' <summary>Drops the text nodes the fill left empty before the copy is saved.</summary>
    Private Sub SaveDocument(ByVal tree As RtfTree)
        NRtfTreeUtil.CleanDocument(tree)
    End Sub
End Class
