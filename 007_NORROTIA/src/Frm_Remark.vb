Imports System.Windows.Forms

''' <summary>
''' Edits a remark loaded by SendOption and leaves the result in _TextRemark; the FormClosing
''' handler copies the textbox text there unless Cancel was clicked, so closing any other way also
''' keeps the edits.
''' </summary>
Public Class Frm_Remark

    Public _TextRemark As String

    Dim Remark As String

    Dim Cancelled As Boolean

    Public Sub SendOption(ByVal Rmark As String)
        txt_FootNote.Text = Rmark

        Remark = Rmark
        ' Clears a flag a previous Cancel may have left set, so a reused form keeps its edits on
        ' close.
        Cancelled = False
    End Sub


    Private Sub Frm_Footnote_Save(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        _TextRemark = txt_FootNote.Text
        Me.Close()

    End Sub

    Private Sub Frm_Footnote_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        _TextRemark = Remark
        ' Keeps the FormClosing handler from overwriting the restored original with the edited
        ' text.
        Cancelled = True

        Me.Close()

    End Sub

    Private Sub Frm_Footnote_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles MyBase.DragDrop

        _TextRemark = Remark

    End Sub

    Private Sub Frm_Footnote_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Not Cancelled Then
            _TextRemark = txt_FootNote.Text
        End If

    End Sub

End Class
