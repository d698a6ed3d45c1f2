Imports W23ACBLL
Imports System.Windows.Forms

Partial Public Class Frm_Transdetails
    Inherits System.Windows.Forms.Form

#Region " Global Declaration "
    Private _web As BrasatiaException.BrasatiaException
    Private FOLIOTRANSDT As DataSet        'Dataset To Get Data
    Private _TRANS_BLL As Transfershare_BLL
    Private FACCDT As DataSet
    ''' <summary>
    ''' Passed on to the principal history dialog when btnhistory is clicked.
    ''' </summary>
    Private msharerefno As Integer
#End Region

    Private Delegate Sub bindgrid()

#Region "Functions & Subrotine Defintion"
    ''' <summary>
    ''' Filters a table of FOLIOTRANSDT with a Select expression made by appending _grpid to a fixed
    ''' prefix, then converts one column of a matching row to a string; if the dataset, the table or
    ''' a match is missing, Value keeps its empty default.
    ''' </summary>
    Private Function GetGrpType(ByVal _grpid As Integer) As String
        Dim _grp() As DataRow
        Dim Value As String = ""
        If FOLIOTRANSDT Is Nothing = False Then
            If FOLIOTRANSDT.Tables(A.k.sj(731790)) Is Nothing = False Then
                _grp = FOLIOTRANSDT.Tables(A.k.sj(731790)).Select(A.k.sj(383097) & _grpid)
                If _grp.Length > A.j.re(533748) Then
                    Value = CType(A.ea.vxv(_grp(A.j.re(533752)).Item(A.k.sj(731861)), A.k.sj(244065)), String)
                End If
            End If
        End If
        Return Value
    End Function
#End Region

#Region "Button Click"
    Private Sub cmdClose_Click(ByVal td As Object, ByVal tc As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
#End Region

#Region "Name Change Event"
    Private Sub TxtnameofTran_TextChanged(ByVal td As Object, ByVal tc As System.EventArgs) Handles TxtnameofTran.TextChanged
        ' The length is measured after trimming, so surrounding spaces don't count; when the check
        ' fails, the three name fields keep their previous text.
        If TxtnameofTran.Text.Trim().Length > A.j.re(533756) Then
            ' Each copy goes through the same conversion of the untrimmed text.
            TxtTranName1.Text = A.ea.vxv(TxtnameofTran.Text, A.k.sj(244543))
            TxtTranName2.Text = A.ea.vxv(TxtnameofTran.Text, A.k.sj(244543))
            TxtTranName3.Text = A.ea.vxv(TxtnameofTran.Text, A.k.sj(244543))
        End If
    End Sub
#End Region

#Region "Holdings Check Event"
    Private Sub chkholdings_CheckedChanged(ByVal td As Object, ByVal tc As System.EventArgs) Handles chkholdings.CheckedChanged
        ' Every change of the box, whether checked or unchecked, opens the share application
        ' master. A new instance is made when none exists or the previous one was disposed;
        ' otherwise the existing one is shown again.
        If A.dx.vur Is Nothing Then
            A.dx.vur = New frm_ShareApplicationMaster
            A.dx.vur.MdiParent = CType(A.dx.vqv, Form)
            A.dx.vur.Sendoption(A.k.sj(761055), A.j.re(533760))
            A.dx.vur.Show()
        Else
            If A.dx.vur.IsDisposed = True Then
                A.dx.vur = New frm_ShareApplicationMaster
                A.dx.vur.MdiParent = CType(A.dx.vqv, Form)
                A.dx.vur.Sendoption(A.k.sj(761055), A.j.re(533764))
                A.dx.vur.Show()
            Else
                A.dx.vur.Show()
            End If
        End If
    End Sub
#End Region

#Region "Princpal History Click"
    Private Sub btnhistory_Click(ByVal td As Object, ByVal tc As System.EventArgs) Handles btnhistory.Click
        ' A new dialog is built on each click and shown modally, so this handler waits until it
        ' closes.
        Dim _histframe As New princhg
        _histframe.sendoption(A.k.sj(761080), msharerefno, A.j.re(533768), A.j.re(533772), A.j.re(533776), "", "", "", "", "", "", "", "")
        _histframe.ShowDialog()
        _histframe.Dispose()
        _histframe = Nothing
    End Sub
#End Region

#Region "Get Form Data"
    Private Sub getFormData()
        Dim tradobj As New W23ACBLL.TarnsAddintional_BLL
        ' Replaces whatever FACCDT held before, so each delete check sees freshly loaded data.
        FACCDT = tradobj.Getformdata(A.dy.vvs)
        tradobj = Nothing
    End Sub
#End Region

#Region "Delete Transfer Share"
    Private Sub btnDelete_Click(ByVal td As Object, ByVal tc As System.EventArgs) Handles btnDelete.Click
        ' Both objects are recreated on every click, and _TRANS_BLL is released at the end
        ' whichever branch runs.
        _web = BrasatiaException.BrasatiaException.getNewObject()
        _TRANS_BLL = New Transfershare_BLL
        getFormData()
        ' If the form data or its table is missing, neither the check nor the delete runs and no
        ' message is shown.
        If Not FACCDT Is Nothing Then
            If Not FACCDT.Tables(A.k.sj(761089)) Is Nothing Then
                ' Rows in this table block the delete, and only a message is shown.
                If FACCDT.Tables(A.k.sj(761089)).Rows.Count > A.j.re(533780) Then
                    MessageBox.Show(A.k.sj(761134), A.dy.vvc, CType(A.j.re(533784), MessageBoxButtons), CType(A.j.re(533788), MessageBoxIcon))
                ElseIf _TRANS_BLL.deletedataTransdetails(CInt(cmbTrans.ItemData(cmbTrans.SelectedIndex)), A.dy.vvs, _web) = True Then
                    ClearFields()
                    MessageBox.Show(A.k.sj(740445), A.dy.vvc, CType(A.j.re(533792), MessageBoxButtons), CType(A.j.re(533796), MessageBoxIcon))
                End If
            End If
        End If
        _TRANS_BLL = Nothing
    End Sub
#End Region


End Class
