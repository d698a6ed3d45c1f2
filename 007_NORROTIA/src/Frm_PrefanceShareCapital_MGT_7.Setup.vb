Imports System.Linq
Imports W23ACEntity

Partial Public Class Frm_PrefanceShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

#Region "Controls"
#End Region

#Region "Declaration"
    ''' <summary>
    ''' Set by each SendOption call from GetAuthorisedShareCapitalFromMGTII and kept for the form's
    ''' lifetime.
    ''' </summary>
    Dim conAuthCap As Integer
    Dim fWait As frm_wait
    Dim fClassName As String
    ''' <summary>
    ''' Shared by both loader methods and overwritten on each match, so it holds whichever FormMGT7
    ''' record was matched most recently, not one per control.
    ''' </summary>
    Dim fMGT7Insert As FormMGT7
#End Region

#Region "Send My Option"
    ''' <summary>
    ''' Must be called before either loader method, because it supplies alist_FormMGT7. Until then
    ''' both loaders find Nothing and leave their controls unchanged. The class name is stored both
    ''' in fClassName and as the visible text of txt_ClassName.
    ''' </summary>
    Public Sub SendOption(ByVal clasName As String, ByVal FormMGT7list As List(Of EntityBaseNew))
        conAuthCap = GetAuthorisedShareCapitalFromMGTII()
        fClassName = clasName
        txt_ClassName.Text = clasName
        alist_FormMGT7 = FormMGT7list
    End Sub
#End Region

#Region "Form Events"

    ''' <summary>
    ''' The same handler also runs for BackgroundWorker1.DoWork, so any close request, from either
    ''' source, goes through Me.Close.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click, BackgroundWorker1.DoWork
        Me.Close()
    End Sub

    Private Sub Frm_PrefanceShareCapital_MGT_7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' 27 is the raw key code of Keys.Escape, compared as a number rather than through the Keys
        ' enumeration.
        If e.KeyCode = 27 Then
            Me.Close()
        End If
    End Sub

    Private Sub Show_StockSplit(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ShowDialog blocks this form until the split dialog closes, and only then is the
        ' reference cleared.
        Dim sf As New Frm_Stock_Split
        sf.ShowDialog()
        sf = Nothing
    End Sub
#End Region

#Region "Form Load"
    Private Sub Load_Form()
        ' The wait form is shown and DoEvents is pumped so it can paint before Load_FormMGT7 runs
        ' synchronously on the UI thread. It is disposed only after that call returns.
        fWait = New frm_wait
        fWait.Show()
        Application.DoEvents()

        Call Load_FormMGT7()

        Application.DoEvents()
        fWait.Dispose()
        Application.DoEvents()
    End Sub
#End Region

#Region "Method for Load Data"

    ''' <summary>
    ''' Fills one text box from the first record whose XBRLTagId equals TagId. If the list is
    ''' Nothing or empty, or nothing matches, the box keeps its current text and Tag.
    ''' </summary>
    Public Sub Load_MGT7DataInTextBox(ByVal TagId As String, ByVal Txt As TextBox)
        If alist_FormMGT7 IsNot Nothing Then
            If alist_FormMGT7.Count > 0 Then
                ' Cast(Of FormMGT7) throws InvalidCastException when the query is enumerated if
                ' any list element is not a FormMGT7.
                Dim act = From c In alist_FormMGT7.Cast(Of FormMGT7)()
                          Where c.XBRLTagId = TagId
                          Select c

                For Each FormMGT7Detail As FormMGT7 In act
                    fMGT7Insert = FormMGT7Detail
                    Txt.Text = FormMGT7Detail.DataInput
                    ' The record's Id is kept in Tag, so the control stays linked to the exact
                    ' record it was loaded from.
                    Txt.Tag = FormMGT7Detail.Id
                    ' Exit Sub stops at the first match, so records later in the list that share
                    ' the same TagId are ignored.
                    Exit Sub
                Next

            End If
        End If
    End Sub
    ''' <summary>
    ''' Works like Load_MGT7DataInTextBox, but maps the matched record's DataInput onto the yes
    ''' button's checked state.
    ''' </summary>
    Public Sub Load_MGT7DataInRadiobtn(ByVal TagId As String, ByVal rbnyes As RadioButton, ByVal rbno As RadioButton)
        If alist_FormMGT7 IsNot Nothing Then
            If alist_FormMGT7.Count > 0 Then
                Dim act = From c In alist_FormMGT7.Cast(Of FormMGT7)()
                          Where c.XBRLTagId = TagId
                          Select c

                For Each FormMGT7Detail As FormMGT7 In act
                    fMGT7Insert = FormMGT7Detail
                    ' CDbl throws if DataInput is not numeric. The value "1" or "1.0" checks yes,
                    ' while "0", "2" or "" (the last one throws) do not. Unchecking rbnyes by
                    ' itself does not check rbno, so rbno is checked explicitly.
                    If CDbl(FormMGT7Detail.DataInput) = 1 Then
                        rbnyes.Checked = True
                    Else
                        rbnyes.Checked = False
                        rbno.Checked = True
                    End If
                    ' Only the yes button's Tag receives the record Id.
                    rbnyes.Tag = FormMGT7Detail.Id
                    Exit Sub
                Next

            End If
        End If
    End Sub
#End Region

End Class
