Imports System.Data.SqlClient
Imports W23ACBLL.W23ACBLL
Imports W23ACEntity.W23ACEntity
Imports Brasatia.WebControlCS.WebUtilCs
Imports AxOWC11
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports WebControl.Web23UI.Controls.WebControlCs

Partial Public Class Frm_ShareHolding
     Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Keeps two totals on the form current: each handler runs on one input box's TextChanged event
    ''' and recomputes a whole total from scratch, so the result never depends on which box changed
    ''' or on the previous total. Edits to TB_390 or TB_395 refresh the sum shown in TB_449, and
    ''' edits to the TB_43xx boxes refresh the sum shown in TB_4276. Every input is read through
    ''' Val, so blank or non-numeric text counts as zero instead of raising an error.
    ''' </summary>
    Private Sub guv(ByVal e As Object, ByVal i As EventArgs) Handles TB_390.TextChanged
        ' Val reads only the leading number and skips spaces. If TB_390 holds "1200", TB_395 holds
        ' "300 shares" and the other twelve boxes are blank, the terms are 1200 and 300. TB_449
        ' then shows "1500".
        TB_449.Text = Val(TB_425.Text) + Val(TB_430.Text) + Val(TB_435.Text) + Val(TB_440.Text) + Val(TB_445.Text) + Val(TB_410.Text) + Val(TB_415.Text) + Val(TB_400.Text) + Val(TB_405.Text) + Val(TB_390.Text) + Val(TB_395.Text) + Val(TB_420.Text) + Val(TB_4101.Text) + Val(TB_4102.Text)

        guw()

    End Sub


    ''' <summary>
    ''' Computes the same fourteen-term total as the TB_390 handler but runs on TB_395, so an edit
    ''' in either box gives TB_449 an identical sum.
    ''' </summary>
    Private Sub guw(ByVal e As Object, ByVal i As EventArgs) Handles TB_395.TextChanged
        TB_449.Text = Val(TB_425.Text) + Val(TB_430.Text) + Val(TB_435.Text) + Val(TB_440.Text) + Val(TB_445.Text) + Val(TB_410.Text) + Val(TB_415.Text) + Val(TB_400.Text) + Val(TB_405.Text) + Val(TB_390.Text) + Val(TB_395.Text) + Val(TB_420.Text) + Val(TB_4101.Text) + Val(TB_4102.Text)

        guw()

    End Sub

    ''' <summary>
    ''' TB_4276 is not one of its own addends, so writing it here does not change the figures this
    ''' sum reads.
    ''' </summary>
    Private Sub gux(ByVal e As Object, ByVal i As EventArgs) Handles TB_4324.TextChanged
        ' Val returns a Double, and the sum is stored back through implicit conversion, so
        ' fractions survive: 10.5 plus 4 shows as "14.5". Text such as "1,000" counts as 1 because
        ' Val stops at the comma.
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub


    ''' <summary>
    ''' The expression is repeated word for word in each TB_4276 handler, so adding or removing an
    ''' addend means editing every one of them the same way.
    ''' </summary>
    Private Sub guy(ByVal e As Object, ByVal i As EventArgs) Handles TB_4337.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub

    Private Sub guz(ByVal e As Object, ByVal i As EventArgs) Handles TB_4345.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub

    Private Sub gva(ByVal e As Object, ByVal i As EventArgs) Handles TB_4347.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub
    ''' <summary>
    ''' Term order does not change the result; only the set of fourteen boxes listed matters.
    ''' </summary>
    Private Sub gvb(ByVal e As Object, ByVal i As EventArgs) Handles TB_4349.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub

    Private Sub gvc(ByVal e As Object, ByVal i As EventArgs) Handles TB_4325.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub

    Private Sub gvd(ByVal e As Object, ByVal i As EventArgs) Handles TB_4331.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub

    Private Sub gve(ByVal e As Object, ByVal i As EventArgs) Handles TB_4332.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub

    Private Sub gvf(ByVal e As Object, ByVal i As EventArgs) Handles TB_4341.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub

    Private Sub gvg(ByVal e As Object, ByVal i As EventArgs) Handles TB_4342.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub

    ''' <summary>
    ''' The last handler feeding TB_4276 recomputes the same fourteen-term total on TB_4351 edits.
    ''' </summary>
    Private Sub gvh(ByVal e As Object, ByVal i As EventArgs) Handles TB_4351.TextChanged
        TB_4276.Text = Val(TB_4324.Text) + Val(TB_4337.Text) + Val(TB_4345.Text) + Val(TB_4347.Text) + Val(TB_4349.Text) + Val(TB_4325.Text) + Val(TB_4331.Text) + Val(TB_4332.Text) + Val(TB_4341.Text) + Val(TB_4342.Text) + Val(TB_4351.Text) + Val(TB_4352.Text) + Val(TB_4353.Text) + Val(TB_4354.Text)

    End Sub

End Class
