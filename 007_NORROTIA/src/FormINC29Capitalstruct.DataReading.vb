Partial Public Class FormINC29Capitalstruct
    Inherits System.Windows.Forms.Form

    Friend WithEvents rlc As GroupBox
    Friend WithEvents rld As Label
    Friend WithEvents rle As Label
    Friend WithEvents rlf As Label
    Friend WithEvents rlg As Label
    Friend WithEvents rlh As Label
    Friend WithEvents rli As WebControl.WebTextBox
    Friend WithEvents rlj As WebControl.WebTextBox
    Friend WithEvents rlk As WebControl.WebTextBox
    Friend WithEvents rll As WebControl.WebTextBox
    Friend WithEvents rlm As WebControl.WebTextBox
    Friend WithEvents rln As Label
    Friend WithEvents rlo As Label
    Friend WithEvents rlp As WebControl.WebTextBox
    Friend WithEvents rlq As WebControl.WebTextBox
    Friend WithEvents rlr As WebControl.WebTextBox
    Friend WithEvents rls As WebControl.WebTextBox
    Friend WithEvents rlt As WebControl.WebTextBox
    Friend WithEvents rlu As Label
    Friend WithEvents rlv As Label
    Friend WithEvents rlw As WebControl.WebTextBox
    Friend WithEvents rlx As WebControl.WebTextBox
    Friend WithEvents rly As WebControl.WebTextBox
    Friend WithEvents rlz As WebControl.WebTextBox
    Friend WithEvents rma As Label
    Friend WithEvents rmb As WebControl.WebTextBox
    Friend WithEvents rmc As Label
    Friend WithEvents rmd As Label
    Friend WithEvents rme As Label
    Friend WithEvents rmf As WebControl.WebTextBox
    Friend WithEvents rmg As Label
    Friend WithEvents rmh As Label
    Friend WithEvents rmi As Label
    Friend WithEvents rmj As WebControl.WebTextBox
    Friend WithEvents rmk As Label
    Friend WithEvents rml As GroupBox
    Friend WithEvents rmm As Label
    Friend WithEvents rmn As WebControl.WebTextBox
    Friend WithEvents rmo As Label
    Friend WithEvents rmp As Label
    Friend WithEvents rmq As Label
    Friend WithEvents rmr As WebControl.WebTextBox
    Friend WithEvents rms As Label
    Friend WithEvents rmt As Label
    Friend WithEvents rmu As Label
    Friend WithEvents rmv As Label
    Friend WithEvents rmw As WebControl.WebTextBox
    Friend WithEvents rmx As WebControl.WebTextBox
    Friend WithEvents rmy As Label
    Friend WithEvents rmz As Label
    Friend WithEvents rna As Button
    ''' <summary>
    ''' Button whose Click closes the form through the handler below.
    ''' </summary>
    Friend WithEvents rnb As Button
    Friend WithEvents rnc As GroupBox
    Friend WithEvents rnd As Label
    Friend WithEvents rne As Label
    ''' <summary>
    ''' Background worker started once from the Load handler; calling RunWorkerAsync again while it
    ''' is still busy would throw InvalidOperationException.
    ''' </summary>
    Friend WithEvents rnf As System.ComponentModel.BackgroundWorker
    Friend WithEvents rng As Label
    Friend WithEvents rnh As Label

    ''' <summary>
    ''' Passes this form instance itself to vxw; the form does no work of its own before or after
    ''' the call.
    ''' </summary>
    Public Sub SendOption()
        A.ea.vxw(Me)
    End Sub

#Region "Read Data"
    Private Sub rnm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the window state from the value re returns for 540288, cast straight to
        ' FormWindowState. Only then does it start the worker, so whatever DoWork does runs on a
        ' pool thread and Load returns at once.
        Me.WindowState = CType(A.j.re(540288), FormWindowState)
        Me.rnf.RunWorkerAsync()
    End Sub

    Private Sub rnn(ByVal sender As Object, ByVal e As System.EventArgs) Handles rnb.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the three steps in a fixed order: rno fetches and stores rnj first, then rnq runs, then
    ''' rnu.
    ''' </summary>
    Private Sub rnn()
        rno()
        rnq()
        rnu()
    End Sub

    Private Sub rno()
        Dim rni As W23ACBLL.FormNoINC_BLL, rnj As Object
        ' Creates a fresh FormNoINC_BLL on every call and keeps only the GetFrom_INC29 result in
        ' rnj. It then clears rni, so the business object is not held after the fetch.
        rni = New W23ACBLL.FormNoINC_BLL()
        rnj = rni.GetFrom_INC29(A.dy.vvs)
        rni = Nothing
    End Sub

    Private Sub rnp()
        ' Each call names the label or labels first and the text box last. The three-argument
        ' calls form a grid: rows rlh, rln and rlv each meet columns rle, rlf and rlg, and rows
        ' rma, rlu and rlo each meet columns rme and rmc.
        rnn(rmk, rmj)
        rnn(rmm, rmw)
        rnn(rmz, rmx)
        rnn(rmt, rmr)
        rnn(rmo, rmn)
        rnn(rlh, rle, rli)
        rnn(rlh, rlf, rlj)
        rnn(rlh, rlg, rll)
        rnn(rln, rle, rlp)
        rnn(rln, rlf, rlr)
        rnn(rln, rlg, rlt)
        rnn(rlv, rle, rlx)
        rnn(rlv, rlf, rlz)
        rnn(rlv, rlg, rmb)
        rnn(rmd, rmf)
        rnn(rma, rme, rly)
        rnn(rma, rmc, rlw)
        rnn(rlu, rme, rls)
        rnn(rlu, rmc, rlq)
        rnn(rlo, rme, rlm)
        rnn(rlo, rmc, rlk)
    End Sub


#End Region
End Class
