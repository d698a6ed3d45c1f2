Public Class frm_selectFormat

    ''' <summary>
    ''' Holds the mode passed in by SendOption. btn_OK_Click compares it with glbFine and
    ''' glbNewFinance to decide which pair of windows to offer, and it stays Nothing until
    ''' SendOption runs.
    ''' </summary>
    Dim opn As String

    ''' <summary>
    ''' Call this before the user presses OK. If the value matches neither glbFine nor
    ''' glbNewFinance, OK does nothing and this dialog stays open.
    ''' </summary>
    Public Sub SendOption(ByVal formtype As String)
        opn = formtype
    End Sub

    ''' <summary>
    ''' Every branch repeats one pattern. If the shared window variable is Nothing or disposed, it
    ''' creates the window, sets frmMainMdi as its MDI parent, passes glbFine and shows it.
    ''' Otherwise it only focuses the open window.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Dim objFinParameter As frm_FinParameter, objFinParameterNew As frm_FinParameterNew, objFinancialParameters As frm_FinancialParameters
        'frmfinancialparameter
        If opn = glbFine Then
            ' rb_Normal starts checked and both buttons share GroupBox1, so one of the two is
            ' normally selected.
            If rb_Normal.Checked = True Then
                If objFinancialParameters Is Nothing Then
                    objFinancialParameters = New frm_FinancialParameters()
                    objFinancialParameters.MdiParent = frmMainMdi
                    objFinancialParameters.sendoption(glbFine)
                    objFinancialParameters.Show()
                ElseIf objFinancialParameters.IsDisposed Then
                    ' A closed window keeps its reference but is disposed, so showing it again
                    ' would fail; a fresh instance replaces it.
                    objFinancialParameters = New frm_FinancialParameters()
                    objFinancialParameters.MdiParent = frmMainMdi
                    objFinancialParameters.sendoption(glbFine)
                    objFinancialParameters.Show()
                Else
                    objFinancialParameters.Focus()
                End If
                ' The dialog closes only inside a matched branch, after the target window is shown
                ' or focused.
                Me.Close()
            ElseIf rb_excel.Checked = True Then
                If objFinParameter Is Nothing Then
                    objFinParameter = New frm_FinParameter()
                    objFinParameter.MdiParent = frmMainMdi
                    objFinParameter.sendoption(glbFine)
                    objFinParameter.Show()
                ElseIf objFinParameter.IsDisposed Then
                    objFinParameter = New frm_FinParameter()
                    objFinParameter.MdiParent = frmMainMdi
                    objFinParameter.sendoption(glbFine)
                    objFinParameter.Show()
                Else
                    objFinParameter.Focus()
                End If
                Me.Close()
            End If
            'frmNEwFinancialparamter
        ElseIf opn = glbNewFinance Then
            If rb_Normal.Checked = True Then

                ' The on-screen choice in this mode is handed to Balmcesheet. That method is
                ' public, so other code can call it too.
                Call Balmcesheet()

                Me.Close()

            ElseIf rb_excel.Checked = True Then
                If objFinParameterNew Is Nothing Then
                    objFinParameterNew = New frm_FinParameterNew()
                    objFinParameterNew.MdiParent = frmMainMdi
                    objFinParameterNew.sendoption(glbFine)
                    objFinParameterNew.Show()
                ElseIf objFinParameterNew.IsDisposed Then
                    objFinParameterNew = New frm_FinParameterNew()
                    objFinParameterNew.MdiParent = frmMainMdi
                    objFinParameterNew.sendoption(glbFine)
                    objFinParameterNew.Show()
                Else
                    objFinParameterNew.Focus()
                End If
                Me.Close()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the same create-or-focus rule to objFinancialParameNew. It does not close this
    ''' dialog, so the caller has to.
    ''' </summary>
    Public Sub Balmcesheet()
        Dim objFinancialParameNew As frm_FinancialParameNew
        If objFinancialParameNew Is Nothing Then
            objFinancialParameNew = New frm_FinancialParameNew()
            objFinancialParameNew.MdiParent = frmMainMdi
            objFinancialParameNew.sendoption(glbFine)
            objFinancialParameNew.Show()
        ElseIf objFinancialParameNew.IsDisposed Then
            objFinancialParameNew = New frm_FinancialParameNew()
            objFinancialParameNew.MdiParent = frmMainMdi
            objFinancialParameNew.sendoption(glbFine)
            objFinancialParameNew.Show()
        Else
            objFinancialParameNew.Focus()
        End If

    End Sub

    Private Sub FormCaption1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormCaption1.Load
        ' The caption text is set at load time rather than in the designer.
        FormCaption1.caption.Text = "Select Format of Financial Parameter"
    End Sub
End Class
