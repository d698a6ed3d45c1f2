Imports System.Drawing.Printing
Imports System.Drawing.Graphics
Imports System.IO.StringWriter
Imports W23ACBLL.GlobalFun

Partial Public Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the sum of the ten increase boxes declared just below. Every handler in this class
    ''' overwrites it after each increase edit, so anything typed here by hand is replaced on the
    ''' next change.
    ''' </summary>
    Friend WithEvents __n9429193a40303966886d9f1d As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This is the first of the ten increase boxes, running through the one declared nine lines
    ''' below. Each one feeds both the increase total and the closing balance, and each is read
    ''' through Val, so a box that is left empty counts as zero.
    ''' </summary>
    Friend WithEvents __n2d8a2f07b3508ed650e91220 As System.Windows.Forms.TextBox
    Friend WithEvents __n14c85afd45ee6028313acea4 As System.Windows.Forms.TextBox
    Friend WithEvents __n6d2bae4fd9f6892ec95bdbc8 As System.Windows.Forms.TextBox
    Friend WithEvents __n5ea6d85d0fbe5fe428c0ac09 As System.Windows.Forms.TextBox
    Friend WithEvents __nb4cc09a903fa62a167ff8ad0 As System.Windows.Forms.TextBox
    Friend WithEvents __nb0dc5c381a7c21a3fa9fdc2b As System.Windows.Forms.TextBox
    Friend WithEvents __nae592fea7a46588094901044 As System.Windows.Forms.TextBox
    Friend WithEvents __n3d73c0c831c942c1996ca667 As System.Windows.Forms.TextBox
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As System.Windows.Forms.TextBox
    Friend WithEvents __n2d88972e9536ba54deed37db As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the closing balance: the opening balance plus all ten increases minus the four
    ''' decreases.
    ''' </summary>
    Friend WithEvents __n6cd1a1a840a03e7e590161f9 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The opening balance, which is the starting amount of the closing figure. It is read by every
    ''' handler but does not add to the increase total.
    ''' </summary>
    Friend WithEvents __n1d862ab0c2c6246bdfa5a7e5 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This is the first of four decrease boxes, running through the one declared three lines
    ''' below. They are added together and subtracted from the closing balance as a single amount.
    ''' </summary>
    Friend WithEvents __n4a095b18e3bbcbddb68389e0 As System.Windows.Forms.TextBox
    Friend WithEvents __nbd6e29718aa3b7dd0d1df56c As System.Windows.Forms.TextBox
    Friend WithEvents __n57a811f1ed181bb2fd2786c1 As System.Windows.Forms.TextBox
    Friend WithEvents __nd26b715881de3752c4e857a1 As System.Windows.Forms.TextBox

''' <summary>
''' Recomputes both figures when the second increase box changes. The six handlers below repeat the
''' same two statements for the third to eighth increase boxes, so any change to the formula must be
''' made identically in all seven.
''' </summary>
Private Sub Increase2_TextChanged(sender As Object, e As EventArgs) Handles __n14c85afd45ee6028313acea4.TextChanged
' Val reads only the leading number of each box and stops at the first character it cannot parse.
' For example, "" gives 0, "12abc" gives 12, and "1,000" gives 1. The Double result becomes the
' box text through implicit conversion.
__n9429193a40303966886d9f1d.Text = Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text)
' The increases are summed again from their own boxes rather than read back from the total box, so
' the closing figure does not depend on how that total was rendered as text. Example: opening
' 1000, increases 200 and 50, decreases 30 and 20. The inner group gives 50, so the closing
' balance is 1000 + 250 − 50 = 1200.
__n6cd1a1a840a03e7e590161f9.Text = Val(__n1d862ab0c2c6246bdfa5a7e5.Text) + Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text) - Val(Val(__n4a095b18e3bbcbddb68389e0.Text) + Val(__nbd6e29718aa3b7dd0d1df56c.Text) + Val(__n57a811f1ed181bb2fd2786c1.Text) + Val(__nd26b715881de3752c4e857a1.Text))
End Sub
''' <summary>
''' Same recalculation for the third increase box. These handlers write only the total and closing
''' boxes and never an increase box, so one edit causes exactly one pass and does not loop back into
''' them.
''' </summary>
Private Sub Increase3_TextChanged(sender As Object, e As EventArgs) Handles __n6d2bae4fd9f6892ec95bdbc8.TextChanged
' TextChanged fires after the new text is in place, so the box that just changed is summed with
' its new value. No rounding is applied, and fractional entries such as 0.5 carry through to the
' total.
__n9429193a40303966886d9f1d.Text = Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text)
' Val accepts a leading minus sign, so a negative entry lowers the sums. The closing balance goes
' below zero whenever the decreases exceed the opening balance plus the increases.
__n6cd1a1a840a03e7e590161f9.Text = Val(__n1d862ab0c2c6246bdfa5a7e5.Text) + Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text) - Val(Val(__n4a095b18e3bbcbddb68389e0.Text) + Val(__nbd6e29718aa3b7dd0d1df56c.Text) + Val(__n57a811f1ed181bb2fd2786c1.Text) + Val(__nd26b715881de3752c4e857a1.Text))
End Sub
''' <summary>
''' Same recalculation for the fourth increase box, with the same operands in the same order.
''' </summary>
Private Sub Increase4_TextChanged(sender As Object, e As EventArgs) Handles __n5ea6d85d0fbe5fe428c0ac09.TextChanged
__n9429193a40303966886d9f1d.Text = Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text)
' Rebuilds the closing balance from scratch on every call rather than adjusting the previous
' value, so an earlier error in any input never accumulates.
__n6cd1a1a840a03e7e590161f9.Text = Val(__n1d862ab0c2c6246bdfa5a7e5.Text) + Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text) - Val(Val(__n4a095b18e3bbcbddb68389e0.Text) + Val(__nbd6e29718aa3b7dd0d1df56c.Text) + Val(__n57a811f1ed181bb2fd2786c1.Text) + Val(__nd26b715881de3752c4e857a1.Text))
End Sub
''' <summary>
''' Same recalculation for the fifth increase box. An edit to the opening balance or to a decrease
''' box does not fire this method, so the closing figure picks up those values the next time an
''' increase changes.
''' </summary>
Private Sub Increase5_TextChanged(sender As Object, e As EventArgs) Handles __nb4cc09a903fa62a167ff8ad0.TextChanged
__n9429193a40303966886d9f1d.Text = Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text)
__n6cd1a1a840a03e7e590161f9.Text = Val(__n1d862ab0c2c6246bdfa5a7e5.Text) + Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text) - Val(Val(__n4a095b18e3bbcbddb68389e0.Text) + Val(__nbd6e29718aa3b7dd0d1df56c.Text) + Val(__n57a811f1ed181bb2fd2786c1.Text) + Val(__nd26b715881de3752c4e857a1.Text))
End Sub
''' <summary>
''' Same recalculation for the sixth increase box.
''' </summary>
Private Sub Increase6_TextChanged(sender As Object, e As EventArgs) Handles __nb0dc5c381a7c21a3fa9fdc2b.TextChanged
__n9429193a40303966886d9f1d.Text = Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text)
' All fifteen input boxes are read fresh, so the result reflects whatever they hold at the moment
' of this edit.
__n6cd1a1a840a03e7e590161f9.Text = Val(__n1d862ab0c2c6246bdfa5a7e5.Text) + Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text) - Val(Val(__n4a095b18e3bbcbddb68389e0.Text) + Val(__nbd6e29718aa3b7dd0d1df56c.Text) + Val(__n57a811f1ed181bb2fd2786c1.Text) + Val(__nd26b715881de3752c4e857a1.Text))
End Sub
''' <summary>
''' Same recalculation for the seventh increase box.
''' </summary>
Private Sub Increase7_TextChanged(sender As Object, e As EventArgs) Handles __nae592fea7a46588094901044.TextChanged
__n9429193a40303966886d9f1d.Text = Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text)
__n6cd1a1a840a03e7e590161f9.Text = Val(__n1d862ab0c2c6246bdfa5a7e5.Text) + Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text) - Val(Val(__n4a095b18e3bbcbddb68389e0.Text) + Val(__nbd6e29718aa3b7dd0d1df56c.Text) + Val(__n57a811f1ed181bb2fd2786c1.Text) + Val(__nd26b715881de3752c4e857a1.Text))
End Sub
''' <summary>
''' Same recalculation for the eighth to tenth increase boxes and the second to fourth decrease
''' boxes; for a decrease the increase total is rewritten unchanged.
''' </summary>
Private Sub Increase8_TextChanged(sender As Object, e As EventArgs) Handles __n3d73c0c831c942c1996ca667.TextChanged, __nbd3dd7a61e34584edd374ac1.TextChanged, __n2d88972e9536ba54deed37db.TextChanged, __nbd6e29718aa3b7dd0d1df56c.TextChanged, __n57a811f1ed181bb2fd2786c1.TextChanged, __nd26b715881de3752c4e857a1.TextChanged
__n9429193a40303966886d9f1d.Text = Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text)
' Each call writes the closing box with the same formula, so with unchanged inputs every handler
' yields the same figure, whichever increase box fired it.
__n6cd1a1a840a03e7e590161f9.Text = Val(__n1d862ab0c2c6246bdfa5a7e5.Text) + Val(__n2d8a2f07b3508ed650e91220.Text) + Val(__n14c85afd45ee6028313acea4.Text) + Val(__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(__nb4cc09a903fa62a167ff8ad0.Text) + Val(__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(__nae592fea7a46588094901044.Text) + Val(__n3d73c0c831c942c1996ca667.Text) + Val(__nbd3dd7a61e34584edd374ac1.Text) + Val(__n2d88972e9536ba54deed37db.Text) - Val(Val(__n4a095b18e3bbcbddb68389e0.Text) + Val(__nbd6e29718aa3b7dd0d1df56c.Text) + Val(__n57a811f1ed181bb2fd2786c1.Text) + Val(__nd26b715881de3752c4e857a1.Text))
End Sub


End Class
